' A plain stand-in for Xceed.Compression and Xceed.Compression.Formats (Xceed Zip for .NET):
' the compressed memory stream, handed on to System.IO.Compression's deflate.
Imports System.IO
Imports IOZip = System.IO.Compression

Namespace Global.Xceed.Compression

    Public NotInheritable Class Licenser
        Public Shared Property LicenseKey As String
    End Class

    Public Enum CompressionLevel
        None = 0
        Lowest = 1
        Normal = 6
        Highest = 9
    End Enum

    Public Enum CompressionMethod
        Stored = 0
        Deflated = 8
    End Enum

End Namespace

Namespace Global.Xceed.Compression.Formats

    Public NotInheritable Class Licenser
        Public Shared Property LicenseKey As String
    End Class

    ''' <summary>A stream that compresses what is written to it into the inner stream, and
    ''' decompresses what is read from the inner stream.</summary>
    Public MustInherit Class FormattedCompressedStream
        Inherits Stream

        Private ReadOnly inner As Stream
        Private deflate As IOZip.DeflateStream

        Protected Sub New(ByVal inner As Stream)
            Me.inner = inner
        End Sub

        Private Function Deflater(ByVal mode As IOZip.CompressionMode) As IOZip.DeflateStream
            If deflate Is Nothing Then deflate = New IOZip.DeflateStream(inner, mode, True)
            Return deflate
        End Function

        Public Overrides Function Read(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer) As Integer
            Return Deflater(IOZip.CompressionMode.Decompress).Read(buffer, offset, count)
        End Function

        Public Overrides Sub Write(ByVal buffer() As Byte, ByVal offset As Integer, ByVal count As Integer)
            Deflater(IOZip.CompressionMode.Compress).Write(buffer, offset, count)
        End Sub

        Public Overrides Sub Close()
            If deflate IsNot Nothing Then deflate.Close()
            inner.Close()
            MyBase.Close()
        End Sub

        Public Overrides ReadOnly Property CanRead As Boolean
            Get
                Return inner.CanRead
            End Get
        End Property

        Public Overrides ReadOnly Property CanWrite As Boolean
            Get
                Return inner.CanWrite
            End Get
        End Property

        Public Overrides ReadOnly Property CanSeek As Boolean
            Get
                Return False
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

        Public Overrides Sub Flush()
        End Sub

        Public Overrides Function Seek(ByVal offset As Long, ByVal origin As SeekOrigin) As Long
            Throw New NotSupportedException()
        End Function

        Public Overrides Sub SetLength(ByVal value As Long)
            Throw New NotSupportedException()
        End Sub
    End Class

    ''' <summary>The compressed stream evralixCompression wraps around its memory streams.</summary>
    Public Class XceedCompressedStreamEx
        Inherits FormattedCompressedStream

        Public Sub New(ByVal inner As Stream)
            MyBase.New(inner)
        End Sub
    End Class

End Namespace
