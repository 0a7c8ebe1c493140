''' <summary>
''' Transaction log structure
''' </summary>
Public Class GalneNiaTransaction

    ''' <summary>
    ''' Every field is a String and starts as Nothing. The properties below store and return values
    ''' unchanged, with no parsing, trimming or validation, so date formats and text content are
    ''' whatever the caller supplies.
    ''' </summary>
    Private mTDate As String
    Private mUserId As String
    Private mFunCode As String
    ''' <summary>
    ''' lastSyncDate is a plain string like TDate, so nothing here compares or orders the two dates.
    ''' </summary>
    Private mlastSyncDate As String
    Private mValue As String
    ''' <summary>
    ''' Photo is held as text like the other fields; nothing here converts or checks its content, so
    ''' any binary data must already be in string form.
    ''' </summary>
    Private mPhoto As String


    Public Property TDate() As String
        Get
            Return mTDate
        End Get
        Set(ByVal Value As String)
            mTDate = Value
        End Set
    End Property
    Public Property UserId() As String
        Get
            Return mUserId
        End Get
        Set(ByVal Value As String)
            mUserId = Value
        End Set
    End Property
    Public Property FunCode() As String
        Get
            Return mFunCode
        End Get
        Set(ByVal Value As String)
            mFunCode = Value
        End Set
    End Property
    Public Property lastSyncDate() As String
        Get
            Return mlastSyncDate
        End Get
        Set(ByVal Value As String)
            mlastSyncDate = Value
        End Set
    End Property
    Public Property Value() As String
        Get
            Return mValue
        End Get
        Set(ByVal Value As String)
            mValue = Value
        End Set
    End Property
    Public Property Photo() As String
        Get
            Return mPhoto
        End Get
        Set(ByVal Value As String)
            mPhoto = Value
        End Set
    End Property

End Class
