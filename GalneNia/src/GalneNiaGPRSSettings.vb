''' <summary>
''' GPRS settings structure
''' </summary>
Public Class GalneNiaGPRSSettings
    ''' <summary>
    ''' All four GPRS strings start as Nothing and are stored exactly as assigned, with no trimming,
    ''' length limit or format check.
    ''' </summary>
    Private mGprsAPNname As String
    ''' <summary>
    ''' GprsAccessNo is text, not a number, so leading zeros and symbols are kept.
    ''' </summary>
    Private mGprsAccessNo As String
    Private mGprsUsername As String
    ''' <summary>
    ''' The password is kept in an ordinary String field and returned unchanged by GprsPasswd.
    ''' </summary>
    Private mGprsPasswd As String

    Public Property GprsAPNname() As String
        Get
            Return mGprsAPNname
        End Get
        Set(ByVal Value As String)
            mGprsAPNname = Value
        End Set
    End Property
    Public Property GprsAccessNo() As String
        Get
            Return mGprsAccessNo
        End Get
        Set(ByVal Value As String)
            mGprsAccessNo = Value
        End Set
    End Property
    Public Property GprsUsername() As String
        Get
            Return mGprsUsername
        End Get
        Set(ByVal Value As String)
            mGprsUsername = Value
        End Set
    End Property
    Public Property GprsPasswd() As String
        Get
            Return mGprsPasswd
        End Get
        Set(ByVal Value As String)
            mGprsPasswd = Value
        End Set
    End Property
End Class
