''' <summary>
''' Group table structure
''' </summary>
Public Class GalneNiaGroup
    ''' <summary>
    ''' GroupId is 0 in a new instance and has no uniqueness or range check here.
    ''' </summary>
    Private mGroupId As Integer
    ''' <summary>
    ''' Code and Description are stored as given and start as Nothing until set.
    ''' </summary>
    Private mCode As String
    Private mDescription As String

    Public Property GroupId() As Integer
        Get
            Return mGroupId
        End Get
        Set(ByVal Value As Integer)
            mGroupId = Value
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
End Class
