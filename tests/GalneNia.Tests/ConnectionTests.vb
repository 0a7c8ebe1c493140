Imports System.Net
Imports System.Net.Sockets

Public Class ConnectionTests
    <Fact>
    Public Sub ConnectThenDisconnect()
        Using t As New TerminalFixture()
            Assert.True(t.Client.IsConnected())
            TerminalFixture.Ok(t.Client.Disconnect())
            Assert.False(t.Client.IsConnected())
        End Using
    End Sub

    <Fact>
    Public Sub WrongPasswordIsAccessDenied()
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
            t.Client.getUserIdList(New List(Of String))
            t.Terminal.Punch("42")
            TerminalFixture.WaitFor(Function() punched IsNot Nothing)
            Assert.Equal("42", punched)
        End Using
    End Sub
End Class
