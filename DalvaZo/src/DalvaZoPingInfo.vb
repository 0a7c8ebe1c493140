''' <summary>
''' What the server answers a terminal's ping with: its own time, and how many operations wait for
''' the terminal.
''' </summary>
Public Class DalvaZoPingInfo
    Private mServerTime As String
    Private mPendingOperations As Integer

    Public Property ServerTime() As String
        Get
            Return mServerTime
        End Get
        Set(ByVal Value As String)
            mServerTime = Value
        End Set
    End Property
    Public Property PendingOperations() As Integer
        Get
            Return mPendingOperations
        End Get
        Set(ByVal Value As Integer)
            mPendingOperations = Value
        End Set
    End Property
End Class
