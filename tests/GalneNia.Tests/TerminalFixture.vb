Imports System.Threading

''' <summary>
''' A terminal stand-in on a free port of 127.0.0.1 and a client connected to it.
''' </summary>
Public Class TerminalFixture
    Implements IDisposable

    Public ReadOnly Terminal As TerminalStandIn
    Public ReadOnly Port As Integer
    Public ReadOnly Client As New GalneNiaTcpClient()

    Public Sub New(Optional ByVal password As String = "")
        Terminal = New TerminalStandIn(password)
        ' Start(0) binds a free port and returns it for the client to connect to.
        Port = Terminal.Start(0)
        ' Set before connecting, so every request in a test waits this long for a reply.
        Client.ResponseTimeOut = 10000
        Assert.Equal(GalneNiaErrorClass.ErrorType.SUCCESS, Client.ConnectToHost("127.0.0.1", Port).errType)
        ' The client gets the password the terminal was built with, so requests pass unless a test
        ' changes one side.
        Client.SetCommunicationPassword(password)
    End Sub

    Public Shared Sub Ok(ByVal err As GalneNiaErrorClass)
        ' The failure message carries the error type and text, so a failed request shows why.
        Assert.True(err.errType = GalneNiaErrorClass.ErrorType.SUCCESS, err.errType.ToString() & ": " & err.msg)
    End Sub

    Public Shared Function User(ByVal id As String, Optional ByVal gId As Integer = 0, Optional ByVal accessLevel As String = "U") As GalneNiaUser
        Dim result As New GalneNiaUser With {.UserId = id, .UserName = "User " & id, .GId = gId, .Card = "", .Password = "",
                                              .AuthMode = "Card", .AccessLevel = accessLevel, .ExpiryDate = "2030-01-01"}
        Return result
    End Function

    Public Shared Sub WaitFor(ByVal condition As Func(Of Boolean))
        Dim until As DateTime = DateTime.Now.AddSeconds(5)
        ' Polls every 50 ms for up to 5 seconds and returns quietly on timeout; the caller's own
        ' Assert then reports the failure.
        While Not condition() AndAlso DateTime.Now < until
            Thread.Sleep(50)
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Client.Disconnect()
        Terminal.Stop()
    End Sub
End Class
