Option Compare Text

Imports <xmlns:dfn="urn:definition-vm3">
Imports System.IO

Imports ZalviTo.Lib
Imports ZalviTo.Lib.DocumentModel

''' <summary>
''' Editor window for one Vm3_Document. Instances come only from the GetNew factories, because both
''' constructors are private.
''' </summary>
Public Class DocumentEditor

  ''' <summary>
  ''' Assigned only by the document constructor. Load still checks it for Nothing, while the other
  ''' members use it directly.
  ''' </summary>
  Private CurrentDoc As Vm3_Document

  'costruttori privati
  Private Sub New()
    InitializeComponent()
  End Sub

  ''' <summary>
  ''' Any exception during setup is shown here and then rethrown, so the caller gets no editor.
  ''' </summary>
  Private Sub New(doc As Vm3_Document)
    Me.New()

    Try
      ' Corrections run before any Setup call, so every tab reads the corrected document.
      Me.CurrentDoc = doc

      ' correzioni al documento: all'apertura mettigli le informazion predefinite cmq!
      Vm3Corrector.Instance.MakeDefaultCorrections(Me.CurrentDoc)

      ' setup dei componenti
      Me.currentDocInfo.Setup(Me.CurrentDoc)
      ' Each tab control gets the same document instance and edits it directly.
      Me.currentDocLists.Setup(Me.CurrentDoc)
      Me.currentRiskAssesment.Setup(Me.CurrentDoc)
      Me.currentEsrList.Setup(Me.CurrentDoc)
      Me.currentNormsSrManager.Setup(Me.CurrentDoc)

    Catch ex As Exception
      MessageBox.Show(ex.Message, MyDict.ERROR, MessageBoxButtons.OK, MessageBoxIcon.Error)
      Throw
    End Try
  End Sub


#Region " GESTIONE FILE DI LAVORO"

  ''' <summary>
  ''' apre una nuova istanza di lavoro a partire da un file vuoto...
  ''' </summary>
  ''' <returns></returns>
  Shared Function GetNew(ByRef opt As Vm3_DocOptions) As DocumentEditor
    ' Nothing means failure; the user has already been told why.
    GetNew = Nothing
    Try
      Dim doc As New Vm3_Document()

      ' The quick-evaluation wizard edits the document before the editor exists, so the tabs are
      ' set up from the wizard's results.
      If doc.ComposeNewDocument(opt) Then
        If MessageBox.Show(MyDict.GetString("QuickEvaluation?"), MyDict.GetString("QuickEvaluation"), MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
          QuickEvaluationWizzard.OpenDialog(doc)
        End If

        GetNew = (New DocumentEditor(doc))
      Else
        ' rileva errori in fase di creazione...
        MessageBox.Show(MyDict.GetString("ERROR-CREATING-NEW-FILE"), MyDict.ERROR, MessageBoxButtons.OK, MessageBoxIcon.Error)
      End If
    Catch ex As Exception
      GetNew = Nothing
      DL.BugsController.ShowNotification(ex)
    End Try
  End Function

  ''' <summary>
  ''' apre una nuova istanza di lavoro a partire da un file esistente...
  ''' </summary>
  ''' <returns></returns>
  Shared Function GetNew(nomeFile As String) As DocumentEditor
    GetNew = Nothing

    ' lavora su un Vm3_Document che non sia nelle sue condizioni iniziali
    Dim doc As New Vm3_Document()

    ' Exceptions raised inside the editor constructor are shown there and rethrown, so these
    ' catches cover both OpenExistingDocument and the constructor.
    Try
      doc.OpenExistingDocument(nomeFile)
      GetNew = (New DocumentEditor(doc))
    Catch exAccess As AccessViolationException

      ' il file è aperto: rifiuta l'apertura
      GetNew = Nothing
      ' This branch returns without calling FinalizeDocument, unlike the two branches below.
      MessageBox.Show(MyDict.GetString("FILE-OPENED"), MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)

    Catch exOutOfDate As ApplicationOutOfDateException

      ' presa solo per notifica specifica del bug... poi catch generica...
      GetNew = Nothing
      MessageBox.Show(String.Format(MyDict.GetString("APP-OUT-OF-FATE"), exOutOfDate.Message), MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
      doc.FinalizeDocument()

    Catch ex As Exception
      GetNew = Nothing
      DL.BugsController.ShowNotification(ex)
      doc.FinalizeDocument()
    End Try
  End Function

  ''' <summary>
  ''' mi dice se è un nuovo documento oppure no...
  ''' </summary>
  ''' <returns></returns>
  Function IsNewDocument() As Boolean
    IsNewDocument = CurrentDoc.IsNew
  End Function

  ''' <summary>
  ''' mi dice se il documento è stato modificato...
  ''' </summary>
  ''' <returns></returns>
  Function HasBeenModified() As Boolean
    HasBeenModified = CurrentDoc.HasBeenModified
  End Function

  ''' <summary>
  ''' prova a salvare sovrascrivendo il file originario...
  ''' </summary>
  ''' <returns></returns>
  Function Salva() As DialogResult
    ' Cancel is returned both when the user dismisses the dialog and when an existing, unmodified
    ' document has nothing to write. Abort means an exception was reported.
    Salva = Windows.Forms.DialogResult.Cancel
    Try
      If CurrentDoc.IsNew Then
        '' dialogo per nome File...
        Dim dlgSave As New SaveFileDialog

        dlgSave.InitialDirectory = AppOptions.FolderDocumentsVm3
        dlgSave.Filter = MyDict.GetString("SAVE-FILE-FILTER")
        ' The window title is offered as the default file name.
        dlgSave.FileName = Me.Text
        If dlgSave.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
          CurrentDoc.SaveAs(dlgSave.FileName)
          Salva = Windows.Forms.DialogResult.OK
        End If
      Else
        ' salvataggio diretto...
        If CurrentDoc.HasBeenModified Then
          CurrentDoc.Save()
          Salva = Windows.Forms.DialogResult.OK
        End If
      End If
    Catch ex As Exception
      MessageBox.Show(String.Format(MyDict.GetString("ERROR-SAVING-FILE"), CurrentDoc.SavedDocShortFileName), MyDict.ERROR, MessageBoxButtons.OK, MessageBoxIcon.Error)
      DL.BugsController.ShowNotification(ex)
      Salva = Windows.Forms.DialogResult.Abort
    End Try
  End Function

  ''' <summary>
  ''' salva su un nuovo file vm3...
  ''' </summary>
  ''' <param name="nomeFile"></param>
  ''' <returns></returns>
  Function SalvaConNome(nomeFile As String) As DialogResult
    ' The write is not gated on HasBeenModified, unlike Salva.
    SalvaConNome = Windows.Forms.DialogResult.Cancel
    Try
      ' effettua il salvataggio...
      CurrentDoc.SaveAs(nomeFile)
      SalvaConNome = Windows.Forms.DialogResult.OK
    Catch ex As Exception
      MessageBox.Show(String.Format(MyDict.GetString("ERROR-SAVING-FILE"), CurrentDoc.SavedDocShortFileName), MyDict.ERROR, MessageBoxButtons.OK, MessageBoxIcon.Error)
      DL.BugsController.ShowNotification(ex)
      SalvaConNome = Windows.Forms.DialogResult.Abort
    End Try
  End Function

  ''' <summary>
  ''' imposta un file da cui importare automaticamente i cpontenuti...
  ''' </summary>
  ''' <param name="nomeFile"></param>
  Public Sub TryMerge(nomeFile As String)
    Try
      ' avvia l'importazione...
      DialogDocMergeProcess.OpenDialog(CurrentDoc, nomeFile)
    Catch ex As Exception
      MessageBox.Show(ex.Message, MyDict.ERROR, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  ''' <summary>
  ''' esegue il salvataggio automatico dello stato attuale del file...
  ''' </summary>
  Public Sub SalvataggioAutomatico()
    Try
      If Not CurrentDoc.AutoSave() Then Throw New Exception(String.Format(MyDict.GetString("ERROR-AUTOSAVE-FILE"), CurrentDoc.SavedDocShortFileName))
    Catch ex As Exception
      MessageBox.Show(String.Format(MyDict.GetString("ERROR-AUTOSAVE-FILE"), CurrentDoc.SavedDocShortFileName), MyDict.ERROR, MessageBoxButtons.OK, MessageBoxIcon.Error)
      DL.BugsController.ShowNotification(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Writes the document's lists as the custom lists of its language, which a new document can start
  ''' from: each file holds the tables of the standard file of its group.
  ''' </summary>
  Sub SaveCustomLists()
    With CurrentDoc.WorkingDataSet
      SaveCustomList("headers", .DocumentHeaders, .MachineIdentification, .ConstructorIdentification)
      SaveCustomList("chapters", .DocumentChapters)
      SaveCustomList("lists", .DangerousZones, .ExposedPersons, .MachineLifeCiclePhases, .Task, .DZ_TK, .EP_TK, .LP_TK)
      SaveCustomList("checks", .RRS_CheckMethod, .CPM_CheckMethod)
    End With
    MessageBox.Show(MyDict.GetString("SAVE_OK"), MyDict.INFO, MessageBoxButtons.OK, MessageBoxIcon.Information)
  End Sub

  Private Sub SaveCustomList(list As String, ParamArray tables As DataTable())
    Dim custom As New DocumentModel
    For Each table As DataTable In tables
      custom.Merge(table)
    Next
    custom.WriteXml(AppFolders.AppConfig & String.Format("doc\{0}_custom_{1}.xml", list, CurrentDoc.Vm3DocOptions.Language))
  End Sub

  ''' <summary>
  ''' avvia la formattazione degli allegati...
  ''' </summary>
  Public Sub FormattazioneReports()
    Dll_DocumentVm3.FormFormattazioneReport().OpenDialog(Me.CurrentDoc)
  End Sub

  ''' <summary>
  ''' avvia la gestione delle norme armonizzate
  ''' </summary>
  Public Sub NormeArmonizzate()
    Dim frm As New DLHS.Declaration_HS_Editor()
    frm.OpenDialog(CurrentDoc)
  End Sub

  ''' <summary>
  ''' avvia il dialogo opzioni...
  ''' </summary>
  Public Sub OpzioniDocumento()
    With New DocOptionsEditor
      .Text &= " " & Path.GetFileName(CurrentDoc.SavedDocShortFileName)
      .OpenDialog(Me.CurrentDoc)
    End With
  End Sub

  Public Sub GestioneElenchiRES()
    With New DocDirectivesEhsrManager
      .Text &= " " & Path.GetFileName(CurrentDoc.SavedDocShortFileName)
      .OpenDialog(Me.CurrentDoc)
    End With

  End Sub

  Public Sub GestioneElenchiRS()
    With New DocNormsSrManager
      .Text &= " " & Path.GetFileName(CurrentDoc.SavedDocShortFileName)
      .OpenDialog(Me.CurrentDoc)
    End With

  End Sub

  Public Sub VerificaValiditaNormeArmonizzate()
    ' An empty list of expired harmonised standards counts as a successful check.
    If CurrentDoc.ElencoNormeArmonizzateScadute.Count = 0 Then
      MessageBox.Show(MyDict.GetString("HS_CheckOK"), MyDict.INFO, MessageBoxButtons.OK, MessageBoxIcon.Information)
    Else
      MessageBox.Show(MyDict.GetString("HS_CheckError"), MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
    End If
  End Sub

  ''' <summary>
  ''' The text box that has the focus in this window, looked for down the nested controls; Nothing
  ''' when no text box has it. The Edit menu's Cut, Copy and Paste act on it.
  ''' </summary>
  Function FocusedTextBox() As TextBoxBase
    Dim focused As Control = Me.ActiveControl
    While TypeOf focused Is ContainerControl
      focused = CType(focused, ContainerControl).ActiveControl
    End While
    Return TryCast(focused, TextBoxBase)
  End Function

#End Region

#Region " EVENT MANAGER"

  ''' <summary>
  ''' Looks for hazards attached to the hazard type with HT_Id 0 and offers to delete them. The
  ''' default button is No, so pressing Enter keeps them.
  ''' </summary>
  Private Sub DocumentEditor_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
    '' controlla la presenza di elementi non riconosciuiti...
    If Not CurrentDoc Is Nothing AndAlso Vm3Corrector.Instance().HT0_IsPresent(CurrentDoc) Then
      ' Assumes a row with HT_Id 0 exists whenever HT0_IsPresent is true. Its description goes
      ' into the prompt.
      Dim hzRow As HazardsTypesRow = Me.CurrentDoc.WorkingDataSet.HazardsTypes.FindByHT_Id(0)
      Dim count As Integer = Vm3Corrector.Instance().HT0_HZ_Count(CurrentDoc)

      '' chiede se vuole eliminarli tutti...
      If MessageBox.Show(String.Format(MyDict.GetString("HZ0"),
                                       hzRow.HT_Description,
                                       count),
                         MyDict.WARNING,
                         MessageBoxButtons.YesNo,
                         MessageBoxIcon.Question,
                         MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
        Vm3Corrector.Instance().HT0_Remove(CurrentDoc)

      End If


    End If


  End Sub

  ''' <summary>
  ''' This form must be an MDI child of MDI_DocumentsManager; otherwise the CType below fails.
  ''' </summary>
  Private Sub DocumentEditor_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
    ' True means the unsaved-changes prompt should appear. Despite the name, it is False when the
    ' application itself is closing.
    Dim is_closing_app As Boolean

    ' controlla se è in chiusura con app ...
    If CType(Me.MdiParent, MDI_DocumentsManager).HasBeenKilled Then
      ' The parent has been killed, so the prompt is skipped.
      is_closing_app = False
    Else

      ' chiusura richiesta dall'applicazione: niente controlli...
      Select Case e.CloseReason
        Case CloseReason.ApplicationExitCall
          is_closing_app = False
        Case Else
          is_closing_app = True
      End Select

    End If


    ' effettua i Check prima della chiusura... a meno che non stia chiudendo l'app
    If is_closing_app AndAlso Me.CurrentDoc.HasBeenModified Then
      Select Case MessageBox.Show(String.Format(MyDict.GetString("AskAboutSaving"), Me.Text), MyDict.WARNING, MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        Case Windows.Forms.DialogResult.Cancel
          ' Cancel keeps the form open and also skips FinalizeDocument below.
          e.Cancel = True
          Exit Sub
        Case Windows.Forms.DialogResult.Yes
          ' If the save does not complete, the form stays open.
          If Me.Salva() <> Windows.Forms.DialogResult.OK Then
            e.Cancel = True
            Exit Sub
          End If
      End Select
    End If

    ' Reached on a successful Yes, on No and on every no-prompt path, so the document is always
    ' finalized once the close goes ahead.
    Try
      ' chiusura dell'oggetto documento con salvataggio automatico...
      CurrentDoc.FinalizeDocument()

    Catch ex As Exception
      MessageBox.Show(ex.Message, MyDict.ERROR, MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

  Private Sub DocumentEditor_FormClosed(sender As System.Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

  End Sub

  Private Sub DocumentTabControl_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles DocumentTabControl.SelectedIndexChanged
    ' Name matching is case-insensitive because of Option Compare Text. These names must match the
    ' designer names. TabPage3 has no refresh branch.
    Select Case Me.DocumentTabControl.SelectedTab.Name
      Case "TabPage0"
        Me.currentDocInfo.RefreshLayout()

      Case "TabPage1"
        Me.currentDocLists.RefreshLayout()

      Case "TabPage2"
        Me.currentEsrList.RefreshLayout()

      Case "TabPage4"
        Me.currentRiskAssesment.RefreshLayout()

    End Select

  End Sub

#End Region

#Region " PULSANTI MENU"

  Private Sub SaveFileToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles SaveFileToolStripButton.Click
    Try
      ' Salva reports its own errors; this handler only shows the outcome to the user.
      Select Case Me.Salva
        Case Windows.Forms.DialogResult.OK
          MessageBox.Show(MyDict.GetString("SAVE_OK"), MyDict.GetString("SAVE"), MessageBoxButtons.OK, MessageBoxIcon.Information)
          ' The title changes only after a successful save, which picks up the name chosen for a
          ' new file.
          Me.Text = Me.CurrentDoc.SavedDocShortFileName

        Case Windows.Forms.DialogResult.Abort
          MessageBox.Show(MyDict.GetString("SAVE_Abort"), MyDict.GetString("SAVE"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)

        ' This message also appears when an existing document had no changes to save.
        Case Else
          MessageBox.Show(MyDict.GetString("SAVE_Cancel"), MyDict.GetString("SAVE"), MessageBoxButtons.OK, MessageBoxIcon.Information)

      End Select

    Catch ex As Exception
      DL.BugsController.ShowNotification(ex)
    End Try
  End Sub

  Private Sub MergeToolStripButton_Click(sender As Object, e As EventArgs) Handles MergeToolStripButton.Click
    Try
      ' seleziona il file da importare...
      Dim dlgOpen As New OpenFileDialog

      dlgOpen.InitialDirectory = AppOptions.FolderDocumentsVm3
      dlgOpen.Filter = MyDict.GetString("OPEN-FILE-FILTER")
      ' The existence check guards against a name typed into the dialog that points nowhere.
      If dlgOpen.ShowDialog(Me) = Windows.Forms.DialogResult.OK AndAlso System.IO.File.Exists(dlgOpen.FileName) Then
        Me.TryMerge(dlgOpen.FileName)
      End If
    Catch ex As Exception
      DL.BugsController.ShowNotification(ex)
    End Try
  End Sub

#End Region

#Region " PULSANTI STAMPA"

  ''' <summary>
  ''' Every report preview appends the document file name to its own title, and receives this form's
  ''' ParentForm as owner together with the live document.
  ''' </summary>
  Private Sub ReportAldenor_ToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles ReportAldenor_ToolStripButton.Click
    With New RelazioneAldeNor
      .Text &= " " & Path.GetFileName(CurrentDoc.SavedDocShortFileName)
      .ApriAnteprima(Me.ParentForm, CurrentDoc)
    End With
  End Sub

  Private Sub ReportDkConf_ToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles ReportDkConf_ToolStripButton.Click
    With New DichConformitaDialog
      .Text &= " " & Path.GetFileName(CurrentDoc.SavedDocShortFileName)
      .ApriAnteprima(Me.ParentForm, CurrentDoc)
    End With
  End Sub

  Private Sub ReportA1_CompleteToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReportA1_CompleteToolStripMenuItem.Click
    With New RelazioneAldeNorAllegato1_RES
      .Text &= " " & Path.GetFileName(CurrentDoc.SavedDocShortFileName)
      .ApriAnteprima(Me.ParentForm, CurrentDoc)
    End With
  End Sub

  Private Sub ReportA1_ShortVersionToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReportA1_ShortVersionToolStripMenuItem.Click
    With New RelazioneAldeNorAllegato1_RES_breve
      .Text &= " " & Path.GetFileName(CurrentDoc.SavedDocShortFileName)
      .ApriAnteprima(Me.ParentForm, CurrentDoc)
    End With
  End Sub
  Private Sub ReportA2_ToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles ReportA2_ToolStripButton.Click
    With New RelazioneAldeNorAllegato2_Pericoli
      .Text &= " " & Path.GetFileName(CurrentDoc.SavedDocShortFileName)
      .ApriAnteprima(Me.ParentForm, CurrentDoc)
    End With
  End Sub

  Private Sub ReportA3_ToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles ReportA3_ToolStripButton.Click
    With New RelazioneAldeNorAllegato3_Figure
      .Text &= " " & Path.GetFileName(CurrentDoc.SavedDocShortFileName)
      .ApriAnteprima(Me.ParentForm, CurrentDoc)
    End With
  End Sub

  Private Sub ReportA4_ToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles ReportA4_ToolStripButton.Click
    With New RelazioneAldeNorAllegato4_RischiResidui
      .Text &= " " & Path.GetFileName(CurrentDoc.SavedDocShortFileName)
      .ApriAnteprima(Me.ParentForm, CurrentDoc)
    End With
  End Sub


  Private Sub ReportA5_ToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles ReportA5_ToolStripButton.Click
    With New RelazioneAldeNorAllegato5_SafetyProcedures_new
      .Text &= " " & Path.GetFileName(CurrentDoc.SavedDocShortFileName)
      .ApriAnteprima(Me.ParentForm, CurrentDoc)
    End With
  End Sub

  Private Sub ReportA6_PPEForEachPhaseOfLifeCycleToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReportA6_PPEForEachPhaseOfLifeCycleToolStripMenuItem.Click
    With New RelazioneAldeNorAllegato6_PPE_x_mlcf
      .Text &= " " & Path.GetFileName(CurrentDoc.SavedDocShortFileName)
      .ApriAnteprima(Me.ParentForm, CurrentDoc)
    End With
  End Sub

  Private Sub ReportA6_PPEForEachTaskToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReportA6_PPEForEachTaskToolStripMenuItem.Click
    With New RelazioneAldeNorAllegato6_PPE_x_Task
      .Text &= " " & Path.GetFileName(CurrentDoc.SavedDocShortFileName)
      .ApriAnteprima(Me.ParentForm, CurrentDoc)
    End With
  End Sub

#End Region

End Class
