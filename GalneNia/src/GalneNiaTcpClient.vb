' Talks to a device over one TCP link using length-prefixed frames that carry ASCII text, which
' objXml turns into name/value lists and back. Each request method checks ServerStatus, turns its
' arguments into parallel name and value lists, has objXml build the payload, and calls
' SendMessage, which sends one frame and spins until the receive path or a timer signals that the
' wait is over. Replies arrive through a chain of asynchronous reads: WaitForData posts a read,
' and OnDataReceived cuts the bytes into frames and then posts the next read. Frames with codes
' 300, 641 and 642 go to user delegates; any other frame's payload goes into DataRec, and
' CheckData is set for the waiting sender. ConnectToHost must succeed before any request, because
' it sets ServerStatus and starts the read chain; Disconnect clears both and resets the encryption
' key. Shared fields, not locks, carry state between the caller's thread, the read callback and
' the timer threads, so only one request can be waiting at a time.
Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Timers
Imports System.Reflection
''' <summary>
''' One instance holds one socket, one pair of receive buffers and one pending-reply slot. Most
''' request methods return a GalneNiaErrorClass whose errType is one of: SUCCESS; CONNECTION_ERROR
''' when ServerStatus is False; ACCESS_DENIED when the reply code is 999; UNKNOWNEROR for timeouts,
''' encoding and parse failures; or whatever an error reply carries.
''' </summary>
Public Class GalneNiaTcpClient
    ''' <summary>
    ''' Set by ConnectToHost and set back to Nothing by Disconnect. While it is Nothing, WaitForData
    ''' posts no read and SendMessage returns -1 without sending.
    ''' </summary>
    Private m_clientSocket As Socket
    ''' <summary>
    ''' Receives the handle of the read that WaitForData posts; OnDataReceived ends that read
    ''' through the handle passed to it, not through this field.
    ''' </summary>
    Private m_result As IAsyncResult
    ''' <summary>
    ''' Created on the first WaitForData and reused for every later read, so each posted read
    ''' completes in OnDataReceived.
    ''' </summary>
    Private m_pfnCallBack As AsyncCallback
    ''' <summary>
    ''' Completion callback for the asynchronous punch delegate call, created on the first frame
    ''' with command 300 and reused after that.
    ''' </summary>
    Private punchCallBack As AsyncCallback
    ''' <summary>
    ''' Completion callback for the fingerprint delegate call. Its handler also clears
    ''' objCaptureFpDelegate, so 641 and 642 frames that arrive after the first callback has
    ''' finished are dropped until StartCapture runs again.
    ''' </summary>
    Private captureFpRspCallBack As AsyncCallback
    ''' <summary>
    ''' One-shot reply timer for SendMessage. It is started before a blocking send with the timeout
    ''' argument or ResponseTimeOut, and stopped by OnDataReceived when a reply frame completes; if
    ''' it fires first, OnTimeout marks the wait as timed out.
    ''' </summary>
    Private socketTimer As Timer
    ''' <summary>
    ''' One-shot 10000 ms timer, started when a frame header is read and stopped when the frame's
    ''' last payload byte is copied; if it fires, OnReceiveTimeout abandons the partial frame.
    ''' </summary>
    Private receiveTimer As Timer
    ''' <summary>
    ''' ASCII in both directions. On send, characters above 127 are encoded as '?', and on receive,
    ''' bytes above 127 decode to '?', so text outside 7-bit ASCII does not survive the round trip.
    ''' </summary>
    Private encoder As New System.Text.ASCIIEncoding()
    ''' <summary>
    ''' Frame header length in bytes: 2 for the command code plus 4 for the payload length.
    ''' SendMessage writes the payload at this offset, and OnDataReceived subtracts it from the byte
    ''' count of each new frame.
    ''' </summary>
    Private Header As Integer = 6
    ''' <summary>
    ''' True only from a successful ConnectToHost until one of these: Disconnect, a zero-byte read,
    ''' a reset with code 10054, or a failed read post. Request methods check it before sending,
    ''' IsConnected returns it, and OnDataReceived ignores completions while it is False.
    ''' </summary>
    Private ServerStatus As Boolean = False
    ''' <summary>
    ''' Landing area for each socket read. A Dim with upper bound 10000 gives 10001 bytes. A partial
    ''' header carried over from the previous read sits at the start, so one read can add at most
    ''' 10001 minus m_headerBytes new bytes.
    ''' </summary>
    Private dataBuffer(10000) As Byte
    ''' <summary>
    ''' Payload of the frame being assembled. It is reset to empty at each new header and grown only
    ''' by EnsureReceiveCapacity, which never sizes it past recvSize.
    ''' </summary>
    Private Totalbytes() As Byte = {}
    ''' <summary>
    ''' Decoded payload of the last complete frame, pushed frames included. SendMessage clears it
    ''' before sending and copies it to Output when the wait ends without a timeout.
    ''' </summary>
    Private DataRec As String
    ''' <summary>
    ''' Wait flag for SendMessage: 0 while a reply is awaited. It is set to 1 by a completed reply
    ''' frame, by OnTimeout, or by either exception handler in OnDataReceived.
    ''' </summary>
    Private CheckData As Integer = 0
    ''' <summary>
    ''' True only when OnTimeout ended the wait; SendMessage then returns -1 and gives back an empty
    ''' Output.
    ''' </summary>
    Private m_timeout As Boolean
    ''' <summary>
    ''' True when the next bytes in dataBuffer begin a frame header; False while a payload is still
    ''' being collected across reads.
    ''' </summary>
    Private m_recvComplete As Boolean
    ''' <summary>
    ''' Bytes of a frame header that the last read ended with, kept at the start of dataBuffer.
    ''' </summary>
    Private m_headerBytes As Integer
    ''' <summary>
    ''' Command code of the last reply frame handed to SendMessage. 999 turns into result -99, and
    ''' the exception handlers write 0 so the waiting request gets result 1.
    ''' </summary>
    Private rsp_cmd As Short = 0
    ''' <summary>
    ''' Command code of the frame being assembled; cleared to 0 once that frame is dispatched.
    ''' </summary>
    Private recvCmd As Short = 0
    ''' <summary>
    ''' Payload length announced by the current frame header; it also caps how far Totalbytes may
    ''' grow.
    ''' </summary>
    Private recvSize As Integer
    ''' <summary>
    ''' Count of payload bytes of the current frame already copied into Totalbytes.
    ''' </summary>
    Private readByte As Integer
    ''' <summary>
    ''' Default reply timeout in milliseconds, used when SendMessage gets no positive timeout
    ''' argument; read and written through ResponseTimeOut.
    ''' </summary>
    Private sendTimeOut As Integer = 60000
    ''' <summary>
    ''' Signature of the handler for frames with command 300; it receives this client and the
    ''' decoded payload text.
    ''' </summary>
    Public Delegate Sub PunchDelegate(sender As Object, str As String)
    ''' <summary>
    ''' Public field set by the caller. While it is Nothing, frames with command 300 are read and
    ''' dropped. It is called through BeginInvoke, so the handler runs on a thread-pool thread, not
    ''' on the thread that set it.
    ''' </summary>
    Public objPunchDelegate As PunchDelegate
    ''' <summary>
    ''' Signature of the fingerprint handler. For a 641 frame it gets a GalneNiaCaptureFp filled
    ''' from the frame; for 642 it gets an empty one. In both cases it also gets the error record.
    ''' </summary>
    Public Delegate Sub CaptureFpResponse(fingerprintInfo As GalneNiaCaptureFp, err As GalneNiaErrorClass)
    ''' <summary>
    ''' Set by StartCapture after a matched reply to command 638, and cleared by StopCapture and by
    ''' OnCaptureFpInfoReceived; while it is Nothing, 641 and 642 frames are dropped.
    ''' </summary>
    Dim objCaptureFpDelegate As CaptureFpResponse = Nothing
    ''' <summary>
    ''' Shared by every request: CreateXml turns name and value lists into a payload string, and
    ''' ParseXml turns a reply back into lists. Its key is set through SetCommunicationPassword and
    ''' reset by Disconnect.
    ''' </summary>
    Dim objXml As New GalneNiaXmlParser
    ''' <summary>
    ''' Creates both timers and attaches their Elapsed handlers but starts neither. m_recvComplete
    ''' starts True so that the first bytes ever read are parsed as a header. No socket exists until
    ''' ConnectToHost.
    ''' </summary>
    Public Sub New()
        socketTimer = New System.Timers.Timer()
        AddHandler socketTimer.Elapsed, AddressOf OnTimeout

        receiveTimer = New System.Timers.Timer()
        AddHandler receiveTimer.Elapsed, AddressOf OnReceiveTimeout

        m_recvComplete = True
        ServerStatus = False
    End Sub
    ''' <summary>
    ''' Set for waiting data
    ''' </summary>
    Private Sub WaitForData()
        ' Posts the next asynchronous read, and is the only place a read is started. ConnectToHost
        ' calls it once to start the chain, and OnDataReceived calls it after each completion. If
        ' it returns without posting, nothing more is read until the next connect.
        Try
            If m_pfnCallBack Is Nothing Then
                m_pfnCallBack = New AsyncCallback(AddressOf OnDataReceived)
            End If
            If m_clientSocket Is Nothing Then
                Exit Sub
            End If
            ' Zeroes only the bytes after the carried header so the kept partial header survives.
            ' Example: with m_headerBytes 4, bytes 4 to 10000 are cleared and bytes 0 to 3 are
            ' left, and the read below asks for 9997 bytes starting at offset 4.
            Array.Clear(dataBuffer, m_headerBytes, dataBuffer.Length - m_headerBytes)
            ' A SocketException raised when posting the read leaves no read pending, so the link
            ' is marked as down and later calls report CONNECTION_ERROR.
            m_result = m_clientSocket.BeginReceive(dataBuffer, m_headerBytes, dataBuffer.Length - m_headerBytes, _
                                               SocketFlags.None, m_pfnCallBack, m_clientSocket)
        Catch se As SocketException
            ServerStatus = False
        End Try
    End Sub
    ''' <summary>
    ''' on data received from socket
    ''' </summary>
    ''' <param name="asyn"></param>
    Private Sub OnDataReceived(ByVal asyn As IAsyncResult)
        ' Runs on an I/O completion thread for each finished read. When m_recvComplete is True it
        ' reads a header; it appends payload bytes to Totalbytes until recvSize is reached, and it
        ' repeats while a finished frame leaves bytes over. Example: a 20-byte read holds a header
        ' announcing 10 bytes, those 10 bytes and 4 more. The frame is dispatched with 4 bytes
        ' left, fewer than Header, so they move to dataBuffer 0 to 3 and the next read lands at
        ' offset 4.
        Dim stopLoop As Boolean = False
        ' While ServerStatus is False the completion is dropped and no new read is posted; that is
        ' how Disconnect ends the read chain.
        If ServerStatus Then
            ' cnt is the read position inside dataBuffer; it moves past each header and each
            ' payload slice as they are consumed.
            Dim cnt As Integer = 0
            Dim bytes As Integer = 0
            Try
                If (Not m_clientSocket Is Nothing AndAlso m_clientSocket.Connected) Then
                    ' EndReceive returns how many new bytes this read placed after any carried
                    ' header.
                    bytes = m_clientSocket.EndReceive(asyn)
                    ' A zero-byte read means the peer closed its side; the chain ends here without
                    ' another read, and later requests get CONNECTION_ERROR.
                    If bytes = 0 Then
                        ServerStatus = False
                        Exit Sub
                    End If
                    ' A header kept from the last read counts with this read's bytes.
                    bytes += m_headerBytes
                    ' Reset before parsing so a carried header is counted once; it is set again
                    ' only if this read ends inside another header.
                    m_headerBytes = 0
                    cnt = 0
                    ' Each pass handles at most one frame boundary. stopLoop is cleared only when
                    ' a frame finished and bytes remain, so a read that holds three whole frames
                    ' takes three passes.
                    While Not stopLoop
                        stopLoop = True
                        If m_recvComplete Then
                            ' A header cut off by the end of this read is moved to the start of
                            ' dataBuffer, and the next read is appended behind it.
                            If bytes < Header Then
                                Array.Copy(dataBuffer, cnt, dataBuffer, 0, bytes)
                                ' Example: 2 bytes remain after a frame. They are copied to
                                ' positions 0 and 1, the next read starts at offset 2, and the
                                ' header is read whole once at least 4 more bytes arrive.
                                m_headerBytes = bytes
                                Exit While
                            End If
                            ' The previous frame's payload is dropped here. Totalbytes starts
                            ' empty and grows only as bytes arrive, so a large announced size
                            ' allocates nothing up front.
                            Totalbytes = {}

                            ' A new frame starts here: 2 bytes of command code, then a 4-byte
                            ' payload length, both read by BitConverter in machine byte order,
                            ' then the payload.
                            recvCmd = BitConverter.ToInt16(dataBuffer, cnt)
                            cnt = cnt + 2

                            recvSize = BitConverter.ToInt32(dataBuffer, cnt)
                            ' A negative length raises an exception that the general handler below
                            ' catches; the rest of this read is discarded and parsing resumes with
                            ' a fresh header on the next read.
                            If recvSize < 0 Then
                                Throw New ArgumentOutOfRangeException("recvSize")
                            End If
                            cnt = cnt + 4

                            readByte = 0
                            ' From here, bytes counts only the payload bytes left in this read
                            ' after the header.
                            bytes = bytes - Header
                            m_recvComplete = False
                            ' The 10000 ms frame timer restarts with every header and is stopped
                            ' when the frame completes, so OnReceiveTimeout runs only for a frame
                            ' whose bytes stop arriving.
                            receiveTimer.AutoReset = False
                            receiveTimer.Interval = 10000
                            receiveTimer.Start()
                        End If

                        ' If this read does not finish the payload, all of it is appended and the
                        ' loop ends. m_recvComplete stays False, so the next read continues the
                        ' same frame from dataBuffer offset 0.
                        If (readByte + bytes) < recvSize Then
                            ' Example with recvSize 25000 and full reads. A read of 10001 bytes
                            ' gives 9995 payload bytes, and Totalbytes grows to 9995. A second
                            ' read of 10001 brings readByte to 19996, and Totalbytes grows to the
                            ' larger of 19996 and 19990. A last read of 5004 completes the frame
                            ' at exactly 25000.
                            EnsureReceiveCapacity(readByte + bytes)
                            ' On a continuation read the copy starts at cnt 0; on a header read it
                            ' starts at 6, plus the length of any frames already taken from this
                            ' read.
                            Array.Copy(dataBuffer, cnt, Totalbytes, readByte, bytes)
                            readByte = readByte + bytes
                        Else
                            ' The rest of the frame is in this read. Only recvSize minus readByte
                            ' bytes are taken, and bytes and cnt move past them, so anything after
                            ' them belongs to the next frame.
                            EnsureReceiveCapacity(recvSize)
                            Array.Copy(dataBuffer, cnt, Totalbytes, readByte, (recvSize - readByte))
                            bytes = bytes - (recvSize - readByte)
                            cnt = cnt + (recvSize - readByte)
                            ' The frame is whole, so the frame timer is stopped before the payload
                            ' is handed on.
                            receiveTimer.Stop()
                            ' Decodes exactly recvSize bytes. For an empty payload (recvSize 0)
                            ' DataRec becomes an empty string, and the frame is still dispatched.
                            DataRec = encoder.GetString(Totalbytes, 0, recvSize)

                            ' Frames are routed by command code: 300 goes to the punch delegate,
                            ' 641 and 642 to the fingerprint handler, and any other code is the
                            ' reply SendMessage waits for. The pushed frames do not touch
                            ' CheckData, so they do not end a wait.
                            If recvCmd = 300 Then
                                If Not objPunchDelegate Is Nothing Then
                                    If punchCallBack Is Nothing Then
                                        punchCallBack = New AsyncCallback(AddressOf OnPunchReceived)
                                    End If
                                    ' BeginInvoke returns at once, so a slow punch handler does
                                    ' not hold up reading; OnPunchReceived completes the call.
                                    objPunchDelegate.BeginInvoke(Me, DataRec, punchCallBack, objPunchDelegate)
                                End If
                            ElseIf recvCmd = 641 OrElse recvCmd = 642 Then
                                If Not objCaptureFpDelegate Is Nothing Then
                                    processCaptureFingerprintData(recvCmd, DataRec)
                                End If
                            Else
                                ' Stops the reply timer. OnTimeout also checks CheckData, so once
                                ' CheckData is 1 a late timer event leaves m_timeout False.
                                socketTimer.Stop()
                                rsp_cmd = recvCmd
                                ' CheckData is set last, after rsp_cmd and DataRec hold this
                                ' frame's values; this is the write that releases the spinning
                                ' SendMessage.
                                CheckData = 1
                            End If

                            ' Leftover bytes mean another frame, or the start of one, follows in
                            ' this read, so the loop runs again.
                            If bytes > 0 Then
                                stopLoop = False
                            End If

                            ' With the frame state cleared and m_recvComplete True, the next pass
                            ' or the next read starts at a header.
                            recvCmd = 0
                            recvSize = 0
                            m_recvComplete = True
                        End If
                    End While
                    ' Posted after the loop so the new read lands behind any partial header kept
                    ' at the start of dataBuffer.
                    WaitForData()
                End If
            Catch se As SocketException
                Console.WriteLine("Socket Exception : " & se.Message)
                ' 10054 is the Winsock code for a connection reset by the peer; only that code
                ' marks the link down, and other socket errors leave ServerStatus True.
                If se.ErrorCode = 10054 Then
                    ServerStatus = False
                End If
                ' Both handlers reset the frame state and set CheckData to 1 with rsp_cmd 0. A
                ' waiting SendMessage then returns 1, and its caller parses whatever DataRec holds
                ' through getError. The rest of this read is discarded and a new read is posted.
                receiveTimer.Stop()
                socketTimer.Stop()
                CheckData = 1
                rsp_cmd = 0
                recvCmd = 0
                recvSize = 0
                m_recvComplete = True
                WaitForData()
            Catch ex As Exception
                Console.WriteLine("Exception : " & ex.Message)
                ' Same recovery as for socket errors, reached by failures such as a negative
                ' recvSize or a failed copy; ServerStatus is left unchanged here.
                receiveTimer.Stop()
                socketTimer.Stop()
                CheckData = 1
                rsp_cmd = 0
                recvCmd = 0
                recvSize = 0
                m_recvComplete = True
                WaitForData()
            End Try
        End If
    End Sub
    ' grow the receive buffer with the data that has actually arrived, up to the announced size
    Private Sub EnsureReceiveCapacity(ByVal needed As Integer)
        ' Grows Totalbytes to at least needed by doubling, but not past recvSize. Example: length
        ' 4000, needed 5000 and recvSize 6000 give the smaller of 6000 and the larger of 5000 and
        ' 8000, which is 6000. The Long arithmetic keeps the doubling from overflowing Integer
        ' before the cap applies, and Array.Resize keeps the bytes already copied.
        If Totalbytes.Length < needed Then
            Dim newSize As Long = Math.Min(CLng(recvSize), Math.Max(CLng(needed), CLng(Totalbytes.Length) * 2))
            Array.Resize(Totalbytes, CInt(newSize))
        End If
    End Sub
    ' punch data 
    Private Sub OnPunchReceived(ByVal asyn As IAsyncResult)
        ' Completes the BeginInvoke started in OnDataReceived; EndInvoke also rethrows any
        ' exception the punch handler raised.
        objPunchDelegate.EndInvoke(asyn)
    End Sub
    'on capture fingerprint
    Private Sub OnCaptureFpInfoReceived(ByVal asyn As IAsyncResult)
        ' Completes the fingerprint callback and then clears objCaptureFpDelegate, so later 641
        ' and 642 frames are dropped until StartCapture sets it again; exceptions from the handler
        ' are caught and discarded.
        Try
            If Not objCaptureFpDelegate Is Nothing Then
                objCaptureFpDelegate.EndInvoke(asyn)
            End If
            objCaptureFpDelegate = Nothing
        Catch ex As Exception

        End Try
    End Sub
    'socket timeout function
    Private Sub OnTimeout(ByVal source As Object, ByVal e As ElapsedEventArgs)
        ' Runs on a thread-pool thread when socketTimer fires. It marks a timeout only if no reply
        ' has set CheckData yet; SendMessage then returns -1 with an empty Output.
        If Not CheckData = 1 Then
            CheckData = 1
            m_timeout = True
        End If
    End Sub
    ' timeout during receive data
    Private Sub OnReceiveTimeout(ByVal source As Object, ByVal e As ElapsedEventArgs)
        ' Fires when a frame's payload is not complete within 10000 ms. With m_recvComplete True,
        ' the next read is parsed from its first byte as a new header, which overwrites recvCmd,
        ' recvSize and readByte.
        If Not m_recvComplete Then
            m_recvComplete = True
        End If
    End Sub
    ' function for send and receive data
    Private Function SendMessage(ByVal Msg As String, ByRef Output As String, ByVal Cmd As Short, Optional ByVal isBlocking As Boolean = True, Optional ByVal timeout As Integer = -1) As Short
        ' Sends one frame and, when isBlocking is True, waits for its reply. Results: 0 when
        ' checkResponse maps the reply code back to Cmd, 1 for any other reply code (callers parse
        ' that payload with getError), -99 for reply code 999, and -1 on timeout or when no socket
        ' exists. Example: a 10-character Msg with Cmd 39 gives a 16-byte frame, with 39 in bytes
        ' 0 and 1, 10 in bytes 2 to 5 and the text in bytes 6 to 15.
        Dim ret As Short = -1
        Dim dataToSend() As Byte = encoder.GetBytes(Msg)
        Dim cmdbytes() As Byte = BitConverter.GetBytes(Cmd)
        ' The length field counts encoded bytes; with ASCII each character is one byte, so the
        ' count equals Msg's length.
        Dim sendLen() As Byte = BitConverter.GetBytes(dataToSend.Length)
        Dim totalSend(Header + dataToSend.Length - 1) As Byte
        Array.Copy(cmdbytes, 0, totalSend, 0, cmdbytes.Length)
        Array.Copy(sendLen, 0, totalSend, 2, sendLen.Length)
        Array.Copy(dataToSend, 0, totalSend, Header, dataToSend.Length)
        ' Reset before the send, because OnDataReceived and OnTimeout may write these fields as
        ' soon as the frame is out.
        DataRec = ""
        CheckData = 0
        m_timeout = False
        ' Without a socket nothing is sent and the initial -1 is returned, which callers report as
        ' 'TimeOut Error'.
        If Not m_clientSocket Is Nothing Then
            socketTimer.AutoReset = False
            ' A positive timeout argument overrides ResponseTimeOut for this call only.
            ' System.Timers.Timer rejects an Interval of zero or less with an exception, which the
            ' calling method reports as 'Error'.
            If timeout > 0 Then
                socketTimer.Interval = timeout
            Else
                socketTimer.Interval = sendTimeOut
            End If
            ' The timer starts before the bytes go out, so a quick reply stops it only after
            ' Start has returned; System.Timers.Timer must not be started and stopped from two
            ' threads at once.
            If isBlocking Then
                socketTimer.Start()
            End If
            ' An exception from Send propagates to the calling request method, whose Try reports
            ' UNKNOWNEROR 'Error'.
            m_clientSocket.Send(totalSend)
            ' In non-blocking mode no timer runs and there is no wait: 0 comes back at once and
            ' Output is unchanged. A reply that arrives later only sets rsp_cmd, DataRec and
            ' CheckData, which the next SendMessage resets.
            If Not isBlocking Then
                Return 0
            End If
            ' Busy-waits on the calling thread, without sleeping, until OnDataReceived or
            ' OnTimeout sets CheckData; the loop has no other exit.
            While CheckData = 0
                Console.Write("")
            End While
            If m_timeout Then
                Output = ""
                ret = -1
            Else
                ' Output is set before the code check, so the payload of an error reply (result 1)
                ' still reaches the caller for getError.
                Output = DataRec

                ' 999 is tested before the mapping, so it yields -99 whatever Cmd was sent.
                If rsp_cmd = 999 Then
                    Return -99
                ElseIf checkResponse(rsp_cmd) = Cmd Then
                    ret = 0
                Else
                    ret = 1
                End If
            End If
        End If
        Return ret
    End Function
    'based on response cmdId returning corresponding request cmdId
    Private Function checkResponse(ByVal rspCmd As Short) As Short
        ' Maps a reply code to the request code it answers, and SendMessage compares the result
        ' with the Cmd it sent. Most pairs differ by 100 (131 to 31) or by 1 (602 to 601), and
        ' 1601 maps to 1501. Example: getUsersCount sends 39, so a reply coded 147 makes
        ' SendMessage return 0, while a reply coded 148 falls to Case Else.
        Select Case rspCmd
            Case 131
                Return 31
            Case 133
                Return 32
            Case 137
                Return 34
            Case 141
                Return 36
            Case 624
                Return 623
            Case 143
                Return 37
            Case 147
                Return 39
            Case 618
                Return 617
            Case 630
                Return 629
            Case 659
                Return 658
            Case 149
                Return 40
            Case 135
                Return 33
            Case 139
                Return 35
            Case 151
                Return 41
            Case 145
                Return 38
            Case 636
                Return 635
            Case 602
                Return 601
            Case 605
                Return 604
            Case 612
                Return 611
            Case 615
                Return 614
            Case 153
                Return 42
            Case 621
                Return 620
            Case 155
                Return 43
            Case 1601
                Return 1501
            Case 171
                Return 71
            Case 173
                Return 73
            Case 175
                Return 75
            Case 177
                Return 77
            Case 647
                Return 646
            Case 650
                Return 649
            Case 181
                Return 81
            Case 183
                Return 83
            Case 185
                Return 85
            Case 187
                Return 87
            Case 161
                Return 61
            Case 163
                Return 63
            Case 202
                Return 201
            Case 633
                Return 632
            Case 165
                Return 65
            Case 167
                Return 67
            Case 402
                Return 401
            Case 405
                Return 404
            Case 412
                Return 411
            Case 415
                Return 414
            Case 422
                Return 421
            Case 425
                Return 424
            Case 522
                Return 521
            Case 525
                Return 524
            Case 528
                Return 527
            Case 432
                Return 431
            Case 435
                Return 434
            Case 442
                Return 441
            Case 445
                Return 444
            Case 452
                Return 451
            Case 455
                Return 454
            Case 492
                Return 491
            Case 502
                Return 501
            Case 627
                Return 626
            Case 639
                Return 638
            Case 644
                Return 643
            Case 653
                Return 652
            Case 205
                Return 204
            Case 208
                Return 207
            Case Else
        End Select
        ' Unlisted codes, including the 0 written by the exception handlers, map to 0; no request
        ' sends 0, so SendMessage returns 1 for them.
        Return 0
    End Function
    'parsing error from response
    Private Sub getError(ByRef err As GalneNiaErrorClass, ByVal data As String)
        ' Fills err from an error reply. It first sets UNKNOWNEROR and 'Unknown error', so an
        ' empty or unparseable payload leaves those values. Each parsed tag is then written to the
        ' err property of the same name. Example: tags errType and msg with values ACCESS_DENIED
        ' and a text give err exactly those two values.
        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
        err.msg = "Unknown error"
        Try
            Dim ret As Integer = 0
            Dim parsedList As New List(Of String)
            Dim valuesList As New List(Of String)
            ' ParseXml fills parsedList with tag names and valuesList with their values at
            ' matching indexes; a result of 0 means the payload parsed.
            ret = objXml.ParseXml(parsedList, valuesList, data, True)
            Dim listCount = parsedList.Count
            If ret = 0 And listCount > 0 Then
                For indx As Integer = 0 To listCount - 1
                    Dim prInf As PropertyInfo = err.GetType().GetProperty(parsedList(indx))
                    Try
                        If parsedList(indx) = "errType" Then
                            ' errType goes through Enum.Parse, which accepts a member name or a
                            ' numeric string, because Convert.ChangeType cannot turn a string into
                            ' an enum.
                            err.errType = [Enum].Parse(GetType(GalneNiaErrorClass.ErrorType), valuesList(indx))
                        Else
                            ' GetProperty returns Nothing for a tag with no matching property. The
                            ' resulting exception from SetValue is swallowed by the inner Catch,
                            ' so such tags and failed conversions are skipped one at a time.
                            prInf.SetValue(err, Convert.ChangeType(valuesList(indx), prInf.PropertyType), Nothing)
                        End If
                    Catch ex As Exception
                    End Try
                Next
            Else
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Unknown error"
            End If
        Catch ex As Exception
        End Try
    End Sub
    'process fingerprint received from device
    Private Sub processCaptureFingerprintData(ByVal cmd As Short, ByVal receivedData As String)
        ' For 641 the fingerprint fields are mapped by name onto GalneNiaCaptureFp. For 642 the
        ' payload is an error record, and the callback receives an empty GalneNiaCaptureFp
        ' together with that error. The delegate is read once, because OnCaptureFpInfoReceived
        ' may clear the field on another thread meanwhile.
        Dim captureFpDelegate As CaptureFpResponse = objCaptureFpDelegate
        ' err starts as SUCCESS and changes only when a 641 payload fails to parse or a 642 error
        ' record is read.
        If Not captureFpDelegate Is Nothing Then
            Dim err As New GalneNiaErrorClass
            err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
            err.msg = "Success"
            Dim fpInfo As New GalneNiaCaptureFp
            If cmd = 641 Then
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim ret As Integer = 0
                ret = objXml.ParseXml(parsedList, valuesList, receivedData, True)
                Dim listCount = parsedList.Count
                If ret = 0 AndAlso listCount > 0 Then
                    For indx As Integer = 0 To listCount - 1
                        ' Tags map onto GalneNiaCaptureFp properties by exact name; unknown tags
                        ' and failed conversions leave the property at its default.
                        Dim prInf As PropertyInfo = fpInfo.GetType().GetProperty(parsedList(indx))
                        Try
                            prInf.SetValue(fpInfo, Convert.ChangeType(valuesList(indx), prInf.PropertyType), Nothing)
                        Catch ex As Exception
                        End Try
                    Next
                Else
                    ' A 641 payload that does not parse is reported as UNKNOWNEROR 'Encoding
                    ' Error', and the callback still runs with an empty GalneNiaCaptureFp.
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            ElseIf cmd = 642 Then
                getError(err, receivedData)
            End If

            If captureFpRspCallBack Is Nothing Then
                captureFpRspCallBack = New AsyncCallback(AddressOf OnCaptureFpInfoReceived)
            End If
            ' Invoked asynchronously on the local copy, so the handler runs even if StopCapture
            ' clears the field in the meantime; OnCaptureFpInfoReceived completes the call.
            captureFpDelegate.BeginInvoke(fpInfo, err, captureFpRspCallBack, captureFpDelegate)
        End If
    End Sub

