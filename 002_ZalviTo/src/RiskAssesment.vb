' Shows a three-level master-detail view of the document's hazard data (hazard types, the origins
' of the selected type, and the hazards of the selected origin) and paints each row with a status
' icon computed by the document's evaluation functions. Setup must run first: it stores the
' document and chains the binding sources so each grid follows its parent's current row. Selecting
' a hazard loads it into the embedded evaluation pane, and that pane's change events push status
' refreshes back up through the hazard, origin and type lists. The StopUpdates flag is shared by
' all handlers and mutes most list refreshes while grids are being bound or an editor dialog is
' open.
Imports ZalviTo.Lib

Public Class RiskAssesment
#Region " Variables "
    ''' <summary>
    ''' The document whose WorkingDataSet feeds the grids and whose EvaluationHT, EvaluationHO and
    ''' EvaluationHZ give every status; it is set only in Setup, so no refresh can run before Setup.
    ''' </summary>
    Private CurrentDoc As Vm3_Document
    ''' <summary>
    ''' True during Setup and while an editor dialog is open; the selection and hazard
    ''' binding-complete handlers check it and skip their list refreshes, so a burst of binding
    ''' events does not re-evaluate every row each time.
    ''' </summary>
    Private StopUpdates As Boolean
#End Region

#Region " Public Functions "
    ''' <summary>
    ''' Any previous DocumentModel is disposed before it is replaced by the new dataset, and
    ''' StopUpdates stays raised for the whole binding sequence so selection events fired by the
    ''' grids do not refresh statuses against a half-built chain.
    ''' </summary>
    Public Sub Setup(ByRef doc As Vm3_Document)
        StopUpdates = True
        CurrentDoc = doc
        If Not (DocumentModel Is Nothing) Then
            DocumentModel.Dispose()
        End If
        DocumentModel = doc.WorkingDataSet
        ' The evaluation pane is set up first: binding the grids already selects a hazard and
        ' refreshes the pane.
        currentHzEevaluation.Setup(CurrentDoc)
        ' Each child binding source uses its parent binding source as DataSource and a relation
        ' name as DataMember, so the origin list is filtered by the current type and the hazard
        ' list by the current origin; binding the parent before the child keeps that chain valid.
        HazardsTypesBindingSource.DataSource = doc.WorkingDataSet
        HazardsTypesBindingSource.DataMember = "HazardsTypes"
        dgvHazardTypes.DataSource = HazardsTypesBindingSource
        HazardsTypesHazardsOriginsBindingSource.DataSource = HazardsTypesBindingSource
        HazardsTypesHazardsOriginsBindingSource.DataMember = "HazardsTypes_HazardsOrigins"
        dgvHazardOrigins.DataSource = HazardsTypesHazardsOriginsBindingSource
        HazardsOriginsHazardsBindingSource.DataSource = HazardsTypesHazardsOriginsBindingSource
        HazardsOriginsHazardsBindingSource.DataMember = "HazardsOrigins_Hazards"
        dgvHazardsList.DataSource = HazardsOriginsHazardsBindingSource
        ' From here on the selection handlers refresh statuses again.
        StopUpdates = False
    End Sub

    ''' <summary>
    ''' Hides the id columns and HTNotPresent, which are only read by code, then recomputes type and
    ''' origin icons before RefreshHazardLayout, which recomputes hazards, origins and types again.
    ''' </summary>
    Public Sub RefreshLayout()
        HTId.Visible = False
        HTNotPresent.Visible = False
        HOId.Visible = False
        HZId.Visible = False
        RefreshEvaluationHtListStatus()
        RefreshEvaluationHoListStatus()
        RefreshHazardLayout()
    End Sub
#End Region

#Region " Private functions "
    ''' <summary>
    ''' The "none" button is enabled only when the selected origin has no hazards and is not already
    ''' flagged not present; remove is enabled whenever any hazard is listed.
    ''' </summary>
    Private Sub RefreshHazardLayout()
        btnNzNone.Enabled = (dgvHazardsList.RowCount = 0) AndAlso (GetCurrentHoNotPresent() = False)
        btnHzRemove.Enabled = (dgvHazardsList.RowCount > 0)
        ' With a selected hazard the pane gets its id plus the hazard binding source; otherwise -1
        ' and Nothing clear the pane. The lists are then refreshed hazard, origin, type, so a
        ' change to one hazard reaches its origin and type icons.
        If (dgvHazardsList.RowCount > 0) AndAlso (dgvHazardsList.SelectedRows.Count > 0) Then
            Dim hazardId As Integer = CType(dgvHazardsList.SelectedRows(0).Cells("HZId").Value, Integer)
            currentHzEevaluation.ShowHazardDetails(hazardId, HazardsOriginsHazardsBindingSource)
        Else
            currentHzEevaluation.ShowHazardDetails(-1, Nothing)
        End If
        RefreshEvaluationHzListStatus()
        RefreshEvaluationHoListStatus()
        RefreshEvaluationHtListStatus()
    End Sub

    ''' <summary>
    ''' Maps each icon value to the resource of the same name; any value not listed falls back to
    ''' NO_Grigio.
    ''' </summary>
    Private Function GetStatusBitmap(status As CeDirectiveEhsrStatus.StatusIcon) As Bitmap
        Select Case status
            Case CeDirectiveEhsrStatus.StatusIcon.OK_Grigio
                Return My.Resources.OK_Grigio
            Case CeDirectiveEhsrStatus.StatusIcon.OK_verde
                Return My.Resources.OK_Verde
            Case CeDirectiveEhsrStatus.StatusIcon.OK_Arancio
                Return My.Resources.OK_Arancio
            Case CeDirectiveEhsrStatus.StatusIcon.OK_Rosso
                Return My.Resources.OK_Rosso
            Case CeDirectiveEhsrStatus.StatusIcon.NI_Grigio
                Return My.Resources.NI_Grigio
            Case CeDirectiveEhsrStatus.StatusIcon.NI_Verde
                Return My.Resources.NI_Verde
            Case CeDirectiveEhsrStatus.StatusIcon.NI_Arancio
                Return My.Resources.NI_Arancio
            Case CeDirectiveEhsrStatus.StatusIcon.NI_Rosso
                Return My.Resources.NI_Rosso
            Case CeDirectiveEhsrStatus.StatusIcon.NO_Grigio
                Return My.Resources.NO_Grigio
            Case CeDirectiveEhsrStatus.StatusIcon.NO_Verde
                Return My.Resources.NO_Verde
            Case CeDirectiveEhsrStatus.StatusIcon.NO_Arancio
                Return My.Resources.NO_Arancio
            Case CeDirectiveEhsrStatus.StatusIcon.NO_Rosso
                Return My.Resources.NO_Rosso
            Case Else
                Return My.Resources.NO_Grigio
        End Select
    End Function

    ''' <summary>
    ''' The colour part of the icon name follows the level part of the result name (ERRORE or
    ''' NonPresente to Grigio, Presente to Rosso, Alto to Arancio, Basso to Verde). The prefix
    ''' follows the evaluation part: OK stays OK, Incompleta gives NI, NonCoerente or DaFare give
    ''' NO. For example, Pericolo_Alto_Valutazione_Incompleta gives NI_Arancio.
    ''' </summary>
    Private Function GetStatusBitmap(result As Vm3_Document.EvaluationResult) As Bitmap
        Select Case result
            Case Vm3_Document.EvaluationResult.ERRORE
                Return GetStatusBitmap(CeDirectiveEhsrStatus.StatusIcon.NO_Grigio)
            Case Vm3_Document.EvaluationResult.Pericolo_NonPresente
                Return GetStatusBitmap(CeDirectiveEhsrStatus.StatusIcon.OK_Grigio)
            ' DaFare and NonCoerente both give NO_Rosso, so only the tooltip tells them apart.
            Case Vm3_Document.EvaluationResult.Pericolo_Presente_Valutazione_DaFare
                Return GetStatusBitmap(CeDirectiveEhsrStatus.StatusIcon.NO_Rosso)
            Case Vm3_Document.EvaluationResult.Pericolo_Presente_Valutazione_NonCoerente
                Return GetStatusBitmap(CeDirectiveEhsrStatus.StatusIcon.NO_Rosso)
            Case Vm3_Document.EvaluationResult.Pericolo_Presente_Valutazione_Incompleta
                Return GetStatusBitmap(CeDirectiveEhsrStatus.StatusIcon.NI_Rosso)
            Case Vm3_Document.EvaluationResult.Pericolo_Presente_Valutazione_OK
                Return GetStatusBitmap(CeDirectiveEhsrStatus.StatusIcon.OK_Rosso)
            Case Vm3_Document.EvaluationResult.Pericolo_Alto_Valutazione_NonCoerente
                Return GetStatusBitmap(CeDirectiveEhsrStatus.StatusIcon.NO_Arancio)
            Case Vm3_Document.EvaluationResult.Pericolo_Alto_Valutazione_Incompleta
                Return GetStatusBitmap(CeDirectiveEhsrStatus.StatusIcon.NI_Arancio)
            Case Vm3_Document.EvaluationResult.Pericolo_Alto_Valutazione_OK
                Return GetStatusBitmap(CeDirectiveEhsrStatus.StatusIcon.OK_Arancio)
            Case Vm3_Document.EvaluationResult.Pericolo_Basso_Valutazione_NonCoerente
                Return GetStatusBitmap(CeDirectiveEhsrStatus.StatusIcon.NO_Verde)
            Case Vm3_Document.EvaluationResult.Pericolo_Basso_Valutazione_Incompleta
                Return GetStatusBitmap(CeDirectiveEhsrStatus.StatusIcon.NI_Verde)
            Case Vm3_Document.EvaluationResult.Pericolo_Basso_Valutazione_OK
                Return GetStatusBitmap(CeDirectiveEhsrStatus.StatusIcon.OK_verde)
            Case Else
                Return GetStatusBitmap(CeDirectiveEhsrStatus.StatusIcon.NO_Grigio)
        End Select
    End Function

    ''' <summary>
    ''' Each listed result has its own dictionary key, numbered 1 to 11 in the order shown; ERRORE
    ''' and any unlisted value share StatusToolTip_Error.
    ''' </summary>
    Private Function GetStatusToolTip(result As Vm3_Document.EvaluationResult) As String
        Select Case result
            Case Vm3_Document.EvaluationResult.ERRORE
                Return MyDict.GetString("StatusToolTip_Error")
            Case Vm3_Document.EvaluationResult.Pericolo_NonPresente
                Return MyDict.GetString("StatusToolTip_1")
            Case Vm3_Document.EvaluationResult.Pericolo_Presente_Valutazione_DaFare
                Return MyDict.GetString("StatusToolTip_2")
            Case Vm3_Document.EvaluationResult.Pericolo_Presente_Valutazione_NonCoerente
                Return MyDict.GetString("StatusToolTip_3")
            Case Vm3_Document.EvaluationResult.Pericolo_Presente_Valutazione_Incompleta
                Return MyDict.GetString("StatusToolTip_4")
            Case Vm3_Document.EvaluationResult.Pericolo_Presente_Valutazione_OK
                Return MyDict.GetString("StatusToolTip_5")
            Case Vm3_Document.EvaluationResult.Pericolo_Alto_Valutazione_NonCoerente
                Return MyDict.GetString("StatusToolTip_6")
            Case Vm3_Document.EvaluationResult.Pericolo_Alto_Valutazione_Incompleta
                Return MyDict.GetString("StatusToolTip_7")
            Case Vm3_Document.EvaluationResult.Pericolo_Alto_Valutazione_OK
                Return MyDict.GetString("StatusToolTip_8")
            Case Vm3_Document.EvaluationResult.Pericolo_Basso_Valutazione_NonCoerente
                Return MyDict.GetString("StatusToolTip_9")
            Case Vm3_Document.EvaluationResult.Pericolo_Basso_Valutazione_Incompleta
                Return MyDict.GetString("StatusToolTip_10")
            Case Vm3_Document.EvaluationResult.Pericolo_Basso_Valutazione_OK
                Return MyDict.GetString("StatusToolTip_11")
            Case Else
                Return MyDict.GetString("StatusToolTip_Error")
        End Select
    End Function

    ''' <summary>
    ''' Walks every type row, reads the id from the hidden HTId column and writes the evaluated icon
    ''' into HTStatus.
    ''' </summary>
    Private Sub RefreshEvaluationHtListStatus()
        For Each element As DataGridViewRow In dgvHazardTypes.Rows
            If Not IsDBNull(element.Cells(HTId.Index)) Then
                Dim typeId As Integer = CType(element.Cells(HTId.Index).Value, Integer)
                element.Cells(HTStatus.Index).Value = UpdateEvaluationHtStatusById(typeId)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the icon without touching any grid, so callers decide where to show it.
    ''' </summary>
    Public Function UpdateEvaluationHtStatusById(htId As Integer) As Bitmap
        Dim result As Vm3_Document.EvaluationResult = CurrentDoc.EvaluationHT(htId)
        Return GetStatusBitmap(result)
    End Function

    ''' <summary>
    ''' Same pattern for origin rows; through the binding chain these are only the origins of the
    ''' current type.
    ''' </summary>
    Private Sub RefreshEvaluationHoListStatus()
        For Each element As DataGridViewRow In dgvHazardOrigins.Rows
            Dim originId As Integer = CType(element.Cells(HOId.Index).Value, Integer)
            element.Cells(HOStatus.Index).Value = UpdateEvaluationHoStatusById(originId)
        Next
    End Sub

    Private Function UpdateEvaluationHoStatusById(originId As Integer) As Bitmap
        Dim result As Vm3_Document.EvaluationResult = CurrentDoc.EvaluationHO(originId)
        Return GetStatusBitmap(result)
    End Function

    ''' <summary>
    ''' Besides the icon, each hazard row's text turns red unless its result is one of the three _OK
    ''' values; SelectionForeColor is set too so the colour stays visible on the selected row. The
    ''' tooltip goes on both the status and description cells.
    ''' </summary>
    Private Sub RefreshEvaluationHzListStatus()
        For Each element As DataGridViewRow In dgvHazardsList.Rows
            Dim hazardId As Integer = CType(element.Cells(HZId.Index).Value, Integer)
            Dim result As Vm3_Document.EvaluationResult = CurrentDoc.EvaluationHZ(hazardId)
            ' Under Mono every row shares the row template's style, so each row gets its own first.
            element.DefaultCellStyle = New DataGridViewCellStyle(element.DefaultCellStyle)
            Select Case result
                Case Vm3_Document.EvaluationResult.Pericolo_Presente_Valutazione_OK,
                     Vm3_Document.EvaluationResult.Pericolo_Alto_Valutazione_OK,
                     Vm3_Document.EvaluationResult.Pericolo_Basso_Valutazione_OK
                    element.DefaultCellStyle.ForeColor = SystemColors.ControlText
                    element.DefaultCellStyle.SelectionForeColor = SystemColors.ControlText
                Case Else
                    element.DefaultCellStyle.ForeColor = Color.Red
                    element.DefaultCellStyle.SelectionForeColor = Color.Red
            End Select
            element.Cells(HZStatus.Index).Value = GetStatusBitmap(result)
            Dim tt As String = GetStatusToolTip(result)
            element.Cells(HZStatus.Index).ToolTipText = tt
            element.Cells(HZHazardDescription.Index).ToolTipText = tt
        Next
    End Sub

    Private Function UpdateEvaluationHzStatusById(hazardId As Integer) As Bitmap
        Dim result As Vm3_Document.EvaluationResult = CurrentDoc.EvaluationHZ(hazardId)
        Return GetStatusBitmap(result)
    End Function

    ''' <summary>
    ''' Flagging an origin as not present is refused with a warning while it still lists hazards;
    ''' clearing the flag is always allowed. With no selected origin nothing happens.
    ''' </summary>
    Private Sub SetCurrentHoNotPresent(notPresent As Boolean)
        If (notPresent = True) AndAlso (dgvHazardsList.RowCount > 0) Then
            MsgBox("E' necessario eliminare tutti i pericoli presenti!", MsgBoxStyle.Exclamation, "ATTENZIONE")
        Else
            If (dgvHazardOrigins.RowCount > 0) AndAlso (dgvHazardOrigins.SelectedRows.Count > 0) Then
                Dim originId As Integer = CType(dgvHazardOrigins.SelectedRows(0).Cells(HOId.Index).Value, Integer)
                ' The flag is written straight into the dataset row, so the next EvaluationHO and
                ' EvaluationHT calls read the new value; the refreshes that follow make this
                ' visible in the type, origin and hazard lists.
                CurrentDoc.WorkingDataSet.HazardsOrigins.FindByHO_Id(originId).HO_NotPresent = notPresent
                RefreshEvaluationHtListStatus()
                RefreshHazardLayout()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns False both when no origin is selected and when the selected id has no dataset row.
    ''' </summary>
    Private Function GetCurrentHoNotPresent() As Boolean
        If (dgvHazardOrigins.SelectedRows.Count > 0) Then
            Dim originId As Integer = CType(dgvHazardOrigins.SelectedRows.Item(0).Cells(HOId.Index).Value, Integer)
            Dim hoRow As DocumentModel.HazardsOriginsRow = CurrentDoc.WorkingDataSet.HazardsOrigins.FindByHO_Id(originId)
            If IsNothing(hoRow) Then
                Return False
            Else
                Return hoRow.HO_NotPresent
            End If
        Else
            Return False
        End If
    End Function
#End Region

#Region " Clicks And Changes Events "
    Private Sub dgvHazardsList_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvHazardsList.CellDoubleClick
        ModificaPericolo(OpenFormMode.Modifica)
    End Sub

    ''' <summary>
    ''' F2 on the origin grid does the same as the "none" button.
    ''' </summary>
    Private Sub dgvHazardOrigins_KeyPress(sender As Object, e As KeyEventArgs) Handles dgvHazardOrigins.KeyDown
        If e.KeyCode = Keys.F2 Then
            SetCurrentHoNotPresent(True)
        End If
    End Sub

    Private Sub btnNzNone_Click(sender As Object, e As EventArgs) Handles btnNzNone.Click
        SetCurrentHoNotPresent(True)
    End Sub

    ''' <summary>
    ''' The type and origin ids come from the first selected cell of each grid. If either grid has
    ''' no selection, only a message is shown.
    ''' </summary>
    Private Sub btnNuovo_Click(sender As Object, e As EventArgs) Handles btnHzNew.Click
        If (dgvHazardTypes.SelectedCells.Count > 0) And (dgvHazardOrigins.SelectedCells.Count > 0) Then
            StopUpdates = True
            Dim htRowIndex As Integer = dgvHazardTypes.SelectedCells(0).RowIndex
            Dim typeId As Integer = CType(dgvHazardTypes.Item(HTId.Index, htRowIndex).Value, Integer)
            Dim hoRowIndex As Integer = dgvHazardOrigins.SelectedCells(0).RowIndex
            Dim originId As Integer = CType(dgvHazardOrigins.Item(HOId.Index, hoRowIndex).Value, Integer)
            Dim editor As New HZ_Editor
            ' On OK the hazard list selection moves to its last row. If that row is the only
            ' hazard, the origin's not-present flag is cleared; for example, an origin flagged not
            ' present with no hazards gets its first hazard, RowCount becomes 1, and the flag is
            ' reset. With StopUpdates raised, one RefreshHazardLayout covers all events from the
            ' dialog.
            If editor.OpenDialogNewMode(CurrentDoc, typeId, originId) = DialogResult.OK Then
                HazardsOriginsHazardsBindingSource.Position = HazardsOriginsHazardsBindingSource.Count - 1
                If dgvHazardsList.RowCount = 1 Then
                    SetCurrentHoNotPresent(False)
                End If
                RefreshHazardLayout()
            End If
            StopUpdates = False
        Else
            MsgBox("Attenzione nessun pericolo selezionato!")
        End If
    End Sub

    Private Sub btnElimina_Click(sender As Object, e As EventArgs) Handles btnHzRemove.Click
        ModificaPericolo(OpenFormMode.Elimina)
    End Sub

    ''' <summary>
    ''' Shared by double-click (edit) and remove: both open the editor in edit mode with the given
    ''' command. After an edit the selection returns to the same row index. After a delete the
    ''' binding source keeps whatever position it moved to.
    ''' </summary>
    Private Sub ModificaPericolo(cmd As OpenFormMode)
        If dgvHazardsList.SelectedCells.Count > 0 Then
            StopUpdates = True
            Dim selectedRow As DataGridViewRow = dgvHazardsList.SelectedRows(0)
            Dim hzRowIndex As Integer = selectedRow.Index
            Dim hazardId As Integer = CType(selectedRow.Cells.Item(HZId.Index).Value, Integer)
            Dim editor As New HZ_Editor
            If editor.OpenDialogEditMode(CurrentDoc, hazardId, cmd) = DialogResult.OK Then
                If cmd <> OpenFormMode.Elimina Then
                    HazardsOriginsHazardsBindingSource.Position = hzRowIndex
                End If
                RefreshHazardLayout()
            End If
            StopUpdates = False
        Else
            MsgBox("Nessun pericolo selezionato!", MsgBoxStyle.Exclamation, "ATTENZIONE")
        End If
    End Sub
#End Region

    ''' <summary>
    ''' A new type re-filters the origins, so type and origin icons are recomputed unless
    ''' suppressed. RefreshHazardLayout runs even while StopUpdates is raised, so the buttons and
    ''' the pane always match the new selection.
    ''' </summary>
    Private Sub dgvHazardTypes_SelectionChanged(sender As Object, e As EventArgs) Handles dgvHazardTypes.SelectionChanged
        If StopUpdates = False Then
            RefreshEvaluationHtListStatus()
            RefreshEvaluationHoListStatus()
        End If
        RefreshHazardLayout()
    End Sub

    ''' <summary>
    ''' A new origin re-filters the hazards. The origin icons are refreshed unless suppressed, and
    ''' the hazard layout always is.
    ''' </summary>
    Private Sub dgvHazardOrigins_SelectionChanged(sender As Object, e As EventArgs) Handles dgvHazardOrigins.SelectionChanged
        If StopUpdates = False Then
            RefreshEvaluationHoListStatus()
        End If
        RefreshHazardLayout()
    End Sub

    ''' <summary>
    ''' After the hazard grid rebinds, its rows have fresh cells, so the icons are recomputed
    ''' bottom-up: hazards, then origins, then types.
    ''' </summary>
    Private Sub dgvHazardsList_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvHazardsList.DataBindingComplete
        If StopUpdates = False Then
            RefreshEvaluationHzListStatus()
            RefreshEvaluationHoListStatus()
            RefreshEvaluationHtListStatus()
        End If
    End Sub

    ''' <summary>
    ''' Only updates the pane and buttons when not suppressed; during dialogs the caller refreshes
    ''' once at the end.
    ''' </summary>
    Private Sub dgvHazardsList_SelectionChanged(sender As Object, e As EventArgs) Handles dgvHazardsList.SelectionChanged
        If StopUpdates = False Then
            RefreshHazardLayout()
        End If
    End Sub

    ''' <summary>
    ''' Runs whether or not StopUpdates is raised, so freshly bound type rows always get icons.
    ''' </summary>
    Private Sub dgvHazardTypes_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvHazardTypes.DataBindingComplete
        RefreshEvaluationHtListStatus()
    End Sub

    ''' <summary>
    ''' Runs whether or not StopUpdates is raised, so freshly bound origin rows always get icons.
    ''' </summary>
    Private Sub dgvHazardOrigins_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvHazardOrigins.DataBindingComplete
        RefreshEvaluationHoListStatus()
    End Sub

    ''' <summary>
    ''' A change to one of the pane's lists can change the hazard's result, so types, origins and
    ''' the full hazard layout, including the pane and buttons, are refreshed.
    ''' </summary>
    Private Sub currentzEevaluation_Hazard_RRS_CPM_RR_ListChanged(ByRef sender As HazardEvaluation) Handles currentHzEevaluation.Hazard_RRS_CPM_RR_ListChanged
        RefreshEvaluationHtListStatus()
        RefreshEvaluationHoListStatus()
        RefreshHazardLayout()
    End Sub

    ''' <summary>
    ''' Only the three status lists are refreshed here; ShowHazardDetails is not called again, so
    ''' the pane keeps the hazard being edited.
    ''' </summary>
    Private Sub currentHzEevaluation_HazardRiskEvaluationValuesChanged(ByRef sender As HazardEvaluation) Handles currentHzEevaluation.HazardRiskEvaluationValuesChanged
        RefreshEvaluationHzListStatus()
        RefreshEvaluationHoListStatus()
        RefreshEvaluationHtListStatus()
    End Sub
End Class
