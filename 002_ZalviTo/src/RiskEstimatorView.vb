Imports ZalviTo.Lib

Public Class RiskEstimatorView

    ' oggetto documento di riferimento
    Private Vm3doc As Vm3_Document


    ' colori di risalto per i valori REM
    Public Shared ColorLevel_0 As Color = Color.White
    Public Shared ColorLevel_1 As Color = Color.FromArgb(&HFFC0FFC0)
    Public Shared ColorLevel_2 As Color = Color.FromArgb(&HFFFFFFC0)
    Public Shared ColorLevel_3 As Color = Color.FromArgb(&HFFFFC0C0)
    Private Function GetRiskColor(riskValue As Double) As Color
        ' The limits are checked in order and each is inclusive, so they are expected to rise from
        ' Limit0 to Limit2. With limits 10, 20 and 30, a value of 20 gets ColorLevel_1 and 31 gets
        ' ColorLevel_3. Vm3doc must already be set by SetupDataBindings.
        If riskValue <= Vm3doc.REM_Limit0 Then Return ColorLevel_0
        If riskValue <= Vm3doc.REM_Limit1 Then Return ColorLevel_1
        If riskValue <= Vm3doc.REM_Limit2 Then Return ColorLevel_2
        ' se oltre la soglia di tollerabilità
        Return ColorLevel_3
    End Function


    ' Evento legato al click dell'utente che produce il segnale di cambiamento 
    ' dello stato del rischio. Questo evento viene raccolto dalla view padre 
    ' del documento per allineare con le altre componenti.
    Public Event RemValueManualyChanged(ByVal sh As Integer, ByVal xp As Integer, ByVal oh As Integer, ByVal ah As Integer, updateOnlyView As Boolean)

    ' flag che indica se non bisogna inviare messaggi
    Dim StopEventsRaising As Boolean = True

    ' Costruttore
    Sub New()
        InitializeComponent()
        ' Under Mono bound combo boxes fill only once the control has a BindingContext, otherwise
        ' when first shown: that fill selects the first values and would store them on the hazard.
        Me.BindingContext = New BindingContext()
        ' This leaves the view empty with events enabled.
        Me.Clean()
    End Sub

    ' Azzera stato la view e i dati di binding
    Private Sub Clean()
        ' Resetting SelectedIndex to -1 also fires SelectedValueChanged, which must not reach the
        ' parent.
        StopEventsRaising = True
        ' azzera le scelte 
        cmbSaverity.SelectedIndex = -1
        cmbExposure.SelectedIndex = -1
        cmbOccurence.SelectedIndex = -1
        cmbAvoidability.SelectedIndex = -1
        ' valore
        txtRiskEstimationValue.Text = ""
        txtRiskEstimationValue.BackColor = Color.LightGray
        ' descrizione
        txtRiskEstimationDescription.Text = ""
        txtRiskEstimationDescription.BackColor = Color.LightGray
        StopEventsRaising = False
    End Sub

    ' imposta le sorgenti e i legami tra dataset e controlli grafici
    Public Sub SetupDataBindings(ByRef doc As Vm3_Document)
        ' Assigning a new DataSource changes the selected value, so events stay off until all four
        ' lists are bound.
        StopEventsRaising = True
        Vm3doc = doc
        ' Libera la struttura precedente
        If DocumentModel IsNot Nothing Then DocumentModel.Dispose()

        ' Assegna i riferimenti agli oggetti - query e strutture dei dati
        DocumentModel = doc.WorkingDataSet

        ' Setup dei binding sources
        SaverityOfHarmBindingSource.DataSource = DocumentModel.SaverityOfHarm
        ExposureOfPersonBindingSource.DataSource = DocumentModel.ExposureOfPerson
        OccuranceOdHazardousEventBindingSource.DataSource = DocumentModel.OccuranceOdHazardousEvent
        PossibilityOfAvoidHarmBindingSource.DataSource = DocumentModel.PossibilityOfAvoidHarm

        ' Abilitazione in base al numero di valori eleggibili
        cmbSaverity.Enabled = DocumentModel.SaverityOfHarm.Rows.Count > 1
        cmbExposure.Enabled = DocumentModel.ExposureOfPerson.Rows.Count > 1
        cmbOccurence.Enabled = DocumentModel.OccuranceOdHazardousEvent.Rows.Count > 1
        cmbAvoidability.Enabled = DocumentModel.PossibilityOfAvoidHarm.Rows.Count > 1

        StopEventsRaising = False
    End Sub

    ' forza la vista ad essere aggiornata con gli ultimi valori di rischio
    ' impostati. A questo verrà associato il valore di riferimento della matrice 
    ' di rischio se presente. In questo modo si otterrà anche la ricerca del 
    ' valore associato al documento (matrice interna) o alla manuntenzione
    ' (dato standard) 
    Public Sub UpdateAll(ByRef remRow As DocumentModel.RiskEstimationMatrixRow)
        If IsNothing(remRow) Then
            Clean()
        Else
            ' Setting the selections fires SelectedValueChanged, and raising
            ' RemValueManualyChanged from here would send the row back to the parent view that
            ' just supplied it.
            StopEventsRaising = True
            ' imposto le combo box in modo che le selezioni vengano raccolte
            ' senza eventi
            cmbSaverity.SelectedValue = remRow.REM_SH_Ref
            cmbExposure.SelectedValue = remRow.REM_XP_Ref
            cmbOccurence.SelectedValue = remRow.REM_OH_Ref
            cmbAvoidability.SelectedValue = remRow.REM_AH_Ref

            ' constante per default dei tutti i valori 
            txtRiskEstimationValue.Text = remRow.REM_EstimationValue
            txtRiskEstimationDescription.Text = remRow.REM_Description

            txtRiskEstimationValue.BackColor = GetRiskColor(remRow.REM_EstimationValue)
            txtRiskEstimationDescription.BackColor = txtRiskEstimationValue.BackColor
            StopEventsRaising = False
        End If
    End Sub


    ' forza la vista ad essere aggiornata con gli ultimi valori di rischio
    ' impostati. Questo passaggio non impostera' i valori di dalla REM per 
    ' evitare loop infiniti.
    Public Sub UpdateView(ByRef remRow As DocumentModel.RiskEstimationMatrixRow)
        ' This only redraws value and colour and leaves the combo boxes alone, so it can follow a
        ' user change without firing another selection event.
        If IsNothing(remRow) Then
            Clean()
        Else
            ' constante per default dei tutti i valori 
            txtRiskEstimationValue.Text = remRow.REM_EstimationValue
            txtRiskEstimationDescription.Text = remRow.REM_Description

            txtRiskEstimationValue.BackColor = GetRiskColor(remRow.REM_EstimationValue)
            txtRiskEstimationDescription.BackColor = txtRiskEstimationValue.BackColor
        End If
    End Sub

    ' risponde al cambiamento da parte dell'utente e alza un evento per 
    ' propagare l'informazione al resto dell'oggetto che lo contiene.
    Private Sub cmb_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbSaverity.SelectedValueChanged, cmbExposure.SelectedValueChanged, cmbOccurence.SelectedValueChanged, cmbAvoidability.SelectedValueChanged
        If Not StopEventsRaising Then
            ' A combo with no selection yields no value, which converts to 0 here.
            Dim sh As Integer = cmbSaverity.SelectedValue
            Dim xp As Integer = cmbExposure.SelectedValue
            Dim oh As Integer = cmbOccurence.SelectedValue
            Dim ah As Integer = cmbAvoidability.SelectedValue
            ' The event always passes True for updateOnlyView.
            RaiseEvent RemValueManualyChanged(sh, xp, oh, ah, True)
        End If
    End Sub

