''' <summary>
''' For face, define new structure to save user picture info because the user table structure is same with original SDK.
''' </summary>
Public Class GalneNiaUserPicture
    Private mUserId As Integer
    Private mUserPicture As String

    Public Property UserId() As Object
        Get
            Return mUserId
        End Get
        Set(ByVal Value As Object)
            mUserId = CInt(Value)
        End Set
    End Property

    Public Property UserPicture() As Object
        Get
            Return mUserPicture
        End Get
        Set(ByVal Value As Object)
            mUserPicture = CStr(Value)
        End Set
    End Property

End Class
