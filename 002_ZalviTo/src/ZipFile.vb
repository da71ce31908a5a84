Imports System.IO
Imports System.IO.Compression

''' <summary>
''' The .vm3 archive. Entries are paths relative to the folder that was packed; ExtractAll puts them
''' back into a folder named as the archive file, under the given folder.
''' </summary>
Public Class ZipFile
    Private ReadOnly _FileName As String
    Private ReadOnly _Archive As ZipArchive
    Private ReadOnly _Level As CompressionLevel = CompressionLevel.Optimal

    Public Sub New(fileName As String)
        _FileName = fileName
        _Archive = New ZipArchive(File.OpenRead(fileName), ZipArchiveMode.Read)
    End Sub

    Public Sub New(fileName As String, method As Byte, mode As FileMode)
        _FileName = fileName
        If method <> ZipConstants.DEFLATE AndAlso method <> ZipConstants.GZIP Then _Level = CompressionLevel.NoCompression
        _Archive = New ZipArchive(New FileStream(fileName, mode), ZipArchiveMode.Update)
    End Sub

    Private Shared Function EntryName(relativeName As String) As String
        Return relativeName.Replace("\"c, "/"c).TrimStart("/"c)
    End Function

    ''' <summary>
    ''' The position of the entry, or -1 when the archive doesn't hold it.
    ''' </summary>
    Public Function CheckFileExists(relativeName As String) As Integer
        Dim name As String = EntryName(relativeName)
        For i As Integer = 0 To _Archive.Entries.Count - 1
            If String.Equals(_Archive.Entries(i).FullName, name, StringComparison.OrdinalIgnoreCase) Then Return i
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Adds the file at relativeName, read from the current directory.
    ''' </summary>
    Public Sub Add(relativeName As String)
        Dim entry As ZipArchiveEntry = _Archive.CreateEntry(EntryName(relativeName), _Level)
        Using source As Stream = File.OpenRead(Path.Combine(Directory.GetCurrentDirectory(), EntryName(relativeName)))
            Using target As Stream = entry.Open()
                source.CopyTo(target)
            End Using
        End Using
    End Sub

    Public Sub ExtractAll(folder As String)
        Dim root As String = Path.Combine(folder, Path.GetFileNameWithoutExtension(_FileName))
        For Each entry As ZipArchiveEntry In _Archive.Entries
            Dim target As String = Path.Combine(root, entry.FullName.Replace("/"c, Path.DirectorySeparatorChar))
            Directory.CreateDirectory(Path.GetDirectoryName(target))
            Using source As Stream = entry.Open()
                Using output As Stream = File.Create(target)
                    source.CopyTo(output)
                End Using
            End Using
        Next
    End Sub

    Public Sub Close()
        _Archive.Dispose()
    End Sub
End Class
