Imports Infralution.Localization
Imports ZalviTo

''' <summary>
''' The main window's own jobs, driven through the code its handlers call: language switch, options
''' dialog, recent files, About, the bug notification, custom lists and copy and paste. Each test puts
''' back the state it changes.
''' </summary>
Public Class MainWindowTests
    Implements IDisposable

    ''' <summary>
    ''' At construction the fields save the state the tests change: UI culture, the bytes of the
    ''' options file (Nothing when it is absent), the recent files and the four English custom list
    ''' files. Dispose writes them all back.
    ''' </summary>
    Private ReadOnly culture As Globalization.CultureInfo = CultureManager.ApplicationUICulture
    Private ReadOnly optionsFile As String = AppFolders.UserConfig & "options.xml"
    Private ReadOnly options As Byte() = If(File.Exists(optionsFile), File.ReadAllBytes(optionsFile), Nothing)
    Private ReadOnly settings As Global.ZalviTo.My.MySettings = Global.ZalviTo.My.Settings
    Private ReadOnly recent As Specialized.StringCollection = settings.RecentlyUsedFiles
    ''' <summary>
    ''' Maps the custom list paths for headers, chapters, lists and checks to their bytes.
    ''' ReadAllBytes throws at construction if any of these files is missing.
    ''' </summary>
    Private ReadOnly customLists As Dictionary(Of String, Byte()) = {"headers", "chapters", "lists", "checks"}.
        Select(Function(l) $"{AppFolders.AppConfig}doc\{l}_custom_en.xml").ToDictionary(Function(f) f, AddressOf File.ReadAllBytes)

    Private Shared Sub Switch(lang As String)
        CultureManager.ApplicationUICulture = New Globalization.CultureInfo(lang)
    End Sub

    <Fact>
    Public Sub LanguageSwitchChangesTheOpenWindowsAndTheDictionary()
        Switch("it")
        Dim editor As DocumentEditor = Nothing
        ' The dialog raised while the new document is created is answered No.
        Answering(Sub() editor = DocumentEditor.GetNew(New Vm3_DocOptions With {.Language = "it"}), Sub(f) f.DialogResult = DialogResult.No)
        ' The window's title is the document's file name, which the main window reads back.
        editor.Text = "Pressa.vm3"
        ' Designer-localized control texts and MyDict strings are both read again after each
        ' switch, so each must follow the current UI culture while the title set in code stays.
        Dim texts = Function() {editor.TabPage0.Text, editor.currentDocInfo.Label2.Text, MyDict.GetString("AUTOSAVE-DISABLED")}
        Assert.Equal({"Informazioni documento", "Dati generali del documento", "Disabilitato"}, texts())
        Switch("en")
        Assert.Equal({"Document information", "Document general data", "Disabled"}, texts())
        Assert.Equal("Pressa.vm3", editor.Text)
        Switch("it")
        Assert.Equal({"Informazioni documento", "Dati generali del documento", "Disabilitato"}, texts())
    End Sub

    <Fact>
    Public Sub OptionsSetInTheDialogAreSavedAndReadBackAfterARestart()
        ' The main window reuses one dialog (its default instance).
        Dim dlg As New AppOptionsEditor
        Dim folder As String = Path.Combine(Path.GetTempPath(), "autosave")
        Dim shown As New List(Of Boolean)
        ' inDialog shows the shared dialog modally and runs answer while it is open. answer must
        ' close it with OK or Cancel.
        Dim inDialog = Sub(answer As Action) Answering(Sub() Call dlg.ShowDialog(), Sub(f) answer())
        inDialog(Sub()
                     dlg.txtFolderAutosave.Text = folder
                     dlg.cbxAutoSaveEnabled.Checked = True
                     dlg.numAutoSaveInterval.Value = 35
                     dlg.ckbVisualuzzaHSinAllegato1.Checked = False
                     dlg.ckbShowRRMinAnnex1.Checked = True
                     dlg.ckbRR_ReducedPrint.Checked = True
                     dlg.ckbSpellCheck.Checked = True
                     dlg.ckbThesaurus.Checked = True
                     dlg.OK_Button.PerformClick()
                 End Sub)
        Assert.Equal(DialogResult.OK, dlg.DialogResult)
        ' Running the type initializer again reloads AppOptions as at program start, from what OK
        ' saved.
        GetType(AppOptions).TypeInitializer.Invoke(Nothing, Nothing)
        ' The folder is read back with a trailing backslash, and the unchecked
        ' ckbVisualuzzaHSinAllegato1 reads back as HideHsDescription True.
        Assert.Equal(folder & "\", AppOptions.AutosaveFolder)
        Assert.Equal(35, AppOptions.AutoSaveInterval)
        Assert.True(AppOptions.HideHsDescription)
        Assert.False(AppOptions.HideRrmItemsInAnnex1)
        Assert.True(AppOptions.ReducedPrintForRR)
        Assert.True(AppOptions.Thesaurus)

        ' Changes left with Cancel are not shown again; turning spell check off turns the thesaurus off.
        inDialog(Sub()
                     dlg.cbxAutoSaveEnabled.Checked = False
                     dlg.ckbSpellCheck.Checked = False
                     dlg.Cancel_Button.PerformClick()
                 End Sub)
        inDialog(Sub()
                     shown.AddRange({dlg.cbxAutoSaveEnabled.Checked, dlg.ckbThesaurus.Checked})
                     dlg.ckbSpellCheck.Checked = False
                     shown.AddRange({dlg.ckbThesaurus.Checked, dlg.ckbThesaurus.Enabled})
                     dlg.OK_Button.PerformClick()
                 End Sub)
        ' Cancel left the earlier values, so autosave and thesaurus still show as on. Unchecking
        ' spell check then unchecks and disables the thesaurus box.
        Assert.Equal({True, True, False, False}, shown)
        Assert.False(AppOptions.SpellCheck Or AppOptions.Thesaurus)
    End Sub

    <Fact>
    Public Sub RecentFilesKeepTheNewestTenAndDropMissingOnes()
        settings.RecentlyUsedFiles = Nothing
        Dim changes As Integer = 0
        Dim recentFiles = RecentFilesController.Instance()
        ' CheckIfAllFilesExists runs before the handler is attached, so any event it raises is not
        ' counted.
        recentFiles.CheckIfAllFilesExists()
        Dim counter As RecentFilesController.ReceltyUsedFileList_ModifiedEventHandler = Sub() changes += 1
        AddHandler recentFiles.ReceltyUsedFileList_Modified, counter
        Dim files = Enumerable.Range(1, 12).Select(Function(i) Path.Combine(Path.GetTempPath(), $"doc{i}.vm3")).ToList()
        files.ForEach(AddressOf recentFiles.PutOnTop)
        ' Twelve puts keep only the newest ten, newest first: doc12 down to doc3.
        Assert.Equal(Enumerable.Range(3, 10).Reverse().Select(Function(i) files(i - 1)), settings.RecentlyUsedFiles.Cast(Of String))
        recentFiles.PutOnTop(files(4))
        recentFiles.PutOnTop(files(4))
        RemoveHandler recentFiles.ReceltyUsedFileList_Modified, counter
        ' Fourteen puts raise thirteen events: one for each of the first twelve and one for moving
        ' doc5 to the top. The second put of doc5 finds it already on top and raises none.
        Assert.Equal(13, changes)
        Assert.Equal({files(4), files(11)}, settings.RecentlyUsedFiles.Cast(Of String).Take(2))

        Dim existing As String = Path.GetTempFileName()
        ' The doc*.vm3 paths are never created, so the check drops them and only the existing temp
        ' file survives.
        recentFiles.PutOnTop(existing)
        recentFiles.CheckIfAllFilesExists()
        ' The file is deleted only after the check, so the check found it present.
        File.Delete(existing)
        Assert.Equal({existing}, settings.RecentlyUsedFiles.Cast(Of String))
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramTitleAndVersion()
        Dim shown As String = Nothing
        Answering(Sub() Call New AboutBox().ShowDialog(),
                  Sub(f)
                      ' The title and every control's text are joined, so the version may appear
                      ' in any of them.
                      shown = f.Text & " " & String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text))
                      CType(f, AboutBox).AcceptButton.PerformClick()
                  End Sub)
        Assert.StartsWith("ZalviTo ", shown)
        Assert.Contains(GetType(AboutBox).Assembly.GetName().Version.ToString(), shown)
    End Sub

    <Fact>
    Public Sub BugNotificationShowsTheException()
        Dim title As String = Nothing, details As String = Nothing
        Try
            ' Thrown and caught so the exception carries a stack trace naming this test method,
            ' which the details must show.
            Throw New InvalidOperationException("Broken job")
        Catch ex As Exception
            Answering(Sub() BugsController.ShowNotification(ex),
                      Sub(f)
                          Dim view = CType(f, BugsNotificationView)
                          title = view.Text
                          details = view.tbxDettagli.Text
                          view.btnAnnulla.PerformClick()
                      End Sub)
        End Try
        ' The title is the BugNotification text followed by the program name and the assembly
        ' version.
        Assert.Equal(MyDict.GetString("BugNotification") & "ZalviTo " & GetType(AboutBox).Assembly.GetName().Version.ToString(), title)
        Assert.Contains("Broken job", details)
        Assert.Contains(NameOf(BugNotificationShowsTheException), details)
    End Sub

    <Fact>
    Public Sub SavedCustomListsAreTheListsOfANewCustomDocument()
        Dim editor As DocumentEditor = Nothing, shown As String = Nothing
        Answering(Sub() editor = DocumentEditor.GetNew(New Vm3_DocOptions With {.Language = "en"}), Sub(f) f.DialogResult = DialogResult.No)
        Dim dm = editor.currentDocInfo.DocumentModel
        ' Link adds a row with the named column values. These rows join the new document's lists
        ' before SaveCustomLists stores them.
        Link(dm.DangerousZones, "DZ_Description", "Press area")
        Link(dm.Task, "TK_Description", "Cleaning")
        Link(dm.DZ_TK, "DZ_IdRef", dm.DangerousZones.Last().DZ_Id, "TK_IdRef", dm.Task.Last().TK_Id)
        Link(dm.DocumentChapters, "DC_Header", "Guards", "DC_Number", 5)
        Link(dm.CPM_CheckMethod, "CPM_CK_Description", "Stop time measurement")
        Link(dm.DocumentHeaders, "DH_Type", "Customer", "DH_Content", "ACME")
        ' Saving ends with an information message, which is closed here.
        Answering(AddressOf editor.SaveCustomLists,
                  Sub(f)
                      shown = f.Text
                      f.Close()
                  End Sub)
        Assert.Equal(MyDict.INFO, shown)

        Dim custom = Vm3_DocOptions.DocListType.custom, doc As New Vm3_Document
        ' A new document composed with every list set to custom must hold the same rows in each
        ' table that was saved. FinalizeDocument then closes that document.
        Assert.True(doc.ComposeNewDocument(New Vm3_DocOptions With {.Language = "en", .DocHeaders = custom, .DocChapters = custom, .DocLists = custom, .ChecksList = custom}))
        For Each table In {"DocumentHeaders", "MachineIdentification", "DocumentChapters", "DangerousZones", "ExposedPersons", "Task", "DZ_TK", "LP_TK", "CPM_CheckMethod", "RRS_CheckMethod"}
            Assert.True(DatasetAnalizer.DataTablesAreEqual(dm.Tables(table), doc.WorkingDataSet.Tables(table)), table)
        Next
        doc.FinalizeDocument()
    End Sub

    <Fact>
    Public Sub TextCopiedFromOneTextBoxIsPastedIntoAnother()
        Dim editor As DocumentEditor = Nothing
        Answering(Sub() editor = DocumentEditor.GetNew(New Vm3_DocOptions), Sub(f) f.DialogResult = DialogResult.No)
        ' The editor is shown so that its text boxes can take focus.
        editor.Show()
        With editor.currentDocInfo
            .tbxTitle.Text = "Press"
            .tbxTitle.Focus()
            .tbxTitle.SelectAll()
            ' Copy and paste go through the focused text box each time, so the text moves from the
            ' title box to the subtitle box.
            editor.FocusedTextBox().Copy()
            .tbxSubTitle.Focus()
            editor.FocusedTextBox().Paste()
            Assert.Equal("Press", .tbxSubTitle.Text)
        End With
        editor.Dispose()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Restores the custom lists, culture, recent files and options file, deleting the options
        ' file if there was none before. It then reloads AppOptions so later tests see the
        ' original values.
        For Each custom In customLists
            File.WriteAllBytes(custom.Key, custom.Value)
        Next
        CultureManager.ApplicationUICulture = culture
        settings.RecentlyUsedFiles = recent
        If options Is Nothing Then File.Delete(optionsFile) Else File.WriteAllBytes(optionsFile, options)
        GetType(AppOptions).TypeInitializer.Invoke(Nothing, Nothing)
    End Sub
End Class