#Region "connect/disconnect"
    ''' <summary>
    ''' function for connect to specified ip and port
    ''' </summary>
    ''' <param name="IpValue"></param>
    ''' <param name="Port"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function ConnectToHost(ByVal IpValue As String, ByVal Port As Integer) As GalneNiaErrorClass
        ' Opens a new IPv4 TCP socket to an IP address given as text and starts the read chain.
        ' Host names are not resolved: IPAddress.Parse rejects them, and INPUTERROR then carries
        ' the parser's message. A socket already held in m_clientSocket is replaced by the new
        ' one.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
        err.msg = "Connection Error"
        Try
            Dim hostAddress As IPAddress
            Try
                hostAddress = IPAddress.Parse(IpValue)
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.INPUTERROR
                err.msg = ex.Message
                Return err
            End Try
            m_clientSocket = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)
            Dim hostEndPoint As New IPEndPoint(hostAddress, Port)


            Try
                ' In non-blocking mode Connect returns or throws at once, so the wait for the link
                ' is bounded by the Poll below.
                m_clientSocket.Blocking = False
                m_clientSocket.Connect(hostEndPoint)
            Catch se As SocketException ' timed out, throws an exception
                ' 10035 is the Winsock would-block code, meaning the connect is still in progress;
                ' any other code closes the socket.
                If se.ErrorCode <> 10035 Then
                    m_clientSocket.Close()
                End If
                ' Poll waits up to 3000000 microseconds, 3 seconds, for the socket to become
                ' writable, which is how a non-blocking connect shows completion. Polling a socket
                ' closed just above raises ObjectDisposedException, which the outer handler turns
                ' into CONNECTION_ERROR with its message.
                If Not m_clientSocket.Poll(3000000, SelectMode.SelectWrite) Then
                    m_clientSocket.Close()
                End If
                ' Back to blocking mode, so the Send in SendMessage blocks until the frame is
                ' handed to the system.
                m_clientSocket.Blocking = True
            End Try

            ' Connected decides the result: when it is False, the preset CONNECTION_ERROR is
            ' returned and ServerStatus is not touched.
            If m_clientSocket.Connected Then
                ServerStatus = True
                ' Header bytes kept from an earlier link are dropped before the first read of this
                ' one.
                m_headerBytes = 0
                WaitForData()
                err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
                err.msg = "Connected"
            End If

        Catch ex As Exception
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection failed. " + ex.Message
            Return err
        End Try
        Return err
    End Function
    ''' <summary>
    ''' function for disconnect
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function Disconnect() As GalneNiaErrorClass
        ' Shuts the link down, releases the socket and sets ServerStatus False, so a read that
        ' completes afterwards returns without posting another. resetEncryptKey also runs, so a
        ' communication password must be set again with SetCommunicationPassword after
        ' reconnecting.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Disconnected"

        ' Always returns SUCCESS. A link the peer has already closed or reset is still closed here.
        Try
            If Not m_clientSocket Is Nothing Then
                Try
                    ' Disconnect(False) shuts the link down without allowing this socket to be
                    ' reused; a SocketException from a link that is already gone is ignored so
                    ' Close still runs.
                    m_clientSocket.Disconnect(False)
                Catch se As SocketException
                End Try
                m_clientSocket.Close()
                m_clientSocket = Nothing

            End If
            ServerStatus = False
            objXml.resetEncryptKey()
        Catch ex As Exception

        End Try
        Return err
    End Function
    ''' <summary>
    ''' check device connection status
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Function IsConnected() As Boolean
        ' Reports the local flag only and sends nothing, so a link lost without the read path
        ' noticing still reads True.
        Return ServerStatus
    End Function
#End Region
    ''' <summary>
    ''' For an empty password, clears the key and returns True. For more than 6 characters, returns
    ''' False and changes nothing. Otherwise it returns whatever SetEncryptKey returns. password
    ''' must not be Nothing, since its Length is read first; the key lives in objXml and Disconnect
    ''' clears it again.
    ''' </summary>
    Function SetCommunicationPassword(ByVal password As String) As Boolean
        If password.Length = 0 Then
            objXml.resetEncryptKey()
            Return True
        ElseIf password.Length > 6 Then
            Return False
        Else
            Return objXml.SetEncryptKey(password)
        End If
    End Function
#Region "getters/setters"
    '''<summary>
    ''' get set response timeout
    ''' </summary>
    ''' <value>get /set response timeout value</value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Property ResponseTimeOut() As Integer
        Get
            Return sendTimeOut
        End Get
        Set(ByVal value As Integer)
            ' The value is stored unchecked. A value of zero or less is rejected by the timer only
            ' when the next blocking request starts, and that request then returns 'Error'.
            sendTimeOut = value
        End Set
    End Property
#End Region

#Region "Users API"
    '''<summary>
    ''' get count of user
    ''' </summary>
    ''' <userCount>count of user</userCount>
    ''' <groupId>filter user based on it's group id, if it passes negative value, then all user will retuned</groupId>
    ''' <returns>success in case of successfully get user list </returns>
    ''' <remarks></remarks>
    Function getUsersCount(ByRef userCount As Integer, Optional ByVal groupId As Integer = -1, Optional ByVal fromDate As DateTime = Nothing) As GalneNiaErrorClass
        ' The request methods from here on share one pattern. err starts as SUCCESS, and
        ' ServerStatus False gives CONNECTION_ERROR with nothing sent. The arguments become
        ' parallel name and value lists, and CreateXml must return 0 or the result is 'Encoding
        ' Error'. The SendMessage result then picks the outcome: 0 reads the reply, 1 fills err
        ' through getError, -1 is 'TimeOut Error', -99 is ACCESS_DENIED, and any exception inside
        ' becomes UNKNOWNEROR 'Error'.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        ' userCount is zeroed up front, so every failure path returns 0.
        userCount = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim xmlString As String = ""
                Dim recString As String = ""
                ' A groupId of 0 or more filters by group; the default -1 sends no GroupId tag.
                If groupId > -1 Then
                    parsedList.Add("GroupId")
                    valuesList.Add(Convert.ToString(groupId))
                End If
                ' A DateTime compared with Nothing is compared with DateTime.MinValue, its
                ' default, so only an explicit date adds fromDateTime, formatted down to
                ' milliseconds.
                If fromDate <> Nothing Then
                    parsedList.Add("fromDateTime")
                    valuesList.Add(fromDate.ToString("yyyy-MM-dd HH:mm:ss.fff"))
                End If
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ' Command 39; checkResponse maps reply 147 back to it.
                    ret = SendMessage(xmlString, recString, 39)
                    ' The 200 ms pause runs after every result, timeouts included, before the
                    ' reply is examined.
                    System.Threading.Thread.Sleep(200)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ' The request lists are reused for the reply and cleared first, so the
                        ' reply's tags start at index 0.
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        Dim listCount = parsedList.Count
                        If ret = 0 And listCount > 0 Then
                            ' Only the first tag is checked; a reply whose first tag is not
                            ' UsersCount leaves userCount at 0 and err at SUCCESS.
                            If parsedList(0) = "UsersCount" Then
                                userCount = Convert.ToInt32(valuesList(0))
                            End If
                        Else
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "No Data received"
                        End If
                    ElseIf ret = 1 Then
                        ' A reply with any other code is read as an error record; err then takes
                        ' its errType and msg, or stays UNKNOWNEROR when it carries neither.
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        ' -99 comes only from reply code 999 and uses this fixed message whatever
                        ' the reply payload says.
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' get list of user
    ''' </summary>
    ''' <param name="userList">list of user</param>
    ''' <param name="groupId">filter user based on it's group id, if it passes negative value, then all user will retuned</param>
    ''' <returns>success in case of successfully get user list</returns>
    ''' <remarks></remarks>
    Function getUsersList(ByRef userList As List(Of GalneNiaUser), Optional ByVal groupId As Integer = -1, Optional ByVal fromDate As DateTime = Nothing) As GalneNiaErrorClass
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        ' Pages of limit users are requested, the offset moving on by limit, until a reply brings
        ' fewer than limit users. GroupId and fromDateTime are sent with every page.
        Dim limit As Integer = 5
        ' Example with 12 users: requests at offsets 0, 5 and 10 return 5, 5 and 2 users, and the
        ' count of 2 ends the loop. With exactly 10 users, a third request returns none; its
        ' ParseXml result or its pageCount of 0 ends the loop, and err stays SUCCESS because users
        ' were already collected.
        Dim offset As Integer = 0
        Dim pageCount As Integer = 0
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Do
                    pageCount = 0
                    Dim parsedList As New List(Of String)
                    Dim valuesList As New List(Of String)
                    parsedList.Add("offset")
                    valuesList.Add(Convert.ToString(offset))
                    parsedList.Add("limit")
                    valuesList.Add(Convert.ToString(limit))
                    If groupId >= 0 Then
                        parsedList.Add("GroupId")
                        valuesList.Add(Convert.ToString(groupId))
                    End If
                    If fromDate <> Nothing Then
                        parsedList.Add("fromDateTime")
                        valuesList.Add(fromDate.ToString("yyyy-MM-dd HH:mm:ss.fff"))
                    End If
                    Dim recString As String = ""
                    Dim xmlString As String = ""
                    If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                        ' Command 617 for every page; checkResponse maps reply 618 back to it.
                        ret = SendMessage(xmlString, recString, 617)
                        If ret = 0 Then
                            parsedList.Clear()
                            valuesList.Clear()
                            ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                            Dim listCount = parsedList.Count
                            If ret = 0 And listCount > 0 Then
                                ' Records are split by tag position: the reply's first tag name
                                ' starts a new GalneNiaUser, and its last tag name closes the user
                                ' and adds it. Example: tags A, B, A, B give two users. A record
                                ' missing the last tag is dropped when the next first tag replaces
                                ' it.
                                Dim firstTag As String = parsedList(0)
                                Dim lastTag As String = parsedList(listCount - 1)

                                Dim tmpUser As GalneNiaUser
                                For indx As Integer = 0 To listCount - 1
                                    If (firstTag = parsedList(indx)) Then
                                        tmpUser = New GalneNiaUser
                                    End If

                                    ' The property is looked up per tag. A tag with no
                                    ' GalneNiaUser property leaves prInf Nothing, and the
                                    ' swallowed exception skips it.
                                    Dim prInf As PropertyInfo = tmpUser.GetType().GetProperty(parsedList(indx))
                                    Try
                                        prInf.SetValue(tmpUser, Convert.ChangeType(valuesList(indx), prInf.PropertyType), Nothing)
                                    Catch ex As Exception

                                    End Try
                                    If lastTag = parsedList(indx) Then
                                        ' Users are appended to the caller's list, which is
                                        ' neither created nor cleared here. It must not be
                                        ' Nothing, and entries already in it count toward the
                                        ' NORECODRFOUND check below.
                                        userList.Add(tmpUser)
                                        pageCount += 1
                                    End If
                                Next
                            Else
                                ' NORECODRFOUND is reported only when nothing at all has been
                                ' collected, so an empty last page after full pages is not an
                                ' error.
                                If userList.Count = 0 Then
                                    err.errType = GalneNiaErrorClass.ErrorType.NORECODRFOUND
                                    err.msg = "No Data received"
                                End If
                            End If
                        ElseIf ret = 1 Then
                            getError(err, recString)
                        ElseIf ret = -1 Then
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "TimeOut Error"
                        ElseIf ret = -99 Then
                            err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                            err.msg = "Please set correct password."
                        End If
                    Else
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "Encoding Error"
                    End If
                    ' The offset advances even after a failed page, but the loop condition then
                    ' stops because ret is not 0.
                    offset += limit
                Loop While ret = 0 And pageCount = limit
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' get user information based on user id
    ''' </summary>
    ''' <param name="userId">user id to get user information</param>
    ''' <param name="user">information of user</param>
    ''' <returns>success in case of user present, else error message</returns>
    ''' <remarks></remarks>
    Function getUserDetails(ByVal userId As String, ByRef user As GalneNiaUser) As GalneNiaErrorClass
        ' Command 32 with UserId. Reply tags are written onto the caller's GalneNiaUser by
        ' property name, so properties not named in the reply keep their earlier values. user must
        ' be an existing object; Nothing raises inside the Try and returns 'Error'.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("UserId")
                valuesList.Add(userId)
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 32)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        Dim listCount = parsedList.Count
                        If ret = 0 And listCount > 0 Then
                            For indx As Integer = 0 To listCount - 1
                                Dim prInf As PropertyInfo = user.GetType().GetProperty(parsedList(indx))
                                Try
                                    prInf.SetValue(user, Convert.ChangeType(valuesList(indx), prInf.PropertyType), Nothing)
                                Catch ex As Exception

                                End Try
                            Next
                        Else
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "No Data received"
                        End If
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' get list of user's ids
    ''' </summary>
    ''' <param name="userIdList">return list of user's ids in device</param>
    ''' <returns>success in case of successfully get list of user's ids</returns>
    ''' <remarks></remarks>
    Function getUserIdList(ByRef userIdList As List(Of String)) As GalneNiaErrorClass
        ' Sends command 40 with an empty name list and takes every parsed value, whatever its tag,
        ' as a user ID in reply order. The caller's list is cleared and refilled only when
        ' ParseXml returns 0; otherwise it is left as it was and err stays SUCCESS.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 40)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        If ret = 0 Then
                            userIdList.Clear()
                            userIdList.AddRange(valuesList)
                        End If
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' delete user from device based on user id
    ''' </summary>
    ''' <param name="userId">userId to delete user from device</param>
    ''' <returns>success in case of user deleted successfully, else error message in case of user not exist.</returns>
    ''' <remarks></remarks>
    Function deleteUser(ByVal userId As String) As GalneNiaErrorClass
        ' Command 37 with the given UserId. A reply coded 143 is success, and its payload is not
        ' read; a reply with another code is parsed as an error record.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("UserId")
                valuesList.Add(userId)
                Dim xmlString As String = ""
                Dim recString As String = ""

                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 37)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' delete all users from device but not delete admin
    ''' </summary>
    ''' <returns>success in case of successfully cleared all users from device</returns>
    ''' <remarks></remarks>
    Function clearUsers()
        ' Declared without As, so the GalneNiaErrorClass comes back typed as Object and callers
        ' must convert it. Sends command 629 with Users set to Clear; reply 630 is success.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("Users")
                valuesList.Add("Clear")
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 629)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' clear all users added as admin from device 
    ''' </summary>
    ''' <returns>success in case of successfully cleared all admin user from device</returns>
    ''' <remarks></remarks>
    Function clearAdmin()
        ' Also declared without As, so it returns Object. It sends the same Users = Clear pair as
        ' clearUsers; only the command differs, 658 with reply 659.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("Users")
                valuesList.Add("Clear")
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 658)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' upload list of user in a single call
    ''' </summary>
    ''' <param name="userInfoList">list of user information to upload</param>
    ''' <returns>success in case of all user uploaded successfully to device, else error message in case of error during upload user to device</returns>
    ''' <remarks></remarks>
    Function uploadUserList(ByVal userInfoList As List(Of GalneNiaUser), Optional ByVal groupId As Integer = -1) As GalneNiaErrorClass
        ' Sends users in batches of 5 with command 620. Each batch is one payload holding every
        ' public property of each user in turn, so 5 users with 8 properties give 40 name/value
        ' pairs. Example: 12 users go as indexes 0 to 4, 5 to 9 and 10 to 11. The first batch
        ' whose outcome is not SUCCESS is returned at once, and batches already sent stay sent. An
        ' exception returns its own message, not 'Error'.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim start As Integer = 0
                Dim last As Integer = 0
                Dim noOfRecPerSnd As Integer = 5
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim xmlString As String = ""
                Dim recString As String = ""
                While start < userInfoList.Count
                    parsedList.Clear()
                    valuesList.Clear()
                    last = start + noOfRecPerSnd
                    ' Clamps the last batch to the end of the list; an empty list sends nothing
                    ' and returns SUCCESS.
                    If last > userInfoList.Count Then
                        last = userInfoList.Count
                    End If
                    For index As Integer = start To last - 1

                        Dim prInfos() As PropertyInfo = userInfoList(index).GetType().GetProperties
                        For count As Integer = 0 To prInfos.Length - 1 Step 1
                            Dim prInf As PropertyInfo = prInfos(count)
                            parsedList.Add(Convert.ToString(prInf.Name))
                            ' Values are stored in a List(Of String) through implicit conversion,
                            ' so non-string properties go out in their string form. GetProperties
                            ' does not promise an order, so tag order follows what the runtime
                            ' returns.
                            valuesList.Add(prInf.GetValue(userInfoList.Item(index), Nothing))
                        Next

                    Next
                    If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                        ret = SendMessage(xmlString, recString, 620)
                        If ret = 0 Then
                            parsedList.Clear()
                            valuesList.Clear()
                        ElseIf ret = 1 Then
                            getError(err, recString)
                        ElseIf ret = -1 Then
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "TimeOut Error"
                        ElseIf ret = -99 Then
                            err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                            err.msg = "Please set correct password."
                        End If
                    Else
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "Encoding Error"
                    End If
                    If Not err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
                        Return err
                    End If
                    start += noOfRecPerSnd
                End While
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = ex.Message
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
#End Region

