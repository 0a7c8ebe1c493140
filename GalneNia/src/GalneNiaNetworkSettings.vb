''' <summary>
''' Holds network addressing values and a password as four strings that all start empty; each
''' property stores and returns its value directly without checking its format.
''' </summary>
Public Class GalneNiaNetworkSettings
    Dim mIP As String = ""
    Dim mMask As String = ""
    Dim mGateway As String = ""
    Dim mComPwd As String = "" 'Setup: Password

    ''' <summary>
    ''' IP, Mask and Gateway are kept as text and not parsed here, so an unset property returns an
    ''' empty string rather than an address.
    ''' </summary>
    Public Property IP As String
        Get
            Return mIP
        End Get
        Set(ByVal value As String)
            mIP = value
        End Set
    End Property

    Public Property Mask As String
        Get
            Return mMask
        End Get
        Set(ByVal value As String)
            mMask = value
        End Set
    End Property

    Public Property Gateway As String
        Get
            Return mGateway
        End Get
        Set(ByVal value As String)
            mGateway = value
        End Set
    End Property

    Public Property ComPwd As String
        Get
            Return mComPwd
        End Get
        Set(ByVal value As String)
            mComPwd = value
        End Set
    End Property
End Class
