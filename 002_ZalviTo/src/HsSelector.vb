' Shows the document model's harmonized standards in a modal grid, filters them as the user types,
' and returns the chosen row as a NormRef. OpenDialog clears the previous choice and the search
' box, binds the grid through the binding source and shows the form. Each keystroke restarts a 300
' ms one-shot timer, and its Elapsed handler marshals back to the UI thread to rebuild the row
' filter. Each rebind ends in the DataBindingComplete handler, which redraws the validity icons
' and restores the cursor. After OK the caller reads SelectedNormRef; after Cancel it is Nothing.
Option Compare Text

Imports System.Text
Imports System.Timers

Public Class HsSelector

    ''' <summary>
    ''' System.Timers.Timer raises Elapsed on a thread-pool thread, which is why RefreshTable checks
    ''' InvokeRequired.
    ''' </summary>
    Private WithEvents myTimer As Timers.Timer

    Public Sub New()
        Try
            ' La chiamata è richiesta dalla finestra di progettazione.
            InitializeComponent()

            ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
            myTimer = New Timer(300)
            ' With AutoReset off, a burst of typing fires at most one refresh, 300 ms after the
            ' last keystroke.
            myTimer.AutoReset = False
            myTimer.Enabled = False
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    Private _SelectedNormRef As NormRef
    Public ReadOnly Property SelectedNormRef As NormRef
        Get
            Return _SelectedNormRef
        End Get
    End Property

    ''' <summary>
    ''' Returns Abort if binding or showing throws. The wait cursor set here is reset to the default
    ''' in the DataBindingComplete handler.
    ''' </summary>
    Public Function OpenDialog(ByRef model As [Lib].DocumentModel, ByVal owner As IWin32Window) As DialogResult
        Try
            _SelectedNormRef = Nothing
            tbxSearch.Text = String.Empty
            Me.Cursor = Cursors.WaitCursor
            Me.DocumentModel = model
            Me.HarmonizedStandards_BindingSource.DataSource = Me.DocumentModel.HarmonizedStandards
            Me.dgvHarmonizedStandards.DataSource = Me.HarmonizedStandards_BindingSource
            Return Me.ShowDialog(owner)
        Catch ex As Exception
            BugsController.ShowNotification(ex)
            Return DialogResult.Abort
        End Try
    End Function


    Private Sub dgvHarmonizedStandards_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvHarmonizedStandards.CellDoubleClick
        SelectAndExit()
    End Sub
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        SelectAndExit()
    End Sub
    ''' <summary>
    ''' Acts only when exactly one row is selected. The bound item may be a DataRowView or the typed
    ''' row itself, so both are unwrapped to the typed row.
    ''' </summary>
    Private Sub SelectAndExit()
        If Me.dgvHarmonizedStandards.SelectedRows.Count = 1 Then
            Dim dRow As [Lib].DocumentModel.HarmonizedStandardsRow = Nothing
            Dim objRow = Me.dgvHarmonizedStandards.SelectedRows(0).DataBoundItem
            If TypeOf objRow Is DataRowView Then
                dRow = CType(CType(objRow, DataRowView).Row, [Lib].DocumentModel.HarmonizedStandardsRow)
            ElseIf TypeOf objRow Is [Lib].DocumentModel.HarmonizedStandardsRow Then
                dRow = CType(objRow, [Lib].DocumentModel.HarmonizedStandardsRow)
            End If
            _SelectedNormRef = New NormRef
            With _SelectedNormRef

                .STD_FullID = dRow.HSId
                .STD_Eso = dRow.HSEso
                .STD_Title = dRow.HSTitle
                ' Keeps the part of the id before the first "+" or "/", so "EN 60204-1+A1/AC"
                ' gives the name "EN 60204-1" and the UID "EN_60204-1".
                .STD_Name = dRow.HSId.Split("+"c, "/"c)(0)
                .STD_UID = .STD_Name.Replace(" ", "_").Replace(":", "_")
            End With
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        _SelectedNormRef = Nothing
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