#Region "Users Log"
    '''<summary>
    ''' get timestamp of last deleted user
    ''' </summary>
    ''' <param name="timeStamp">timestamp of last user deleted</param>
    ''' <returns>success in case of timestamp present, else error message</returns>
    ''' <remarks></remarks>
    Function getLastDeletedUserTime(ByRef timeStamp As DateTime) As GalneNiaErrorClass
        ' Command 652 asks with DeleteTimeStamp = Get. The first value of the reply, whatever its
        ' tag, is parsed with DateTime.Parse under the current culture. A value that fails to
        ' parse leaves timeStamp unchanged and reports 'Unable to parse date'.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("DeleteTimeStamp")
                valuesList.Add("Get")
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 652)

                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        Dim listCount = parsedList.Count
                        If ret = 0 And listCount > 0 Then
                            Try
                                timeStamp = DateTime.Parse(valuesList(0))
                            Catch ex As Exception
                                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                                err.msg = "Unable to parse date"
                            End Try
                        Else
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "No Data received"
                        End If
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
#End Region

#Region "Groups API"
    '''<summary>
    ''' get user group add devices
    ''' </summary>
    ''' <param name="groupList">list of group in device</param>
    ''' <returns>success in case of successfully get list of group, else error message</returns>
    ''' <remarks></remarks>
    Function getGroupList(ByRef groupList As List(Of GalneNiaGroup)) As GalneNiaErrorClass
        ' Command 71 with no arguments, sent once. Groups are split with the first-tag and
        ' last-tag rule and appended to the caller's list without clearing it.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 71)

                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        Dim listCount = parsedList.Count
                        If ret = 0 And listCount > 0 Then
                            ' firstTag and lastTag come from this reply alone. A reply where every
                            ' record has a single tag makes them equal, so each tag creates a
                            ' group and adds it at once.
                            Dim firstTag As String = parsedList(0)
                            Dim lastTag As String = parsedList(listCount - 1)

                            Dim tmpGroup As GalneNiaGroup
                            For indx As Integer = 0 To listCount - 1
                                If (firstTag = parsedList(indx)) Then
                                    tmpGroup = New GalneNiaGroup
                                End If
                                Dim prInf As PropertyInfo = tmpGroup.GetType().GetProperty(parsedList(indx))
                                Try
                                    prInf.SetValue(tmpGroup, Convert.ChangeType(valuesList(indx), prInf.PropertyType), Nothing)
                                Catch ex As Exception

                                End Try
                                If lastTag = parsedList(indx) Then
                                    groupList.Add(tmpGroup)
                                End If
                            Next
                        Else
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "No Data received"
                        End If
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' add user group in device
    ''' </summary>
    ''' <param name="group">define group model</param>
    ''' <returns>success in case of successfully added user group in device, else error message</returns>
    ''' <remarks></remarks>
    Function addGroup(ByVal [group] As GalneNiaGroup) As GalneNiaErrorClass
        ' Command 73; every public property of group is sent under its own name. group must not be
        ' Nothing, or GetType raises inside the Try and 'Error' is returned.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim xmlString As String = ""
                Dim recString As String = ""
                Dim prInfos() As PropertyInfo = [group].GetType().GetProperties
                For count As Integer = 0 To prInfos.Length - 1 Step 1
                    Dim prInf As PropertyInfo = prInfos(count)
                    parsedList.Add(Convert.ToString(prInf.Name))
                    valuesList.Add(prInf.GetValue([group], Nothing))
                Next
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 73)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' update user group information in device
    ''' </summary>
    ''' <param name="group">define group model</param>
    ''' <returns>success in case of successfully updated user group information, else error message</returns>
    ''' <remarks></remarks>
    Function updateGroup(ByVal [group] As GalneNiaGroup) As GalneNiaErrorClass
        ' Same payload as addGroup; only the command differs, 75, answered by 151.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim xmlString As String = ""
                Dim recString As String = ""

                Dim prInfos() As PropertyInfo = [group].GetType().GetProperties
                For count As Integer = 0 To prInfos.Length - 1 Step 1
                    Dim prInf As PropertyInfo = prInfos(count)
                    parsedList.Add(Convert.ToString(prInf.Name))
                    valuesList.Add(prInf.GetValue([group], Nothing))
                Next
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 75)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' delete user group information based on group id
    ''' </summary>
    ''' <param name="gId">group id to delete user group information</param>
    ''' <returns>success in case of successfully user group deleted from device, else error message</returns>
    ''' <remarks></remarks>
    Function deleteGroup(ByVal gId As Integer) As GalneNiaErrorClass
        ' Command 77 with GroupId as a decimal string; reply 153 is success.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("GroupId")
                valuesList.Add(Convert.ToString(gId))
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 77)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
#End Region

