''' <summary>
''' Stand-in for the zlib.net ZOutputStream, which no package registry serves. Bytes written into
''' it are deflated into the given stream in the zlib format (RFC 1950) when a level is given, and
''' inflated from that format otherwise. The deflate work itself is the framework's DeflateStream.
''' </summary>
Public Class ZOutputStream
    Inherits Stream

    Private mOutput As Stream
    Private mDeflater As DeflateStream
    Private mPending As New MemoryStream()
    Private mAdlerA As UInteger = 1
    Private mAdlerB As UInteger = 0
    Private mFinished As Boolean = False

    ''' <summary>
    ''' Inflates what is written into output.
    ''' </summary>
    Public Sub New(ByVal output As Stream)
        mOutput = output
    End Sub

    ''' <summary>
    ''' Deflates what is written into output at the given level.
    ''' </summary>
    Public Sub New(ByVal output As Stream, ByVal level As Integer)
        mOutput = output
        mOutput.WriteByte(&H78)
        mOutput.WriteByte(&H9C)
        mDeflater = New DeflateStream(output, If(level = 0, CompressionLevel.NoCompression, CompressionLevel.Optimal), True)
    End Sub

    Public Overrides Sub Write(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer)
        If mDeflater Is Nothing Then
            mPending.Write(buffer, offset, count)
        Else
            For i As Integer = offset To offset + count - 1
                mAdlerA = (mAdlerA + buffer(i)) Mod 65521UI
                mAdlerB = (mAdlerB + mAdlerA) Mod 65521UI
            Next
            mDeflater.Write(buffer, offset, count)
        End If
    End Sub

    ''' <summary>
    ''' Inflating: everything written so far is one zlib stream, inflated into the output.
    ''' </summary>
    Public Overrides Sub Flush()
        If mDeflater Is Nothing AndAlso Not mFinished AndAlso mPending.Length > 2 Then
            mPending.Position = 2
            Using inflater As New DeflateStream(mPending, CompressionMode.Decompress, True)
                inflater.CopyTo(mOutput)
            End Using
            mFinished = True
        End If
        mOutput.Flush()
    End Sub

    ''' <summary>
    ''' Ends the stream: the rest of the deflated data and the Adler-32 trailer are written.
    ''' </summary>
    Public Sub finish()
        If mFinished Then
            Return
        End If
        If mDeflater Is Nothing Then
            Flush()
            Return
        End If
        mDeflater.Dispose()
        Dim adler As UInteger = (mAdlerB << 16) Or mAdlerA
        For shift As Integer = 24 To 0 Step -8
            mOutput.WriteByte(CByte((adler >> shift) And &HFFUI))
        Next
        mFinished = True
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            finish()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Public Overrides ReadOnly Property CanRead As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides ReadOnly Property CanSeek As Boolean
        Get
            Return False
        End Get
    End Property

    Public Overrides ReadOnly Property CanWrite As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides ReadOnly Property Length As Long
        Get
            Throw New NotSupportedException()
        End Get
    End Property

    Public Overrides Property Position As Long
        Get
            Throw New NotSupportedException()
        End Get
        Set(ByVal value As Long)
            Throw New NotSupportedException()
        End Set
    End Property

    Public Overrides Function Read(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer) As Integer
        Throw New NotSupportedException()
    End Function

    Public Overrides Function Seek(ByVal offset As Long, ByVal origin As SeekOrigin) As Long
        Throw New NotSupportedException()
    End Function

    Public Overrides Sub SetLength(ByVal value As Long)
        Throw New NotSupportedException()
    End Sub
End Class
