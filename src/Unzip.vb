' Gzip-decompresses data produced by Zip. DecompressByte sizes its output from the length field at
' the end of the gzip data. DecompressData instead takes the expected length from the caller and
' fills a padded buffer through ReadAllBytesFromStream. Any failure in DecompressByte returns
' Nothing.
Imports System.IO
Imports System.IO.Compression

Public Class Unzip

    Public Function DecompressByte(ByVal byteCompressed() As Byte) As Byte()

        Try

            Dim byteDecompressed(), bufferByte(3) As Byte
            Dim intSize As Int32
            Dim ms As New MemoryStream(byteCompressed)
            Dim unzipStream As New GZipStream(ms, CompressionMode.Decompress)

            ' Arrays from CompressByte end with one extra zero byte, so the four-byte size field
            ' starts five bytes from the end; in an 11-byte array it fills indices 6 to 9.
            ms.Position = (ms.Length - 5)
            ms.Read(bufferByte, 0, 4)

            intSize = BitConverter.ToInt32(bufferByte, 0)

            ms.Position = 0
            ' A stored size of zero gives an empty array.
            ReDim byteDecompressed(intSize - 1)
            ' Read may return fewer bytes than asked, so read on until the array is full.
            Dim intRead As Int32 = 0
            Do While intRead < intSize
                Dim bytesRead As Integer = unzipStream.Read(byteDecompressed, intRead, intSize - intRead)
                If bytesRead = 0 Then Exit Do
                intRead += bytesRead
            Loop

            unzipStream.Dispose()
            ms.Dispose()

            Return byteDecompressed

        Catch ex As Exception
            Return Nothing
        End Try

    End Function
    Public Function DecompressData(ByVal compressedStream As MemoryStream, ByVal buffLength As ULong) As Byte()
        compressedStream.Position = 0
        Dim unzipStream As GZipStream
        Dim byteDecompressed() As Byte
        unzipStream = New GZipStream(compressedStream, CompressionMode.Decompress)
        Dim bytesRead As Integer


        ' This gives buffLength + 101 elements, leaving room for the fixed 100-byte read request
        ' after all buffLength bytes; zero padding stays in the result.
        ReDim byteDecompressed(buffLength + 100)
        bytesRead = ReadAllBytesFromStream(unzipStream, byteDecompressed)

        Return byteDecompressed
    End Function
    Public Function ReadAllBytesFromStream(ByVal stream As Stream, ByVal buffer() As Byte) As Integer

        ' This method is used to read all bytes from a stream.

        Dim offset As Integer = 0
        Dim totalCount As Integer = 0

        While True

            ' Read throws unless 100 free bytes remain past offset.
            Dim bytesRead As Integer = stream.Read(buffer, offset, 100)
            If bytesRead = 0 Then Exit While
            offset += bytesRead
            totalCount += bytesRead

        End While

        Return totalCount

    End Function

End Class