#Region " group Timezones API"
    '''<summary>
    ''' get group timezones information based on group Id
    ''' </summary>
    ''' <param name="groupId">[in] group Id to get group timezone information</param>
    ''' <param name="groupTimezonesList">[out] group timezones list</param>
    ''' <returns>return GalneNiaErrorClass based on status</returns>
    ''' <remarks></remarks>
    Function getGroupTimezones(ByVal groupId As Integer, ByRef groupTimezonesList As List(Of GalneNiaGroupTimezones)) As GalneNiaErrorClass
        ' Command 646 with GroupId. The reply is split into GalneNiaGroupTimezones records with
        ' the first-tag and last-tag rule and appended to the caller's list, which must not be
        ' Nothing.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try

                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("GroupId")
                valuesList.Add(groupId.ToString)

                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 646)

                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        Dim listCount = parsedList.Count
                        If ret = 0 And listCount > 0 Then
                            Dim firstTag As String = parsedList(0)
                            Dim lastTag As String = parsedList(listCount - 1)

                            Dim tempgroupTimezones As GalneNiaGroupTimezones
                            For indx As Integer = 0 To listCount - 1
                                If (firstTag = parsedList(indx)) Then
                                    tempgroupTimezones = New GalneNiaGroupTimezones
                                End If
                                Dim prInf As PropertyInfo = tempgroupTimezones.GetType().GetProperty(parsedList(indx))
                                Try
                                    prInf.SetValue(tempgroupTimezones, Convert.ChangeType(valuesList(indx), prInf.PropertyType), Nothing)
                                Catch ex As Exception

                                End Try
                                If lastTag = parsedList(indx) Then
                                    groupTimezonesList.Add(tempgroupTimezones)
                                End If
                            Next
                        Else
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "No Data received"
                        End If
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' update group timezones information to device
    ''' </summary>
    ''' <param name="groupTimezonesList">[in] List of group timeszones informations</param>
    ''' <returns>return GalneNiaErrorClass based on status</returns>
    ''' <remarks></remarks>
    Function updateGroupTimezones(ByVal groupTimezonesList As List(Of GalneNiaGroupTimezones)) As GalneNiaErrorClass
        ' Flattens every entry of the list into one payload, the properties of each entry in turn,
        ' and sends it as a single command 649; reply 650 is success. An empty list still goes to
        ' CreateXml with no pairs.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim xmlString As String = ""
                Dim recString As String = ""
                For Each group As GalneNiaGroupTimezones In groupTimezonesList
                    Dim prInfos() As PropertyInfo = group.GetType().GetProperties
                    For count As Integer = 0 To prInfos.Length - 1 Step 1
                        Dim prInf As PropertyInfo = prInfos(count)
                        parsedList.Add(Convert.ToString(prInf.Name))
                        valuesList.Add(prInf.GetValue(group, Nothing))
                    Next
                Next
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 649)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
#End Region

#Region "Functions API"
    ''' <summary>
    ''' Command 81 with no arguments; records are split into GalneNiaFunction objects by first and
    ''' last tag and appended to funList, which is not cleared.
    ''' </summary>
    Function getFunctionList(ByRef funList As List(Of GalneNiaFunction)) As GalneNiaErrorClass
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try

                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 81)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        Dim listCount = parsedList.Count
                        If ret = 0 And listCount > 0 Then
                            Dim firstTag As String = parsedList(0)
                            Dim lastTag As String = parsedList(listCount - 1)

                            Dim tmpFunction As GalneNiaFunction
                            For indx As Integer = 0 To listCount - 1
                                If (firstTag = parsedList(indx)) Then
                                    tmpFunction = New GalneNiaFunction
                                End If
                                Dim prInf As PropertyInfo = tmpFunction.GetType().GetProperty(parsedList(indx))
                                Try
                                    prInf.SetValue(tmpFunction, Convert.ChangeType(valuesList(indx), prInf.PropertyType), Nothing)
                                Catch ex As Exception

                                End Try
                                If lastTag = parsedList(indx) Then
                                    funList.Add(tmpFunction)
                                End If
                            Next
                        Else
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "No Data received"
                        End If
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    ''' <summary>
    ''' Command 83 carrying every public property of fun; reply 183 is success and its payload is
    ''' not read.
    ''' </summary>
    Function addFunction(ByVal fun As GalneNiaFunction) As GalneNiaErrorClass
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim xmlString As String = ""
                Dim recString As String = ""
                Dim prInfos() As PropertyInfo = fun.GetType().GetProperties
                For count As Integer = 0 To prInfos.Length - 1 Step 1
                    Dim prInf As PropertyInfo = prInfos(count)
                    parsedList.Add(Convert.ToString(prInf.Name))
                    valuesList.Add(prInf.GetValue(fun, Nothing))
                Next
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 83)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    ''' <summary>
    ''' Command 85 carrying the same property set as addFunction; reply 185 is success.
    ''' </summary>
    Function updateFunction(ByVal fun As GalneNiaFunction) As GalneNiaErrorClass
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim xmlString As String = ""
                Dim recString As String = ""

                Dim prInfos() As PropertyInfo = fun.GetType().GetProperties
                For count As Integer = 0 To prInfos.Length - 1 Step 1
                    Dim prInf As PropertyInfo = prInfos(count)
                    parsedList.Add(Convert.ToString(prInf.Name))
                    valuesList.Add(prInf.GetValue(fun, Nothing))
                Next
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 85)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    ''' <summary>
    ''' Command 87 with FunctionId as a decimal string; reply 187 is success.
    ''' </summary>
    Function deleteFunction(ByVal fId As Integer) As GalneNiaErrorClass
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("FunctionId")
                valuesList.Add(Convert.ToString(fId))
                Dim xmlString As String = ""
                Dim recString As String = ""

                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 87)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err

    End Function

#End Region


#Region "transaction Log"
    '''<summary>
    ''' get transaction logs based on start time and end time
    ''' </summary>
    ''' <param name="fromDateTime">start time to get transaction logs </param>
    ''' <param name="toDateTime">end time to get transaction logs </param>
    ''' <param name="logList">return list of transaction logs captured between start and end time</param>
    ''' <returns>success in case of transaction present, else error message</returns>
    ''' <remarks></remarks>
    Function getTransactionLogs(ByVal fromDateTime As DateTime, ByVal toDateTime As DateTime, ByRef logList As List(Of GalneNiaTransaction), Optional ByVal PhotoLog As Integer = 0) As GalneNiaErrorClass
        ' Pages through command 61 until a page comes back short, a request fails, or a record
        ' lies past toDateTime. Records are appended to logList, which is not cleared. Example:
        ' 1200 records inside the range come back as pages of 500, 500 and 200, and each request
        ' after the first starts from the newest TDate of the page before. The page of 200 ends
        ' the loop.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                ' Requests of up to 500 records, each after the newest TDate of the one before,
                ' until a reply brings fewer in range. toDateTime is sent as an empty value and is
                ' applied on this side instead.
                Dim limit As Integer = 500
                ' startDT moves forward to the newest TDate seen. It is forced to toDateTime once
                ' a record beyond it appears, which also ends the loop.
                Dim startDT As DateTime = fromDateTime
                Dim tmpList As List(Of GalneNiaTransaction) = New List(Of GalneNiaTransaction)()
                Do
                    ' tmpList holds a single page, so records past toDateTime are filtered out
                    ' before the page is added to logList.
                    tmpList.Clear()
                    parsedList.Clear()
                    valuesList.Clear()
                    parsedList.Add("fromDateTime")
                    valuesList.Add(startDT.ToString("yyyy-MM-dd HH:mm:ss.fff"))
                    parsedList.Add("toDateTime")
                    valuesList.Add("")
                    parsedList.Add("limit")
                    valuesList.Add(Convert.ToString(limit))
                    parsedList.Add("PhotoLog")
                    ' PhotoLog is an Integer placed into the string list by implicit conversion
                    ' and sent unchanged.
                    valuesList.Add(PhotoLog)

                    Dim xmlString As String = ""
                    Dim recString As String = ""
                    If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                        ' Command 61 for every page; checkResponse maps reply 161 back to it.
                        ret = SendMessage(xmlString, recString, 61)
                        If ret = 0 Then
                            parsedList.Clear()
                            valuesList.Clear()
                            ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                            Dim listCount = parsedList.Count
                            If ret = 0 And listCount > 0 Then
                                Dim firstTag As String = parsedList(0)
                                Dim lastTag As String = parsedList(listCount - 1)
                                Dim TempTransaction As GalneNiaTransaction
                                For indx As Integer = 0 To listCount - 1
                                    If (firstTag = parsedList(indx)) Then
                                        TempTransaction = New GalneNiaTransaction
                                    End If
                                    Dim prInf As PropertyInfo = TempTransaction.GetType().GetProperty(parsedList(indx))
                                    Try
                                        prInf.SetValue(TempTransaction, Convert.ChangeType(valuesList(indx), prInf.PropertyType), Nothing)
                                    Catch ex As Exception
                                    End Try
                                    If lastTag = parsedList(indx) Then
                                        ' TDate is parsed with DateTime.Parse under the current
                                        ' culture. A value that does not parse throws to the outer
                                        ' handler, which returns 'Error' and keeps the earlier
                                        ' pages in logList.
                                        If DateTime.Parse(TempTransaction.TDate) > toDateTime Then
                                            startDT = toDateTime
                                            ' Exit For drops this record and the rest of the page;
                                            ' records after it in the reply are not examined.
                                            Exit For
                                        Else
                                            tmpList.Add(TempTransaction)
                                        End If
                                        ' Only a later TDate advances startDT, so records out of
                                        ' time order do not move the start back.
                                        If DateTime.Parse(TempTransaction.TDate) > startDT Then
                                            startDT = DateTime.Parse(TempTransaction.TDate)
                                        End If
                                    End If
                                Next

                            Else
                                ' A page that parses empty counts as no records only if nothing
                                ' was collected before it.
                                If logList.Count = 0 Then
                                    err.errType = GalneNiaErrorClass.ErrorType.NORECODRFOUND
                                    err.msg = "No Data received"
                                End If
                            End If
                        ElseIf ret = 1 Then
                            ' An error reply after earlier pages leaves err at SUCCESS; the loop
                            ' still stops because ret is 1.
                            If logList.Count = 0 Then
                                getError(err, recString)
                            End If
                        ElseIf ret = -1 Then
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "TimeOut Error"
                        ElseIf ret = -99 Then
                            err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                            err.msg = "Please set correct password."
                        End If
                    Else
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "Encoding Error"
                    End If
                    ' The page is added even when err was set during it, so the caller can receive
                    ' partial data together with an error.
                    logList.AddRange(tmpList)

                    If tmpList.Count = 0 Then
                        If logList.Count = 0 AndAlso err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
                            err.errType = GalneNiaErrorClass.ErrorType.NORECODRFOUND
                            err.msg = "No Data received"
                        End If
                    End If
                Loop While ret = 0 And tmpList.Count = limit And startDT < toDateTime
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' delete transaction logs captured between start time and end time
    ''' </summary>
    ''' <param name="fromDateTime">start time to delete transaction</param>
    ''' <param name="toDateTime">end time to delete transaction</param>
    ''' <returns>success in case of transaction deleted, else error message</returns>
    ''' <remarks></remarks>
    Function deleteTransactionLogs(ByVal fromDateTime As DateTime, ByVal toDateTime As DateTime) As GalneNiaErrorClass
        ' Command 63 with both bounds formatted to whole seconds, unlike the millisecond format
        ' used when reading logs, so any fraction of a second in the bounds is cut off.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("fromDateTime")
                valuesList.Add(fromDateTime.ToString("yyyy-MM-dd HH:mm:ss"))
                parsedList.Add("toDateTime")
                valuesList.Add(toDateTime.ToString("yyyy-MM-dd HH:mm:ss"))
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 63)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' clear all transaction logs from device
    ''' </summary>
    ''' <returns>success in case of all transaction deleted, else error message</returns>
    ''' <remarks></remarks>
    Function clearTransactions()
        ' Declared without As, so it returns Object. Sends command 632 with Transactions = Clear;
        ' reply 633 is success.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("Transactions")
                valuesList.Add("Clear")
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 632)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
#End Region

#Region "Network Configurations"
    '''<summary>
    ''' get network configurations from device
    ''' </summary>
    ''' <param name="settings">return network configuration informations available in device</param>
    ''' <returns>success in case of configuration present, else error message</returns>
    ''' <remarks></remarks>
    Function getNetworkSettings(ByRef settings As GalneNiaNetworkSettings) As GalneNiaErrorClass
        ' Command 401 with NetworkSettings = Get. Reply tags are written onto the caller's object
        ' by property name, and properties not named in the reply keep their values.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("NetworkSettings")
                valuesList.Add("Get")
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 401)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        Dim listCount = parsedList.Count
                        If ret = 0 And listCount > 0 Then
                            For indx As Integer = 0 To listCount - 1
                                Dim prInf As PropertyInfo = settings.GetType().GetProperty(parsedList(indx))
                                Try
                                    prInf.SetValue(settings, Convert.ChangeType(valuesList(indx), prInf.PropertyType), Nothing)
                                Catch ex As Exception

                                End Try
                            Next
                        Else
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "No Data received"
                        End If
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' set network configuration to device
    ''' </summary>
    ''' <param name="settings">define network model</param>
    ''' <returns>success in case of successfully updated network configuration in device, else error message</returns>
    ''' <remarks></remarks>
    Function setNetworkSettings(ByVal settings As GalneNiaNetworkSettings) As GalneNiaErrorClass
        ' Sends command 404 without waiting: SendMessage returns 0 right after the bytes go out,
        ' so SUCCESS here means only that the frame was sent. Any reply that arrives later only
        ' updates rsp_cmd, DataRec and CheckData, which the next request resets.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim xmlString As String = ""
                Dim recString As String = ""

                Dim prInfos() As PropertyInfo = settings.GetType().GetProperties
                For count As Integer = 0 To prInfos.Length - 1 Step 1
                    Dim prInf As PropertyInfo = prInfos(count)
                    parsedList.Add(Convert.ToString(prInf.Name))
                    valuesList.Add(prInf.GetValue(settings, Nothing))
                Next
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ' A non-blocking send returns 0 or, when no socket exists, -1; results 1 and
                    ' -99 do not occur here.
                    ret = SendMessage(xmlString, recString, 404, False)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ' The message asks the caller to reconnect; the link itself is left open
                        ' by this method.
                        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
                        err.msg = "Configuration has sent successfully. Please try to reconnect."
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
#End Region

#Region "Webserver Configurations"
    '''<summary>
    ''' get webserver configuration from device
    ''' </summary>
    ''' <returns>success in case of configuration present, else error message</returns>
    ''' <remarks></remarks>
    Function getWebserverSettings(ByRef settings As GalneNiaWebserverSettings) As GalneNiaErrorClass
        ' Command 411 with WebserverSettings = Get; tags are mapped onto settings by property name
        ' as in getNetworkSettings.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("WebserverSettings")
                valuesList.Add("Get")
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 411)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        Dim listCount = parsedList.Count
                        If ret = 0 And listCount > 0 Then
                            For indx As Integer = 0 To listCount - 1
                                Dim prInf As PropertyInfo = settings.GetType().GetProperty(parsedList(indx))
                                Try
                                    prInf.SetValue(settings, Convert.ChangeType(valuesList(indx), prInf.PropertyType), Nothing)
                                Catch ex As Exception

                                End Try
                            Next
                        Else
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "No Data received"
                        End If
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' set webserver configuration
    ''' </summary>
    ''' <param name="settings">define webserver model</param>
    ''' <returns>success in case of successfully updated webserver configuration in device, else error message</returns>
    ''' <remarks></remarks>
    Function setWebserverSettings(ByVal settings As GalneNiaWebserverSettings) As GalneNiaErrorClass
        ' Command 414 carrying every public property of settings; unlike setNetworkSettings, it
        ' waits for reply 415.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim xmlString As String = ""
                Dim recString As String = ""

                Dim prInfos() As PropertyInfo = settings.GetType().GetProperties
                For count As Integer = 0 To prInfos.Length - 1 Step 1
                    Dim prInf As PropertyInfo = prInfos(count)
                    parsedList.Add(Convert.ToString(prInf.Name))
                    valuesList.Add(prInf.GetValue(settings, Nothing))
                Next
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 414)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
#End Region

