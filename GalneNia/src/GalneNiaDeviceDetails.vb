''' <summary>
''' Device details structure
''' </summary>
Public Class GalneNiaDeviceDetails
    ''' <summary>
    ''' All three fields start as Nothing and are filled only through their properties, which do no
    ''' validation.
    ''' </summary>
    Private mSerialNo As String
    Private mModel As String
    ''' <summary>
    ''' MacAddress is kept as free text; neither its separators nor its length are checked.
    ''' </summary>
    Private mMacAddress As String

    Public Property SerialNo() As String
        Get
            Return mSerialNo
        End Get
        Set(ByVal Value As String)
            mSerialNo = Value
        End Set
    End Property
    Public Property Model() As String
        Get
            Return mModel
        End Get
        Set(ByVal Value As String)
            mModel = Value
        End Set
    End Property
    Public Property MacAddress() As String
        Get
            Return mMacAddress
        End Get
        Set(ByVal Value As String)
            mMacAddress = Value
        End Set
    End Property
End Class
