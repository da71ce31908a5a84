''' <summary>
''' Moves a file's bytes into and out of a MemoryStream, Deflate-compressed when the module flag is
''' on (it starts True) and raw otherwise; LoadStream and SaveStream pick the path from that flag,
''' so loading and saving must agree on it. Loading copies one byte at a time and returns the stream
''' positioned at its end, so callers must rewind it before reading, as FileStorer does.
''' GetCompressor opens Deflate with leaveOpen True, so disposing it flushes the final compressed
''' block without closing the file, which is closed separately afterwards. Saving writes the whole
''' buffer through ToArray, whatever the source stream's current position is.
''' </summary>
Friend Module FileCompressor
    Private _CompressionEnabled As Boolean = True

    Private Function GetCompressor(stream As IO.Stream, mode As IO.Compression.CompressionMode) As IO.Stream
        Return New IO.Compression.DeflateStream(stream, mode, True)
    End Function

    Public Function LoadStream(path As String) As IO.MemoryStream
        If _CompressionEnabled Then
            Return LoadCompressedStream(path)
        Else
            Return LoadUncompressedStream(path)
        End If
    End Function

    Private Function LoadUncompressedStream(path As String) As IO.MemoryStream
        Dim dstStream As IO.Stream = New IO.MemoryStream()
        Dim srcStream As IO.FileStream = IO.File.OpenRead(path)
        Dim i As Integer = srcStream.ReadByte()
        While i <> -1
            dstStream.WriteByte(CType(i, Byte))
            i = srcStream.ReadByte()
        End While
        srcStream.Close()

        Return CType(dstStream, IO.MemoryStream)
    End Function

    Private Function LoadCompressedStream(path As String) As IO.MemoryStream
        Dim dstStream As IO.Stream = New IO.MemoryStream()
        Dim srcStream As IO.FileStream = IO.File.OpenRead(path)
        Try
            Dim decStream As IO.Stream = GetCompressor(srcStream, IO.Compression.CompressionMode.Decompress)
            Dim i As Integer = decStream.ReadByte()
            While i <> -1
                dstStream.WriteByte(CType(i, Byte))
                i = decStream.ReadByte()
            End While
            decStream.Dispose()
        Finally
            srcStream.Close()
        End Try

        Return CType(dstStream, IO.MemoryStream)
    End Function

    Public Sub SaveStream(srcStream As IO.MemoryStream, path As String)
        If _CompressionEnabled Then
            SaveCompressedStream(srcStream, path)
        Else
            SaveUncompressedStream(srcStream, path)
        End If
    End Sub


    Private Sub SaveUncompressedStream(srcStream As IO.MemoryStream, path As String)
        Dim outfile As IO.FileStream = IO.File.Create(path)
        outfile.Write(srcStream.ToArray(), 0, srcStream.ToArray().Length)
        outfile.Close()
    End Sub

    Public Sub SaveCompressedStream(srcStream As IO.MemoryStream, path As String)
        Dim outfile As IO.FileStream = IO.File.Create(path)
        Dim comprStream As IO.Stream = GetCompressor(outfile, IO.Compression.CompressionMode.Compress)
        comprStream.Write(srcStream.ToArray(), 0, srcStream.ToArray().Length)
        comprStream.Dispose()
        outfile.Close()
    End Sub
End Module