#Region "GPRS Configurations"
    '''<summary>
    ''' get gprs configuration data
    ''' </summary>
    ''' <returns>success in case of present, else error message</returns>
    ''' <remarks></remarks>
    Function getGPRSSettings(ByRef settings As GalneNiaGPRSSettings) As GalneNiaErrorClass
        ' Command 421; the request pair uses the tag name GPRSkSettings exactly as written. Reply
        ' tags fill settings by property name.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("GPRSkSettings")
                valuesList.Add("Get")
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 421)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        Dim listCount = parsedList.Count
                        If ret = 0 And listCount > 0 Then
                            For indx As Integer = 0 To listCount - 1
                                Dim prInf As PropertyInfo = settings.GetType().GetProperty(parsedList(indx))
                                Try
                                    prInf.SetValue(settings, Convert.ChangeType(valuesList(indx), prInf.PropertyType), Nothing)
                                Catch ex As Exception

                                End Try
                            Next
                        Else
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "No Data received"
                        End If
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' set gprs configuration in device
    ''' </summary>
    ''' <param name="settings">define gprs model</param>
    ''' <returns>success in case of configuration updated successfully in device, else error message</returns>
    ''' <remarks></remarks>
    Function setGPRSSettings(ByVal settings As GalneNiaGPRSSettings) As GalneNiaErrorClass
        ' Command 424. A matched reply (ret 0) is still run through getError, so err ends with
        ' whatever errType and msg the reply carries, or UNKNOWNEROR 'Unknown error' when it
        ' carries neither in parseable form.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim xmlString As String = ""
                Dim recString As String = ""

                Dim prInfos() As PropertyInfo = settings.GetType().GetProperties
                For count As Integer = 0 To prInfos.Length - 1 Step 1
                    Dim prInf As PropertyInfo = prInfos(count)
                    parsedList.Add(Convert.ToString(prInf.Name))
                    valuesList.Add(prInf.GetValue(settings, Nothing))
                Next
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 424)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        getError(err, recString)
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
#End Region


#Region "Wifi Configurations"
    '''<summary>
    ''' get wifi configuration data
    ''' </summary>
    ''' <returns>success in case of present, else error message</returns>
    ''' <remarks></remarks>
    Function getWifiSettings(ByRef settings As GalneNiaWifiSettings) As GalneNiaErrorClass
        ' Command 521 with WifiSettings = Get; reply tags fill settings by property name.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("WifiSettings")
                valuesList.Add("Get")
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 521)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        Dim listCount = parsedList.Count
                        If ret = 0 And listCount > 0 Then
                            For indx As Integer = 0 To listCount - 1
                                Dim prInf As PropertyInfo = settings.GetType().GetProperty(parsedList(indx))
                                Try
                                    prInf.SetValue(settings, Convert.ChangeType(valuesList(indx), prInf.PropertyType), Nothing)
                                Catch ex As Exception

                                End Try
                            Next
                        Else
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "No Data received"
                        End If
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' set wifi configuration 
    ''' </summary>
    ''' <param name="settings">define wifi model</param>
    ''' <returns>success in case of successfully updated wifi configuration in device, else error message</returns>
    ''' <remarks></remarks>
    Function setWifiSettings(ByVal settings As GalneNiaWifiSettings) As GalneNiaErrorClass
        ' Command 524 carrying every public property of settings; reply 525 is success.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim xmlString As String = ""
                Dim recString As String = ""

                Dim prInfos() As PropertyInfo = settings.GetType().GetProperties
                For count As Integer = 0 To prInfos.Length - 1 Step 1
                    Dim prInf As PropertyInfo = prInfos(count)
                    parsedList.Add(Convert.ToString(prInf.Name))
                    valuesList.Add(prInf.GetValue(settings, Nothing))
                Next
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 524)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' enable or disable wifi
    ''' </summary>
    ''' <returns>success in case of wifi is enable or disable, else error message</returns>
    ''' <remarks></remarks>
    Function EnableDisableWifi(ByVal Status As Integer) As GalneNiaErrorClass
        ' Command 527 with WifiEnabled set to Status as a decimal string; the value is not limited
        ' to 0 or 1 on this side.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("WifiEnabled")
                valuesList.Add(Status)
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 527)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()

                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
#End Region

#Region "device Configuration"
    '''<summary>
    ''' get device configurations from device
    ''' </summary>
    ''' <param name="settings">return device configuration informations available in device</param>
    ''' <returns>success in case of configuration present, else error message</returns>
    ''' <remarks></remarks>
    Function getDeviceSettings(ByRef settings As GalneNiaDeviceSettings) As GalneNiaErrorClass
        ' Command 431. Reply tags fill settings by property name, except AudioLevel, which goes
        ' through Enum.Parse on AudioStatus because Convert.ChangeType cannot turn a string into
        ' an enum.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("DeviceSettings")
                valuesList.Add("Get")
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 431)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        Dim listCount = parsedList.Count
                        If ret = 0 And listCount > 0 Then
                            For indx As Integer = 0 To listCount - 1
                                Dim prInf As PropertyInfo = settings.GetType().GetProperty(parsedList(indx))
                                Try
                                    If parsedList(indx) = "AudioLevel" Then
                                        settings.AudioLevel = [Enum].Parse(GetType(GalneNiaDeviceSettings.AudioStatus), valuesList(indx))
                                    Else
                                        prInf.SetValue(settings, Convert.ChangeType(valuesList(indx), prInf.PropertyType), Nothing)
                                    End If
                                Catch ex As Exception

                                End Try
                            Next
                        Else
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "No Data received"
                        End If
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' set device configuration to device
    ''' </summary>
    ''' <param name="settings">define device model</param>
    ''' <returns>success in case of successfully updated device configuration in device, else error message</returns>
    ''' <remarks></remarks>
    Function setDeviceSettings(ByVal settings As GalneNiaDeviceSettings) As GalneNiaErrorClass
        ' Command 434 carrying every public property of settings; reply 435 is success and its
        ' payload is not read.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim xmlString As String = ""
                Dim recString As String = ""

                Dim prInfos() As PropertyInfo = settings.GetType().GetProperties
                For count As Integer = 0 To prInfos.Length - 1 Step 1
                    Dim prInf As PropertyInfo = prInfos(count)
                    parsedList.Add(Convert.ToString(prInf.Name))
                    valuesList.Add(prInf.GetValue(settings, Nothing))
                Next
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 434)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
#End Region

#Region "device date/time"

    '''<summary>
    ''' get device datetime from device
    ''' </summary>
    ''' <param name="currentDate">device date, in yyyy-mm-dd format used to fetch from device, success value in case of operation successed</param>
    ''' <returns>device date in case of device date present, else error message</returns>
    ''' <remarks></remarks>
    Function getDeviceDate(ByRef currentDate As String) As GalneNiaErrorClass
        ' Command 441 with Date = Get; the first reply value is returned as it arrives, without
        ' parsing or checks.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("Date")
                valuesList.Add("Get")
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 441)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        Dim listCount = parsedList.Count
                        If ret = 0 And listCount > 0 Then
                            currentDate = valuesList(0)
                        Else
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "No Data received"
                        End If
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' set current device date in format yyyy-mm-dd
    ''' </summary>
    ''' <param name="currentDate">new date to set in device</param>
    ''' <returns>success in case of successfully updated date in device, else error message</returns>
    ''' <remarks></remarks>
    Function setDeviceDate(ByVal currentDate As String) As GalneNiaErrorClass
        ' Command 444; currentDate is sent exactly as given, with no format check on this side.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("Date")
                valuesList.Add(currentDate)
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 444)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function

    '''<summary>
    ''' get device tiem from device
    ''' </summary>
    ''' <param name="currentTime">device current time (24hrs format) in hh:mm:ss format</param>
    ''' <returns>success in case of device time present, else error message</returns>
    ''' <remarks></remarks>
    Function getDeviceTime(ByRef currentTime As String) As GalneNiaErrorClass
        ' Command 451 with Time = Get; the first reply value is returned as text.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("Time")
                valuesList.Add("Get")
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 451)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        Dim listCount = parsedList.Count
                        If ret = 0 And listCount > 0 Then
                            currentTime = valuesList(0)
                        Else
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "No Data received"
                        End If
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' set current device time, time should be in format HH:MM:SS
    ''' </summary>
    ''' <param name="currentTime">new time to set in device</param>
    ''' <returns>success in case of time set to device, else error message</returns>
    ''' <remarks></remarks>
    Function setDeviceTime(ByVal currentTime As String) As GalneNiaErrorClass
        ' Command 454; currentTime is sent as given, unchecked.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("Time")
                valuesList.Add(currentTime)

                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 454)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
#End Region

#Region "device info"

    '''<summary>
    ''' get system firmware version
    ''' </summary>
    ''' <param name="info">firmware version</param>
    ''' <returns>success in case of firmware version present, else error message in case of firmware version not present.</returns>
    ''' <remarks></remarks>
    Function getSystemInfo(ByRef info As String) As GalneNiaErrorClass
        ' Command 491 with Info = Get; the first reply value is returned whole, including any line
        ' breaks it holds.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("Info")
                valuesList.Add("Get")
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 491)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        Dim listCount = parsedList.Count
                        If ret = 0 And listCount > 0 Then
                            info = valuesList(0)
                        Else
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "No Data received"
                        End If
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    ''' <summary>
    ''' Sends the same 491 request as getSystemInfo. It splits the first reply value on line feeds
    ''' and takes the first line containing 'Serial No:'. serialNumber is set to empty first, so a
    ''' reply without such a line returns SUCCESS with an empty string.
    ''' </summary>
    Function getDeviceSerialNumber(ByRef serialNumber As String) As GalneNiaErrorClass
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("Info")
                valuesList.Add("Get")
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 491)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        Dim listCount = parsedList.Count
                        If ret = 0 And listCount > 0 Then
                            serialNumber = ""
                            If valuesList(0).Contains("Serial No:") Then
                                Dim infoLines() As String = valuesList(0).Split(vbLf)
                                Dim Cnt As Integer
                                For Cnt = 0 To infoLines.Length - 1 Step 1
                                    If infoLines(Cnt).Contains("Serial No:") Then
                                        Try
                                            ' Split on ':' keeps only the text between the first
                                            ' and second colon. Example: the line 'Serial No: X1'
                                            ' gives 'X1' after Trim, and a serial that itself
                                            ' holds a colon is cut at that colon.
                                            serialNumber = infoLines(Cnt).Split(":")(1).Trim
                                        Catch ex As Exception
                                        End Try
                                        Exit For
                                    End If
                                Next
                            End If
                        Else
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "No Data received"
                        End If
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
#End Region

