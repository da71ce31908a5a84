' A modal editor shows the document's HS_Custom table in a grid and lets the user replace the
' listed standard ids, add the ones the document already uses, or store the list as favorites.
' OpenDialog must run first: it sets Doc and binds the grid, and the button handlers then rely on
' both. The handlers read ids from the grid rows and edit Doc.WorkingDataSet.HS_Custom directly,
' and the binding source passes those edits back to the grid. The window size is restored in the
' constructor and stored again on closing.
Imports ZalviTo.Lib

Public Class Declaration_HS_Editor

    Private Doc As Vm3_Document
    Private HsCustom As DocumentModel.HS_CustomDataTable

    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            Me.Size = My.Settings.RRS_CPM_Editor_Size
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Any failure while binding or showing is reported through BugsController and returns Abort,
    ''' so the caller can tell it apart from OK or Cancel.
    ''' </summary>
    Public Function OpenDialog(ByRef document As Vm3_Document) As DialogResult

        Try
            Doc = document

            SetupDataBindings()

            Return ShowDialog()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
            Return DialogResult.Abort
        End Try


    End Function

    ''' <summary>
    ''' This runs on every close, including cancel, so the last size is always kept.
    ''' </summary>
    Private Sub Me_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.RRS_CPM_Editor_Size = Me.Size
    End Sub


    Private Sub SetupDataBindings()
        ' DocumentModel has to be assigned before the binding source reads DocumentModel.HS_Custom
        ' from it.
        DocumentModel = Doc.WorkingDataSet
        HsCustom = Doc.WorkingDataSet.HS_Custom
        HS_Custom_BindingSource.DataSource = DocumentModel.HS_Custom
        dgvElencoNorme.DataSource = HS_Custom_BindingSource
    End Sub

    Private Sub btnSelectHarmonizedStandards_Click(sender As Object, e As EventArgs) Handles btnSelectHarmonizedStandards.Click
        'Creo lista delle norme attualmente visualizzate nell'elenco
        Dim HSIdList As New List(Of String)
        For Each row As DataGridViewRow In dgvElencoNorme.Rows
            Dim value As String = DirectCast(row.Cells(HSId.Index).Value, String)
            HSIdList.Add(value)
        Next

        ' After OK, HSIdList is treated as the wanted set. For example, if the table holds A and B
        ' and the list holds B and C, then A is removed, B keeps its row and flags, and C gets a
        ' new row.
        If Declaration_HS_Selector.OpenDialog(Doc, HSIdList) = Windows.Forms.DialogResult.OK Then
            'Creo liste "temporanee" in modo da effettuare le modifiche al dataset al di fuori del foreach
            Dim RowToRemove As New List(Of DocumentModel.HS_CustomRow)
            Dim HsIdtoNotDelete As New List(Of String)
            'Effettuo le modifiche del dataset

            'Le norme precedentemente sono state eliminate! devo aggiungerle alla lista delle norme da NON eliminare
            For Each row As DocumentModel.HS_CustomRow In Doc.WorkingDataSet.HS_Custom
                If HSIdList.Contains(row.HSId) Then
                    HsIdtoNotDelete.Add(row.HSId)
                Else
                    RowToRemove.Add(row)
                End If
            Next

            For Each row As DocumentModel.HS_CustomRow In RowToRemove
                Doc.WorkingDataSet.HS_Custom.RemoveHS_CustomRow(row)
            Next

            Dim newRow As DocumentModel.HS_CustomRow
            For Each id As String In HSIdList
                ' New rows start with HSShowInCE set to False, while rows that were kept leave
                ' that value as it was.
                If Not HsIdtoNotDelete.Contains(id) Then
                    newRow = Doc.WorkingDataSet.HS_Custom.NewHS_CustomRow()
                    newRow.HSId = id
                    newRow.HSShowInCE = False
                    Doc.WorkingDataSet.HS_Custom.AddHS_CustomRow(newRow)
                End If
            Next
        End If
    End Sub

    Private Sub btnIncludeHarmonizedStandards_Click(sender As Object, e As EventArgs) Handles btnIncludeHarmonizedStandards.Click
        'Creo lista delle norme attualmente visualizzate nell'elenco
        Dim HSIdList As New List(Of String)
        For Each row As DataGridViewRow In dgvElencoNorme.Rows
            Dim value As String = DirectCast(row.Cells(HSId.Index).Value, String)
            HSIdList.Add(value)
        Next

        'Creo lista delle norme usate nel documento
        Dim ListHsUsedInDoc As New List(Of String)
        For Each row As DocumentModel.HarmonizedStandardsRow In Doc.WorkingDataSet.HarmonizedStandards
            ' A standard counts as used when at least one CPM_HS or RRS_HS child row refers to it.
            If row.GetCPM_HSRows.Length + row.GetRRS_HSRows.Length > 0 Then
                ListHsUsedInDoc.Add(row.HSId)
            End If
        Next

        ' This step only adds rows and never removes any. Ids already in the grid are skipped, so
        ' clicking again adds no duplicates.
        For Each sid As String In ListHsUsedInDoc
            If Not HSIdList.Contains(sid) Then
                Dim newRow As DocumentModel.HS_CustomRow
                newRow = Doc.WorkingDataSet.HS_Custom.NewHS_CustomRow()
                newRow.HSId = sid
                newRow.HSShowInCE = False
                Doc.WorkingDataSet.HS_Custom.AddHS_CustomRow(newRow)
            End If
        Next

    End Sub

    ''' <summary>
    ''' The table was already changed by the handlers, so OK only sets the result and closes.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnSaveDefaults_Click(sender As Object, e As EventArgs) Handles btnSaveDefaults.Click
        If (My.Settings.DOC_HS_Favorites Is Nothing) Then
            My.Settings.DOC_HS_Favorites = New System.Collections.Specialized.StringCollection
        End If
        ' The favorites are replaced by the grid's current ids, not merged with the old ones.
        My.Settings.DOC_HS_Favorites.Clear()

        For Each row As DataGridViewRow In dgvElencoNorme.Rows
            Dim value As String = DirectCast(row.Cells(HSId.Index).Value, String)
            My.Settings.DOC_HS_Favorites.Add(value)
        Next
    End Sub
End Class
