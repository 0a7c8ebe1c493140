''' <summary>
''' Wifi info structure
''' </summary>
Public Class GalneNiaWifiSettings

    Private mWifiSSID As String = ""
    Private mWifiPassword As String = ""
    ''' <summary>
    ''' The Integer is exposed as a String and starts at 0, so WifiEnabled reads "0" until set.
    ''' mWifiSecurity starts as Nothing, unlike SSID and password.
    ''' </summary>
    Private mWifiEnabled As Integer
    Private mWifiSecurity As String

    Public Property WifiSSID() As String
        Get
            Return mWifiSSID
        End Get
        Set(ByVal value As String)
            mWifiSSID = value
        End Set
    End Property

    Public Property WifiPasswd() As String
        Get
            Return mWifiPassword
        End Get
        Set(ByVal value As String)
            mWifiPassword = value
        End Set
    End Property

    Public Property WifiEnabled() As String
        Get
            Return CStr(mWifiEnabled)
        End Get
        Set(ByVal value As String)
            ' CInt parses the text: "1" stores 1, while an empty or non-numeric string throws
            ' InvalidCastException and keeps the old value.
            mWifiEnabled = CInt(value)
        End Set
    End Property

    Public Property WifiSecurity() As String
        Get
            Return mWifiSecurity
        End Get
        Set(ByVal value As String)
            mWifiSecurity = value
        End Set
    End Property

End Class
