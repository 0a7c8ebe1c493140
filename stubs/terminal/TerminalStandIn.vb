''' <summary>
''' A plain stand-in for the terminal device, not a rebuilt device. It speaks the client's frames
''' (Int16 command, Int32 payload length, payload) with the payload encoded by the client's own
''' GalneNiaXmlParser, answers each command with the OK code the client maps back to it, or with
''' the ERROR code and an errType/msg record, and keeps its users, groups, timezones, functions,
''' transaction logs, pictures and settings in memory.
''' </summary>
Public Class TerminalStandIn
    Private Shared ReadOnly UserFields() As String = {"UserId", "UserName", "GId", "Card", "Password", "AuthMode", "AccessLevel", "FpCount", "FaceCount", "Fp", "Face", "ExpiryDate", "TimeStamp"}
    Private Shared ReadOnly GroupFields() As String = {"GroupId", "Code", "Description"}
    Private Shared ReadOnly TimezoneFields() As String = {"GroupId", "Day", "InTime1", "OutTime1", "InTime2", "OutTime2", "InTime3", "OutTime3"}
    Private Shared ReadOnly FunctionFields() As String = {"FunctionId", "Code", "Description", "IsDefault", "GId"}
    Private Shared ReadOnly AudioNames() As String = {"Mute", "Low", "Medium", "High"}
    Private Const DateFormat As String = "yyyy-MM-dd HH:mm:ss"

    Private listener As TcpListener
    Private objXml As New GalneNiaXmlParser
    Private streams As New List(Of NetworkStream)
    Private users As New List(Of Dictionary(Of String, String))
    Private groups As New List(Of Dictionary(Of String, String))
    Private timezones As New List(Of Dictionary(Of String, String))
    Private functions As New List(Of Dictionary(Of String, String))
    Private logs As New List(Of Dictionary(Of String, String))
    Private pictures As New Dictionary(Of String, String)
    ''' <summary>
    ''' Settings records, keyed by the command that reads them.
    ''' </summary>
    Private settings As New Dictionary(Of Short, Dictionary(Of String, String))
    Private lastDeleteTime As String = ""
    Private clockOffset As TimeSpan = TimeSpan.Zero
    Private firmware As New MemoryStream()
    Private firmwareCount As Integer = 0
    Private firmwareSize As Integer = 0
    Private doorOpenUntil As DateTime = DateTime.MinValue
    Private captureTimer As Timer
    Private random As New Random()

    ''' <summary>
    ''' A refusal the terminal answers with its command's ERROR code.
    ''' </summary>
    Private Class Refusal
        Inherits Exception
        Public ReadOnly errType As String
        Public Sub New(ByVal errType As String, ByVal msg As String)
            MyBase.New(msg)
            Me.errType = errType
        End Sub
    End Class

    Public Sub New(Optional ByVal password As String = "")
        settings(401) = Fields("IP", "127.0.0.1", "Mask", "255.0.0.0", "Gateway", "127.0.0.1", "ComPwd", password)
        settings(411) = Fields("WebServerURL", "", "WebServerEnabled", "0", "ProxyEnabled", "0", "ProxyIP", "", "ProxyPort", "0", "FpAuthMode", "0", "CacheUsers", "0")
        settings(421) = Fields("GprsAPNname", "", "GprsAccessNo", "", "GprsUsername", "", "GprsPasswd", "")
        settings(521) = Fields("WifiSSID", "", "WifiPasswd", "", "WifiEnabled", "0", "WifiSecurity", "WPA2")
        settings(431) = Fields("GprsEnabled", "0", "AudioLevel", "Medium", "ScreensaverWaitTime", "60", "LCDoffWaitTime", "120",
                               "ShutDownWaitTime", "0", "RedLEDStatus", "0", "WeigandOutput", "0", "ExitCardReaderOption", "0",
                               "DoorLockOpenInterval", "5", "WeigandFormatLength", "26", "AntiPassback", "0", "MinPunchInterval", "1",
                               "MatchThreshold", "100", "CardReaderType", "Proxy", "DeviceId", "1")
        ' The serial number is drawn at random each time a terminal is constructed, so it changes
        ' from run to run, unlike a real device, whose serial number is fixed.
        settings(204) = Fields("SerialNo", "SN" & random.Next(100000, 999999).ToString(), "Model", "Terminal stand-in", "MacAddress", "02:00:00:00:00:01")
        SetKey(password)
    End Sub

    ''' <summary>
    ''' Listens on 127.0.0.1 and returns the port (a free one when port is 0).
    ''' </summary>
    Public Function Start(ByVal port As Integer) As Integer
        listener = New TcpListener(IPAddress.Loopback, port)
        listener.Start()
        Dim acceptThread As New Thread(AddressOf AcceptLoop)
        acceptThread.IsBackground = True
        acceptThread.Start()
        Return CType(listener.LocalEndpoint, IPEndPoint).Port
    End Function

    Public Sub [Stop]()
        listener.Stop()
        SyncLock streams
            For Each stream As NetworkStream In streams
                stream.Close()
            Next
        End SyncLock
    End Sub

    ''' <summary>
    ''' A user punches: a transaction log is kept and every connection gets frame 300 with the id.
    ''' </summary>
    Public Sub Punch(ByVal userId As String)
        SyncLock Me
            logs.Add(Fields("TDate", Clock().ToString(DateFormat), "UserId", userId, "FunCode", "", "lastSyncDate", "", "Value", "", "Photo", ""))
        End SyncLock
        SyncLock streams
            For Each stream As NetworkStream In streams
                Try
                    Send(stream, 300, userId)
                Catch ex As IOException
                End Try
            Next
        End SyncLock
    End Sub

    Private Sub AcceptLoop()
        Try
            While True
                Dim client As TcpClient = listener.AcceptTcpClient()
                Dim serveThread As New Thread(Sub() Serve(client))
                serveThread.IsBackground = True
                serveThread.Start()
            End While
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    Private Sub Serve(ByVal client As TcpClient)
        Dim stream As NetworkStream = client.GetStream()
        SyncLock streams
            streams.Add(stream)
        End SyncLock
        Try
            Dim header(5) As Byte
            While ReadFull(stream, header)
                Dim payload(BitConverter.ToInt32(header, 2) - 1) As Byte
                If Not ReadFull(stream, payload) OrElse Not Answer(stream, BitConverter.ToInt16(header, 0), Text.Encoding.ASCII.GetString(payload)) Then
                    Exit While
                End If
            End While
        Catch ex As IOException
        Catch ex As ObjectDisposedException
        End Try
        SyncLock streams
            streams.Remove(stream)
        End SyncLock
        client.Close()
    End Sub

    Private Shared Function ReadFull(ByVal stream As NetworkStream, ByVal buffer() As Byte) As Boolean
        Dim done As Integer = 0
        While done < buffer.Length
            Dim n As Integer = stream.Read(buffer, done, buffer.Length - done)
            If n = 0 Then
                Return False
            End If
            done += n
        End While
        Return True
    End Function

    Private Shared Sub Send(ByVal stream As NetworkStream, ByVal code As Short, ByVal payload As String)
        Dim data() As Byte = Text.Encoding.ASCII.GetBytes(payload)
        Dim frame(5 + data.Length) As Byte
        BitConverter.GetBytes(code).CopyTo(frame, 0)
        BitConverter.GetBytes(data.Length).CopyTo(frame, 2)
        data.CopyTo(frame, 6)
        SyncLock stream
            stream.Write(frame, 0, frame.Length)
        End SyncLock
    End Sub

    ''' <summary>
    ''' Answers one request; False closes the connection.
    ''' </summary>
    Private Function Answer(ByVal stream As NetworkStream, ByVal cmd As Short, ByVal payload As String) As Boolean
        Dim okCode As Short
        Select Case cmd
            Case 32 : okCode = 133
            Case 37 : okCode = 143
            Case 39 : okCode = 147
            Case 40 : okCode = 149
            Case Is < 100 : okCode = cmd + 100S
            Case Else : okCode = cmd + 1S
        End Select
        SyncLock Me
            Dim names As New List(Of String)
            Dim values As New List(Of String)
            If objXml.ParseXml(names, values, payload) <> 0 Then
                Send(stream, 999, "")
                Return True
            End If
            Dim outNames As New List(Of String)
            Dim outValues As New List(Of String)
            Dim xml As String = ""
            Try
                Execute(stream, cmd, Records(names, values), outNames, outValues)
                If cmd = 404 Then
                    Return True
                End If
                objXml.CreateXml(outNames, outValues, xml)
                Send(stream, okCode, xml)
            Catch ex As Exception
                Dim errType As String = If(TypeOf ex Is Refusal, CType(ex, Refusal).errType, "INVALID_INPUT")
                objXml.CreateXml(New List(Of String) From {"errType", "msg"}, New List(Of String) From {errType, ex.Message}, xml)
                Send(stream, okCode + 1S, xml)
            End Try
        End SyncLock
        Return cmd <> 501
    End Function

    Private Sub Execute(ByVal stream As NetworkStream, ByVal cmd As Short, ByVal req As List(Of Dictionary(Of String, String)), ByVal outNames As List(Of String), ByVal outValues As List(Of String))
        Dim r As Dictionary(Of String, String) = If(req.Count > 0, req(0), New Dictionary(Of String, String))
        Select Case cmd
            Case 39
                outNames.Add("UsersCount")
                outValues.Add(SelectUsers(r).Count.ToString())
            Case 617
                Dim offset As Integer = If(Value(r, "offset") = "", 0, CInt(Value(r, "offset")))
                Dim limit As Integer = If(Value(r, "limit") = "", Integer.MaxValue, CInt(Value(r, "limit")))
                For Each user In SelectUsers(r).Skip(offset).Take(limit)
                    AddRecord(outNames, outValues, user)
                Next
            Case 32
                AddRecord(outNames, outValues, Find(users, "UserId", Value(r, "UserId"), "USER_DOESNOT_EXIST"))
            Case 40
                For Each user In users
                    outNames.Add("UserId")
                    outValues.Add(user("UserId"))
                Next
            Case 37
                users.Remove(Find(users, "UserId", Value(r, "UserId"), "USER_DOESNOT_EXIST"))
                pictures.Remove(Value(r, "UserId"))
                lastDeleteTime = Clock().ToString(DateFormat)
            Case 629, 658
                ' 629 clears the users and keeps the administrators (A, S); 658 clears those.
                users.RemoveAll(Function(u) (u("AccessLevel") = "A" OrElse u("AccessLevel") = "S") = (cmd = 658))
                lastDeleteTime = Clock().ToString(DateFormat)
            Case 620
                For Each rec In req
                    Dim user As Dictionary(Of String, String) = Store(users, rec, UserFields)
                    user("TimeStamp") = Clock().ToString(DateFormat)
                Next
            Case 652
                If lastDeleteTime = "" Then
                    Throw New Refusal("NORECODRFOUND", "No user has been deleted")
                End If
                outNames.Add("DeleteTimeStamp")
                outValues.Add(lastDeleteTime)
            Case 71
                groups.ForEach(Sub(g) AddRecord(outNames, outValues, g))
            Case 73
                If groups.Exists(Function(g) g("GroupId") = Value(r, "GroupId")) Then
                    Throw New Refusal("GROUP_EXISTS", "Group already exists")
                End If
                Store(groups, r, GroupFields)
                For day As Integer = 1 To 7
                    timezones.Add(Fields("GroupId", Value(r, "GroupId"), "Day", day.ToString(), "InTime1", "00:00", "OutTime1", "23:59",
                                         "InTime2", "00:00", "OutTime2", "23:59", "InTime3", "00:00", "OutTime3", "23:59"))
                Next
            Case 75
                Find(groups, "GroupId", Value(r, "GroupId"), "GROUP_DOESNOT_EXIST")
                Store(groups, r, GroupFields)
            Case 77
                groups.Remove(Find(groups, "GroupId", Value(r, "GroupId"), "GROUP_DOESNOT_EXIST"))
                timezones.RemoveAll(Function(t) t("GroupId") = Value(r, "GroupId"))
            Case 646
                Find(groups, "GroupId", Value(r, "GroupId"), "GROUP_DOESNOT_EXIST")
                For Each zone In timezones.Where(Function(t) t("GroupId") = Value(r, "GroupId"))
                    AddRecord(outNames, outValues, zone)
                Next
            Case 649
                For Each rec In req
                    Find(groups, "GroupId", Value(rec, "GroupId"), "GROUP_DOESNOT_EXIST")
                    Dim zone = timezones.Find(Function(t) t("GroupId") = Value(rec, "GroupId") AndAlso t("Day") = Value(rec, "Day"))
                    If zone Is Nothing Then
                        Throw New Refusal("INVALID_INPUT", "Day must be 1 to 7")
                    End If
                    For Each field In TimezoneFields
                        zone(field) = Value(rec, field)
                    Next
                Next
            Case 81
                functions.ForEach(Sub(f) AddRecord(outNames, outValues, f))
            Case 83
                If functions.Exists(Function(f) f("FunctionId") = Value(r, "FunctionId")) Then
                    Throw New Refusal("FUNCTION_EXISTS", "Function already exists")
                End If
                Store(functions, r, FunctionFields)
            Case 85
                Find(functions, "FunctionId", Value(r, "FunctionId"), "FUNCTION_DOESNOT_EXIST")
                Store(functions, r, FunctionFields)
            Case 87
                functions.Remove(Find(functions, "FunctionId", Value(r, "FunctionId"), "FUNCTION_DOESNOT_EXIST"))
            Case 61
                Dim from As DateTime = ParseDate(Value(r, "fromDateTime"), DateTime.MinValue)
                Dim limit As Integer = If(Value(r, "limit") = "", 500, CInt(Value(r, "limit")))
                For Each log In logs.Where(Function(l) ParseDate(l("TDate"), DateTime.MinValue) > from).OrderBy(Function(l) l("TDate")).Take(limit)
                    AddRecord(outNames, outValues, log)
                Next
            Case 63
                logs.RemoveAll(Function(l) InRange(l, r))
            Case 632
                logs.Clear()
            Case 201
                outNames.Add("TransactionsCount")
                outValues.Add(logs.Where(Function(l) InRange(l, r)).Count().ToString())
            Case 401, 411, 421, 521, 431, 204
                AddRecord(outNames, outValues, settings(cmd))
            Case 404, 414, 424, 524, 527, 434, 207
                Dim target As Dictionary(Of String, String) = settings(If(cmd = 527, 521S, If(cmd = 207, 204S, cmd - 3S)))
                For Each field In r.Keys.Where(Function(k) target.ContainsKey(k))
                    target(field) = r(field)
                Next
                If cmd = 434 AndAlso IsNumeric(target("AudioLevel")) Then
                    target("AudioLevel") = AudioNames(CInt(target("AudioLevel")))
                ElseIf cmd = 404 Then
                    SetKey(target("ComPwd"))
                ElseIf cmd = 424 Then
                    ' The client reads this reply's body as a status record.
                    outNames.AddRange({"errType", "msg"})
                    outValues.AddRange({"SUCCESS", "Success"})
                End If
            Case 441
                outNames.Add("Date")
                outValues.Add(Clock().ToString("yyyy-MM-dd"))
            Case 444
                Dim day As DateTime = DateTime.ParseExact(Value(r, "Date"), "yyyy-MM-dd", Globalization.CultureInfo.InvariantCulture)
                clockOffset = day.Date + Clock().TimeOfDay - DateTime.Now
            Case 451
                outNames.Add("Time")
                outValues.Add(Clock().ToString("HH:mm:ss"))
            Case 454
                clockOffset = Clock().Date + TimeSpan.Parse(Value(r, "Time")) - DateTime.Now
            Case 491
                outNames.Add("Info")
                outValues.Add("Model: " & settings(204)("Model") & vbLf & "Serial No: " & settings(204)("SerialNo") & vbLf &
                              "MAC: " & settings(204)("MacAddress") & vbLf & "Users: " & users.Count & vbLf &
                              "Transactions: " & logs.Count & vbLf & "Firmware size: " & firmwareSize)
            Case 501
                ' Answered, then the connection closes as the terminal restarts.
            Case 626
                Dim count As Integer = CInt(Value(r, "FirmwareCount"))
                Dim chunk() As Byte = Convert.FromBase64String(Value(r, "Firmware"))
                If count <> firmwareCount + 1 OrElse chunk.Length <> CInt(Value(r, "FirmwareSize")) Then
                    firmwareCount = 0
                    Throw New Refusal("INVALID_INPUT", "Firmware chunk " & count & " out of order")
                End If
                If count = 1 Then
                    firmware.SetLength(0)
                End If
                firmware.Write(chunk, 0, chunk.Length)
                firmwareCount = count
                outNames.Add("errType")
                outValues.Add("SUCCESS")
                outNames.Add("msg")
                If count = CInt(Value(r, "TotalCount")) Then
                    ' The assembled image is only kept in memory, and its length is reported by
                    ' command 491. Nothing is installed, unlike a device, which applies the
                    ' firmware it receives.
                    firmwareSize = CInt(firmware.Length)
                    firmwareCount = 0
                    outValues.Add("Firmware updated, " & firmwareSize & " bytes")
                Else
                    outValues.Add("Chunk " & count & " received")
                End If
            Case 638
                If captureTimer IsNot Nothing Then
                    captureTimer.Dispose()
                    captureTimer = Nothing
                End If
                If Value(r, "OpStatus") = "1" Then
                    ' The finger is read a moment after the acknowledgement.
                    captureTimer = New Timer(Sub() SendCapture(stream), Nothing, 500, Timeout.Infinite)
                End If
            Case 643
                ' Only a deadline is stored and compared against the time when asked. No lock is
                ' driven, unlike a device, which works its door lock for the interval.
                doorOpenUntil = If(Value(r, "OpenDoor") = "1", DateTime.Now.AddSeconds(CInt(Value(r, "OpenInterval"))), DateTime.MinValue)
                outNames.Add("DoorStatus")
                outValues.Add(If(doorOpenUntil > DateTime.Now, "Open", "Locked"))
            Case 611
                Find(users, "UserId", Value(r, "UserId"), "USER_DOESNOT_EXIST")
                pictures(Value(r, "UserId")) = Value(r, "UserPicture")
            Case 614
                If Not pictures.Remove(Value(r, "UserId")) Then
                    Throw New Refusal("USER_PIC_DOESNOT_EXIST", "User picture does not exist")
                End If
            Case Else
                Throw New Refusal("INVALID_INPUT", "Unknown command " & cmd)
        End Select
    End Sub

    Private Sub SendCapture(ByVal stream As NetworkStream)
        Dim template(383) As Byte
        Dim xml As String = ""
        SyncLock Me
            ' The template is 384 random bytes and the quality a random number from 60 to 100. No
            ' finger is read, so two captures of the same person never match, unlike a device,
            ' which reads the placed finger.
            random.NextBytes(template)
            objXml.CreateXml(New List(Of String) From {"Fp", "Quality"}, New List(Of String) From {Convert.ToBase64String(template), random.Next(60, 101).ToString()}, xml)
        End SyncLock
        Try
            Send(stream, 641, xml)
        Catch ex As IOException
        End Try
    End Sub

    Private Function Clock() As DateTime
        Return DateTime.Now + clockOffset
    End Function

    Private Sub SetKey(ByVal password As String)
        If password = "" Then
            objXml.resetEncryptKey()
        Else
            objXml.SetEncryptKey(password)
        End If
    End Sub

    Private Function SelectUsers(ByVal r As Dictionary(Of String, String)) As List(Of Dictionary(Of String, String))
        Dim from As DateTime = ParseDate(Value(r, "fromDateTime"), DateTime.MinValue)
        Return users.Where(Function(u) (Value(r, "GroupId") = "" OrElse u("GId") = Value(r, "GroupId")) AndAlso
                                       ParseDate(u("TimeStamp"), DateTime.MinValue) > from).ToList()
    End Function

    Private Shared Function InRange(ByVal log As Dictionary(Of String, String), ByVal r As Dictionary(Of String, String)) As Boolean
        Dim tDate As DateTime = ParseDate(log("TDate"), DateTime.MinValue)
        Return tDate >= ParseDate(Value(r, "fromDateTime"), DateTime.MinValue) AndAlso tDate <= ParseDate(Value(r, "toDateTime"), DateTime.MaxValue)
    End Function

    Private Shared Function ParseDate(ByVal text As String, ByVal fallback As DateTime) As DateTime
        Dim result As DateTime
        If DateTime.TryParse(text, Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, result) Then
            Return result
        End If
        Return fallback
    End Function

    ''' <summary>
    ''' Splits a flat field list into records, a new one at each repeat of the first field.
    ''' </summary>
    Private Shared Function Records(ByVal names As List(Of String), ByVal values As List(Of String)) As List(Of Dictionary(Of String, String))
        Dim result As New List(Of Dictionary(Of String, String))
        For i As Integer = 0 To names.Count - 1
            If names(i) = names(0) Then
                result.Add(New Dictionary(Of String, String))
            End If
            result(result.Count - 1)(names(i)) = values(i)
        Next
        Return result
    End Function

    Private Shared Function Fields(ByVal ParamArray pairs() As String) As Dictionary(Of String, String)
        Dim result As New Dictionary(Of String, String)
        For i As Integer = 0 To pairs.Length - 1 Step 2
            result(pairs(i)) = pairs(i + 1)
        Next
        Return result
    End Function

    Private Shared Function Value(ByVal r As Dictionary(Of String, String), ByVal field As String) As String
        Return If(r.ContainsKey(field), r(field), "")
    End Function

    Private Shared Function Find(ByVal list As List(Of Dictionary(Of String, String)), ByVal field As String, ByVal key As String, ByVal errType As String) As Dictionary(Of String, String)
        Dim found As Dictionary(Of String, String) = list.Find(Function(d) d(field) = key)
        If found Is Nothing Then
            Throw New Refusal(errType, field & " " & key & " does not exist")
        End If
        Return found
    End Function

    ''' <summary>
    ''' Adds the record, or replaces the one with the same first field.
    ''' </summary>
    Private Shared Function Store(ByVal list As List(Of Dictionary(Of String, String)), ByVal r As Dictionary(Of String, String), ByVal fieldNames() As String) As Dictionary(Of String, String)
        Dim record As New Dictionary(Of String, String)
        For Each field In fieldNames
            record(field) = Value(r, field)
        Next
        Dim index As Integer = list.FindIndex(Function(d) d(fieldNames(0)) = record(fieldNames(0)))
        If index < 0 Then
            list.Add(record)
        Else
            list(index) = record
        End If
        Return record
    End Function

    Private Shared Sub AddRecord(ByVal names As List(Of String), ByVal values As List(Of String), ByVal record As Dictionary(Of String, String))
        For Each field In record
            names.Add(field.Key)
            values.Add(field.Value)
        Next
    End Sub
End Class
