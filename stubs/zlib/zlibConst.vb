''' <summary>
''' Stand-in for the zlib.net constants that the client uses.
''' </summary>
Public NotInheritable Class zlibConst
    Public Const Z_DEFAULT_COMPRESSION As Integer = -1
End Class
