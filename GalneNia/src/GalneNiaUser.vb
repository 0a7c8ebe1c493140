''' <summary>
''' User table structure
''' </summary>
Public Class GalneNiaUser


    ''' <summary>
    ''' String fields start as Nothing; the Integer fields GId, FpCount and FaceCount start at 0. No
    ''' property validates, trims or converts its value.
    ''' </summary>
    Private mUserId As String
    Private mUserName As String
    Private mGId As Integer
    Private mCard As String
    ''' <summary>
    ''' The password is kept and returned exactly as set; no hashing or encoding happens in this
    ''' class.
    ''' </summary>
    Private mPassword As String
    Private mAuthMode As String
    Private mAccessLevel As String
    ''' <summary>
    ''' mFpCount and mFp are independent fields: setting Fp does not update FpCount or the reverse,
    ''' so callers must keep the count and the data consistent themselves.
    ''' </summary>
    Private mFpCount As Integer
    Private mFp As String
    ''' <summary>
    ''' mFace and mFaceCount follow the same rule as the Fp pair: neither property adjusts the
    ''' other.
    ''' </summary>
    Private mFace As String
    Private mFaceCount As Integer
    ''' <summary>
    ''' Expiry and timestamp are stored as strings, not dates, so no format is enforced and
    ''' comparisons on them are string comparisons unless the caller parses them.
    ''' </summary>
    Private mExpiryDate As String
    Private mTimeStamp As String

    Public Property UserId() As String
        Get
            Return mUserId
        End Get
        Set(ByVal Value As String)
            mUserId = Value
        End Set
    End Property
    Public Property UserName() As String
        Get
            Return mUserName
        End Get
        Set(ByVal Value As String)
            mUserName = Value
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
    Public Property Card() As String
        Get
            Return mCard
        End Get
        Set(ByVal Value As String)
            mCard = Value
        End Set
    End Property
    Public Property Password() As String
        Get
            Return mPassword
        End Get
        Set(ByVal Value As String)
            mPassword = Value
        End Set
    End Property
    Public Property AuthMode() As String
        Get
            Return mAuthMode
        End Get
        Set(ByVal Value As String)
            mAuthMode = Value
        End Set
    End Property
    Public Property AccessLevel() As String
        Get
            Return mAccessLevel
        End Get
        Set(ByVal Value As String)
            mAccessLevel = Value
        End Set
    End Property
    ''' <summary>
    ''' Any Integer is accepted, including negatives; there is no link to the length of Fp.
    ''' </summary>
    Public Property FpCount() As Integer
        Get
            Return mFpCount
        End Get
        Set(ByVal Value As Integer)
            mFpCount = Value
        End Set
    End Property

    ''' <summary>
    ''' Like FpCount, any Integer is stored as given and is not derived from Face.
    ''' </summary>
    Public Property FaceCount() As Integer
        Get
            Return mFaceCount
        End Get
        Set(ByVal Value As Integer)
            mFaceCount = Value
        End Set
    End Property


    Public Property Fp() As String
        Get
            Return mFp
        End Get
        Set(ByVal Value As String)
            mFp = Value
        End Set
    End Property
    Public Property Face() As String
        Get
            Return mFace
        End Get
        Set(ByVal Value As String)
            mFace = Value
        End Set
    End Property
    Public Property ExpiryDate() As String
        Get
            Return mExpiryDate
        End Get
        Set(ByVal Value As String)
            mExpiryDate = Value
        End Set
    End Property
    Public Property TimeStamp() As String
        Get
            Return mTimeStamp
        End Get
        Set(ByVal Value As String)
            mTimeStamp = Value
        End Set
    End Property

End Class