#Region "Transaction counr"

    ''' <summary>
    ''' Command 201, answered by 202. Each bound is sent only when it differs from
    ''' DateTime.MinValue, formatted to milliseconds. TransactionCount starts at 0 and is set only
    ''' when the first reply tag is TransactionsCount; if Convert.ToInt32 fails there, 'Error' is
    ''' returned.
    ''' </summary>
    Function getTransactionsCount(ByRef TransactionCount As Integer, Optional ByVal fromDate As DateTime = Nothing, Optional ByVal ToDate As DateTime = Nothing) As GalneNiaErrorClass
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        TransactionCount = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim xmlString As String = ""
                Dim recString As String = ""
                If fromDate <> Nothing Then
                    parsedList.Add("fromDateTime")
                    valuesList.Add(fromDate.ToString("yyyy-MM-dd HH:mm:ss.fff"))
                End If
                If ToDate <> Nothing Then
                    parsedList.Add("toDateTime")
                    valuesList.Add(ToDate.ToString("yyyy-MM-dd HH:mm:ss.fff"))
                End If
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 201)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        Dim listCount = parsedList.Count
                        If ret = 0 And listCount > 0 Then
                            If parsedList(0) = "TransactionsCount" Then
                                TransactionCount = Convert.ToInt32(valuesList(0))
                            End If
                        Else
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "No Data received"
                        End If
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function

