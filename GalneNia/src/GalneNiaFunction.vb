''' <summary>
''' Function table structure
''' </summary>
Public Class GalneNiaFunction
    ''' <summary>
    ''' FunctionId is a plain Integer with no uniqueness check; nothing in this class stops two
    ''' instances from sharing one.
    ''' </summary>
    Private mFunctionId As Integer
    ''' <summary>
    ''' Code and Description start as Nothing until set.
    ''' </summary>
    Private mCode As String
    Private mDescription As String
    ''' <summary>
    ''' IsDefault is an Integer, not a Boolean, so values other than 0 and 1 are kept unchanged.
    ''' </summary>
    Private mIsDefault As Integer
    ''' <summary>
    ''' GId is stored as given; this class does not link it to any group object.
    ''' </summary>
    Private mGId As Integer

    Public Property FunctionId() As Integer
        Get
            Return mFunctionId
        End Get
        Set(ByVal Value As Integer)
            mFunctionId = Value
        End Set
    End Property
    Public Property Code() As String
        Get
            Return mCode
        End Get
        Set(ByVal Value As String)
            mCode = Value
        End Set
    End Property
    Public Property Description() As String
        Get
            Return mDescription
        End Get
        Set(ByVal Value As String)
            mDescription = Value
        End Set
    End Property
    Public Property IsDefault() As Integer
        Get
            Return mIsDefault
        End Get
        Set(ByVal Value As Integer)
            mIsDefault = Value
        End Set
    End Property
    Public Property GId() As Integer
        Get
            Return mGId
        End Get
        Set(ByVal Value As Integer)
            mGId = Value
        End Set
    End Property
End Class
