''' <summary>
''' The options job: options set through AppOptions are saved to options.xml in the user folder and
''' read back by the module's own loader (its constructor). Each test puts the user's file back.
''' </summary>
Public Class AppOptionsTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so the user's file is captured before every test
    ''' and put back by Dispose.
    ''' </summary>
    Private ReadOnly optionsFile As String = AppFolders.UserConfig & "options.xml"
    Private ReadOnly original As Byte() = If(File.Exists(optionsFile), File.ReadAllBytes(optionsFile), Nothing)

    Private Shared Sub ReloadOptions()
        ' Invokes the module's Shared constructor again, so the options are re-read from
        ' options.xml as at start-up.
        GetType(AppOptions).TypeInitializer.Invoke(Nothing, Nothing)
    End Sub

    <Fact>
    Public Sub SavedOptionsAreReadBackFromTheFile()
        AppOptions.AutoSaveEnabled = False
        AppOptions.AutoSaveInterval = 25
        AppOptions.SpellCheck = True
        AppOptions.HideEsrDescription = True
        AppOptions.FolderDocumentsVm3 = "Documenti"
        AppOptions.SaveConfigs()

        ReloadOptions()
        Assert.False(AppOptions.AutoSaveEnabled)
        Assert.Equal(25, AppOptions.AutoSaveInterval)
        Assert.True(AppOptions.SpellCheck)
        Assert.True(AppOptions.HideEsrDescription)
        ' Set without a trailing backslash, the folder is expected back with one.
        Assert.Equal("Documenti\", AppOptions.FolderDocumentsVm3)
    End Sub

    <Fact>
    Public Sub MissingFileGivesTheDefaultsAndWritesThem()
        ' Deleting the file makes the loader fall back to its defaults and write them out.
        File.Delete(optionsFile)
        ReloadOptions()
        Assert.True(File.Exists(optionsFile))
        Assert.True(AppOptions.AutoSaveEnabled)
        Assert.Equal(10, AppOptions.AutoSaveInterval)
        Assert.Equal(0, AppOptions.CircuitalSolutionClassificationId)
        Assert.False(AppOptions.HideEsrDescription)
        Assert.False(AppOptions.SpellCheck)
        Assert.False(AppOptions.Thesaurus)
        Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), AppOptions.FolderDocumentsVm3)
        Assert.Equal(AppFolders.UserAutosave, AppOptions.AutosaveFolder)
    End Sub

    <Fact>
    Public Sub UnreadableFileFallsBackToTheDefaults()
        ' Unclosed elements make the file unreadable as XML.
        File.WriteAllText(optionsFile, "<DocumentElement><ApplicationOptions>")
        ReloadOptions()
        Assert.Equal(10, AppOptions.AutoSaveInterval)
        Assert.True(AppOptions.AutoSaveEnabled)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Reloading afterwards leaves the in-memory options matching the restored file for the
        ' next test.
        If original Is Nothing Then File.Delete(optionsFile) Else File.WriteAllBytes(optionsFile, original)
        ReloadOptions()
    End Sub
End Class
