''' <summary>
''' Captured fingerprint structure
''' </summary>
Public Class GalneNiaCaptureFp
    ''' <summary>
    ''' Holds the captured template as text, exactly as assigned, and is Nothing until set.
    ''' </summary>
    Private mFp As String
    ''' <summary>
    ''' Quality accepts any Integer; no range check is made here.
    ''' </summary>
    Private mQuality As Integer

    Public Property Fp() As String
        Get
            Return mFp
        End Get
        Set(ByVal Value As String)
            mFp = Value
        End Set
    End Property
    Public Property Quality() As Integer
        Get
            Return mQuality
        End Get
        Set(ByVal Value As Integer)
            mQuality = Value
        End Set
    End Property
End Class