#Region "Dati esportati"
    ' legge il valore del sh watcher (se definito)
    Public ReadOnly Property Rem_SH_value As Double
        Get
            ' When no row matches the selected id, the value is 0.0.
            Dim SH_Row = DocumentModel.SaverityOfHarm.FindBySH_Id(cmbSaverity.SelectedValue)
            If IsNothing(SH_Row) Then
                Return 0.0
            Else
                Return DirectCast(SH_Row, DocumentModel.SaverityOfHarmRow).SH_Value
            End If
        End Get
    End Property
    Public ReadOnly Property Rem_XP_value As Double
        Get
            Dim XP_Row = DocumentModel.ExposureOfPerson.FindByXP_Id(cmbExposure.SelectedValue)
            If IsNothing(XP_Row) Then
                Return 0.0
            Else
                Return DirectCast(XP_Row, DocumentModel.ExposureOfPersonRow).XP_Value
            End If
        End Get
    End Property
    Public ReadOnly Property Rem_OH_value As Double
        Get
            Dim OH_Row = DocumentModel.OccuranceOdHazardousEvent.FindByOH_Id(cmbOccurence.SelectedValue)
            If IsNothing(OH_Row) Then
                Return 0.0
            Else
                Return DirectCast(OH_Row, DocumentModel.OccuranceOdHazardousEventRow).OH_Value
            End If
        End Get
    End Property
    Public ReadOnly Property Rem_AH_value As Double
        Get
            Dim AH_Row = DocumentModel.PossibilityOfAvoidHarm.FindByAH_Id(cmbAvoidability.SelectedValue)
            If IsNothing(AH_Row) Then
                Return 0.0
            Else
                Return DirectCast(AH_Row, DocumentModel.PossibilityOfAvoidHarmRow).AH_Value
            End If
        End Get
    End Property
#End Region


End Class
