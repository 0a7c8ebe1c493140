''' <summary>
''' Webserver info structure
''' </summary>
Public Class GalneNiaWebserverSettings

    ''' <summary>
    ''' URL and proxy fields start as an empty string or 0. FpAuthMode and CacheUsers have no
    ''' initializer and, being Integers, also start at 0.
    ''' </summary>
    Private mWebServerURL As String = ""
    Private mWebServerEnabled As Integer = 0
    Private mProxyEnabled As Integer = 0
    Private mProxyIP As String = ""
    Private mProxyPort As Integer = 0
    Private mFpAuthMode As Integer
    Private mCacheUsers As Integer

    Public Property WebServerURL() As String

        Get
            Return mWebServerURL
        End Get
        Set(ByVal value As String)
            mWebServerURL = value
        End Set
    End Property

    Public Property WebServerEnabled() As Integer
        Get
            Return mWebServerEnabled
        End Get
        Set(ByVal value As Integer)
            ' WebServerEnabled stores any integer as given, unlike ProxyEnabled, which is
            ' normalised.
            mWebServerEnabled = value
        End Set
    End Property

    Public Property ProxyEnabled() As Integer
        Get
            Return mProxyEnabled
        End Get
        Set(ByVal value As Integer)
            ' Any non-zero value is stored as 1, so 5 or -1 both read back as 1 and ProxyEnabled
            ' only ever holds 0 or 1.
            If value <> 0 Then
                value = 1
            End If
            mProxyEnabled = value
        End Set
    End Property

    Public Property ProxyIP() As String
        Get
            Return mProxyIP
        End Get
        Set(ByVal value As String)
            mProxyIP = value
        End Set
    End Property

    Public Property ProxyPort() As Integer
        Get
            Return mProxyPort
        End Get
        Set(ByVal value As Integer)
            ' No range check is made, so 0 or values above 65535 are stored unchanged.
            mProxyPort = value
        End Set
    End Property

    Public Property FpAuthMode() As Integer
        Get
            Return mFpAuthMode
        End Get
        Set(ByVal value As Integer)
            mFpAuthMode = value
        End Set
    End Property

    Public Property CacheUsers() As Integer
        Get
            Return mCacheUsers
        End Get
        Set(ByVal value As Integer)
            mCacheUsers = value
        End Set
    End Property
End Class
