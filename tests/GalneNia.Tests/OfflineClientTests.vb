Imports System.Net
Imports System.Net.Sockets

Public Class OfflineClientTests
    <Fact>
    Public Sub PasswordRules()
        Dim client As New GalneNiaTcpClient()
        ' An empty password and ones of up to six characters are accepted; a seventh character is
        ' refused.
        Assert.True(client.SetCommunicationPassword(""))
        Assert.True(client.SetCommunicationPassword("123456"))
        Assert.False(client.SetCommunicationPassword("1234567"))
    End Sub

    <Fact>
    Public Sub HostNameIsAnInputError()
        Dim client As New GalneNiaTcpClient()
        ' A name rather than an IP address is refused as input.
        Assert.Equal(GalneNiaErrorClass.ErrorType.INPUTERROR, client.ConnectToHost("localhost", 5005).errType)
    End Sub

    <Fact>
    Public Sub NothingListeningIsAConnectionError()
        ' Takes a free port and stops listening on it, so the connect below finds nothing there.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim port As Integer = CType(listener.LocalEndpoint, IPEndPoint).Port
        listener.Stop()
        Dim client As New GalneNiaTcpClient()
        Assert.Equal(GalneNiaErrorClass.ErrorType.CONNECTION_ERROR, client.ConnectToHost("127.0.0.1", port).errType)
        Assert.False(client.IsConnected())
        Dim count As Integer
        ' Later requests on the unconnected client report CONNECTION_ERROR instead of throwing.
        Assert.Equal(GalneNiaErrorClass.ErrorType.CONNECTION_ERROR, client.getUsersCount(count).errType)
    End Sub
End Class
