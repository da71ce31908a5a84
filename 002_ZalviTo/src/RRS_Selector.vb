' A modal dialog lets the user tick rows of the document's "ReductionRiskSolutions" table, and it
' edits a caller-supplied id list in place. OpenDialog binds the grid and shows the form. When
' binding completes, SetTableFlags ticks the rows whose ids are in the list. OK rewrites the list
' from the ticked rows, while Cancel leaves it unchanged.
Option Compare Text
Imports System.Windows.Forms

''' <summary> Riduzioni Rischio associate a una CPM </summary>
Public Class RRS_Selector

    Private WorkingDoc As Vm3_Document
    Private SelectedRrsIds As List(Of Integer)

    Sub New()
        Try
            '-------------------------------
            ' This call is required by the designer.
            InitializeComponent()
            '-------------------------------

        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The list is kept by reference, so after OK the caller's own list holds the result. Any
    ''' exception returns Abort without the form being shown.
    ''' </summary>
    Public Function OpenDialog(ByRef doc As Vm3_Document, rrsIdList As List(Of Integer)) As DialogResult

        Try
            Me.WorkingDoc = doc
            Me.SelectedRrsIds = rrsIdList
            DocumentModel = Me.WorkingDoc.WorkingDataSet

            RRS_BindingSource.DataSource = DocumentModel
            RRS_BindingSource.DataMember = "ReductionRiskSolutions"
            dgvCpmList.DataSource = RRS_BindingSource

            Return ShowDialog()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
            Return DialogResult.Abort
        End Try
    End Function


    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        GetTableFlags()
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        DialogResult = DialogResult.Cancel
        Close()
    End Sub

    Private Sub dgvHarmonizedStandards_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvCpmList.DataBindingComplete
        SetTableFlags()
    End Sub

    Private Sub GetTableFlags()
        ' Clearing first leaves exactly the ticked grid rows in the list, so ids without a grid
        ' row are dropped.
        SelectedRrsIds.Clear()
        For Each dvRow As DataGridViewRow In dgvCpmList.Rows
            If dvRow.Cells(CPM_Selected.Index).Value = True Then
                ' The cell value passes through a string and is implicitly converted to Integer,
                ' which compiles only with Option Strict off.
                Dim rrsIdText$ = dvRow.Cells(Me.RRSId.Index).Value
                SelectedRrsIds.Add(rrsIdText)
            End If
        Next
    End Sub
    Private Sub SetTableFlags()
        ' The id column is still read here even though it is hidden from the user.
        RRSId.Visible = False
        Dim isInList As Boolean
        For Each dvRow As DataGridViewRow In dgvCpmList.Rows
            Dim rrsIdText$ = dvRow.Cells(Me.RRSId.Index).Value
            isInList = SelectedRrsIds.Contains(rrsIdText)
            dvRow.Cells(CPM_Selected.Index).Value = isInList
        Next
    End Sub
End Class
