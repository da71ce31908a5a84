' Lets the user tick complementary protective measures in a grid bound to the document's
' ComplementaryProtectiveMeasures table and returns the ticked ids through a caller-supplied list.
' OpenDialog binds the grid and shows it modally. Binding completion pre-ticks rows whose id is in
' the list. OK rebuilds that same list from the ticked rows, while Cancel leaves it unchanged.
Option Compare Text

Public Class CPM_Selector

    Private Doc As Vm3_Document
    ''' <summary>
    ''' Caller's list, filled in place, so the result reaches the caller without a return value.
    ''' </summary>
    Private CpmIdList As List(Of Integer)
    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        Try
            InitializeComponent()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try

        ' Aggiungere qualunque inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

    Public Function OpenDialog(ByRef doc As Vm3_Document, cpmIdList As List(Of Integer)) As DialogResult

        Try
            Me.Doc = doc
            Me.CpmIdList = cpmIdList
            Me.DocumentModel = Doc.WorkingDataSet
            CPM_BindingSource.DataSource = Me.DocumentModel
            CPM_BindingSource.DataMember = "ComplementaryProtectiveMeasures"
            Me.dgvCpmList.DataSource = Me.CPM_BindingSource

            Return Me.ShowDialog


        Catch ex As Exception
            BugsController.ShowNotification(ex)
            ' Abort tells the caller that setup failed rather than that the user chose.
            Return DialogResult.Abort
        End Try
    End Function

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        GetTableFlags()

        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Re-ticks rows after every bind, so the checkboxes always reflect CpmIdList.
    ''' </summary>
    Private Sub dgvHarmonizedStandards_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvCpmList.DataBindingComplete
        SetTableFlags()
    End Sub

    Private Sub GetTableFlags()
        Dim str As String

        ' Cleared first so ids of rows left unticked are dropped.
        CpmIdList.Clear()
        For Each riga As DataGridViewRow In dgvCpmList.Rows
            If riga.Cells(CPM_Selected.Index).Value = True Then
                str = riga.Cells(CPMId.Index).Value
                CpmIdList.Add(CInt(str))
            End If
        Next

    End Sub

    Private Sub SetTableFlags()
        Dim str As String
        Dim flag As Boolean
        Me.CPMId.Visible = False
        For Each riga As DataGridViewRow In dgvCpmList.Rows
            str = riga.Cells(CPMId.Index).Value
            ' With CpmIdList {3, 7}, the row with id 7 is ticked and the row with id 5 is
            ' unticked.
            flag = CpmIdList.Contains(CInt(str))
            riga.Cells(CPM_Selected.Index).Value = flag
        Next

    End Sub


End Class
