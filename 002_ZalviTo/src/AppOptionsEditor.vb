''' <summary>
''' Dialog for editing application options, with the values held in the shared AppOptions. Each time
''' the form becomes visible, TransferOptionsToControls copies the options into the controls. OK
''' validates the documents folder, then TransferControlsToOptions writes every control back, saves
''' the configuration and closes with DialogResult.OK. The folder buttons write the chosen or
''' default path into AppOptions at once, so a later Cancel leaves those in-memory changes in place,
''' though this form does not save them. The spell-check and autosave checkboxes enable or disable
''' their dependent controls.
''' </summary>
Public Class AppOptionsEditor

#Region "Init"

    Sub New()

        Try
            InitializeComponent()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try

    End Sub

    Private Sub AppOptionsEditor_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        ' The main window reuses one dialog (its default instance), so each opening shows the saved
        ' options. If loading fails, the error is shown and the form still opens with whatever
        ' controls were filled.
        If Not Visible Then Return
        Try
            TransferOptionsToControls()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    Private Sub TransferOptionsToControls()
        txtFoldersDocuments.Text = AppOptions.FolderDocumentsVm3
        txtFolderAutosave.Text = AppOptions.AutosaveFolder

        cbxAutoSaveEnabled.Checked = AppOptions.AutoSaveEnabled
        Dim timer As Integer = AppOptions.AutoSaveInterval
        If AppOptions.AutoSaveInterval >= 0 Then
            ' Clamps the saved interval into the control's Minimum..Maximum range, so an
            ' out-of-range saved value shows as the nearest bound. Negative values fall back to 5
            ' instead.
            numAutoSaveInterval.Value = Math.Min(Math.Max(AppOptions.AutoSaveInterval, numAutoSaveInterval.Minimum), numAutoSaveInterval.Maximum)
        Else
            numAutoSaveInterval.Value = 5
        End If
        ' These three options are stored as "hide" flags, so the "show" checkboxes hold their
        ' negation. TransferControlsToOptions negates them back.
        ckbVisualizzaRes.Checked = Not AppOptions.HideEsrDescription
        ckbVisualuzzaHSinAllegato1.Checked = Not AppOptions.HideHsDescription
        ckbShowRRMinAnnex1.Checked = Not AppOptions.HideRrmItemsInAnnex1
        ckbRR_ReducedPrint.Checked = AppOptions.ReducedPrintForRR
        ckbSpellCheck.Checked = AppOptions.SpellCheck
        ckbThesaurus.Checked = AppOptions.Thesaurus
        ' Called directly because setting Checked to its current value raises no CheckedChanged,
        ' which would leave the thesaurus box's Enabled state stale. When SpellCheck is False,
        ' this also unchecks the thesaurus box, even if Thesaurus was saved as True.
        ckbSpellCheck_CheckedChanged(ckbSpellCheck, EventArgs.Empty)
    End Sub

#End Region

#Region "Controls"
    Private Sub TransferControlsToOptions()
        AppOptions.FolderDocumentsVm3 = txtFoldersDocuments.Text
        AppOptions.AutosaveFolder = txtFolderAutosave.Text
        AppOptions.AutoSaveEnabled = cbxAutoSaveEnabled.Checked
        ' The NumericUpDown holds a Decimal; CInt rounds it to the nearest integer.
        AppOptions.AutoSaveInterval = CInt(numAutoSaveInterval.Value)
        AppOptions.HideEsrDescription = Not ckbVisualizzaRes.Checked
        AppOptions.HideHsDescription = Not ckbVisualuzzaHSinAllegato1.Checked
        AppOptions.HideRrmItemsInAnnex1 = Not ckbShowRRMinAnnex1.Checked
        AppOptions.ReducedPrintForRR = ckbRR_ReducedPrint.Checked
        AppOptions.SpellCheck = ckbSpellCheck.Checked
        AppOptions.Thesaurus = ckbThesaurus.Checked

        ' Saving comes after all assignments so the persisted configuration includes every field.
        ' DialogResult is set last, so a failure in SaveConfigs leaves the result unset.
        AppOptions.SaveConfigs()
        Me.DialogResult = DialogResult.OK
    End Sub

    ''' <summary>
    ''' Only the documents folder text is checked. The message names the first character in
    ''' GetInvalidPathChars order that the text contains. Empty text contains none, so it passes.
    ''' </summary>
    Private Function CheckParameters(ByRef errorMessage As String) As Boolean
        Dim folder As String = Me.txtFoldersDocuments.Text
        Dim invalidCharacters = System.IO.Path.GetInvalidPathChars()
        invalidCharacters.ToString()

        For Each invalidC In invalidCharacters
            If folder.Contains(invalidC.ToString) Then
                errorMessage = folder & " - Contiene caratteri non validi: " & invalidC
                Return False
            End If
        Next

        errorMessage = ""
        Return True
    End Function

#End Region

#Region "Buttons"


#Region "Buttons"
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Try

            Dim errMsg As String = Nothing
            ' On a validation failure the dialog stays open and nothing is written to AppOptions
            ' by this handler.
            If CheckParameters(errMsg) Then
                TransferControlsToOptions()
                Me.Close()
            Else
                MsgBox(errMsg, MsgBoxStyle.Critical, "ERRORE")
            End If

        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub cbxAutoSaveEnabled_CheckedChanged(sender As Object, e As EventArgs) Handles cbxAutoSaveEnabled.CheckedChanged
        ' Runs whenever Checked changes, including when TransferOptionsToControls loads a value
        ' that differs from the current state.
        Me.numAutoSaveInterval.Enabled = Me.cbxAutoSaveEnabled.Checked
    End Sub

    Private Sub ckbSpellCheck_CheckedChanged(sender As Object, e As EventArgs) Handles ckbSpellCheck.CheckedChanged
        If ckbSpellCheck.Checked Then
            ckbThesaurus.Enabled = True
        Else
            ' Unchecking before disabling ensures that a disabled thesaurus option is saved as
            ' False.
            ckbThesaurus.Checked = False
            ckbThesaurus.Enabled = False
        End If

    End Sub

    Private Sub btnFolderDocumentsDefault_Click(sender As Object, e As EventArgs) Handles btnFolderDocumentsDefault.Click
        AppOptions.FolderDocumentsVm3 = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
        txtFoldersDocuments.Text = AppOptions.FolderDocumentsVm3
    End Sub

    Private Sub btnFolderAutosaveDefault_Click(sender As Object, e As EventArgs) Handles btnFolderAutosaveDefault.Click
        AppOptions.AutosaveFolder = AppFolders.UserAutosave
        txtFolderAutosave.Text = AppOptions.AutosaveFolder
    End Sub

    Private Sub btnFolderDocuments_Click(sender As Object, e As EventArgs) Handles btnFolderDocuments.Click
        SelectFolderBrowserDialog.RootFolder = Environment.SpecialFolder.Desktop
        ' Starts the browser at the current option value rather than the text box, which can
        ' differ if the user typed a path.
        SelectFolderBrowserDialog.SelectedPath = AppOptions.FolderDocumentsVm3
        If SelectFolderBrowserDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            AppOptions.FolderDocumentsVm3 = SelectFolderBrowserDialog.SelectedPath
            txtFoldersDocuments.Text = AppOptions.FolderDocumentsVm3
        End If
    End Sub

    Private Sub btnFolderAutosave_Click(sender As Object, e As EventArgs) Handles btnFolderAutosave.Click
        SelectFolderBrowserDialog.RootFolder = Environment.SpecialFolder.Desktop
        SelectFolderBrowserDialog.SelectedPath = AppOptions.AutosaveFolder
        If SelectFolderBrowserDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            AppOptions.AutosaveFolder = SelectFolderBrowserDialog.SelectedPath
            txtFolderAutosave.Text = AppOptions.AutosaveFolder
        End If
    End Sub

#End Region

#End Region


End Class
