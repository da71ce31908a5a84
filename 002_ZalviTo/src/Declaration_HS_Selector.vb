' Shows a modal dialog where the user ticks harmonized standards from the document's working
' dataset, editing the caller's list of standard IDs in place. OpenDialog binds the grid, and
' DataBindingComplete then restores the ticks from the list and sets the validity icons. Typing in
' the search box restarts a one-shot timer. When the timer fires, RefreshTable saves the current
' ticks into the list before applying a new filter, because rebinding rebuilds the rows from the
' list. OK saves the ticks once more, while Cancel skips that last save but keeps any ticks
' already saved during searches.
Option Compare Text

Imports System.Text

Public Class Declaration_HS_Selector

  Dim doc As Vm3_Document
  ''' <summary>
  ''' Caller-owned list of selected IDs; it is read and changed directly, so edits stay with the
  ''' caller.
  ''' </summary>
  Dim hsIdList As List(Of String)

  Public Sub New()
    Try
      ' Chiamata richiesta dalla finestra di progettazione.
      InitializeComponent()

      ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata di InitializeComponent().

      ' Called when timer is resetted 
      myTimer = New Timers.Timer(300)
      ' One-shot: the timer fires once per restart instead of repeating every 300 ms.
      myTimer.AutoReset = False
      myTimer.Enabled = False

    Catch ex As Exception
      BugsController.ShowNotification(ex)
    End Try
  End Sub

  Public Function OpenDialog(ByRef doc As Vm3_Document, hsIdList As List(Of String)) As DialogResult
    Try
      ' inizializa il doc
      Me.doc = doc
      Me.hsIdList = hsIdList

      tbxSearch.Text = String.Empty

      DocumentModel = Me.doc.WorkingDataSet
      Me.Cursor = Cursors.WaitCursor

      HarmonizedStandards_BindingSource.DataSource = DocumentModel.HarmonizedStandards
      dgvHarmonizedStandards.DataSource = HarmonizedStandards_BindingSource

      ' Blocks until OK or Cancel closes the form; the grid is bound before this call, so
      ' DataBindingComplete already runs with hsIdList set.
      Return Me.ShowDialog()

    Catch ex As Exception
      BugsController.ShowNotification(ex)
      ' Abort tells the caller that setup failed and the list was not edited.
      Return DialogResult.Abort
    End Try
  End Function

  '----------------------------------------------------------------------------
  ' GESTIONE EVENTI
  '----------------------------------------------------------------------------

  Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click
    GetTableFlags()

    DialogResult = DialogResult.OK
    Me.Close()
  End Sub

  Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
    DialogResult = DialogResult.Cancel
    Me.Close()
  End Sub

  Private Sub tbxSearch_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbxSearch.TextChanged
    RequireRefreshTable()
  End Sub

  Private WithEvents myTimer As Timers.Timer

  Private Sub myTimer_Elapsed(sender As Object, e As System.EventArgs) Handles myTimer.Elapsed
    ' The Elapsed event of this timer arrives on a worker thread, which is why RefreshTable
    ' marshals itself back to the UI thread.
    myTimer.Enabled = False
    RefreshTable()
  End Sub

  Public Delegate Sub RefreshCallback()

  Private Sub dgvHarmonizedStandards_DataBindingComplete(sender As Object, e As DataGridViewBindingCompleteEventArgs) Handles dgvHarmonizedStandards.DataBindingComplete
    HSEndValidityDateTime.Visible = False
    SetTableFlags()

    labNumeroNorme.Text = String.Format(MyDict.GetString("ItemsInList"), dgvHarmonizedStandards.RowCount)

    Me.Cursor = Cursors.Default
    dgvHarmonizedStandards.ClearSelection()
  End Sub

  '----------------------------------------------------------------------------
  ' REFRESH FUNCTIONS
  '----------------------------------------------------------------------------

  Private Sub GetTableFlags()
    Dim normId As String

    For Each row As DataGridViewRow In dgvHarmonizedStandards.Rows
      normId = row.Cells(HSId.Index).Value

      ' A ticked row whose ID is already in the list is not added again, so the list holds no
      ' duplicates from this dialog.
      If row.Cells(HS_Selected.Index).Value = True Then
        If Not hsIdList.Contains(normId) Then
          hsIdList.Add(normId)
        End If
      Else
        If hsIdList.Contains(normId) Then
          hsIdList.Remove(normId)
        End If
      End If
    Next
  End Sub

  Private Sub SetTableFlags()
    Dim checked As Boolean
    Dim normId As String

    For Each row As DataGridViewRow In dgvHarmonizedStandards.Rows
      normId = row.Cells(HSId.Index).Value
      ' Ticks come only from the list, so they survive the rows being rebuilt by each filter
      ' change.
      checked = hsIdList.Contains(normId)
      row.Cells(HS_Selected.Index).Value = checked

      ' Imposta le icone sulla validita' della norma
      If Not IsDBNull(row.Cells(HSEndValidityDateTime.Index).Value) Then
        ' Scaduto
        If Now > row.Cells(HSEndValidityDateTime.Index).Value Then
          row.Cells(HSEndValidity.Index).Value = My.Resources.NO_Rosso
        Else
          row.Cells(HSEndValidity.Index).Value = My.Resources.OK_Arancio
        End If
        row.Cells(HSEndValidity.Index).ToolTipText = row.Cells(HSEndValidityDateTime.Index).Value

        ' Imposta il tooltip anche della norma che sostituisce quella cessata
        If Not IsDBNull(row.Cells(HSReplacedNorm.Index).Value) Then
          ' The tooltip becomes the end date, then a new line, then the replacing standard.
          row.Cells(HSEndValidity.Index).ToolTipText &= vbCrLf & row.Cells(HSReplacedNorm.Index).Value
        End If
      End If
    Next
  End Sub

  Private Sub RequireRefreshTable()
    ' Inizia un rfresh della tabella partendo da un timer per dare all'utente la possibilita di finire di scrivere
    ' prima di eseguire la ricerca
    myTimer.Enabled = True
    ' Stop followed by Start resets the 300 ms countdown, so the search runs only after the user
    ' pauses typing.
    myTimer.Stop()
    myTimer.Start()
  End Sub

  Private Sub RefreshTable()
    If Me.InvokeRequired Then
      Dim d As New RefreshCallback(AddressOf RefreshTable)
      Me.Invoke(d)
    Else
      Me.Cursor = Cursors.WaitCursor

      ' Ticks are saved before the filter changes, or ticks on rows that are about to be hidden
      ' would be lost.
      GetTableFlags()
      HarmonizedStandards_BindingSource.Filter = GetDataRowFilter()
      ' Mono raises DataBindingComplete only on the first binding, so it is run here.
      If Type.GetType("Mono.Runtime") IsNot Nothing Then dgvHarmonizedStandards_DataBindingComplete(dgvHarmonizedStandards, Nothing)
    End If
  End Sub

  Private Function GetDataRowFilter() As String
    Dim filter As New StringBuilder(1024)
    Dim toSearchList As String()

    ' Imposta i filtri per i testi da cercare
    If Not String.IsNullOrEmpty(tbxSearch.Text) Then
      ' Consecutive spaces give empty words, which are skipped below. For example, "EN  60204"
      ' becomes two terms joined by AND, and each must match either the ID or the title. Empty
      ' text gives an empty filter, which shows all rows.
      toSearchList = tbxSearch.Text.Split(" "c)
      For Each toSearch As String In toSearchList
        If Not String.IsNullOrEmpty(toSearch) Then
          If filter.Length > 0 Then
            filter.Append(" AND ")
          End If
          filter.Append(String.Format("([HSId] LIKE '%{0}%' OR [HSTitle] LIKE '%{0}%')", EscapeLikeValue(toSearch)))
        End If
      Next
    End If

    Return filter.ToString
  End Function

  ''' <summary>
  ''' Wraps LIKE wildcards and brackets in brackets and doubles quotes. For example, "50%" becomes
  ''' "50[%]" and "O'B" becomes "O''B", so typed characters match literally.
  ''' </summary>
  Private Function EscapeLikeValue(value As String) As String
    Dim escaped As New StringBuilder(value.Length)

    For Each c As Char In value
      Select Case c
        Case "["c, "]"c, "%"c, "*"c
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
