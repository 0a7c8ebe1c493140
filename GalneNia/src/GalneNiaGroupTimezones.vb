''' <summary>
''' Holds one group's time windows for a single day as plain data: a group number, a day number and
''' three pairs of in and out times kept as text. Every property reads and writes its backing field
''' directly with no parsing or checks, so any integer or string is stored exactly as given.
''' </summary>
Public Class GalneNiaGroupTimezones
    Dim mGroupId As Integer = 0
    Dim mDay As Integer = 0
    ''' <summary>
    ''' Each pair defaults to 00:00 through 23:59, so an instance whose times are never set covers
    ''' the whole day in all three windows.
    ''' </summary>
    Dim mInTime1 As String = "00:00"
    Dim mOutTime1 As String = "23:59"
    Dim mInTime2 As String = "00:00"
    Dim mOutTime2 As String = "23:59"
    Dim mInTime3 As String = "00:00"
    Dim mOutTime3 As String = "23:59"

    Public Property GroupId As Integer
        Get
            Return mGroupId
        End Get
        Set(ByVal value As Integer)
            mGroupId = value
        End Set
    End Property

    ''' <summary>
    ''' Day starts at 0 and accepts any integer, since no range is enforced here.
    ''' </summary>
    Public Property Day As Integer
        Get
            Return mDay
        End Get
        Set(ByVal value As Integer)
            mDay = value
        End Set
    End Property

    ''' <summary>
    ''' Because times are plain strings, a value that is not a time, or an InTime later than its
    ''' OutTime, is kept unchanged and returned as is.
    ''' </summary>
    Public Property InTime1 As String
        Get
            Return mInTime1
        End Get
        Set(ByVal value As String)
            mInTime1 = value
        End Set
    End Property

    Public Property OutTime1 As String
        Get
            Return mOutTime1
        End Get
        Set(ByVal value As String)
            mOutTime1 = value
        End Set
    End Property

    Public Property InTime2 As String
        Get
            Return mInTime2
        End Get
        Set(ByVal value As String)
            mInTime2 = value
        End Set
    End Property

    Public Property OutTime2 As String
        Get
            Return mOutTime2
        End Get
        Set(ByVal value As String)
            mOutTime2 = value
        End Set
    End Property

    Public Property InTime3 As String
        Get
            Return mInTime3
        End Get
        Set(ByVal value As String)
            mInTime3 = value
        End Set
    End Property

    Public Property OutTime3 As String
        Get
            Return mOutTime3
        End Get
        Set(ByVal value As String)
            mOutTime3 = value
        End Set
    End Property

End Class
