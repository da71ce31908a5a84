''' <summary>
''' Packs a temp folder holding an XML file and an image with ZalviTo.ZipFile, then reopens and
''' extracts it, checking the contents land in a folder named after the archive minus its extension.
''' </summary>
Public Class ZipFileTests
    <Fact>
    Public Sub PackedFolderIsExtractedUnderTheArchiveName()
        Dim root As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))
        Dim source As String = Path.Combine(root, "src")
        Directory.CreateDirectory(Path.Combine(source, "img"))
        File.WriteAllText(Path.Combine(source, "DocumentContents.xml"), "<DocumentModel />")
        File.WriteAllBytes(Path.Combine(source, "img", "a.jpg"), {1, 2, 3})
        Dim archive As String = Path.Combine(root, "Machine.vm3")
        Dim currentDir As String = Directory.GetCurrentDirectory()
        Dim zip As New ZalviTo.ZipFile(archive, ZalviTo.ZipConstants.GZIP, FileMode.Create)
        ' Add is given relative paths, so the working directory is switched to source for the adds
        ' and restored after Close.
        Directory.SetCurrentDirectory(source)
        For Each rel In {"DocumentContents.xml", "img\a.jpg"}
            ' A result of -1 means the path is not yet in the archive, so each path is added once.
            If zip.CheckFileExists(rel) = -1 Then zip.Add(rel)
        Next
        ' The image, added second, is expected to report 1.
        Assert.Equal(1, zip.CheckFileExists("img\a.jpg"))
        zip.Close()
        Directory.SetCurrentDirectory(currentDir)

        Dim reader As New ZalviTo.ZipFile(archive)
        reader.ExtractAll(Path.Combine(root, "out"))
        reader.Close()
        Dim extracted As String = Path.Combine(root, "out", "Machine")
        Assert.Equal("<DocumentModel />", File.ReadAllText(Path.Combine(extracted, "DocumentContents.xml")))
        Assert.Equal(New Byte() {1, 2, 3}, File.ReadAllBytes(Path.Combine(extracted, "img", "a.jpg")))
        Directory.Delete(root, True)
    End Sub
End Class