#End Region

#Region "restart device"
    '''<summary>
    ''' restart device
    ''' </summary>
    ''' <returns>success in case of device restart successfully, else error message in case of operation failed.</returns>
    ''' <remarks></remarks>
    Function restartDevice() As GalneNiaErrorClass
        ' Command 501 with SysRestart = Op. After a matched reply the message is the same whether
        ' or not the reply parses.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("SysRestart")
                valuesList.Add("Op")
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 501)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        Dim listCount = parsedList.Count
                        If ret = 0 And listCount > 0 Then
                            err.msg = "Request has sent successfully. Please try to reconnect."
                        Else
                            err.msg = "Request has sent successfully. Please try to reconnect."
                        End If
                        ' Closes the link and resets the encryption key, so the caller must
                        ' reconnect and set the communication password again. Disconnect's own
                        ' result is ignored, and IsConnected reads False afterwards.
                        Disconnect()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
#End Region

#Region "firmware update"
    '''<summary>
    ''' update firmware
    ''' </summary>
    ''' <param name="firmware">firmware in bytes format</param>
    ''' <returns>success in case of firmware updated successfully, else error message in case of update failed.</returns>
    ''' <remarks></remarks>
    Function updateFirmware(ByVal firmware As Byte()) As GalneNiaErrorClass
        ' Nothing is checked before the connection, so a missing image gives INVALID_INPUT even
        ' while disconnected. The image goes out as Base64 chunks of 51200 bytes with command 626,
        ' each carrying its byte size, the chunk total and a 1-based chunk number. Example: 120000
        ' bytes give TotalCount 3 and chunks of 51200, 51200 and 17600, numbered 1 to 3. An empty
        ' array sends nothing and returns SUCCESS.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        If firmware Is Nothing Then
            err.errType = GalneNiaErrorClass.ErrorType.INVALID_INPUT
            err.msg = "Invalid Input."
            Return err
        End If
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim maxSend As Integer = 51200
                Dim sendIndex As Integer = 0
                ' The / operator divides as Double in Visual Basic, so Math.Ceiling rounds a
                ' partial chunk up to a whole one.
                Dim TotalCount As Integer = Math.Ceiling(firmware.Length / maxSend)
                Dim firmwareCount As Integer = 1
                While sendIndex < firmware.Length
                    ' maxSend is shortened only for the final chunk, after which sendIndex reaches
                    ' the image length and the loop ends.
                    If (sendIndex + maxSend) > firmware.Length Then
                        maxSend = firmware.Length - sendIndex
                    End If

                    parsedList.Clear()
                    valuesList.Clear()
                    Dim sendBytes(maxSend - 1) As Byte
                    Array.Copy(firmware, sendIndex, sendBytes, 0, maxSend)
                    parsedList.Add("Firmware")
                    ' A full 51200-byte chunk becomes a Base64 string of 68268 characters.
                    valuesList.Add(Convert.ToBase64String(sendBytes))
                    parsedList.Add("FirmwareSize")
                    valuesList.Add(maxSend.ToString)
                    parsedList.Add("TotalCount")
                    valuesList.Add(TotalCount)
                    parsedList.Add("FirmwareCount")
                    valuesList.Add(firmwareCount.ToString)
                    Dim xmlString As String = ""
                    Dim recString As String = ""
                    If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then

                        ret = SendMessage(xmlString, recString, 626)

                        If ret = 0 Then
                            parsedList.Clear()
                            valuesList.Clear()
                            ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                            Dim listCount = parsedList.Count
                            If ret = 0 And listCount > 0 Then
                                ' A matched reply is always run through getError, so err holds the
                                ' errType and msg of the last chunk's reply, or UNKNOWNEROR when
                                ' it carries neither. Only a non-zero SendMessage result or an
                                ' encoding failure stops the loop; an error inside a matched reply
                                ' does not.
                                getError(err, recString)
                            Else
                                getError(err, recString)
                            End If
                        ElseIf ret = 1 Then
                            getError(err, recString)
                            Exit While
                        ElseIf ret = -1 Then
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "TimeOut Error"
                            Exit While
                        ElseIf ret = -99 Then
                            err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                            err.msg = "Please set correct password."
                            Exit While
                        End If
                    Else
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "Encoding Error"
                        Exit While
                    End If
                    firmwareCount = firmwareCount + 1
                    sendIndex = sendIndex + maxSend
                End While
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
#End Region

#Region "Capture Fingerprint"
    '''<summary>
    ''' Start live capture of fingerprint and pass captured information to user via delegate passed to function
    ''' </summary>
    ''' <param name="captureFpDelegate">delegate function to get captured fingerprint information</param>
    ''' <returns>success in case of user capture request processed, else error message</returns>
    ''' <remarks></remarks>
    Function StartCapture(ByVal captureFpDelegate As CaptureFpResponse) As GalneNiaErrorClass
        ' Command 638 with OpStatus 1. The delegate is stored only after a matched reply, so
        ' fingerprint frames that arrive before that are dropped. After that, 641 and 642 frames
        ' call it asynchronously until StopCapture or the end of the first callback clears it.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim res As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("OpStatus")
                valuesList.Add("1")

                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    res = SendMessage(xmlString, recString, 638)
                    If res = 0 Then
                        objCaptureFpDelegate = captureFpDelegate
                    ElseIf res = 1 Then
                        getError(err, recString)
                    ElseIf res = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf res = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If

            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' stop live capture of fingerprint
    ''' </summary>
    ''' <returns>success in case of capture stopped successfully, else error message</returns>
    ''' <remarks></remarks>
    Function StopCapture() As GalneNiaErrorClass
        ' Same command 638 with OpStatus 0. The delegate is cleared only on a matched reply, so
        ' after a timeout or an error reply a later 641 or 642 frame can still reach it.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim res As Integer = 0
        If ServerStatus Then
            Try

                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("OpStatus")
                valuesList.Add("0")

                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    res = SendMessage(xmlString, recString, 638)
                    If res = 0 Then
                        objCaptureFpDelegate = Nothing
                    ElseIf res = 1 Then
                        getError(err, recString)
                    ElseIf res = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf res = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
