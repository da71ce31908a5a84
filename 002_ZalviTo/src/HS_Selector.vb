' Lets the user tick harmonized standards in a grid, each with an optional paragraph, and writes
' the choice back into the id-to-paragraph dictionary passed to OpenDialog. OpenDialog loads
' favourites from settings, binds the grid and shows the form modally. Each binding pass ends in
' DataBindingComplete, which copies the dictionary into the tick and paragraph cells and sets
' validity icons. Typing in the search box or toggling favourites restarts a one-shot timer, and
' its refresh saves the current ticks, rebinds and applies a text filter. OK saves the ticks again
' before closing.
Imports System.Text
Imports System.Windows.Forms

Public Class HS_Selector

    Public Delegate Sub RefreshCallback()

    Private doc As Vm3_Document
    ''' <summary>
    ''' Keys are standard ids and values are paragraph texts. This is the caller's dictionary,
    ''' updated in place, so the caller sees the selection without a return value.
    ''' </summary>
    Private hsIdList As Dictionary(Of String, String)
    ''' <summary>
    ''' Debounces search and favourites changes so the table refreshes only once input pauses.
    ''' </summary>
    Private WithEvents myTimer As Timers.Timer



    Public Sub New()
        Try

            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            myTimer = New Timers.Timer(300.0)
            ' One-shot, so each restart gives exactly one Elapsed.
            myTimer.AutoReset = False
            myTimer.Enabled = False

        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub


    Public Overloads Function OpenDialog(ByRef doc As Vm3_Document, hsIdList As Dictionary(Of String, String)) As DialogResult
        Try
            Me.doc = doc
            ' Needs doc, assigned just above, because it rebuilds that document's favourites
            ' table.
            UpdateFavoriteHs()

            Me.hsIdList = hsIdList

            tbxSearch.Text = String.Empty
            DocumentModel = Me.doc.WorkingDataSet

            ' Reset to the default cursor in dgvHarmonizedStandards_DataBindingComplete.
            Me.Cursor = Cursors.WaitCursor
            Bind_HS_DataSource()
            dgvHarmonizedStandards.DataSource = HarmonizedStandards_BindingSource
            Return Me.ShowDialog
        Catch ex As Exception
            BugsController.ShowNotification(ex)
            Return DialogResult.Abort
        End Try
    End Function

    Public Sub UpdateFavoriteHs()

        ' Cleared first so reopening the dialog does not add the saved favourites twice.
        doc.WorkingDataSet.HS_Favorites.Clear()

        If My.Settings.DOC_HS_Favorites Is Nothing = False Then
            For Each favoriteId In My.Settings.DOC_HS_Favorites
                Dim hs As ZalviTo.Lib.DocumentModel.HS_FavoritesRow = doc.WorkingDataSet.HS_Favorites.NewHS_FavoritesRow
                hs.HSId = favoriteId
                doc.WorkingDataSet.HS_Favorites.AddHS_FavoritesRow(hs)
            Next
        End If

    End Sub

    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
        GetTableFlags()
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub tbxSearch_TextChanged(sender As Object, e As EventArgs) Handles tbxSearch.TextChanged
        ' Events can fire during InitializeComponent, before the timer exists.
        If myTimer Is Nothing Then
            Return
        End If
        RequireRefreshTable()
    End Sub

    Private Sub ckbHsFavorites_CheckStateChanged(sender As Object, e As EventArgs) Handles ckbHsFavorites.CheckStateChanged

        If myTimer Is Nothing Then
            Return
        End If
        RequireRefreshTable()

    End Sub

    Private Sub myTimer_Elapsed(sender As Object, e As EventArgs) Handles myTimer.Elapsed
        myTimer.Enabled = False
        RefreshTable()
    End Sub

    Private Sub dgvHarmonizedStandards_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvHarmonizedStandards.DataBindingComplete

        ' The raw date is hidden; SetTableFlags shows it as an icon and tooltip.
        HSEndValidityDateTime.Visible = False
        SetTableFlags()

        labNumeroNorme.Text = String.Format(MyDict.GetString("ItemsInList"), dgvHarmonizedStandards.RowCount)
        Me.Cursor = Cursors.[Default]
        dgvHarmonizedStandards.ClearSelection()

    End Sub

    ''' <summary>
    ''' Only rows currently in the grid are read, so standards hidden by the filter keep their
    ''' entries. A ticked row replaces its entry, remove then add so Add cannot throw on a duplicate
    ''' key. A null paragraph is stored as an empty string. An unticked row drops its entry.
    ''' </summary>
    Private Sub GetTableFlags()

        For Each row As DataGridViewRow In dgvHarmonizedStandards.Rows
            Dim strId As String = CType(row.Cells(HSId.Index).Value, String)

            If row.Cells(HS_Selected.Index).Value = True Then
                If hsIdList.ContainsKey(strId) Then
                    hsIdList.Remove(strId)
                End If

                Dim strParagraph As String
                If row.Cells(HS_Paragraph.Index).Value Is DBNull.Value Then
                    strParagraph = String.Empty
                Else
                    strParagraph = CType(row.Cells(HS_Paragraph.Index).Value, String)
                End If

                hsIdList.Add(strId, strParagraph)
            Else
                If hsIdList.ContainsKey(strId) Then
                    hsIdList.Remove(strId)
                End If
            End If
        Next

    End Sub

    ''' <summary>
    ''' Inverse of GetTableFlags: ticks rows whose id is in hsIdList and restores their paragraph.
    ''' </summary>
    Private Sub SetTableFlags()

        For Each row As DataGridViewRow In dgvHarmonizedStandards.Rows
            Dim strId As String = CType(row.Cells(HSId.Index).Value, String)

            Dim bl As Boolean = hsIdList.ContainsKey(strId)
            row.Cells(HS_Selected.Index).Value = bl
            If bl = True Then
                Dim strParagraph As String = hsIdList(strId)
                row.Cells(HS_Paragraph.Index).Value = strParagraph
            End If

            If Not IsDBNull(row.Cells(HSEndValidityDateTime.Index).Value) Then
                ' A past end date shows the red icon and a future one shows the orange icon. The
                ' tooltip holds the date and, if present, the replacing norm on a second line.
                If Now > row.Cells(HSEndValidityDateTime.Index).Value Then
                    row.Cells(HSEndValidity.Index).Value = My.Resources.NO_Rosso
                Else
                    row.Cells(HSEndValidity.Index).Value = My.Resources.OK_Arancio
                End If
                row.Cells(HSEndValidity.Index).ToolTipText = CType(row.Cells(HSEndValidityDateTime.Index).Value, String)
                If Not IsDBNull(row.Cells(HSReplacedNorm.Index).Value) Then
                    With row.Cells(HSEndValidity.Index)
                        .ToolTipText &= vbCrLf & row.Cells(HSReplacedNorm.Index).Value
                    End With

                End If
            End If

        Next

    End Sub

    ''' <summary>
    ''' Stop then Start restarts the 300 ms countdown. For example, keys at 0, 100 and 200 ms give a
    ''' single refresh at about 500 ms.
    ''' </summary>
    Private Sub RequireRefreshTable()
        myTimer.Enabled = True
        myTimer.Stop()
        myTimer.Start()
    End Sub

    Private Sub RefreshTable()
        ' A Timers.Timer without a SynchronizingObject raises Elapsed on a pool thread, so the
        ' grid work is marshalled to the UI thread.
        If InvokeRequired Then
            Dim d As New RefreshCallback(AddressOf RefreshTable)
            Invoke(d)
        Else
            Cursor = Cursors.WaitCursor
            ' Saves ticks before rebinding, which would otherwise lose them. Ticks saved here stay
            ' in hsIdList even if the dialog is then cancelled.
            GetTableFlags()
            Bind_HS_DataSource()
            HarmonizedStandards_BindingSource.Filter = GetDataTableView()
            ' Mono raises DataBindingComplete only on the first binding, so it is run here.
            If Type.GetType("Mono.Runtime") IsNot Nothing Then dgvHarmonizedStandards_DataBindingComplete(dgvHarmonizedStandards, Nothing)
        End If
    End Sub

    Private Sub Bind_HS_DataSource()

        If ckbHsFavorites.Checked = True Then
            HarmonizedStandards_BindingSource.DataSource = DocumentModel.HS_Favorites
        Else
            HarmonizedStandards_BindingSource.DataSource = DocumentModel.HarmonizedStandards
        End If


    End Sub

    ''' <summary>
    ''' Each space-separated word must appear in the id or title. For "EN 60" the result is ([HSId]
    ''' LIKE '%EN%' OR [HSTitle] LIKE '%EN%') AND (the same clause for 60). Empty text gives an
    ''' empty filter, which shows every row.
    ''' </summary>
    Private Function GetDataTableView() As String

        Dim rowFilter As New StringBuilder(1024)

        If String.IsNullOrEmpty(tbxSearch.Text) = False Then
            Dim searchStrings() As String = tbxSearch.Text.Split(" "c)
            For Each searchString In searchStrings
                If String.IsNullOrEmpty(searchString) = False Then
                    If rowFilter.Length > 0 Then
                        rowFilter.Append(" AND ")
                    End If
                    rowFilter.Append(String.Format("([HSId] LIKE '%{0}%' OR [HSTitle] LIKE '%{0}%')", EscapeLikeValue(searchString)))
                End If
            Next
        End If

        Return rowFilter.ToString
    End Function

    ''' <summary>
    ''' Wraps LIKE wildcards and brackets in brackets so they match literally, and doubles quotes so
    ''' they cannot end the string literal. For example, 50% becomes 50[%].
    ''' </summary>
    Private Function EscapeLikeValue(value As String) As String
        Dim escaped As New StringBuilder(value.Length)
        For Each c As Char In value
            Select Case c
                Case "*"c, "%"c, "["c, "]"c
                    escaped.Append("[").Append(c).Append("]")
                Case "'"c
                    escaped.Append("''")
                Case Else
                    escaped.Append(c)
            End Select
        Next
        Return escaped.ToString
    End Function

End Class
