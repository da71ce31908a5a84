' Shows the tables of a Vm3_Document's WorkingDataSet in grids and edits them. Setup stores the
' document and binds one BindingSource per table; it must run before any handler, since they all
' read CurrentDoc or DocumentModel. Dangerous zones, exposed persons, life-cycle phases and tasks
' are changed only through modal editors. Each editor is opened with a mode (Nuovo, Modifica,
' Elimina) and a key read from the selected grid row, and an OK result calls RefreshLayout. The
' two check-method grids are edited in place, and deleting a check row is refused while measures
' still reference it.
Imports ZalviTo.Lib

Public Class DocumentLists
    ''' <summary>
    ''' Set only by Setup and Nothing until then. The DZ and TK editors receive this whole document,
    ''' while the EP and LP editors receive a single table taken from DocumentModel.
    ''' </summary>
    Dim CurrentDoc As Vm3_Document

    Public Sub Setup(ByRef doc As Vm3_Document)
        CurrentDoc = doc

        ''''''''' IMPORTANTE
        ''' Devo ricreare il DocumentModel perchè ci sono alcuni problemi nella sincronizzazione dei nomi delle colonne e simili
        DocumentModel?.Dispose()
        ' DocumentModel and the binding sources below refer to the same WorkingDataSet instance.
        ' Tables handed to the EP and LP editors are therefore the same tables the grids display.
        DocumentModel = doc.WorkingDataSet

        ' Each binding source points at a live DataTable, so rows added, changed or removed by the
        ' editor dialogs show in the grids without reloading.
        DangerousZonesBindingSource.DataSource = doc.WorkingDataSet.DangerousZones
        ExposedPersonsBindingSource.DataSource = doc.WorkingDataSet.ExposedPersons
        MachineLifeCiclePhasesBindingSource.DataSource = doc.WorkingDataSet.MachineLifeCiclePhases
        TaskBindingSource.DataSource = doc.WorkingDataSet.Task
        RRS_CheckMethodBindingSource.DataSource = doc.WorkingDataSet.RRS_CheckMethod
        CPM_CheckMethodBindingSource.DataSource = doc.WorkingDataSet.CPM_CheckMethod
    End Sub


    ''' <summary>
    ''' The row comes from the first selected cell rather than from e.RowIndex. Its hidden DZId
    ''' value is the integer key passed with CurrentDoc to the editor.
    ''' </summary>
    Private Sub dgvDangerousZones_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDangerousZones.CellDoubleClick
        '''' Modifica Zona Pericolosa
        If dgvDangerousZones.SelectedCells.Count > 0 Then
            Dim selRowIndex As Integer = dgvDangerousZones.SelectedCells.Item(0).RowIndex
            ' Value is an Object converted to Integer on assignment, so the conversion depends on
            ' the cell holding a numeric key.
            Dim id As Integer = dgvDangerousZones.Item("DZId", selRowIndex).Value
            If DZ_Editor.OpenDialog(CurrentDoc, OpenFormMode.Modifica, id) = DialogResult.OK Then
                RefreshLayout()
            End If

        End If
    End Sub

    ''' <summary>
    ''' No row exists yet for a new zone, so -1 stands in the key position.
    ''' </summary>
    Private Sub btnDZNew_Click(sender As Object, e As EventArgs) Handles btnDZNew.Click
        '''' Nuova zona Pericolosa
        If DZ_Editor.OpenDialog(CurrentDoc, OpenFormMode.Nuovo, -1) = DialogResult.OK Then
            RefreshLayout()
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as the double-click handler, so the button and a double-click open the editor on
    ''' the same row.
    ''' </summary>
    Private Sub btnDZEdit_Click(sender As Object, e As EventArgs) Handles btnDZEdit.Click

        '''' Modifica Zona Pericolosa selezionata
        If dgvDangerousZones.SelectedCells.Count > 0 Then
            Dim selRowIndex As Integer = dgvDangerousZones.SelectedCells.Item(0).RowIndex
            Dim id As Integer = dgvDangerousZones.Item("DZId", selRowIndex).Value
            If DZ_Editor.OpenDialog(CurrentDoc, OpenFormMode.Modifica, id) = DialogResult.OK Then
                RefreshLayout()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Removal is also delegated to the editor, opened in Elimina mode. The layout is refreshed
    ''' only if that dialog returns OK.
    ''' </summary>
    Private Sub btnDZRemove_Click(sender As Object, e As EventArgs) Handles btnDZRemove.Click
        '''' Elimina Zona Pericolosa selezionata
        If dgvDangerousZones.SelectedCells.Count > 0 Then
            Dim selRowIndex As Integer = dgvDangerousZones.SelectedCells.Item(0).RowIndex
            Dim id As Integer = dgvDangerousZones.Item("DZId", selRowIndex).Value
            If DZ_Editor.OpenDialog(CurrentDoc, OpenFormMode.Elimina, id) = DialogResult.OK Then
                RefreshLayout()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Exposed persons are keyed by the text in the EPTitle column, not by the hidden EPId column.
    ''' The editor receives only the ExposedPersons table.
    ''' </summary>
    Private Sub dgvExposedPersons_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvExposedPersons.CellDoubleClick
        '''' Modifica Persona Esposta
        If dgvExposedPersons.SelectedCells.Count > 0 Then
            Dim selRowIndex As Integer = dgvExposedPersons.SelectedCells.Item(0).RowIndex
            Dim id As String = dgvExposedPersons.Item("EPTitle", selRowIndex).Value
            If EP_Editor.OpenDialog(DocumentModel.ExposedPersons, OpenFormMode.Modifica, id) = DialogResult.OK Then
                RefreshLayout()
            End If

        End If
    End Sub

    ''' <summary>
    ''' A new exposed person has no title yet, so an empty string stands in the key position.
    ''' </summary>
    Private Sub btnEPNew_Click(sender As Object, e As EventArgs) Handles btnEPNew.Click
        '''' Nuova Persona Esposta
        If EP_Editor.OpenDialog(DocumentModel.ExposedPersons, OpenFormMode.Nuovo, "") = DialogResult.OK Then
            RefreshLayout()
        End If
    End Sub

    Private Sub btnEPEdit_Click(sender As Object, e As EventArgs) Handles btnEPEdit.Click

        '''' Modifica Persona Esposta selezionata
        If dgvExposedPersons.SelectedCells.Count > 0 Then
            Dim selRowIndex As Integer = dgvExposedPersons.SelectedCells.Item(0).RowIndex
            Dim id As String = dgvExposedPersons.Item("EPTitle", selRowIndex).Value
            If EP_Editor.OpenDialog(DocumentModel.ExposedPersons, OpenFormMode.Modifica, id) = DialogResult.OK Then
                RefreshLayout()
            End If
        End If
    End Sub

    Private Sub btnEPRemove_Click(sender As Object, e As EventArgs) Handles btnEPRemove.Click
        '''' Elimina Persona Esposta selezionata

        If dgvExposedPersons.SelectedCells.Count > 0 Then
            Dim selRowIndex As Integer = dgvExposedPersons.SelectedCells.Item(0).RowIndex
            Dim id As String = dgvExposedPersons.Item("EPTitle", selRowIndex).Value
            If EP_Editor.OpenDialog(DocumentModel.ExposedPersons, OpenFormMode.Elimina, id) = DialogResult.OK Then
                RefreshLayout()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Life-cycle phases are keyed by the MLCPTitle text and edited against the
    ''' MachineLifeCiclePhases table alone.
    ''' </summary>
    Private Sub dgvMachineLifeCiclePhases_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvMachineLifeCiclePhases.CellDoubleClick
        '''' Modifica tp
        If dgvMachineLifeCiclePhases.SelectedCells.Count > 0 Then
            Dim selRowIndex As Integer = dgvMachineLifeCiclePhases.SelectedCells.Item(0).RowIndex
            Dim id As String = dgvMachineLifeCiclePhases.Item("MLCPTitle", selRowIndex).Value
            If LP_Editor.OpenDialog(DocumentModel.MachineLifeCiclePhases, OpenFormMode.Modifica, id) = DialogResult.OK Then
                RefreshLayout()
            End If

        End If

    End Sub


    ''' <summary>
    ''' An empty string is the key for a new phase, matching the exposed-persons pattern.
    ''' </summary>
    Private Sub btnLPNew_Click(sender As Object, e As EventArgs) Handles btnLPNew.Click
        '''' Nuova tp
        If LP_Editor.OpenDialog(DocumentModel.MachineLifeCiclePhases, OpenFormMode.Nuovo, "") = DialogResult.OK Then
            RefreshLayout()
        End If
    End Sub

    Private Sub btnLPEdit_Click(sender As Object, e As EventArgs) Handles btnLPEdit.Click
        '''' Modifica tp selezionata
        If dgvMachineLifeCiclePhases.SelectedCells.Count > 0 Then
            Dim selRowIndex As Integer = dgvMachineLifeCiclePhases.SelectedCells.Item(0).RowIndex
            Dim id As String = dgvMachineLifeCiclePhases.Item("MLCPTitle", selRowIndex).Value
            If LP_Editor.OpenDialog(DocumentModel.MachineLifeCiclePhases, OpenFormMode.Modifica, id) = DialogResult.OK Then
                RefreshLayout()
            End If


        End If

    End Sub

    Private Sub btnLPRemove_Click(sender As Object, e As EventArgs) Handles btnLPRemove.Click
        '''' Elimina tp selezionata

        If dgvMachineLifeCiclePhases.SelectedCells.Count > 0 Then
            Dim selRowIndex As Integer = dgvMachineLifeCiclePhases.SelectedCells.Item(0).RowIndex
            Dim id As String = dgvMachineLifeCiclePhases.Item("MLCPTitle", selRowIndex).Value
            If LP_Editor.OpenDialog(DocumentModel.MachineLifeCiclePhases, OpenFormMode.Elimina, id) = DialogResult.OK Then
                RefreshLayout()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Unlike the other grids, this one reads the clicked row directly. The &gt;= 0 test skips the
    ''' column header, whose RowIndex is -1.
    ''' </summary>
    Private Sub dgvTasks_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvTasks.CellDoubleClick
        '''' Modifica tk selezionata
        If e.RowIndex >= 0 Then
            Dim id As String = dgvTasks.Item("TKId", e.RowIndex).Value

            ' TK_Editor takes the mode first and the document second, the reverse of DZ_Editor's
            ' argument order.
            If TK_Editor.OpenDialog(OpenFormMode.Modifica, CurrentDoc, id) = DialogResult.OK Then
                RefreshLayout()
            End If

        End If

    End Sub


    ''' <summary>
    ''' Here the key argument is the integer -1, while the edit and remove handlers pass the TKId
    ''' value as a String.
    ''' </summary>
    Private Sub btnTaskNew_Click(sender As Object, e As EventArgs) Handles btnTaskNew.Click
        '''' Nuova Task
        If TK_Editor.OpenDialog(OpenFormMode.Nuovo, CurrentDoc, -1) = DialogResult.OK Then
            RefreshLayout()
        End If
    End Sub

    Private Sub btnTaskEdit_Click(sender As Object, e As EventArgs) Handles btnTaskEdit.Click
        '''' Modifica tk selezionata
        If dgvTasks.SelectedCells.Count > 0 Then
            Dim selRowIndex As Integer = dgvTasks.SelectedCells.Item(0).RowIndex
            Dim id As String = dgvTasks.Item("TKId", selRowIndex).Value
            If TK_Editor.OpenDialog(OpenFormMode.Modifica, CurrentDoc, id) = DialogResult.OK Then
                RefreshLayout()
            End If


        End If

    End Sub

    ''' <summary>
    ''' Deletion goes through TK_Editor in Elimina mode, and the dialog decides whether the row is
    ''' removed.
    ''' </summary>
    Private Sub btnTaskRemove_Click(sender As Object, e As EventArgs) Handles btnTaskRemove.Click
        '''' Elimina tk selezionata

        If dgvTasks.SelectedCells.Count > 0 Then
            Dim selRowIndex As Integer = dgvTasks.SelectedCells.Item(0).RowIndex
            Dim id As String = dgvTasks.Item("TKId", selRowIndex).Value
            If TK_Editor.OpenDialog(OpenFormMode.Elimina, CurrentDoc, id) = DialogResult.OK Then
                RefreshLayout()
            End If
        End If


    End Sub

    ''' <summary>
    ''' The check row is found by the description in the deleting row. If ReductionRiskSolutions
    ''' rows still point to it, the deletion is cancelled and a warning is shown. If no row matches,
    ''' for instance a row not yet committed, deletion proceeds.
    ''' </summary>
    Private Sub dgvDesignMeasuresChecks_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles dgvDesignMeasuresChecks.UserDeletingRow
        Dim drow As [Lib].DocumentModel.RRS_CheckMethodRow = CurrentDoc.WorkingDataSet.RRS_CheckMethod.FindByRRS_CK_Description(e.Row.Cells(RRSCKDescription.Name).Value)
        If drow IsNot Nothing Then
            Dim measure() As [Lib].DocumentModel.ReductionRiskSolutionsRow = drow.GetReductionRiskSolutionsRows
            If measure.Length > 0 Then
                e.Cancel = True
                MessageBox.Show(MyDict.GetString("RssCheckUsed"), MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Same guard for complementary measures: a CPM check referenced by any
    ''' ComplementaryProtectiveMeasures row cannot be deleted from the grid.
    ''' </summary>
    Private Sub dgvComplementaryMeasuresChecks_UserDeletingRow(sender As Object, e As DataGridViewRowCancelEventArgs) Handles dgvComplementaryMeasuresChecks.UserDeletingRow
        Dim drow As [Lib].DocumentModel.CPM_CheckMethodRow = CurrentDoc.WorkingDataSet.CPM_CheckMethod.FindByCPM_CK_Description(e.Row.Cells(CPMCKDescription.Name).Value)
        If drow IsNot Nothing Then
            Dim measure() As [Lib].DocumentModel.ComplementaryProtectiveMeasuresRow = drow.GetComplementaryProtectiveMeasuresRows
            If measure.Length > 0 Then
                e.Cancel = True
                MessageBox.Show(MyDict.GetString("CpmCheckUsed"), MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Both check grids forward their events to BoundGridNewRow, passing the original sender so it
    ''' can tell which grid raised them.
    ''' </summary>
    Private Sub dgvChecks_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDesignMeasuresChecks.RowEnter, dgvComplementaryMeasuresChecks.RowEnter
        BoundGridNewRow.RowEnter(sender, e)
    End Sub

    Private Sub dgvChecks_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgvDesignMeasuresChecks.CellBeginEdit, dgvComplementaryMeasuresChecks.CellBeginEdit
        BoundGridNewRow.CellBeginEdit(sender, e)
    End Sub

    ''' <summary>
    ''' CellEndEdit shares DataGridViewCellEventArgs with RowLeave, so ending a cell edit runs the
    ''' same BoundGridNewRow.RowLeave logic as leaving the row.
    ''' </summary>
    Private Sub dgvChecks_RowLeave(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDesignMeasuresChecks.RowLeave, dgvComplementaryMeasuresChecks.RowLeave,
                                                                                           dgvDesignMeasuresChecks.CellEndEdit, dgvComplementaryMeasuresChecks.CellEndEdit
        BoundGridNewRow.RowLeave(sender, e)
    End Sub

    Private Sub dgvChecks_KeyDown(sender As Object, e As KeyEventArgs) Handles dgvDesignMeasuresChecks.KeyDown, dgvComplementaryMeasuresChecks.KeyDown
        ' Mono deletes the selected row on the Delete key without raising UserDeletingRow, so the
        ' refusal runs here; a refused row is deselected, and the deletion passes it by.
        Dim grid As DataGridView = CType(sender, DataGridView)
        ' The check runs only when exactly one full row is selected; with cell selection
        ' SelectedRows is empty and the key passes through untouched.
        If e.KeyCode = Keys.Delete AndAlso grid.SelectedRows.Count = 1 Then
            ' Building the cancel args by hand lets the same UserDeletingRow handlers decide, so
            ' both delete paths keep one rule.
            Dim args As New DataGridViewRowCancelEventArgs(grid.SelectedRows(0))
            ' The handler is chosen by comparing the sender with the design-measures grid; any
            ' other sender is treated as the complementary grid.
            If grid Is dgvDesignMeasuresChecks Then dgvDesignMeasuresChecks_UserDeletingRow(grid, args) Else dgvComplementaryMeasuresChecks_UserDeletingRow(grid, args)
            ' Deselecting a refused row keeps it out of the selection the deletion acts on. An
            ' allowed row stays selected and is deleted normally.
            args.Row.Selected = Not args.Cancel
            ' The key is marked handled only when the delete was refused.
            e.Handled = args.Cancel
        End If
    End Sub

    ''' <summary>
    ''' Hides the key columns and enables Edit and Remove for each editor-backed grid only when it
    ''' has rows. For example, an empty zones table gives RowCount 0 and disables both zone buttons,
    ''' and after one zone is added RowCount 1 enables them. The New buttons and the check grids are
    ''' never touched here.
    ''' </summary>
    Public Sub RefreshLayout()
        ' Key columns are hidden again on every call, so a re-bound grid cannot bring them back
        ' into view.
        DZId.Visible = False
        EPId.Visible = False
        MLCPId.Visible = False
        TKId.Visible = False

        ' RowCount counts every grid row, including a new-row placeholder when the grid shows one.
        btnDZEdit.Enabled = dgvDangerousZones.RowCount > 0
        btnDZRemove.Enabled = dgvDangerousZones.RowCount > 0


        btnEPEdit.Enabled = dgvExposedPersons.RowCount > 0
        ' The exposed-person and life-cycle assignments are interleaved, but each button still
        ' reads only its own grid's RowCount, so their order does not matter.
        btnLPRemove.Enabled = dgvMachineLifeCiclePhases.RowCount > 0

        btnLPEdit.Enabled = dgvMachineLifeCiclePhases.RowCount > 0
        btnEPRemove.Enabled = dgvExposedPersons.RowCount > 0

        btnTaskEdit.Enabled = dgvTasks.RowCount > 0
        btnTaskRemove.Enabled = dgvTasks.RowCount > 0

    End Sub


End Class