#End Region

#Region "Lock/Unlock Door"
    '''<summary>
    ''' unlock door based on unlock time in milisec
    ''' </summary>
    ''' <param name="unlockTimeInSec">unlock duration in milisec to open gate</param>
    ''' <returns>success in case of door unlocked successfully, else error message</returns>
    ''' <remarks></remarks>
    Function unlockDoor(ByVal unlockTimeInSec As Integer) As GalneNiaErrorClass
        ' Command 643 with OpenDoor 1 and OpenInterval set to the argument as a decimal string,
        ' passed without range checks. A matched reply must still parse, or 'No Data received' is
        ' reported; its contents are not read further.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try

                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("OpenDoor")
                valuesList.Add("1")
                parsedList.Add("OpenInterval")
                valuesList.Add(unlockTimeInSec.ToString)

                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 643)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        ' Any ParseXml result of 0 counts as success, even when it yields no tags.
                        If ret = 0 Then

                        Else
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "No Data received"
                        End If
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    '''<summary>
    ''' lock door based on lock time in milisec
    ''' </summary>
    ''' <param name="lockTimeInSec">lock duration in milisec to lock door</param>
    ''' <returns>success in case of door locked successfully, else error message</returns>
    ''' <remarks></remarks>
    Function lockDoor(ByVal lockTimeInSec As Integer) As GalneNiaErrorClass
        ' Same command 643 as unlockDoor but with OpenDoor 0; the argument again goes out
        ' unchanged as OpenInterval.
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim res As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("OpenDoor")
                valuesList.Add("0")
                parsedList.Add("OpenInterval")
                valuesList.Add(lockTimeInSec.ToString)

                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    res = SendMessage(xmlString, recString, 643)
                    If res = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        res = objXml.ParseXml(parsedList, valuesList, recString, True)
                        If res = 0 Then

                        Else
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "No Data received"
                        End If
                    ElseIf res = 1 Then
                        getError(err, recString)
                    ElseIf res = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf res = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
#End Region


#Region "Add update User Picture"
    ''' <summary>
    ''' Command 611 carrying every public property of info; reply 612 is success and its payload is
    ''' not read.
    ''' </summary>
    Function updateUserPicture(ByVal info As GalneNiaUserPicture) As GalneNiaErrorClass
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim xmlString As String = ""
                Dim recString As String = ""
                Dim prInfos() As PropertyInfo = info.GetType().GetProperties
                For count As Integer = 0 To prInfos.Length - 1 Step 1
                    Dim prInf As PropertyInfo = prInfos(count)
                    parsedList.Add(Convert.ToString(prInf.Name))
                    valuesList.Add(prInf.GetValue(info, Nothing))
                Next
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 611)

                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()

                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function

    ''' <summary>
    ''' Command 614 with UserId; reply 615 is success.
    ''' </summary>
    Function deteteUserPicture(ByVal userId As String) As GalneNiaErrorClass
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                parsedList.Add("UserId")
                valuesList.Add(userId)
                Dim xmlString As String = ""
                Dim recString As String = ""

                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 614)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
#End Region

#Region "Device Details"
    ''' <summary>
    ''' The password argument is compared with a fixed string before anything else; any other value
    ''' returns UNKNOWNEROR 'wrong password' without sending. The method then sends command 204 with
    ''' no arguments, and reply tags fill the caller's GalneNiaDeviceDetails by property name.
    ''' </summary>
    Function getDeviceDetails(ByRef objGalneNiaDeviceDetails As GalneNiaDeviceDetails, ByVal password As String) As GalneNiaErrorClass
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        If Not password = "DEVICE_DETAILS_PASSWORD" Then
            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
            err.msg = "wrong password"
            Return err
        End If
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim xmlString As String = ""
                Dim recString As String = ""
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 204)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                        ret = objXml.ParseXml(parsedList, valuesList, recString, True)
                        Dim listCount = parsedList.Count
                        If ret = 0 And listCount > 0 Then
                            For indx As Integer = 0 To listCount - 1
                                Dim prInf As PropertyInfo = objGalneNiaDeviceDetails.GetType().GetProperty(parsedList(indx))
                                Try
                                    prInf.SetValue(objGalneNiaDeviceDetails, Convert.ChangeType(valuesList(indx), prInf.PropertyType), Nothing)
                                Catch ex As Exception

                                End Try
                            Next
                        Else
                            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                            err.msg = "No Data received"
                        End If
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function
    ''' <summary>
    ''' Same fixed-string check as getDeviceDetails, then command 207 carrying every public property
    ''' of the object; reply 208 is success.
    ''' </summary>
    Function setDeviceDetails(ByVal objGalneNiaDeviceDetails As GalneNiaDeviceDetails, ByVal password As String) As GalneNiaErrorClass
        Dim err As New GalneNiaErrorClass
        err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
        If Not password = "DEVICE_DETAILS_PASSWORD" Then
            err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
            err.msg = "wrong password"
            Return err
        End If
        err.msg = "Success"
        Dim ret As Integer = 0
        If ServerStatus Then
            Try
                Dim parsedList As New List(Of String)
                Dim valuesList As New List(Of String)
                Dim xmlString As String = ""
                Dim recString As String = ""

                Dim prInfos() As PropertyInfo = objGalneNiaDeviceDetails.GetType().GetProperties
                For count As Integer = 0 To prInfos.Length - 1 Step 1
                    Dim prInf As PropertyInfo = prInfos(count)
                    parsedList.Add(Convert.ToString(prInf.Name))
                    valuesList.Add(prInf.GetValue(objGalneNiaDeviceDetails, Nothing))
                Next
                If objXml.CreateXml(parsedList, valuesList, xmlString, True) = 0 Then
                    ret = SendMessage(xmlString, recString, 207)
                    If ret = 0 Then
                        parsedList.Clear()
                        valuesList.Clear()
                    ElseIf ret = 1 Then
                        getError(err, recString)
                    ElseIf ret = -1 Then
                        err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                        err.msg = "TimeOut Error"
                    ElseIf ret = -99 Then
                        err.errType = GalneNiaErrorClass.ErrorType.ACCESS_DENIED
                        err.msg = "Please set correct password."
                    End If
                Else
                    err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                    err.msg = "Encoding Error"
                End If
            Catch ex As Exception
                err.errType = GalneNiaErrorClass.ErrorType.UNKNOWNEROR
                err.msg = "Error"
            End Try
        Else
            err.errType = GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
            err.msg = "Connection Error"
        End If
        Return err
    End Function

#End Region

End Class
