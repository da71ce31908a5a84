Imports ZalviTo

''' <summary>
''' The document life-cycle of the File menu: new (wizard and quick evaluation), save, save as, open,
''' autosave, and the refusals of open. Documents are saved in a temp folder of the test.
''' </summary>
Public Class DocumentLifeCycleTests
    Implements IDisposable

    ''' <summary>
    ''' Each test instance gets its own folder under the temp path, named by a fresh GUID in "N"
    ''' form (32 hex digits, no hyphens), so saved files and lock files of different tests do not
    ''' collide.
    ''' </summary>
    Private ReadOnly dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
    ''' <summary>
    ''' Titles of the dialogs handled during a test, in the order they appeared; assertions compare
    ''' it with the expected titles, so an unexpected dialog makes the test fail.
    ''' </summary>
    Private ReadOnly seen As New List(Of String)

    ' Closes each modal window that opens (message boxes, error notifications) and notes its title.
    Private Sub Note(f As Form)
        seen.Add(f.Text)
        f.Close()
    End Sub

    ''' <summary>
    ''' Saves the document into the test folder and finalizes it, so an editor can open the returned
    ''' path; the default name Machine.vm3 is the one the lock-file checks expect.
    ''' </summary>
    Private Function Saved(doc As Vm3_Document, Optional name As String = "Machine.vm3") As String
        Dim vm3 As String = Path.Combine(dir, name)
        doc.SaveAs(vm3)
        doc.FinalizeDocument()
        Return vm3
    End Function

    ''' <summary>
    ''' Opens the file through DocumentEditor.GetNew while Note closes and records any dialog; the
    ''' result stays Nothing when opening is refused, which the refusal tests assert.
    ''' </summary>
    Private Function Open(vm3 As String) As DocumentEditor
        Dim editor As DocumentEditor = Nothing
        Answering(Sub() editor = DocumentEditor.GetNew(vm3), AddressOf Note)
        Return editor
    End Function

    ''' <summary>
    ''' Gives the dataset of the document shown in the editor, used to compare against what was
    ''' saved.
    ''' </summary>
    Private Shared Function Data(editor As DocumentEditor) As DocumentModel
        Return editor.currentDocInfo.DocumentModel
    End Function

    <Fact>
    Public Sub NewDocumentFromTheWizardWithQuickEvaluation()
        ' Step 1 picks the matrix, step 2 picks custom headers and empty chapters, and the second
        ' Next is expected to end the dialog with OK.
        Dim wizard As New NewDocumentWizzard
        Answering(Sub() Assert.Equal(DialogResult.OK, wizard.OpenDialog("en")),
                  Sub(f)
                      wizard.Controls.OfType(Of NewDocument_Step1).Single().rbtReMatrix.Checked = True
                      wizard.btnAvanti.PerformClick()
                      With wizard.Controls.OfType(Of NewDocument_Step2).Single()
                          .rbtDatiDocCustom.Checked = True
                          .rbtDocChaptersEmpty.Checked = True
                      End With
                      wizard.btnAvanti.PerformClick()
                  End Sub)
        Dim editor As DocumentEditor = Nothing
        ' Composing from the wizard options brings up the quick evaluation wizard; any other
        ' dialog is recorded and answered Yes.
        Answering(Sub() editor = DocumentEditor.GetNew(wizard.DocOptions),
                  Sub(f)
                      If TypeOf f Is QuickEvaluationWizzard Then
                          ' First hazard type: no origin present; then the wizard is left.
                          Dim quick = CType(f, QuickEvaluationWizzard)
                          ' Only the first hazard type is answered before Cancel, so the checks
                          ' below expect that type marked not present and the next one untouched.
                          quick.btnNessuno.PerformClick()
                          quick.btnAvanti.PerformClick()
                          quick.btnAnnulla.PerformClick()
                      Else
                          seen.Add(f.Text)
                          f.DialogResult = DialogResult.Yes
                      End If
                  End Sub)
        ' Exactly one other dialog appeared, titled with the QuickEvaluation text; the quick
        ' evaluation wizard itself is not recorded.
        Assert.Equal({MyDict.GetString("QuickEvaluation")}, seen)
        Dim dm = Data(editor)
        Assert.Equal("en", dm.DocVerOptions.FindByDVO_Name("Vm3Opt_Language").DVO_Value)
        Assert.Equal("em_matrix", dm.DocVerOptions.FindByDVO_Name("Vm3Opt_MatriceDiStima").DVO_Value)
        Assert.Equal("Customer", dm.DocumentHeaders(0)("DH_Type"))
        Assert.Equal(0, dm.DocumentChapters.Count)
        Assert.True(dm.HazardsTypes(0).HT_NotPresent)
        Assert.All(dm.HazardsTypes(0).GetHazardsOriginsRows(), Sub(o) Assert.True(o.HO_NotPresent))
        Assert.False(dm.HazardsTypes(1).HT_NotPresent)

        ' File > Save of a new document goes to Save as.
        Assert.Equal(DialogResult.OK, editor.SalvaConNome(Path.Combine(dir, "Wizard.vm3")))
        ' After save as the file exists and the editor no longer treats the document as new.
        Assert.True(File.Exists(Path.Combine(dir, "Wizard.vm3")))
        Assert.False(editor.IsNewDocument())
    End Sub

    <Fact>
    Public Sub NewDocumentHoldsTheChosenMatrixAndListsInEitherLanguage()
        Answering(Sub()
                      For Each lang In {"it", "en"}
                          ' Every matrix is tried, and matrix Mod 3 picks the list type, so a
                          ' matrix whose value is 4 uses DocListType value 1.
                          For Each matrix As Vm3_DocOptions.TipoMatriceStima In [Enum].GetValues(GetType(Vm3_DocOptions.TipoMatriceStima))
                              Dim lists = CType(matrix Mod 3, Vm3_DocOptions.DocListType)
                              Dim doc As New Vm3_Document
                              Assert.True(doc.ComposeNewDocument(New Vm3_DocOptions With {.Language = lang, .MatriceDiStima = matrix,
                                          .DocHeaders = lists, .DocChapters = lists, .DocLists = lists, .ChecksList = lists}))
                              Dim ref As New DocumentModel
                              ' The reference is built by merging XML layers: the base en_14121
                              ' file, then the matrix file (em_custom from the application config
                              ' folder, the others embedded), then headers, chapters, lists and
                              ' checks for the list type.
                              ref.ReadXml(ResxUtility.GetEmbeddedFileStream("ZalviTo", $"en_14121_{lang}.xml"))
                              If matrix = Vm3_DocOptions.TipoMatriceStima.em_custom Then
                                  ref.ReadXml($"{AppFolders.AppConfig}application\em_custom_{lang}.xml")
                              Else
                                  ref.ReadXml(ResxUtility.GetEmbeddedFileStream("ZalviTo", $"{matrix}_{lang}.xml"))
                              End If
                              For Each part In {"headers", "chapters", "lists", "checks"}
                                  ref.ReadXml($"{AppFolders.AppConfig}doc\{part}_{lists}_{lang}.xml")
                              Next
                              For Each table In {"HazardsTypes", "RiskEstimationMatrix", "SaverityOfHarm", "DocumentHeaders",
                                                 "DocumentChapters", "DangerousZones", "Task", "RRS_CheckMethod"}
                                  ' The message names language, matrix and table, so a failure
                                  ' shows which combination differed.
                                  Assert.True(DatasetAnalizer.DataTablesAreEqual(ref.Tables(table), doc.WorkingDataSet.Tables(table)), $"{lang} {matrix} {table}")
                              Next
                              Assert.Equal(4, doc.WorkingDataSet.CE_Directives.Count)
                              Assert.True(doc.WorkingDataSet.HarmonizedStandards.Count > 0)
                              doc.FinalizeDocument()
                          Next
                      Next
                  End Sub, AddressOf Note)
        ' No dialog is expected for any language and matrix combination.
        Assert.Empty(seen)
    End Sub

    <Fact>
    Public Sub SavedDocumentOpensAgainEqual()
        Dim doc = NewDocument("en")
        doc.Item("Title") = "Press"
        Dim editor = Open(Saved(doc))
        Assert.Empty(seen)
        ' The reopened dataset matches the saved one entirely, and a freshly opened document
        ' counts as neither new nor modified.
        Assert.True(DatasetAnalizer.DataSetsAreEqual(doc.WorkingDataSet, Data(editor)))
        Assert.Equal("Press", editor.currentDocInfo.tbxTitle.Text)
        Assert.False(editor.IsNewDocument())
        Assert.False(editor.HasBeenModified())
    End Sub

    <Fact>
    Public Sub SaveWritesTheChangeAndSaveAsReleasesTheOldFile()
        Dim vm3 = Saved(NewDocument())
        Dim editor = Open(vm3)
        ' Save on an unmodified document returns Cancel; after the title is edited it returns OK
        ' and clears the modified flag.
        Assert.Equal(DialogResult.Cancel, editor.Salva())
        editor.currentDocInfo.tbxTitle.Text = "Press"
        Assert.True(editor.HasBeenModified())
        Assert.Equal(DialogResult.OK, editor.Salva())
        Assert.False(editor.HasBeenModified())

        Dim failed As DialogResult
        ' Save as into a folder that does not exist returns Abort with an error dialog, and the
        ' lock of Machine.vm3 is still in place afterwards.
        Answering(Sub() failed = editor.SalvaConNome(Path.Combine(dir, "missing", "Copy.vm3")), AddressOf Note)
        Assert.Equal({DialogResult.Abort.ToString(), MyDict.ERROR}, {failed.ToString(), seen(0)})
        Assert.True(File.Exists(Path.Combine(dir, ".~lock.Machine.vm3#")))
        seen.Clear()
        Assert.Equal(DialogResult.OK, editor.SalvaConNome(Path.Combine(dir, "Copy.vm3")))
        Assert.True(File.Exists(Path.Combine(dir, ".~lock.Copy.vm3#")))
        ' Reopening Machine.vm3 succeeds without a warning, unlike a second open of a held file,
        ' and shows the title written by the earlier Save.
        Assert.Equal("Press", Open(vm3).currentDocInfo.tbxTitle.Text)
        Assert.Empty(seen)
    End Sub

    <Fact>
    Public Sub OpenDocumentIsRefusedASecondTime()
        Dim vm3 = Saved(NewDocument())
        Assert.NotNull(Open(vm3))
        ' While the first editor holds the file, a second open returns Nothing after a warning.
        Assert.Null(Open(vm3))
        Assert.Equal({MyDict.WARNING}, seen)
    End Sub

    <Fact>
    Public Sub AutosaveWritesTheCurrentStateAndKeepsTheDocumentModified()
        ' A unique name lets the autosave copy be found alone in the shared autosave folder with
        ' the pattern name_*.vm3.
        Dim name As String = Guid.NewGuid().ToString("N")
        Dim editor = Open(Saved(NewDocument(), name & ".vm3"))
        editor.currentDocInfo.tbxTitle.Text = "Press"
        editor.SalvataggioAutomatico()
        ' Autosave writes a copy but leaves the document modified, since the file itself was not
        ' saved.
        Assert.True(editor.HasBeenModified())
        Dim copy As String = Directory.GetFiles(AppOptions.AutosaveFolder, name & "_*.vm3").Single()
        Dim doc As New Vm3_Document
        doc.OpenExistingDocument(copy)
        Assert.Equal("Press", doc.Item("Title"))
        doc.FinalizeDocument()
        ' The copy is deleted here because the autosave folder is outside the test folder.
        File.Delete(copy)
        Assert.Empty(seen)
    End Sub

    <Fact>
    Public Sub DocumentOfANewerProgramIsRefused()
        Dim doc = NewDocument()
        ' One major version above the running assembly, which opening must refuse.
        doc.Version_Major = GetType(Vm3_Document).Assembly.GetName().Version.Major + 1
        Dim src As String = Directory.CreateDirectory(Path.Combine(dir, "src")).FullName
        doc.WorkingDataSet.WriteXml(Path.Combine(src, "DocumentContents.xml"))
        doc.FinalizeDocument()
        Dim vm3 As String = Path.Combine(dir, "Newer.vm3"), cwd As String = Directory.GetCurrentDirectory()
        Dim zip As New ZipFile(vm3, ZipConstants.GZIP, FileMode.Create)
        ' The working directory is switched to src so the entry is added under its bare name
        ' DocumentContents.xml, then restored.
        Directory.SetCurrentDirectory(src)
        zip.Add("DocumentContents.xml")
        zip.Close()
        Directory.SetCurrentDirectory(cwd)

        Dim reader As New Vm3_Document
        ' Reading directly throws ApplicationOutOfDateException; through the editor the refusal is
        ' a warning, a Nothing result and no lock file left behind.
        Assert.Throws(Of ApplicationOutOfDateException)(Sub() reader.OpenExistingDocument(vm3))
        reader.FinalizeDocument()
        Assert.Null(Open(vm3))
        Assert.Equal({MyDict.WARNING}, seen)
        Assert.False(File.Exists(Path.Combine(dir, ".~lock.Newer.vm3#")))
    End Sub

    <Fact>
    Public Sub OpeningRestoresTheStandardsListAndCorrectsTheEnglishTitle()
        Dim doc = NewDocument("en")
        Dim standards As Integer = doc.WorkingDataSet.HarmonizedStandards.Count
        ' The last standard is removed and an Italian title is put on ESR 72 of an English
        ' document; opening restores both and leaves the document modified.
        doc.WorkingDataSet.HarmonizedStandards.Last().Delete()
        doc.WorkingDataSet.ESR_List.FindByESR_Id(72).ESR_Title = "1.7.4.2. Contenuto delle istruzioni"
        Dim editor = Open(Saved(doc))
        Assert.Equal(standards, Data(editor).HarmonizedStandards.Count)
        Assert.Equal("1.7.4.2. Contents of the instructions", Data(editor).ESR_List.FindByESR_Id(72).ESR_Title)
        Assert.True(editor.HasBeenModified())
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Deletes the test folder recursively, including saved documents and lock files.
        Directory.Delete(dir, True)
    End Sub
End Class
