' Binds the fields and chapter list of one document to a form, and writes edits to title, subtitle
' and the QuasiMacchina flag straight back into the document. Setup must run before any other
' member, because it supplies the document, the dataset behind the header, identification and
' chapter grids, and the first button states. Chapter buttons and double-click pass the chapter
' table to DC_Editor, then re-sort the grid and refresh the buttons. Option Compare Text makes
' string comparisons case-insensitive, so the QuasiMacchina check accepts "true" as well as
' "True".
Option Compare Text

Public Class DocumentInfo
    Private CurrentDoc As Vm3_Document
    Sub New()

        Try
            ' This call is required by the designer.
            InitializeComponent()
        Catch ex As Exception
            Throw ex
        End Try
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' CurrentDoc is set before the controls are filled on purpose: setting tbxTitle, tbxSubTitle
    ''' and ckbQuasiMacchina raises their change handlers, which write into CurrentDoc and would hit
    ''' Nothing otherwise. Any model already bound is disposed before the new document's dataset
    ''' replaces it.
    ''' </summary>
    Public Sub Setup(ByRef doc As Vm3_Document)
        CurrentDoc = doc
        If Me.DocumentModel IsNot Nothing Then Me.DocumentModel.Dispose()

        Me.DocumentModel = doc.WorkingDataSet


        Me.DocumentHeadersBindingSource.DataSource = doc.WorkingDataSet.DocumentHeaders
        Me.ConstructorIdentificationBindingSource.DataSource = doc.WorkingDataSet.ConstructorIdentification
        Me.MachineIdentificationBindingSource.DataSource = doc.WorkingDataSet.MachineIdentification
        Me.DocumentChaptersBindingSource.DataSource = doc.WorkingDataSet.DocumentChapters


        Me.tbxTitle.Text = doc.Item("Title")
        Me.tbxSubTitle.Text = doc.Item("SubTitle")
        ' Any item other than "True" (case ignored), such as "False" or an empty value, leaves the
        ' box unchecked.
        Me.ckbQuasiMacchina.Checked = doc.Item("QuasiMacchina") = "True"

        RefreshLayout()
    End Sub
    ''' <summary>
    ''' Edit and Remove need at least one chapter row, and Up and Down need at least two. So with
    ''' one row, Edit is on and Up is off. The DCId column stays hidden while its values still
    ''' identify chapters.
    ''' </summary>
    Public Sub RefreshLayout()
        DCId.Visible = False
        btnDcEdit.Enabled = dgvDocumentChapters.RowCount > 0
        btnDcRemove.Enabled = dgvDocumentChapters.RowCount > 0
        btnDcUp.Enabled = dgvDocumentChapters.RowCount > 1
        btnDcDown.Enabled = dgvDocumentChapters.RowCount > 1

    End Sub
    Private Sub dgvDocumentChapters_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvDocumentChapters.DataBindingComplete
        ' Under Mono the grid gets its rows only when shown, after Setup has run RefreshLayout.
        RefreshLayout()
    End Sub
    'dgvDocumentChapters
    Private Sub dgvDocumentChapters_CellMouseDoubleClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgvDocumentChapters.CellMouseDoubleClick
        ' A row index of -1 is the column header, which has no chapter id to read.
        If e.RowIndex >= 0 Then
            Dim DC_Id As Integer = CInt(Me.dgvDocumentChapters.Item(Me.DCId.Index, e.RowIndex).Value)
            Dim _z As DialogResult = DC_Editor.OpenDialog(Me.DocumentModel.DocumentChapters, ZalviTo.OpenFormMode.Modifica, DC_Id)
            If _z = Windows.Forms.DialogResult.OK Then
                RefreshLayout()
            End If
        End If
        ' The grid is re-sorted on the first column even when the dialog is cancelled, so the
        ' order stays fixed after any edit.
        Me.dgvDocumentChapters.Sort(Me.dgvDocumentChapters.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    Private Sub btnDcNew_Click(sender As Object, e As EventArgs) Handles btnDcNew.Click
        ' New mode has no existing chapter, so -1 is passed as the id.
        Dim _z As DialogResult = DC_Editor.OpenDialog(Me.DocumentModel.DocumentChapters, ZalviTo.OpenFormMode.Nuovo, -1)
        If _z = Windows.Forms.DialogResult.OK Then
            RefreshLayout()
        End If
        Me.dgvDocumentChapters.Sort(Me.dgvDocumentChapters.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    Private Sub btnDcEdit_Click(sender As Object, e As EventArgs) Handles btnDcEdit.Click
        If Me.dgvDocumentChapters.SelectedCells.Count > 0 Then
            ' Only the row of the first selected cell is used, even if the selection spans several
            ' rows.
            Dim index As Integer = Me.dgvDocumentChapters.SelectedCells(0).RowIndex
            Dim DC_Id As Integer = CInt(Me.dgvDocumentChapters.Item(Me.DCId.Index, index).Value)
            Dim _z As DialogResult = DC_Editor.OpenDialog(Me.DocumentModel.DocumentChapters, ZalviTo.OpenFormMode.Modifica, DC_Id)
            If _z = Windows.Forms.DialogResult.OK Then
                RefreshLayout()
            End If
        End If
        Me.dgvDocumentChapters.Sort(Me.dgvDocumentChapters.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    Private Sub btnDcRemove_Click(sender As Object, e As EventArgs) Handles btnDcRemove.Click
        If Me.dgvDocumentChapters.SelectedCells.Count > 0 Then
            Dim index As Integer = Me.dgvDocumentChapters.SelectedCells(0).RowIndex
            Dim DC_Id As Integer = CInt(Me.dgvDocumentChapters.Item(Me.DCId.Index, index).Value)
            Dim _z As DialogResult = DC_Editor.OpenDialog(Me.DocumentModel.DocumentChapters, ZalviTo.OpenFormMode.Elimina, DC_Id)
            If _z = Windows.Forms.DialogResult.OK Then
                RefreshLayout()
            End If
        End If
        Me.dgvDocumentChapters.Sort(Me.dgvDocumentChapters.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    ''' <summary>
    ''' Moves use the chapter number from DCNumber rather than the hidden id. The row count does not
    ''' change, so RefreshLayout is not called, but the re-sort shows the new order.
    ''' </summary>
    Private Sub btnDcUp_Click(sender As Object, e As EventArgs) Handles btnDcUp.Click
        If Me.dgvDocumentChapters.SelectedCells.Count > 0 Then
            Dim index As Integer = Me.dgvDocumentChapters.SelectedCells(0).RowIndex
            Dim DC_Number As Integer = CInt(Me.dgvDocumentChapters.Item(Me.DCNumber.Index, index).Value)
            DC_Editor.MoveChapter(Me.DocumentModel.DocumentChapters, DC_Number, Direction.Up)
        End If
        Me.dgvDocumentChapters.Sort(Me.dgvDocumentChapters.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    Private Sub btnDcDown_Click(sender As Object, e As EventArgs) Handles btnDcDown.Click
        If Me.dgvDocumentChapters.SelectedCells.Count > 0 Then
            Dim index As Integer = Me.dgvDocumentChapters.SelectedCells(0).RowIndex
            Dim DC_Number As Integer = CInt(Me.dgvDocumentChapters.Item(Me.DCNumber.Index, index).Value)
            DC_Editor.MoveChapter(Me.DocumentModel.DocumentChapters, DC_Number, Direction.Down)
        End If

        Me.dgvDocumentChapters.Sort(Me.dgvDocumentChapters.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
    End Sub

    ''' <summary>
    ''' Each keystroke writes the whole text into the document item, so the document always matches
    ''' the box.
    ''' </summary>
    Private Sub tbxTitle_TextChanged(sender As Object, e As EventArgs) Handles tbxTitle.TextChanged
        CurrentDoc.Item("Title") = Me.tbxTitle.Text
    End Sub

    Private Sub tbxSubTitle_TextChanged(sender As Object, e As EventArgs) Handles tbxSubTitle.TextChanged
        CurrentDoc.Item("SubTitle") = Me.tbxSubTitle.Text
    End Sub

    Private Sub ckbQuasiMacchina_CheckedChanged(sender As Object, e As EventArgs) Handles ckbQuasiMacchina.CheckedChanged
        ' Boolean.ToString gives "True" or "False", which Setup reads back through the
        ' case-insensitive comparison.
        CurrentDoc.Item("QuasiMacchina") = Me.ckbQuasiMacchina.Checked.ToString
    End Sub

    ''' <summary>
    ''' These three grids share one handler. When a single cell is selected but not being edited,
    ''' Ctrl+V replaces its whole value with the clipboard text. An error while assigning, such as
    ''' text the column cannot convert, goes to BugsController as a notification instead of
    ''' escaping.
    ''' </summary>
    Private Sub dgvMIdentification_KeyDown(sender As Object, e As KeyEventArgs) Handles dgvDocumentHeaders.KeyDown, dgvConstructorIdentification.KeyDown, dgvMachineIdentification.KeyDown
        If e.Control AndAlso e.KeyCode = Keys.V Then
            If CType(sender, DataGridView).SelectedCells.Count = 1 Then
                Try
                    CType(sender, DataGridView).SelectedCells(0).Value = Clipboard.GetText
                Catch ex As Exception
                    BugsController.ShowNotification(ex)
                End Try
            End If
        End If
    End Sub
    Private Sub dgvMIdentification_RowEnter(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDocumentHeaders.RowEnter, dgvConstructorIdentification.RowEnter, dgvMachineIdentification.RowEnter
        BoundGridNewRow.RowEnter(sender, e)
    End Sub
    Private Sub dgvMIdentification_CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs) Handles dgvDocumentHeaders.CellBeginEdit, dgvConstructorIdentification.CellBeginEdit, dgvMachineIdentification.CellBeginEdit
        BoundGridNewRow.CellBeginEdit(sender, e)
    End Sub
    ''' <summary>
    ''' Ending a cell edit is routed to the same RowLeave logic as leaving a row.
    ''' </summary>
    Private Sub dgvMIdentification_RowLeave(sender As Object, e As DataGridViewCellEventArgs) Handles dgvDocumentHeaders.RowLeave, dgvConstructorIdentification.RowLeave, dgvMachineIdentification.RowLeave,
                                                                                      dgvDocumentHeaders.CellEndEdit, dgvConstructorIdentification.CellEndEdit, dgvMachineIdentification.CellEndEdit
        BoundGridNewRow.RowLeave(sender, e)
    End Sub
    ''' <summary>
    ''' While a grid cell's text box is in edit mode, Ctrl+C and Ctrl+V act on that text box and
    ''' return True, marking the key as handled. Other keys take the normal path.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If TypeOf Me.ActiveControl Is DataGridViewTextBoxEditingControl Then
            If keyData = (Keys.Control Or Keys.C) Then
                CType(Me.ActiveControl, DataGridViewTextBoxEditingControl).Copy()
                Return True
            ElseIf keyData = (Keys.Control Or Keys.V) Then
                CType(Me.ActiveControl, DataGridViewTextBoxEditingControl).Paste()
                Return True
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
End Class
