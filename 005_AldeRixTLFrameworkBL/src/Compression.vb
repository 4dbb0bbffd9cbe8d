' Compresses and decompresses byte arrays in memory with GZip; Decompress reverses Compress.
Option Explicit On
Imports System.IO.Compression
Imports System.IO
Public Class Compression
    Public Shared Function Compress(ByVal data() As Byte) As Byte()
        Dim outStream As New MemoryStream()
        ' Passing True for leaveOpen keeps outStream usable; closing the GZip stream before
        ' ToArray writes its final block and footer.
        Dim zipStream As New GZipStream(outStream, CompressionMode.Compress, True)
        zipStream.Write(data, 0, data.Length)
        zipStream.Close()
        Return outStream.ToArray()
    End Function
    Public Shared Function Decompress(ByVal data() As Byte) As Byte()
        Dim inStream As New MemoryStream
        inStream.Write(data, 0, data.Length)
        inStream.Position = 0
        Dim decompressStream As New GZipStream(inStream, CompressionMode.Decompress, True)
        Dim outStream As New MemoryStream()
        ' buf(64) gives 65 bytes, because VB array bounds include the upper index. Reading
        ' continues until Read returns 0, meaning the end of the data.
        Dim buf(64) As Byte
        Dim size As Integer = -1
        size = decompressStream.Read(buf, 0, buf.Length)
        While size > 0
            outStream.Write(buf, 0, size)
            size = decompressStream.Read(buf, 0, buf.Length)
        End While
        decompressStream.Close()
        Return outStream.ToArray()
    End Function
End Class
