' Gzip-compresses byte arrays in memory, either into an array for Unzip.DecompressByte or into a
' new MemoryStream for Unzip.DecompressData. Each method closes its GZipStream before reading so
' the gzip trailer is written.
Imports System.IO
Imports System.IO.Compression

Public Class Zip

    Public Function CompressByte(ByVal byteSource() As Byte) As Byte()

        Dim ms As New MemoryStream()
        ' Passing True keeps ms usable after the gzip stream is disposed.
        Dim zipStream As New GZipStream(ms, CompressionMode.Compress, True)

        zipStream.Write(byteSource, 0, byteSource.Length)
        zipStream.Dispose()

        Dim byteCompressed() As Byte
        ms.Position = 0
        ' ReDim(n) makes n + 1 elements, so the result ends with one extra zero byte, which
        ' DecompressByte counts on when it locates the size field.
        ReDim byteCompressed(CInt(ms.Length))
        ms.Read(byteCompressed, 0, byteCompressed.Length)

        ms.Dispose()

        Return byteCompressed

    End Function
    Public Function CompressData(ByVal byteSource() As Byte) As MemoryStream

        Dim compressed() As Byte = Nothing
        Dim BytesRead As Integer
        Dim message As MemoryStream = Nothing
        Dim compressedStream As New MemoryStream
        Dim compressStream As GZipStream = Nothing

        message = New MemoryStream(byteSource)
        ' The array has one spare element; only the BytesRead bytes copied are compressed.
        ReDim compressed(message.Length)
        BytesRead = message.Read(compressed, 0, compressed.Length)
        compressStream = New GZipStream(compressedStream, CompressionMode.Compress, True)
        compressStream.Write(compressed, 0, BytesRead)

        If Not message Is Nothing Then
            message.Close()
        End If


        If Not compressStream Is Nothing Then
            compressStream.Close()
        End If

        If Not compressedStream Is Nothing Then
            compressedStream.Close()
        End If
        ' ToArray still works on the closed stream; the caller gets an open copy to read from.
        CompressData = New MemoryStream(compressedStream.ToArray())
    End Function

End Class
