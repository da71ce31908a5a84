''' <summary>
''' Modal dialog that edits one document's options. OpenDialog keeps the document, binds the
''' category list to the document's WorkingDataSet, copies the document's values into the controls
''' and shows the form modally. Only the OK path writes control values back, through CheckParameters
''' then TransferControlsToOptions, and saves the application configuration. Cancel closes without
''' writing anything. The three REM limit spinners are chained so each one's bounds follow its
''' neighbours, keeping REM_MinValue ≤ Limit0 ≤ Limit1 ≤ Limit2 ≤ REM_MaxValue.
''' </summary>
Public Class DocOptionsEditor

    ''' <summary>
    ''' Set only by OpenDialog; both transfer methods read it, so they need OpenDialog to have run
    ''' first.
    ''' </summary>
    Dim CurrentDoc As Vm3_Document

    Sub New()

        Try


            ' Chiamata richiesta da Progettazione Windows Form.
            InitializeComponent()
            ' Under Mono bound combo boxes fill only once the form has a BindingContext, otherwise
            ' not before it is shown: the category set before ShowDialog would be lost.
            Me.BindingContext = New BindingContext()

        Catch ex As Exception

            BugsController.ShowNotification(ex)

        End Try

    End Sub

    Public Sub OpenDialog(ByRef doc As Vm3_Document)

        Try


            Me.Text = doc.SavedDocShortFileName

            CurrentDoc = doc

            ' Binding is set before TransferOptionsToControls so the category list already has
            ' rows when its SelectedValue is assigned.
            CircuitalSolutionClassificationsBindingSource.DataSource = doc.WorkingDataSet
            CircuitalSolutionClassificationsBindingSource.DataMember = "CircuitalSolutionClassifications"

            Call TransferOptionsToControls()

            ' Blocks until the form closes; the document changes only if OK was pressed.
            Me.ShowDialog()

        Catch ex As Exception

            BugsController.ShowNotification(ex)

        End Try

    End Sub

    Private Sub TransferOptionsToControls()

        ckbSpellCheck.Checked = CurrentDoc.SpellCheck
        ckbThesaurus.Checked = CurrentDoc.Thesaurus
        cmbCategoriaSicurezza.SelectedValue = CurrentDoc.CircuitalSolutionClassificationId
        ckbVisualizzaRes.Checked = CurrentDoc.ShowEsrDescription
        ckbVisualuzzaHSinAllegato1.Checked = CurrentDoc.ShowHSDescription
        ckbShowRRMinAnnex1.Checked = CurrentDoc.ShowRrmInAnnex1
        ckbPrintBackgroundColors.Checked = CurrentDoc.PrintBackgroundColors
        ckbVisualizzaDescrizioneRischio.Checked = CurrentDoc.PrintA2RiskDescriptions
        ckbRR_ReducedPrint.Checked = CurrentDoc.PrintA4ShortMode
        ckbPrintProgressiveHZIdsInA1andA2.Checked = CurrentDoc.PrintProgressiveHZIdsInA1andA2
        ckbPrintHZIdsInA2.Checked = CurrentDoc.PrintHZIdsInA2

        txt_REM_MinValue.Text = CurrentDoc.REM_MinValue.ToString("N1")

        ' Each spinner's range is its neighbours' values. For example, with min 0, limits 2, 5, 8
        ' and max 10, the ranges are 0–5, 2–8 and 5–10. Setting Limit0's value also fires its
        ' handler, which sets Limit1's minimum to the same value.
        num_REM_Limit0.Minimum = CurrentDoc.REM_MinValue
        num_REM_Limit0.Maximum = CurrentDoc.REM_Limit1
        num_REM_Limit0.Value = CurrentDoc.REM_Limit0

        num_REM_Limit1.Minimum = CurrentDoc.REM_Limit0
        num_REM_Limit1.Maximum = CurrentDoc.REM_Limit2
        num_REM_Limit1.Value = CurrentDoc.REM_Limit1

        num_REM_Limit2.Minimum = CurrentDoc.REM_Limit1
        num_REM_Limit2.Maximum = CurrentDoc.REM_MaxValue
        num_REM_Limit2.Value = CurrentDoc.REM_Limit2

        txt_REM_MaxValue.Text = CurrentDoc.REM_MaxValue.ToString("N1")

    End Sub

    Private Sub TransferControlsToOptions()

        CurrentDoc.SpellCheck = ckbSpellCheck.Checked
        CurrentDoc.Thesaurus = ckbThesaurus.Checked
        CurrentDoc.CircuitalSolutionClassificationId = cmbCategoriaSicurezza.SelectedValue
        CurrentDoc.ShowEsrDescription = ckbVisualizzaRes.Checked
        CurrentDoc.ShowHSDescription = ckbVisualuzzaHSinAllegato1.Checked
        CurrentDoc.ShowRrmInAnnex1 = ckbShowRRMinAnnex1.Checked
        CurrentDoc.PrintBackgroundColors = ckbPrintBackgroundColors.Checked
        CurrentDoc.PrintA2RiskDescriptions = ckbVisualizzaDescrizioneRischio.Checked
        CurrentDoc.PrintA4ShortMode = ckbRR_ReducedPrint.Checked
        CurrentDoc.PrintProgressiveHZIdsInA1andA2 = ckbPrintProgressiveHZIdsInA1andA2.Checked
        CurrentDoc.PrintHZIdsInA2 = ckbPrintHZIdsInA2.Checked
        ' Only the three limits are copied back; the min and max text boxes are not read.
        CurrentDoc.REM_Limit0 = num_REM_Limit0.Value
        CurrentDoc.REM_Limit1 = num_REM_Limit1.Value
        CurrentDoc.REM_Limit2 = num_REM_Limit2.Value
        AppOptions.SaveConfigs()

        ' On a modal form this also hides it; Close is still called by the OK handler.
        DialogResult = DialogResult.OK
    End Sub

    Private Function CheckParameters(ByRef errorMessage As String) As Boolean

        Dim OK As Boolean

        ' With nothing setting OK to False, this always succeeds and the message box branch in
        ' OK_Button_Click is not reached.
        errorMessage = ""

        OK = True

        Return OK
    End Function

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click

        Try

            Dim errorMessage As String

            errorMessage = Nothing

            If CheckParameters(errorMessage) Then

                Call TransferControlsToOptions()

                Me.Close()


            Else
                MsgBox(errorMessage, MsgBoxStyle.Critical, "ERRORE")
            End If

        Catch ex As Exception

            BugsController.ShowNotification(ex)

        End Try

    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        ' The document keeps its old values because TransferControlsToOptions is not called.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub ckbSpellCheck_CheckedChanged(sender As Object, e As EventArgs) Handles ckbSpellCheck.CheckedChanged

        ' The thesaurus depends on spell checking: turning spell checking off also clears and
        ' locks the thesaurus option.
        If ckbSpellCheck.Checked Then
            ckbThesaurus.Enabled = True
        Else
            ckbThesaurus.Checked = False
            ckbThesaurus.Enabled = False
        End If

    End Sub

    Private Sub num_REM_Limit0_ValueChanged(sender As Object, e As EventArgs) Handles num_REM_Limit0.ValueChanged
        ' Moving one limit changes the range allowed to its neighbours. For example, raising
        ' Limit0 from 2 to 3 stops Limit1 from going below 3.
        num_REM_Limit1.Minimum = num_REM_Limit0.Value
    End Sub

    Private Sub num_REM_Limit1_ValueChanged(sender As Object, e As EventArgs) Handles num_REM_Limit1.ValueChanged
        ' Limit1 bounds both neighbours, so it updates Limit0's maximum and Limit2's minimum.
        num_REM_Limit0.Maximum = num_REM_Limit1.Value
        num_REM_Limit2.Minimum = num_REM_Limit1.Value
    End Sub

    Private Sub num_REM_Limit2_ValueChanged(sender As Object, e As EventArgs) Handles num_REM_Limit2.ValueChanged
        num_REM_Limit1.Maximum = num_REM_Limit2.Value
    End Sub
End Class
