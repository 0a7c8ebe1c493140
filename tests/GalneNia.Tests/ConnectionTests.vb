Imports System.Net
Imports System.Net.Sockets

Public Class ConnectionTests
    <Fact>
    Public Sub ConnectThenDisconnect()
        Using t As New TerminalFixture()
            Assert.True(t.Client.IsConnected())
            ' Dispose calls Disconnect again afterwards, so a repeat call on a closed client must
            ' not fail.
            TerminalFixture.Ok(t.Client.Disconnect())
            Assert.False(t.Client.IsConnected())
        End Using
    End Sub

    <Fact>
    Public Sub WrongPasswordIsAccessDenied()
        ' Terminal and client both start with 4321; changing only the client's copy shows the
        ' password is checked on each request, not only at connect.
        Using t As New TerminalFixture("4321")
            Dim count As Integer
            t.Client.SetCommunicationPassword("1111")
            Assert.Equal(GalneNiaErrorClass.ErrorType.ACCESS_DENIED, t.Client.getUsersCount(count).errType)
            Assert.Equal(GalneNiaErrorClass.ErrorType.ACCESS_DENIED, t.Client.getUsersList(New List(Of GalneNiaUser)).errType)
            t.Client.SetCommunicationPassword("4321")
            TerminalFixture.Ok(t.Client.getUsersCount(count))
        End Using
    End Sub

    <Fact>
    Public Sub SilentTerminalTimesOut()
        ' Port 0 lets the system choose a free port, read back from LocalEndpoint. Nothing ever
        ' accepts or writes, so the connect succeeds but no reply comes.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim client As New GalneNiaTcpClient()
        client.ConnectToHost("127.0.0.1", CType(listener.LocalEndpoint, IPEndPoint).Port)
        client.ResponseTimeOut = 300
        Dim ids As New List(Of String)
        Assert.Equal("TimeOut Error", client.getUserIdList(ids).msg)
        client.Disconnect()
        listener.Stop()
    End Sub

    <Fact>
    Public Sub PunchReachesTheDelegate()
        Using t As New TerminalFixture()
            Dim punched As String = Nothing
            t.Client.objPunchDelegate = Sub(sender, text) punched = text
            ' The result is not checked; the punch follows only after this exchange has finished.
            t.Client.getUserIdList(New List(Of String))
            t.Terminal.Punch("42")
            TerminalFixture.WaitFor(Function() punched IsNot Nothing)
            Assert.Equal("42", punched)
        End Using

        ' A read that ends a punch frame and then breaks off three bytes into the reply's header.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim terminal As New Threading.Thread(Sub()
                                                 Using peer As TcpClient = listener.AcceptTcpClient()
                                                     Dim stream As NetworkStream = peer.GetStream()
                                                     Dim request(65535) As Byte
                                                     Dim got As Integer = 0
                                                     ' Reads until the whole request is in: a 2-byte
                                                     ' field, a 4-byte length at offset 2, then that many
                                                     ' bytes. OrElse keeps ToInt32 from reading the
                                                     ' length before 6 bytes have arrived.
                                                     Do
                                                         got += stream.Read(request, got, request.Length - got)
                                                     Loop While got < 6 OrElse got < 6 + BitConverter.ToInt32(request, 2)
                                                     ' Each frame is a 2-byte code, a 4-byte length and
                                                     ' the body: 2+4+2 = 8 bytes for the first, 6 for the
                                                     ' empty second, 14 in all.
                                                     Dim frames As New List(Of Byte)
                                                     frames.AddRange(BitConverter.GetBytes(300S))
                                                     frames.AddRange(BitConverter.GetBytes(2))
                                                     frames.AddRange(Text.Encoding.ASCII.GetBytes("43"))
                                                     frames.AddRange(BitConverter.GetBytes(177S))
                                                     frames.AddRange(BitConverter.GetBytes(0))
                                                     ' 11 of the 14 bytes go first, the whole first frame
                                                     ' plus 3 of the second's 6 header bytes; the pause
                                                     ' lets the client read that much before the last 3
                                                     ' arrive.
                                                     stream.Write(frames.ToArray(), 0, frames.Count - 3)
                                                     Threading.Thread.Sleep(300)
                                                     stream.Write(frames.ToArray(), frames.Count - 3, 3)
                                                     ' Blocks until the client writes again or closes, so
                                                     ' the socket stays open while the reply is read.
                                                     stream.Read(request, 0, 1)
                                                 End Using
                                             End Sub)
        terminal.Start()
        Dim client As New GalneNiaTcpClient()
        Dim split As String = Nothing
        client.objPunchDelegate = Sub(sender, text) split = text
        client.ConnectToHost("127.0.0.1", CType(listener.LocalEndpoint, IPEndPoint).Port)
        client.ResponseTimeOut = 3000
        ' deleteGroup must succeed on the rejoined reply while the frame ahead of it still reaches
        ' the punch delegate.
        TerminalFixture.Ok(client.deleteGroup(1))
        TerminalFixture.WaitFor(Function() split IsNot Nothing)
        Assert.Equal("43", split)
        client.Disconnect()
        terminal.Join()
        listener.Stop()
    End Sub
End Class
