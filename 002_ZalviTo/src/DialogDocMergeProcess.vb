''' <summary>
''' Dialog that runs a document merge through the shared Vm3_DocMergeController instance. OpenDialog
''' prepares the controller with the main document and file name, shows both file names, then shows
''' the form modally. When the controller reports its requirement check, the form enables the merge,
''' sets the check-box defaults and shows item counts. The Merge button packs the check boxes into
''' DocMergeOptions for the merge, and the merge-done event shows what was added. Three parent boxes
''' gate their dependent boxes, and a dependent box unchecks itself whenever it is disabled.
''' </summary>
Public Class DialogDocMergeProcess
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles btnMerge.Click
        ' Options are read from the boxes at click time; disabling groupOptions afterwards keeps
        ' them from being changed once a merge has been requested.
        Vm3_DocMergeController.Instance.MergeDocumentsAndFinalizeProcedure(ReadDocMergeOptions)
        groupOptions.Enabled = False
    End Sub
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        ' Closing raises FormClosing, whose handler finalizes the controller's procedure.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Public Sub New()
        MyBase.New()

        InitializeComponent()
        ' Both subscriptions point at the controller singleton, so its requirement-check and merge
        ' results reach this form's handlers.
        AddHandler Vm3_DocMergeController.Instance.CheckRequirementsDone, AddressOf Vm3_DocMergeController_CheckRequirementsDone
        AddHandler Vm3_DocMergeController.Instance.MergeDocumentsDone, AddressOf Vm3_DocMergeController_MergeDocumentsDone
    End Sub
    ''' <summary>
    ''' The controller is initialized before ShowDialog, so CurDoc and ImpDoc are ready to fill the
    ''' file-name boxes. Returns Cancel from the close button, or Abort when initialization or the
    ''' dialog throws.
    ''' </summary>
    Friend Function OpenDialog(docMain As Vm3_Document, nomeFile As String) As DialogResult

        Try
            Vm3_DocMergeController.Instance.InitializeMergeProcedure(docMain, nomeFile)
            Me.txtCurFileName.Text = Vm3_DocMergeController.Instance.CurDoc.SavedDocFullFileName
            Me.txtImpFileName.Text = Vm3_DocMergeController.Instance.ImpDoc.SavedDocFullFileName
            ShowDialog()
        Catch ex As ApplicationOutOfDateException
            Me.DialogResult = DialogResult.Abort
            ' Only the first line of the formatted message goes into txtWarningMessage, read
            ' through StringReader.ReadLine, while the message box shows all of it.
            Dim msg = String.Format(MyDict.GetString("APP-OUT-OF-FATE"), ex.Message)
            MessageBox.Show(msg, MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            imgWarningMessage.Image = My.Resources.NO_Rosso
            txtWarningMessage.Text = New IO.StringReader(msg).ReadLine

            SetCheckBoxUncheckedValues()
        Catch ex As Exception
            Me.DialogResult = DialogResult.Abort
            MessageBox.Show(ex.Message, MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try

        Return Me.DialogResult
    End Function

    ''' <summary>
    ''' Runs on every way the form closes, not only the close button, so the controller's procedure
    ''' is finalized however the dialog ends.
    ''' </summary>
    Private Sub DialogDocMergeProcess_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Vm3_DocMergeController.Instance.FinalizeMergeProcedureIfInitialized()
    End Sub
    ''' <summary>
    ''' Three outcomes: check passed with at least one importable item gives a green OK with boxes
    ''' enabled and defaulted; passed with zero items gives grey and cleared boxes; failed gives red
    ''' and cleared boxes. Merge and options are enabled only in the first case, and the counts are
    ''' refreshed in all three.
    ''' </summary>
    Private Sub Vm3_DocMergeController_CheckRequirementsDone(e As EventArgsCheckRequrementsDone)

        Dim countImportableItems = Vm3_DocMergeController.Instance.CountImportableItems

        btnMerge.Enabled = e.CheckResult AndAlso countImportableItems > 0
        groupOptions.Enabled = e.CheckResult AndAlso countImportableItems > 0

        If e.CheckResult Then
            If Vm3_DocMergeController.Instance.CountImportableItems > 0 Then

                imgWarningMessage.Image = My.Resources.OK_Verde
                txtWarningMessage.Text = MyDict.GetString("MergeReqOK")
                EnableCheckBoxes()
                InitializeCheckBoxCheckedValues()
            Else
                imgWarningMessage.Image = My.Resources.NO_Grigio
                txtWarningMessage.Text = MyDict.GetString("MergeReqNO1")
                SetCheckBoxUncheckedValues()
            End If
        Else
            imgWarningMessage.Image = My.Resources.NO_Rosso
            txtWarningMessage.Text = MyDict.GetString("MergeReqNO2")
            SetCheckBoxUncheckedValues()
        End If
        InitializeStatisticsValues()
    End Sub
    ''' <summary>
    ''' Merged counts use the "total (added)" format: with 12 hazards after merging, 3 of them new,
    ''' txtHzMer shows "12 (3)". The Merge button stays off afterwards, as only the
    ''' requirement-check handler turns it on.
    ''' </summary>
    Private Sub Vm3_DocMergeController_MergeDocumentsDone(e As EventArgsMergeDocumentsDone)

        MessageBox.Show(string.Format(MyDict.GetString("MergeSomeAdded"),
                                 e.HzAdded,
                                 e.RrsAdded,
                                 e.CpmAdded),
                        MyDict.INFO,
                        MessageBoxButtons.OK, MessageBoxIcon.Information)

        With Vm3_DocMergeController.Instance.CurDoc.WorkingDataSet

            Me.txtHzMer.Text = String.Format("{0} ({1})", .Hazards.Count, e.HzAdded)
            Me.txtDmMer.Text = String.Format("{0} ({1})", .ReductionRiskSolutions.Count, e.RrsAdded)
            Me.txtCmMer.Text = String.Format("{0} ({1})", .ComplementaryProtectiveMeasures.Count, e.CpmAdded)
        End With
        Me.btnMerge.Enabled = False
    End Sub

    ''' <summary>
    ''' One property per check box, each named after its box, copied from its Checked state.
    ''' </summary>
    Private Function ReadDocMergeOptions() As DocMergeOptions
        Return New DocMergeOptions With {
            .ckbHazards = Me.ckbHazards.Checked,
            .ckbSP = Me.ckbSP.Checked,
            .ckbRR = Me.ckbRR.Checked,
            .ckbHZ_PPE_Links = Me.ckbHZ_PPE_Links.Checked,
            .ckbDesignMeasures = Me.ckbDesignMeasures.Checked,
            .ckbRRS_HZ_link = Me.ckbRRS_HZ_link.Checked,
            .ckbRRS_HSSR_link = Me.ckbRRS_HSSR_link.Checked,
            .ckbRRS_HS_link = Me.ckbRRS_HS_link.Checked,
            .ckbComplementaryProtectiveMeasures = Me.ckbComplementaryProtectiveMeasures.Checked,
            .ckbCPM_HZ_link = Me.ckbCPM_HZ_link.Checked,
            .ckbCPM_HSSR_link = Me.ckbCPM_HSSR_link.Checked,
            .ckbCPM_HS_link = Me.ckbCPM_HS_link.Checked,
            .ckbAllRrmAsNew = Me.ckbAllRrmAsNew.Checked
        }
    End Function

    ''' <summary>
    ''' Each dependent box needs its parent box checked plus the matching ConfrontoElenchi flag, and
    ''' HZ links also need ckbHazards. Example: Pericoli True, RES False, ckbDesignMeasures checked
    ''' and ckbHazards unchecked leaves both ckbRRS_HZ_link and ckbRRS_HSSR_link disabled.
    ''' ckbDesignMeasures and ckbComplementaryProtectiveMeasures are not set here.
    ''' </summary>
    Private Sub EnableCheckBoxes()
        With Vm3_DocMergeController.Instance.ConfrontoElenchi
            Me.ckbHazards.Enabled = .Pericoli

            Me.ckbSP.Enabled = .Pericoli AndAlso Me.ckbHazards.Checked
            Me.ckbRR.Enabled = .Pericoli AndAlso Me.ckbHazards.Checked
            Me.ckbHZ_PPE_Links.Enabled = .Pericoli AndAlso Me.ckbHazards.Checked

            Me.ckbRRS_HZ_link.Enabled = .Pericoli AndAlso Me.ckbDesignMeasures.Checked AndAlso Me.ckbHazards.Checked
            Me.ckbRRS_HSSR_link.Enabled = .RES AndAlso Me.ckbDesignMeasures.Checked
            Me.ckbRRS_HS_link.Enabled = .Norme AndAlso Me.ckbDesignMeasures.Checked

            Me.ckbCPM_HZ_link.Enabled = .Pericoli AndAlso Me.ckbComplementaryProtectiveMeasures.Checked AndAlso Me.ckbHazards.Checked
            Me.ckbCPM_HSSR_link.Enabled = .RES AndAlso Me.ckbComplementaryProtectiveMeasures.Checked
            Me.ckbCPM_HS_link.Enabled = .Norme AndAlso Me.ckbComplementaryProtectiveMeasures.Checked

            ' Depends only on Pericoli, not on any parent box.
            Me.ckbAllRrmAsNew.Enabled = .Pericoli
        End With
    End Sub

    ''' <summary>
    ''' Every box is checked exactly when enabled, so the default is the widest merge the flags
    ''' allow.
    ''' </summary>
    Private Sub InitializeCheckBoxCheckedValues()
        ' Each parent box is set before its dependents. Checking ckbHazards fires
        ' CheckedChanged (Mono raises no CheckStateChanged for a change made in code), which reruns
        ' EnableCheckBoxes, so ckbSP, ckbRR and the link boxes are already enabled when their
        ' Enabled state is read below.
        ckbHazards.Checked = ckbHazards.Enabled
        ckbSP.Checked = ckbSP.Enabled
        ckbRR.Checked = ckbRR.Enabled
        Me.ckbHZ_PPE_Links.Checked = Me.ckbHZ_PPE_Links.Enabled

        ' Its CheckedChanged reruns EnableCheckBoxes, which enables the RRS link boxes before the
        ' next three lines read them; the same holds for ckbComplementaryProtectiveMeasures and
        ' the CPM boxes.
        ckbDesignMeasures.Checked = ckbDesignMeasures.Enabled
        Me.ckbRRS_HZ_link.Checked = Me.ckbRRS_HZ_link.Enabled
        Me.ckbRRS_HSSR_link.Checked = Me.ckbRRS_HSSR_link.Enabled
        Me.ckbRRS_HS_link.Checked = Me.ckbRRS_HS_link.Enabled

        ckbComplementaryProtectiveMeasures.Checked = ckbComplementaryProtectiveMeasures.Enabled
        Me.ckbCPM_HZ_link.Checked = Me.ckbCPM_HZ_link.Enabled
        Me.ckbCPM_HSSR_link.Checked = Me.ckbCPM_HSSR_link.Enabled
        Me.ckbCPM_HS_link.Checked = Me.ckbCPM_HS_link.Enabled

        ' Set whether or not it is enabled, and ckb_EnabledChanged does not watch this box, so its
        ' value always reaches DocMergeOptions.
        Me.ckbAllRrmAsNew.Checked = True
    End Sub
    ''' <summary>
    ''' ckbAllRrmAsNew is not reset and keeps its last value. Clearing a checked parent fires
    ''' CheckedChanged, which reruns EnableCheckBoxes.
    ''' </summary>
    Private Sub SetCheckBoxUncheckedValues()
        ckbHazards.Checked = False
        ckbSP.Checked = False
        ckbRR.Checked = False
        Me.ckbHZ_PPE_Links.Checked = False

        ckbDesignMeasures.Checked = False
        Me.ckbRRS_HZ_link.Checked = False
        Me.ckbRRS_HSSR_link.Checked = False
        Me.ckbRRS_HS_link.Checked = False

        ckbComplementaryProtectiveMeasures.Checked = False
        Me.ckbCPM_HZ_link.Checked = False
        Me.ckbCPM_HSSR_link.Checked = False
        Me.ckbCPM_HS_link.Checked = False

    End Sub

    ''' <summary>
    ''' Counts are assigned to Text and converted implicitly to strings. The merged boxes reset to
    ''' "0 (0)", the format MergeDocumentsDone later fills.
    ''' </summary>
    Private Sub InitializeStatisticsValues()
        With Vm3_DocMergeController.Instance.CurDoc.WorkingDataSet

            Me.txtHzCur.Text = .Hazards.Count
            Me.txtDmCur.Text = .ReductionRiskSolutions.Count
            Me.txtCmCur.Text = .ComplementaryProtectiveMeasures.Count
        End With

        With Vm3_DocMergeController.Instance.ImpDoc.WorkingDataSet
            Me.txtHzImp.Text = .Hazards.Count
            Me.txtDmImp.Text = .ReductionRiskSolutions.Count
            Me.txtCmImp.Text = .ComplementaryProtectiveMeasures.Count
        End With

        With Vm3_DocMergeController.Instance.ImpDoc.WorkingDataSet
        End With

        Me.txtHzMer.Text = "0 (0)"
        Me.txtDmMer.Text = "0 (0)"
        Me.txtCmMer.Text = "0 (0)"
    End Sub

    ''' <summary>
    ''' Hooked to CheckedChanged; any change to a parent box recomputes the enabled state of all
    ''' boxes.
    ''' </summary>
    Private Sub ckbHazards_CheckStateChanged(sender As Object, e As EventArgs) Handles ckbHazards.CheckedChanged
        EnableCheckBoxes
    End Sub
    Private Sub ckbDesignMeasures_CheckStateChanged(sender As Object, e As EventArgs) Handles ckbDesignMeasures.CheckedChanged
        EnableCheckBoxes
    End Sub
    Private Sub ckbComplementaryProtectiveMeasures_CheckStateChanged(sender As Object, e As EventArgs) Handles ckbComplementaryProtectiveMeasures.CheckedChanged
        EnableCheckBoxes
    End Sub

    ''' <summary>
    ''' Example: unchecking ckbHazards makes EnableCheckBoxes disable ckbSP, this handler then
    ''' unchecks ckbSP, so a disabled option is never passed to the merge as True.
    ''' </summary>
    Private Sub ckb_EnabledChanged(sender As Object, e As EventArgs) Handles ckbSP.EnabledChanged,
                                                                             ckbHZ_PPE_Links.EnabledChanged,
                                                                             ckbRR.EnabledChanged,
                                                                             ckbRRS_HZ_link.EnabledChanged,
                                                                             ckbRRS_HSSR_link.EnabledChanged, ckbRRS_HS_link.EnabledChanged, ckbCPM_HZ_link.EnabledChanged, ckbCPM_HSSR_link.EnabledChanged, ckbCPM_HS_link.EnabledChanged
        Dim ckb = DirectCast(sender, CheckBox)

        If Not ckb.Enabled Then
            ckb.Checked = False
        End If
    End Sub
End Class