#Region "+++ DataGridView ordinamento, filtro e refresh del contenuto +++ "
    Private Sub tbxSearch_TextChanged(sender As Object, e As EventArgs) Handles tbxSearch.TextChanged
        RequireRefreshTable()
    End Sub

    Private Sub myTimer_Elapsed(sender As Object, e As EventArgs) Handles myTimer.Elapsed
        myTimer.Enabled = False
        RefreshTable()
    End Sub


    ''' <summary>
    ''' Hides the raw end-date column, which only feeds the icon and tooltip. Clearing the selection
    ''' means OK does nothing until the user picks a row.
    ''' </summary>
    Private Sub dgvHarmonizedStandards_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvHarmonizedStandards.DataBindingComplete
        HSEndValidityDateTime.Visible = False
        UpdateRowContent()
        Me.Cursor = Cursors.Default
        dgvHarmonizedStandards.ClearSelection()
    End Sub
    ''' <summary>
    ''' Rows with a DBNull end date get no icon. A date already past gets the red icon and a future
    ''' date gets the orange one. The tooltip shows the date and, when present, the replacing norm
    ''' on a second line.
    ''' </summary>
    Private Sub UpdateRowContent()
        For Each row As DataGridViewRow In Me.dgvHarmonizedStandards.Rows
            Dim hsIdValue As String = row.Cells(Me.HSId.Index).Value
            If Not IsDBNull(row.Cells(Me.HSEndValidityDateTime.Index).Value) Then

                If Now > row.Cells(Me.HSEndValidityDateTime.Index).Value Then
                    row.Cells(Me.HSEndValidity.Index).Value = My.Resources.NO_Rosso
                Else
                    row.Cells(Me.HSEndValidity.Index).Value = My.Resources.OK_Arancio
                End If
                row.Cells(Me.HSEndValidity.Index).ToolTipText = row.Cells(Me.HSEndValidityDateTime.Index).Value
                If Not IsDBNull(row.Cells(Me.HSReplacedNorm.Index).Value) Then
                    With row.Cells(Me.HSEndValidity.Index)
                        .ToolTipText &= vbCrLf & row.Cells(Me.HSReplacedNorm.Index).Value
                    End With
                End If
            End If
        Next
    End Sub
    Private Sub RequireRefreshTable()

        ' Stop then Start resets the countdown, so continued typing keeps postponing the refresh.
        myTimer.Enabled = True
        myTimer.Stop()
        myTimer.Start()

    End Sub
    Private Sub RefreshTable()

        If InvokeRequired Then
            Dim d As New RefreshCallback(AddressOf RefreshTable)
            Me.Invoke(d)
        Else
            ' in genere questa subroutine viene invocata programmaticamente
            Me.Cursor = Cursors.WaitCursor
            ' Changing Filter rebinds the grid, which on the standard runtime raises
            ' DataBindingComplete again.
            Me.HarmonizedStandards_BindingSource.Filter = GetDataRowFilter()
            ' Mono raises DataBindingComplete only on the first binding, so it is run here.
            If Type.GetType("Mono.Runtime") IsNot Nothing Then dgvHarmonizedStandards_DataBindingComplete(Me.dgvHarmonizedStandards, Nothing)
        End If

    End Sub
    ''' <summary>
    ''' Each space-separated word must appear in HSId or HSTitle. For example, "60204 safety" gives
    ''' two LIKE groups joined by AND. Runs of spaces leave empty words, and these are skipped. An
    ''' empty search gives an empty filter, which shows all rows.
    ''' </summary>
    Private Function GetDataRowFilter() As String
        Dim filter As New StringBuilder(1024)

        If Not String.IsNullOrEmpty(Me.tbxSearch.Text) Then
            Dim B As String() = Me.tbxSearch.Text.Split(" "c)
            For Each str As String In B
                If Not String.IsNullOrEmpty(str) Then
                    If filter.Length > 0 Then
                        filter.Append(" AND ")
                    End If
                    filter.Append(String.Format("([HSId] LIKE '%{0}%' OR [HSTitle] LIKE '%{0}%')", EscapeLikeValue(str)))
                End If
            Next
        End If

        Return filter.ToString
    End Function
    ''' <summary>
    ''' Brackets the LIKE wildcards and bracket characters so they match literally, and doubles
    ''' single quotes so the value stays inside its string literal. For example, "50%'s" becomes
    ''' "50[%]''s".
    ''' </summary>
    Private Shared Function EscapeLikeValue(ByVal value As String) As String
        Dim sb As New StringBuilder(value.Length)
        For Each c As Char In value
            Select Case c
                Case "["c, "]"c, "*"c, "%"c
                    sb.Append("[").Append(c).Append("]")
                Case "'"c
                    sb.Append("''")
                Case Else
                    sb.Append(c)
            End Select
        Next
        Return sb.ToString()
    End Function
    ''' <summary>
    ''' Used by RefreshTable to re-enter itself on the UI thread through Invoke.
    ''' </summary>
    Public Delegate Sub RefreshCallback()

#End Region

End Class
