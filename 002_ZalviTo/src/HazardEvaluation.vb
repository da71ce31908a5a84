' Edits one hazard row of the document's working data set: its before and after risk estimates,
' the RRS and CPM lists linked through the HZ_RRS and HZ_CPM tables, its RR and SP child lists,
' and its PPE checklist. Setup must run first, because it binds the document and creates the two
' RiskEstimatorController instances that RefreshLayout calls into. ShowHazardDetails then picks
' the hazard by id and rebinds the four grids to child relations of the caller's binding source.
' RefreshLayout is the shared redraw step after each edit, and it disables the whole control when
' no hazard is selected. Edits are written straight into data set rows and announced through this
' class's two events or the document's status events.
Imports System.IO

Public Class HazardEvaluation
  ''' <summary>
  ''' Set by Setup and handed to every editor and selector dialog. Its WorkingDataSet is the same
  ''' data set that Setup assigns to DocumentModel.
  ''' </summary>
  Private CurrentDoc As Vm3_Document
  ''' <summary>
  ''' Hazard being shown. It is Nothing after ShowHazardDetails gets a negative id, and also when
  ''' FindByHZ_Id finds no row for the id.
  ''' </summary>
  Private CurrentHZ As [Lib].DocumentModel.HazardsRow
  ''' <summary>
  ''' Both controllers share one estimation matrix but drive different estimator controls.
  ''' WithEvents lets the two save handlers at the end catch their RemValueManualyChanged events.
  ''' </summary>
  Private WithEvents RiskBeforeController As RiskEstimatorController
  Private WithEvents RiskAfterController As RiskEstimatorController

  Public Event HazardRiskEvaluationValuesChanged(ByRef sender As HazardEvaluation)
  Public Event Hazard_RRS_CPM_RR_ListChanged(ByRef sender As HazardEvaluation)

  ''' <summary>
  ''' Returns -1 when no hazard is shown, which is the same value ShowHazardDetails treats as no
  ''' selection.
  ''' </summary>
  Public ReadOnly Property CurrentHzID As Integer
    Get
      If IsNothing(CurrentHZ) Then Return -1
      Return CurrentHZ.HZ_Id
    End Get
  End Property

  ''' <summary>
  ''' Calling this again replaces both controllers and disposes whatever data set DocumentModel held
  ''' before, which is the previous document's data set on a second call.
  ''' </summary>
  Public Sub Setup(ByRef doc As Vm3_Document)
    CurrentDoc = doc

    If Not IsNothing(DocumentModel) Then DocumentModel.Dispose()
    DocumentModel = doc.WorkingDataSet

    RiskEstimationBefore.SetupDataBindings(doc)
    RiskEstimationAfter.SetupDataBindings(doc)

    ' Both controllers read the same RiskEstimationMatrix table; only the target estimator control
    ' differs.
    RiskBeforeController = New RiskEstimatorController(doc.WorkingDataSet.RiskEstimationMatrix, RiskEstimationBefore)
    RiskAfterController = New RiskEstimatorController(doc.WorkingDataSet.RiskEstimationMatrix, RiskEstimationAfter)

    LoadPPE()
  End Sub

  ''' <summary>
  ''' Fills the checklist with every PPE row unchecked. RefreshLayoutPPE later rebuilds the same
  ''' list with check marks for the current hazard.
  ''' </summary>
  Private Sub LoadPPE()
    cklbPPEList.Items.Clear()
    For Each PPERow In DocumentModel.PersonalProtectiveEquipement
      Dim item As New TellerioItem(PPERow.PPE_Id, PPERow.PPE_Title)
      cklbPPEList.Items.Add(item, False)
    Next
  End Sub

  ''' <summary>
  ''' A negative id clears the hazard, and a missing binding source unbinds all four grids.
  ''' Otherwise each grid is bound through a relation name, so the grids follow whichever row is
  ''' current in the caller's source. The id and that current row are used independently of each
  ''' other.
  ''' </summary>
  Public Sub ShowHazardDetails(Optional currentHzId As Integer = -1,
                               Optional ByRef hzBindingSource As BindingSource = Nothing)
    If currentHzId < 0 Then
      CurrentHZ = Nothing
    Else
      CurrentHZ = DocumentModel.Hazards.FindByHZ_Id(currentHzId)
    End If

    If IsNothing(hzBindingSource) Then
      dgvElencoRRS.DataSource = Nothing
      dgvElencoCPM.DataSource = Nothing
      dgvElencoRR.DataSource = Nothing
      dgvElencoSP.DataSource = Nothing
      HZ_RRS_BindingSource.DataSource = Nothing
      HZ_CPM_BindingSource.DataSource = Nothing
      Hazards_ResidualRisksBindingSource.DataSource = Nothing
      Hazards_SafetyProceduresBindingSource.DataSource = Nothing
    Else

      ' A BindingSource whose DataSource is another BindingSource and whose DataMember is a
      ' relation name shows the child rows of the parent's current row. For example, moving the
      ' parent source to another hazard refills this grid with that hazard's FK_Hazards_HZ_RRS
      ' rows.
      HZ_RRS_BindingSource.DataSource = hzBindingSource
      HZ_RRS_BindingSource.DataMember = "FK_Hazards_HZ_RRS"
      dgvElencoRRS.DataSource = HZ_RRS_BindingSource

      HZ_CPM_BindingSource.DataSource = hzBindingSource
      HZ_CPM_BindingSource.DataMember = "FK_Hazards_HZ_CPM"
      dgvElencoCPM.DataSource = HZ_CPM_BindingSource

      Hazards_ResidualRisksBindingSource.DataSource = hzBindingSource
      Hazards_ResidualRisksBindingSource.DataMember = "Hazards_ResidualRisks"
      dgvElencoRR.DataSource = Hazards_ResidualRisksBindingSource

      Hazards_SafetyProceduresBindingSource.DataSource = hzBindingSource
      Hazards_SafetyProceduresBindingSource.DataMember = "Hazards_SafetyProcedures"
      dgvElencoSP.DataSource = Hazards_SafetyProceduresBindingSource
    End If

    ' Runs after rebinding so the row colours are applied to the newly bound rows.
    RefreshLayout()
  End Sub

  ''' <summary>
  ''' Redraws everything that depends on CurrentHZ. With no hazard, both estimators are set to id
  ''' -1. Otherwise the label and both estimators load from the matrix ids stored on the hazard.
  ''' </summary>
  Private Sub RefreshLayout()
    ' The id columns stay hidden; the handlers read each row's key from them.
    RRSIdRef.Visible = False
    CPMIdRef.Visible = False
    SPId.Visible = False
    RRId.Visible = False

    If IsNothing(CurrentHZ) Then
      Me.Enabled = False
      LabelHazardDescription.Text = String.Empty
      RiskBeforeController.SetRemRowById(-1)
      RiskAfterController.SetRemRowById(-1)

    Else
      Me.Enabled = True
      LabelHazardDescription.Text = GetShortDescription(CurrentHZ.HZ_HazardDescription)
      RiskBeforeController.SetRemRowById(CurrentHZ.HZ_RemBeforeID)
      RiskAfterController.SetRemRowById(CurrentHZ.HZ_RemAfterID)
    End If

    RefreshLayoutRRS()
    RefreshLayoutCPM()
    RefreshLayoutPPE()
  End Sub

  ''' <summary>
  ''' Colours each row by looking up its id in ReductionRiskSolutions. The id is read from the
  ''' hidden RRSIdRef column, and DirectCast requires that cell to hold a boxed Integer.
  ''' </summary>
  Public Sub RefreshLayoutRRS()
    For Each row As DataGridViewRow In dgvElencoRRS.Rows
      Dim rrsId As Integer = DirectCast(row.Cells(RRSIdRef.Index).Value, Integer)
      ' Incomplete solutions are shown in orange, including when selected. All other rows use the
      ' control text colour.
      ' Under Mono every row shares the row template's style, so each row gets its own first.
      row.DefaultCellStyle = New DataGridViewCellStyle(row.DefaultCellStyle)
      If DocumentModel.ReductionRiskSolutions.FindByRRS_Id(rrsId).RRS_NotCompleted Then
        row.DefaultCellStyle.ForeColor = Color.Orange
        row.DefaultCellStyle.SelectionForeColor = Color.Orange
      Else
        row.DefaultCellStyle.ForeColor = SystemColors.ControlText
        row.DefaultCellStyle.SelectionForeColor = SystemColors.ControlText
      End If
    Next
  End Sub

  ''' <summary>
  ''' Same colouring as RefreshLayoutRRS, applied to the CPM grid. Here the id cell is converted
  ''' implicitly instead of by DirectCast.
  ''' </summary>
  Public Sub RefreshLayoutCPM()
    For Each row As DataGridViewRow In dgvElencoCPM.Rows
      Dim cpmId As Integer = row.Cells(CPMIdRef.Index).Value
      row.DefaultCellStyle = New DataGridViewCellStyle(row.DefaultCellStyle)
      If DocumentModel.ComplementaryProtectiveMeasures.FindByCPM_Id(cpmId).CPM_NotCompleted Then
        row.DefaultCellStyle.ForeColor = Color.Orange
        row.DefaultCellStyle.SelectionForeColor = Color.Orange
      Else
        row.DefaultCellStyle.ForeColor = SystemColors.ControlText
        row.DefaultCellStyle.SelectionForeColor = SystemColors.ControlText
      End If
    Next
  End Sub

  ''' <summary>
  ''' Rebuilds the checklist from scratch. A PPE item is checked when any HZ_PPE child row of the
  ''' current hazard points at its id. For example, with PPE rows 1, 2 and 3 and links to 2 and 3,
  ''' items 2 and 3 come back checked. With no hazard, every item is unchecked.
  ''' </summary>
  Public Sub RefreshLayoutPPE()
    cklbPPEList.Items.Clear()
    For Each PPERow In CurrentDoc.WorkingDataSet.PersonalProtectiveEquipement
      Dim item As New TellerioItem(PPERow.PPE_Id, PPERow.PPE_Title)
      Dim isChecked As Boolean = False
      If Not IsNothing(CurrentHZ) Then
        ' The scan continues after a match; the flag simply stays True.
        For Each hzPpe As [Lib].DocumentModel.HZ_PPERow In CurrentHZ.GetHZ_PPERows
          If hzPpe.PPE_IdRef = PPERow.PPE_Id Then
            isChecked = True
          End If
        Next
      End If
      cklbPPEList.Items.Add(item, isChecked)
    Next
  End Sub
#Region "Evaluation"

#End Region

  ''' <summary>
  ''' Returns the first line of the description and adds " (...)" when more text follows. For
  ''' example, "Noise" + newline + "Long exposure" becomes "Noise (...)".
  ''' </summary>
  Private Function GetShortDescription(description As String) As String
    Dim shortDescription As String = String.Empty
    Dim reader As New StringReader(description)
    shortDescription = reader.ReadLine()
    ' ReadToEnd returns only what follows the first line break. So "Noise" followed by a single
    ' trailing newline gets no suffix, and an empty description yields Nothing from ReadLine and
    ' no suffix.
    If Not String.IsNullOrEmpty(reader.ReadToEnd) Then shortDescription &= " (...)"
    Return shortDescription
  End Function

#Region "RRS Gestion"

  ''' <summary>
  ''' Adds a blank RRS row to the table before the editor opens, so the editor works on a row that
  ''' already exists in the table. RRS_HZ_IdRef points at the hazard only while the dialog is open.
  ''' On OK it is cleared and the link is kept as an HZ_RRS row instead; on cancel the row is
  ''' removed again.
  ''' </summary>
  Private Sub CreateAndEditNewRRS()
    Dim rrsRow As [Lib].DocumentModel.ReductionRiskSolutionsRow = CurrentDoc.WorkingDataSet.ReductionRiskSolutions.NewReductionRiskSolutionsRow
    rrsRow.RRS_HZ_IdRef = CurrentHZ.HZ_Id
    rrsRow.RRS_Description = ""
    CurrentDoc.WorkingDataSet.ReductionRiskSolutions.AddReductionRiskSolutionsRow(rrsRow)

    ' The link row is created only after OK and takes RRS_Id from the row as it stands once the
    ' editor returns.
    If RRS_Editor.OpenDialog(RRS_Editor.RrsLinkMode.RrsToHz, CurrentDoc, rrsRow) = DialogResult.OK Then
      rrsRow.SetRRS_HZ_IdRefNull()

      Dim link As [Lib].DocumentModel.HZ_RRSRow = CurrentDoc.WorkingDataSet.HZ_RRS.NewHZ_RRSRow
      link.RRS_IdRef = rrsRow.RRS_Id
      link.HZ_IdRef = CurrentHZ.HZ_Id
      CurrentDoc.WorkingDataSet.HZ_RRS.AddHZ_RRSRow(link)

      dgvElencoRRS.Refresh()
      RefreshLayout()
      RaiseEvent Hazard_RRS_CPM_RR_ListChanged(Me)
    Else
      CurrentDoc.WorkingDataSet.ReductionRiskSolutions.RemoveReductionRiskSolutionsRow(rrsRow)
    End If
  End Sub

  ''' <summary>
  ''' Edits the row of the first selected cell, which may differ from the double-clicked cell. If
  ''' its id matches no RRS row, the user is warned and a new one is created instead. RRS_HZ_IdRef
  ''' is set for the dialog and cleared afterwards, whatever the result.
  ''' </summary>
  Private Sub dgvElencoRRS_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvElencoRRS.CellDoubleClick
    If dgvElencoRRS.SelectedCells.Count > 0 Then
      Dim rowIndex As Integer = dgvElencoRRS.SelectedCells.Item(0).RowIndex
      Dim rrsId As Integer = DirectCast(dgvElencoRRS.Item(RRSIdRef.Index, rowIndex).Value, Integer)
      Dim rrsRow As [Lib].DocumentModel.ReductionRiskSolutionsRow = CurrentDoc.WorkingDataSet.ReductionRiskSolutions.FindByRRS_Id(rrsId)
      If IsNothing(rrsRow) Then
        MessageBox.Show(MyDict.GetString("ErrorNewInsert"), MyDict.WARNING,
                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        CreateAndEditNewRRS()
        Exit Sub
      End If
      rrsRow.RRS_HZ_IdRef = CurrentHZ.HZ_Id
      If RRS_Editor.OpenDialog(RRS_Editor.RrsLinkMode.RrsToHz, CurrentDoc, rrsRow) = DialogResult.OK Then
        dgvElencoRRS.Refresh()
        RefreshLayout()
        RaiseEvent Hazard_RRS_CPM_RR_ListChanged(Me)
      End If
      rrsRow.SetRRS_HZ_IdRefNull()
    Else
      MessageBox.Show(MyDict.GetString("NoRowSelected"), MyDict.WARNING,
                      MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End If
  End Sub

  Private Sub btnRRSNew_Click(sender As Object, e As EventArgs) _
    Handles btnRRSNew.Click
    CreateAndEditNewRRS()
  End Sub

  ''' <summary>
  ''' Passes the ids of all listed rows to the selector. On OK, every HZ_RRS link of this hazard is
  ''' deleted and one link is added per id in listRrsId, so that list becomes the hazard's complete
  ''' set.
  ''' </summary>
  Private Sub btnLinkRRS_Click(sender As Object, e As EventArgs) _
    Handles btnLinkRRS.Click
    Dim listRrsId As New List(Of Integer)
    Dim rrsId As Integer

    For Each row As DataGridViewRow In dgvElencoRRS.Rows
      rrsId = DirectCast(row.Cells(RRSIdRef.Index).Value, Integer)
      listRrsId.Add(rrsId)
    Next

    If RRS_Selector.OpenDialog(CurrentDoc, listRrsId) = DialogResult.OK Then

      Dim srsRow As [Lib].DocumentModel.HZ_RRSRow
      Dim toRemove As New List(Of [Lib].DocumentModel.HZ_RRSRow)

      ' Matching rows are collected first and removed in a second loop, because removing rows from
      ' a DataTable while enumerating it throws.
      For Each item In CurrentDoc.WorkingDataSet.HZ_RRS
        If item.HZ_IdRef = CurrentHZ.HZ_Id Then
          toRemove.Add(item)
        End If
      Next

      For Each item As [Lib].DocumentModel.HZ_RRSRow In toRemove
        CurrentDoc.WorkingDataSet.HZ_RRS.RemoveHZ_RRSRow(item)
      Next

      For Each id As Integer In listRrsId
        srsRow = CurrentDoc.WorkingDataSet.HZ_RRS.NewHZ_RRSRow
        srsRow.HZ_IdRef = CurrentHZ.HZ_Id
        srsRow.RRS_IdRef = id
        CurrentDoc.WorkingDataSet.HZ_RRS.AddHZ_RRSRow(srsRow)
      Next

      ' This handler raises both document status events rather than Hazard_RRS_CPM_RR_ListChanged.
      CurrentDoc.RaiseEvent_RefreshEsrStatus()
      CurrentDoc.RaiseEvent_RefreshSrStatus()
    End If
  End Sub

  ''' <summary>
  ''' Removal is handed to the document's CheckAndRemoveRSS, and the list-changed event is raised
  ''' whatever that call did. With no selection, nothing happens and no warning is shown.
  ''' </summary>
  Private Sub btnRRSRemove_Click(sender As Object, e As EventArgs) _
    Handles btnRRSRemove.Click
    If dgvElencoRRS.SelectedCells.Count > 0 Then
      Dim rowIndex As Integer = dgvElencoRRS.SelectedCells.Item(0).RowIndex
      Dim rrsId As Integer = DirectCast(dgvElencoRRS.Item(RRSIdRef.Index, rowIndex).Value, Integer)
      CurrentDoc.CheckAndRemoveRSS(rrsId)
      RaiseEvent Hazard_RRS_CPM_RR_ListChanged(Me)
    End If
  End Sub

#End Region

#Region "CPM"

  ''' <summary>
  ''' Follows the same create, edit, then link-or-remove flow as CreateAndEditNewRRS, using
  ''' CPM_HZ_IdRef and an HZ_CPM link row.
  ''' </summary>
  Private Sub CreateAndEditNewCPM()
    Dim cpmRow As [Lib].DocumentModel.ComplementaryProtectiveMeasuresRow = CurrentDoc.WorkingDataSet.ComplementaryProtectiveMeasures.NewComplementaryProtectiveMeasuresRow
    cpmRow.CPM_HZ_IdRef = CurrentHZ.HZ_Id
    cpmRow.CPM_Description = ""
    CurrentDoc.WorkingDataSet.ComplementaryProtectiveMeasures.AddComplementaryProtectiveMeasuresRow(cpmRow)

    If CPM_Editor.OpenDialog(CPM_Editor.CpmLinkMode.CpmToHz, CurrentDoc, cpmRow) = DialogResult.OK Then
      cpmRow.SetCPM_HZ_IdRefNull()

      Dim link As [Lib].DocumentModel.HZ_CPMRow = CurrentDoc.WorkingDataSet.HZ_CPM.NewHZ_CPMRow
      link.CPM_IdRef = cpmRow.CPM_Id
      link.HZ_IdRef = CurrentHZ.HZ_Id
      CurrentDoc.WorkingDataSet.HZ_CPM.AddHZ_CPMRow(link)

      dgvElencoCPM.Refresh()
      RefreshLayout()
      RaiseEvent Hazard_RRS_CPM_RR_ListChanged(Me)
    Else
      CurrentDoc.WorkingDataSet.ComplementaryProtectiveMeasures.RemoveComplementaryProtectiveMeasuresRow(cpmRow)
    End If
  End Sub

  ''' <summary>
  ''' Mirrors the RRS double-click handler: it uses the first selected cell, recreates the row when
  ''' the id is not found, and sets CPM_HZ_IdRef only for the dialog.
  ''' </summary>
  Private Sub dgvElencoCPM_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvElencoCPM.CellDoubleClick
    If dgvElencoCPM.SelectedCells.Count > 0 Then
      Dim rowIndex As Integer = dgvElencoCPM.SelectedCells.Item(0).RowIndex
      Dim cpmId As Integer = dgvElencoCPM.Item(CPMIdRef.Index, rowIndex).Value
      Dim cpmRow As [Lib].DocumentModel.ComplementaryProtectiveMeasuresRow = CurrentDoc.WorkingDataSet.ComplementaryProtectiveMeasures.FindByCPM_Id(cpmId)
      If IsNothing(cpmRow) Then
        MessageBox.Show(MyDict.GetString("ErrorNewInsert"), MyDict.WARNING,
                        MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        CreateAndEditNewCPM()
        Exit Sub
      End If
      cpmRow.CPM_HZ_IdRef = CurrentHZ.HZ_Id
      If CPM_Editor.OpenDialog(CPM_Editor.CpmLinkMode.CpmToHz, CurrentDoc, cpmRow) = DialogResult.OK Then
        dgvElencoCPM.Refresh()
        RefreshLayout()
        RaiseEvent Hazard_RRS_CPM_RR_ListChanged(Me)
      End If
      cpmRow.SetCPM_HZ_IdRefNull()
    Else
      MessageBox.Show(MyDict.GetString("NoRowSelected"), MyDict.WARNING,
                      MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End If
  End Sub

  Private Sub btnCPMNew_Click(sender As Object, e As EventArgs) Handles btnCPMNew.Click
    CreateAndEditNewCPM()
  End Sub

  ''' <summary>
  ''' Uses the same replace-all relinking as btnLinkRRS_Click, applied to HZ_CPM rows.
  ''' </summary>
  Private Sub btnLinkCPM_Click(sender As Object, e As EventArgs) Handles btnLinkCPM.Click
    Dim listCpmId As New List(Of Integer)
    Dim cpmId As Integer

    For Each row As DataGridViewRow In dgvElencoCPM.Rows
      cpmId = DirectCast(row.Cells(CPMIdRef.Index).Value, Integer)
      listCpmId.Add(cpmId)
    Next

    If CPM_Selector.OpenDialog(CurrentDoc, listCpmId) = DialogResult.OK Then

      Dim hevalCpmRow As [Lib].DocumentModel.HZ_CPMRow
      Dim toRemove As New List(Of [Lib].DocumentModel.HZ_CPMRow)

      For Each item In CurrentDoc.WorkingDataSet.HZ_CPM
        If item.HZ_IdRef = CurrentHZ.HZ_Id Then
          toRemove.Add(item)
        End If
      Next

      For Each item As [Lib].DocumentModel.HZ_CPMRow In toRemove
        CurrentDoc.WorkingDataSet.HZ_CPM.RemoveHZ_CPMRow(item)
      Next

      For Each id As Integer In listCpmId
        hevalCpmRow = CurrentDoc.WorkingDataSet.HZ_CPM.NewHZ_CPMRow
        hevalCpmRow.HZ_IdRef = CurrentHZ.HZ_Id
        hevalCpmRow.CPM_IdRef = id
        CurrentDoc.WorkingDataSet.HZ_CPM.AddHZ_CPMRow(hevalCpmRow)
      Next

      CurrentDoc.RaiseEvent_RefreshEsrStatus()
      CurrentDoc.RaiseEvent_RefreshSrStatus()
    End If
  End Sub

  ''' <summary>
  ''' The local variable is named rrsId but holds the selected CPM id, which is passed to
  ''' CheckAndRemoveCPM.
  ''' </summary>
  Private Sub btnCPMRemove_Click(sender As Object, e As EventArgs) _
    Handles btnCPMRemove.Click
    If dgvElencoCPM.SelectedCells.Count > 0 Then
      Dim rowIndex As Integer = dgvElencoCPM.SelectedCells.Item(0).RowIndex
      Dim rrsId As Integer = DirectCast(dgvElencoCPM.Item(CPMIdRef.Index, rowIndex).Value, Integer)
      CurrentDoc.CheckAndRemoveCPM(rrsId)
      RaiseEvent Hazard_RRS_CPM_RR_ListChanged(Me)
    End If
  End Sub


#End Region

#Region "Residual Risks"

  Private Sub DgvElencoRR_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvElencoRR.CellDoubleClick
    ' Edit and remove both go through ModificaRR; only the mode passed to the editor differs.
    ModificaRR(OpenFormMode.Modifica)
  End Sub

  Private Sub btnRRNew_Click(sender As Object, e As EventArgs) Handles btnRRNew.Click
    ' Passes -1 as the row id together with Nuovo mode.
    If RR_Editor.OpenDialog(CurrentDoc, OpenFormMode.Nuovo, CurrentHZ, -1) = DialogResult.OK Then
      dgvElencoRR.Refresh()
      RefreshLayout()
      RaiseEvent Hazard_RRS_CPM_RR_ListChanged(Me)
    End If
  End Sub

  Private Sub btnRRSuggestion_Click(sender As Object, e As EventArgs) Handles btnRRSuggestion.Click

  End Sub

  Private Sub btnRRRemove_Click(sender As Object, e As EventArgs) Handles btnRRRemove.Click
    ModificaRR(OpenFormMode.Elimina)
  End Sub

  ''' <summary>
  ''' On OK, the grid and layout are redrawn and the list-changed event is raised. The id is read by
  ''' the column name "RRId" rather than by column index as in the RRS and CPM grids.
  ''' </summary>
  Private Sub ModificaRR(cmd As OpenFormMode)
    If dgvElencoRR.SelectedCells.Count > 0 Then
      Dim rowIndex As Integer = dgvElencoRR.SelectedCells.Item(0).RowIndex
      Dim rrId As Integer = dgvElencoRR.Item("RRId", rowIndex).Value
      If RR_Editor.OpenDialog(CurrentDoc, cmd, CurrentHZ, rrId) = DialogResult.OK Then
        dgvElencoRR.Refresh()
        RefreshLayout()
        RaiseEvent Hazard_RRS_CPM_RR_ListChanged(Me)
      End If
    Else
      MessageBox.Show(MyDict.GetString("NoRowSelected"), MyDict.WARNING,
                              MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End If
  End Sub

#End Region

#Region "Safety Procedure"

  Private Sub dgvElencoSP_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvElencoSP.CellDoubleClick
    ModificaSP(OpenFormMode.Modifica)
  End Sub

  Private Sub btnSpNew_Click(sender As Object, e As EventArgs) Handles btnSpNew.Click
    ' Unlike the RR handlers, SP edits refresh only this control and raise no event.
    If SP_Editor.OpenDialog(CurrentDoc, OpenFormMode.Nuovo, CurrentHZ, -1) = DialogResult.OK Then
      dgvElencoSP.Refresh()
      RefreshLayout()
    End If
  End Sub

  Private Sub btnSpRemove_Click(sender As Object, e As EventArgs) Handles btnSpRemove.Click
    ModificaSP(OpenFormMode.Elimina)
  End Sub

  Private Sub btnSpSuggestion_Click(sender As Object, e As EventArgs) Handles btnSpSuggestion.Click

  End Sub

  ''' <summary>
  ''' Same pattern as ModificaRR for the SP grid, with the id read from the "SPId" column.
  ''' </summary>
  Private Sub ModificaSP(cmd As OpenFormMode)
    If dgvElencoSP.SelectedCells.Count > 0 Then
      Dim rowIndex As Integer = dgvElencoSP.SelectedCells.Item(0).RowIndex
      Dim spId As Integer = dgvElencoSP.Item("SPId", rowIndex).Value
      If SP_Editor.OpenDialog(CurrentDoc, cmd, CurrentHZ, spId) = DialogResult.OK Then
        dgvElencoSP.Refresh()
        RefreshLayout()
      End If
    Else
      MessageBox.Show(MyDict.GetString("NoRowSelected"), MyDict.WARNING,
                              MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
    End If
  End Sub

#End Region


  ''' <summary>
  ''' PPE links are edited in a dialog. On OK, the checklist is rebuilt from the hazard's HZ_PPE
  ''' rows.
  ''' </summary>
  Private Sub btnPpeListEdit_Click(sender As Object, e As EventArgs) Handles btnPpeListEdit.Click
    If PPE_Editor.OpenDialog(CurrentDoc, OpenFormMode.Modifica, CurrentHZ) = DialogResult.OK Then
      RefreshLayoutPPE()
    End If
  End Sub

  ''' <summary>
  ''' When no hazard is shown, nothing is stored. Otherwise the handler copies the chosen matrix
  ''' row's id, value and description, plus the control's four factor values, into the hazard. It
  ''' then raises HazardRiskEvaluationValuesChanged and asks the after controller to check its value
  ''' against the new id with CheckType.UpperValue.
  ''' </summary>
  Private Sub SaveCurrentHz_RemBeforeValues(ByRef remRow As [Lib].DocumentModel.RiskEstimationMatrixRow) Handles RiskBeforeController.RemValueManualyChanged
    If Not IsNothing(CurrentHZ) Then
      With CurrentHZ
        .HZ_RemBeforeID = remRow.REM_Id
        .HZ_RemBeforeSHValue = RiskEstimationBefore.Rem_SH_value
        .HZ_RemBeforeXPValue = RiskEstimationBefore.Rem_XP_value
        .HZ_RemBeforeOHValue = RiskEstimationBefore.Rem_OH_value
        .HZ_RemBeforeAHValue = RiskEstimationBefore.Rem_AH_value
        .HZ_RemBeforeValue = remRow.REM_EstimationValue
        .HZ_RemBeforeDescription = remRow.REM_Description
      End With
      RaiseEvent HazardRiskEvaluationValuesChanged(Me)
      RiskAfterController.CheckRemRowValues(remRow.REM_Id, RiskEstimatorController.CheckType.UpperValue)
    End If
  End Sub

  ''' <summary>
  ''' Mirror of the before handler with the cross-check reversed: the before controller checks
  ''' against the new id with CheckType.LowerValue. Either side changing therefore triggers a check
  ''' on the other.
  ''' </summary>
  Private Sub SaveCurrentHz_RemAfterValues(ByRef remRow As [Lib].DocumentModel.RiskEstimationMatrixRow) Handles RiskAfterController.RemValueManualyChanged
    If Not IsNothing(CurrentHZ) Then
      With CurrentHZ
        .HZ_RemAfterID = remRow.REM_Id
        .HZ_RemAfterSHValue = RiskEstimationAfter.Rem_SH_value
        .HZ_RemAfterXPValue = RiskEstimationAfter.Rem_XP_value
        .HZ_RemAfterOHValue = RiskEstimationAfter.Rem_OH_value
        .HZ_RemAfterAHValue = RiskEstimationAfter.Rem_AH_value
        .HZ_RemAfterValue = remRow.REM_EstimationValue
        .HZ_RemAfterDescription = remRow.REM_Description
      End With
      RaiseEvent HazardRiskEvaluationValuesChanged(Me)
      RiskBeforeController.CheckRemRowValues(remRow.REM_Id, RiskEstimatorController.CheckType.LowerValue)
    End If
  End Sub

End Class
