' Shows the requirements of one HsNorm as a tree with status icons, and lets the user set each
' requirement's status and comment and link RRS and CPM rows to it. Setup binds the Vm3_Document
' and the norm, rebuilds the tree from the visible parts, and indexes every node by UID in
' _srNodesList. Selecting a node sets _currentSr, which drives the grid filters, the description,
' the comment box and the status controls. Status edits go through StatoSr_ImpostaValore and then
' repaint icons up the parent chain, while EditingEnabled keeps handlers quiet during programmatic
' updates. Option Compare Text makes string = comparisons here case-insensitive, such as SR_UidRef
' = UID, but the Dictionary lookups stay case-sensitive.
Option Compare Text

Imports NHunspell
Imports ZalviTo.Lib
Imports ZalviTo.NHunspellControls


Public Class NormSrList

#Region "Properties"
    ''' <summary>
    ''' Its ReloadSrList and RefreshSrStatus events drive RefreshSR_List and RefreshLayout.
    ''' </summary>
    Private WithEvents CurrentDoc As Vm3_Document
    Private WithEvents _CurrentNorm As HsNorm

    ''' <summary>
    ''' Maps each requirement UID to its tree node. It is rebuilt on every reload and stays Nothing
    ''' until the first one, which RefreshLayout checks for.
    ''' </summary>
    Private _srNodesList As Dictionary(Of String, TreeNode)
    ''' <summary>
    ''' The requirement shown in the detail panes, or Nothing when none is selected. Most handlers
    ''' check for Nothing first.
    ''' </summary>
    Private _currentSr As HsNormSr

    ''' <summary>
    ''' While False, the status, radio button and directive handlers ignore events, so control
    ''' values set by code are not written back into the model.
    ''' </summary>
    Private EditingEnabled As Boolean = False
#End Region

#Region "Form Initialization"
    ''' <summary>
    ''' Any exception during construction is passed to BugsController.ShowNotification instead of
    ''' being raised to the caller.
    ''' </summary>
    Public Sub New()

        Try
            ' Chiamata richiesta da Progettazione Windows Form.
            InitializeComponent()

            ' Aggiungere le immagini alle voci delle treeview resources
            LoadImagesInList()

            ' Attaches the shared spell-checker instance to the comment box. CheckAll later
            ' rechecks its text.
            Me.tbxCommento.SetCorrettoreOrtografico(CorrettoreOrtografico.GetInstance())
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The images are stored by position in the order they are added: 0–3, 4–7 and 8–11 for the
    ''' three groups. Reordering them changes which picture a given ImageIndex shows.
    ''' </summary>
    Public Sub LoadImagesInList()
        With Me.ImageListStato.Images
            ' Icone Sr Complied
            .Add(My.Resources.OK_Grigio)
            .Add(My.Resources.OK_Verde)
            .Add(My.Resources.OK_Arancio)
            .Add(My.Resources.OK_Rosso)
            ' Icone Sr Not Informed
            .Add(My.Resources.NI_Grigio)
            .Add(My.Resources.NI_Verde)
            .Add(My.Resources.NI_Arancio)
            .Add(My.Resources.NI_Rosso)
            ' Icone Sr Not Complied
            .Add(My.Resources.NO_Grigio)
            .Add(My.Resources.NO_Verde)
            .Add(My.Resources.NO_Arancio)
            .Add(My.Resources.NO_Rosso)
        End With
    End Sub

    ''' <summary>
    ''' Must run before the other members. GetNormUID and the tree-building code dereference
    ''' _CurrentNorm, and the grids need the binding sources set.
    ''' </summary>
    Public Sub Setup(ByRef doc As Vm3_Document, ByVal hsNorm As HsNorm)
        Me.EditingEnabled = False

        Me.CurrentDoc = doc
        _CurrentNorm = hsNorm

        ' Any previously assigned data set is disposed before the new document's WorkingDataSet
        ' takes its place.
        If DocumentModel IsNot Nothing Then
            DocumentModel.Dispose()
        End If

        Me.DocumentModel = doc.WorkingDataSet

        Me.RRS_SR_BindingSource.DataSource = doc.WorkingDataSet.RRS_SR
        Me.CPM_SR_BindingSource.DataSource = doc.WorkingDataSet.CPM_SR

        ' RefreshSR_List already ends in RefreshView_SrStatus, which sets EditingEnabled back to
        ' True once the controls show the cleared state.
        RefreshSR_List()
        _currentSr = Nothing
        RefreshView_EsrDetails()

        ' Abilitazione Editing
        Me.Enabled = _CurrentNorm.IsAuthorized()
    End Sub

    Public Function GetNormUID() As String
        Return _CurrentNorm.UID
    End Function

    ''' <summary>
    ''' Runs on Setup and on each ReloadSrList event. The old TreeNode objects are discarded, so a
    ''' selection held from before the reload would point at a node that is gone.
    ''' </summary>
    Private Sub RefreshSR_List() Handles CurrentDoc.ReloadSrList
        CaricaElencoVociInResTreeView()
        ' The reload forgets the current requirement (Mono's cleared tree keeps its selected node).
        trvEsrList.SelectedNode = Nothing
        _currentSr = Nothing
        RefreshView_EsrDetails()
    End Sub

    Private Sub cmbDirective_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)
        If Not Me.EditingEnabled Then Exit Sub
        CaricaElencoVociInResTreeView()
    End Sub
#End Region

#Region "trvEsrList"

    ''' <summary>
    ''' Rebuilds both the tree and _srNodesList from the norm's visible parts. A part with Visible
    ''' False adds no nodes and no dictionary entries.
    ''' </summary>
    Private Sub CaricaElencoVociInResTreeView()
        _srNodesList = New Dictionary(Of String, TreeNode)

        trvEsrList.Nodes.Clear()
        For Each part As HsNormPart In _CurrentNorm.Status.Parts
            If part.Visible Then
                AddTrvNodesRecursive(trvEsrList.Nodes, part.RootSr)
            End If
        Next

        Me.trvEsrList.ExpandAll()
        ' Scrolls the view back to the first root node after ExpandAll.
        If Me.trvEsrList.Nodes.Count > 0 Then Me.trvEsrList.TopNode = trvEsrList.Nodes(0)
    End Sub

    ''' <summary>
    ''' Walks the tree depth-first in pre-order, so a parent's node exists before its children are
    ''' added under node.Nodes. A UID that appears twice makes Dictionary.Add throw.
    ''' </summary>
    Private Sub AddTrvNodesRecursive(ByVal trvNodes As TreeNodeCollection, ByVal sr As HsNormSr)
        Dim node As New TreeNode
        node.Name = sr.UID
        node.Text = sr.Title
        node.Tag = sr

        trvNodes.Add(node)

        _srNodesList.Add(sr.UID, node)
        ' The icon is not propagated upward here, because every node gets its own call as it is
        ' created.
        UpdateEsrStatusIcon(node, False)

        For Each subSr As HsNormSr In sr.Nodes
            AddTrvNodesRecursive(node.Nodes, subSr)
        Next
    End Sub

    ''' <summary>
    ''' Repaints every node's icon and resynchronises _currentSr with the tree's selection before
    ''' refreshing the detail panes. It does nothing until the tree has been built once.
    ''' </summary>
    Public Sub RefreshLayout() Handles CurrentDoc.RefreshSrStatus
        If _srNodesList Is Nothing Then Exit Sub

        Me.RRSIdRef.Visible = False
        Me.CPMIdRef.Visible = False
        ' Every node is visited, so non-recursive updates are enough.
        For Each node As TreeNode In _srNodesList.Values
            UpdateEsrStatusIcon(node, False)
        Next

        If IsNothing(Me.trvEsrList.SelectedNode) Then
            _currentSr = Nothing
        Else
            Me._currentSr = CType(Me.trvEsrList.SelectedNode.Tag, HsNormSr)
        End If

        RefreshView_EsrDetails()
    End Sub

    ''' <summary>
    ''' Takes the image index from the requirement's status and uses it for both the normal and the
    ''' selected state, so selecting a node does not change its icon. With recursive True it repeats
    ''' for each ancestor up to the root.
    ''' </summary>
    Private Sub UpdateEsrStatusIcon(ByRef node As TreeNode, ByVal recursive As Boolean)
        If node Is Nothing Then Exit Sub
        Dim sr As HsNormSr = CType(node.Tag, HsNormSr)
        node.ImageIndex = sr.Status.GetSrStatusIcon()
        node.SelectedImageIndex = node.ImageIndex
        If recursive Then
            ' Ricorsivo verso l'alto
            If node.Parent IsNot Nothing Then
                UpdateEsrStatusIcon(node.Parent, recursive)
            End If
        End If
    End Sub

#End Region

#Region "View Display"
    ''' <summary>
    ''' Fills the detail panes from _currentSr. Setting tbxCommento.Text fires TextChanged, but that
    ''' text equals Status.Comment, so the Xor in the handler is False and no status is recomputed.
    ''' </summary>
    Private Sub RefreshView_EsrDetails()
        If _currentSr Is Nothing Then
            ' With no requirement selected, the filter keeps only rows whose SR_UidRef is empty.
            Me.RRS_SR_BindingSource.Filter = "SR_UidRef = ''"
            Me.CPM_SR_BindingSource.Filter = "SR_UidRef = ''"
            tbxSrDescr.Text = ""
            tbxCommento.Enabled = False
            tbxCommento.Text = String.Empty
        Else
            ' Single quotes are doubled for the filter syntax: a UID a'b becomes SR_UidRef =
            ' 'a''b'.
            Me.RRS_SR_BindingSource.Filter = "SR_UidRef = '" & Replace(_currentSr.UID, "'", "''") & "'"
            Me.CPM_SR_BindingSource.Filter = "SR_UidRef = '" & Replace(_currentSr.UID, "'", "''") & "'"
            tbxSrDescr.Text = _currentSr.Content
            tbxCommento.Enabled = True
            tbxCommento.Text = _currentSr.Status.Comment
        End If

        tbxCommento.CheckAll()
        RefreshView_SrStatus()
    End Sub

    Private Sub UpdateSr()
        RefreshView_EsrDetails()
        UpdateEsrStatusIcon(_srNodesList.Item(_currentSr.UID), True)
    End Sub

    ''' <summary>
    ''' Writes the status from the UI: the forced value chosen by the radio buttons when Force is
    ''' checked, otherwise the calculated one. It needs _currentSr to be set.
    ''' </summary>
    Private Sub StatoSr_ImpostaValore()
        If ckbStatusForce.Checked Then
            StatoSr_ImpostaValore_Forzato()
        Else
            StatoSr_ImpostaValore_Calcolato()
        End If
    End Sub

    Private Sub StatoSr_ImpostaValore_NonPertinente()
        _currentSr.Status.SetForced(HsNormSrStatus.SrStatusValue.IRRELEVANT)
        UpdateEsrStatusIcon(_srNodesList.Item(_currentSr.UID), True)
    End Sub

    Private Sub StatoSr_ImpostaValore_Calcolato()
        _currentSr.Status.SetCalculated()
        UpdateEsrStatusIcon(_srNodesList.Item(_currentSr.UID), True)
    End Sub

    ''' <summary>
    ''' If no radio button is checked, the status falls back to calculated rather than forced.
    ''' </summary>
    Private Sub StatoSr_ImpostaValore_Forzato()
        If rbtComplied.Checked Then
            _currentSr.Status.SetForced(HsNormSrStatus.SrStatusValue.COMPLIED)
        ElseIf rbtCommented.Checked Then
            _currentSr.Status.SetForced(HsNormSrStatus.SrStatusValue.COMMENTED)
        ElseIf rbtIncomplete.Checked Then
            _currentSr.Status.SetForced(HsNormSrStatus.SrStatusValue.INCOMPLETE)
        ElseIf rbtNotComplied.Checked Then
            _currentSr.Status.SetForced(HsNormSrStatus.SrStatusValue.NOT_COMPLIED)
        ElseIf rbtIrrelevant.Checked Then
            _currentSr.Status.SetForced(HsNormSrStatus.SrStatusValue.IRRELEVANT)
        Else
            _currentSr.Status.SetCalculated()
        End If
        UpdateEsrStatusIcon(_srNodesList.Item(_currentSr.UID), True)
    End Sub
#End Region

#Region "View Display: STATUS"
    ''' <summary>
    ''' The panels highlight the effective value from GetStatusValue. The radio buttons show the
    ''' stored forced ID when forced, and the effective value otherwise.
    ''' </summary>
    Private Sub RefreshView_SrStatus()
        ' Toglie l'update dell'interfaccia per i radioButton così gli 
        ' endEdit js non vengono triggerati da un click di sistema.
        EditingEnabled = False

        If _currentSr Is Nothing Then
            ckbStatusForce.Enabled = False
            tabPanEsrStatus.Enabled = False

            ckbStatusForce.CheckState = CheckState.Unchecked

            StatoRs_VisualizzaPanels(HsNormSrStatus.SrStatusValue.UNDEFINED)
            StatoSr_VisualizzaRadioButtons(HsNormSrStatus.SrStatusValue.UNDEFINED)
        Else
            ckbStatusForce.Enabled = True
            tabPanEsrStatus.Enabled = True

            Dim stato As HsNormSrStatus.SrStatusValue = _currentSr.GetStatusValue(True)
            StatoRs_VisualizzaPanels(stato)

            If _currentSr.Status.Forced Then
                tabPanEsrStatus.Enabled = True
                ckbStatusForce.CheckState = CheckState.Checked
                StatoSr_VisualizzaRadioButtons(_currentSr.Status.ID)
            Else
                tabPanEsrStatus.Enabled = False
                ckbStatusForce.CheckState = CheckState.Unchecked
                StatoSr_VisualizzaRadioButtons(stato)
            End If
        End If

        ' Ripristibo l'update dell'interfaccia
        EditingEnabled = True
    End Sub

    ''' <summary>
    ''' Resets all five panels to Khaki and then highlights the one matching value. UNDEFINED or any
    ''' other value leaves none highlighted.
    ''' </summary>
    Private Sub StatoRs_VisualizzaPanels(ByVal value As HsNormSrStatus.SrStatusValue)
        panComplied.BackColor = Color.Khaki
        panCommented.BackColor = Color.Khaki
        panIncomplete.BackColor = Color.Khaki
        panNotComplied.BackColor = Color.Khaki
        panIrrelevant.BackColor = Color.Khaki

        Select Case value
            Case HsNormSrStatus.SrStatusValue.COMPLIED
                panComplied.BackColor = Color.DarkSeaGreen
            Case HsNormSrStatus.SrStatusValue.COMMENTED
                panCommented.BackColor = Color.DarkSeaGreen
            Case HsNormSrStatus.SrStatusValue.INCOMPLETE
                panIncomplete.BackColor = Color.DarkSeaGreen
            Case HsNormSrStatus.SrStatusValue.NOT_COMPLIED
                panNotComplied.BackColor = Color.DarkSeaGreen
            Case HsNormSrStatus.SrStatusValue.IRRELEVANT
                panIrrelevant.BackColor = Color.DarkSeaGreen
            Case Else
                ' Do nothing
        End Select
    End Sub

    ''' <summary>
    ''' Each button is set from its own comparison, so UNDEFINED leaves all five unchecked.
    ''' </summary>
    Private Sub StatoSr_VisualizzaRadioButtons(ByVal value As HsNormSrStatus.SrStatusValue)
        rbtComplied.Checked = (value = HsNormSrStatus.SrStatusValue.COMPLIED)
        rbtCommented.Checked = (value = HsNormSrStatus.SrStatusValue.COMMENTED)
        rbtIncomplete.Checked = (value = HsNormSrStatus.SrStatusValue.INCOMPLETE)

        rbtNotComplied.Checked = (value = HsNormSrStatus.SrStatusValue.NOT_COMPLIED)
        rbtIrrelevant.Checked = (value = HsNormSrStatus.SrStatusValue.IRRELEVANT)
    End Sub
#End Region

#Region "RRS"
    ''' <summary>
    ''' Adds an empty row that points at the current requirement through RRS_HZ_IdRef only while the
    ''' editor is open. On OK that pointer is cleared and a RRS_SR row links the two instead. On
    ''' cancel the new row is removed again.
    ''' </summary>
    Private Sub CreateAndEditNewRRS()
        Dim rrsRow As DocumentModel.ReductionRiskSolutionsRow = CurrentDoc.WorkingDataSet.ReductionRiskSolutions.NewReductionRiskSolutionsRow
        rrsRow.RRS_HZ_IdRef = _currentSr.UID
        rrsRow.RRS_Description = ""
        CurrentDoc.WorkingDataSet.ReductionRiskSolutions.AddReductionRiskSolutionsRow(rrsRow)

        If RRS_Editor.OpenDialog(RRS_Editor.RrsLinkMode.RrsToSr, CurrentDoc, rrsRow) = Windows.Forms.DialogResult.OK Then
            rrsRow.SetRRS_HZ_IdRefNull()

            Dim rrsRow_SR As DocumentModel.RRS_SRRow = CurrentDoc.WorkingDataSet.RRS_SR.NewRRS_SRRow
            ' Uses the RRS_Id the row holds after it has been added to the table.
            rrsRow_SR.RRS_IdRef = rrsRow.RRS_Id
            rrsRow_SR.SR_UidRef = _currentSr.UID
            CurrentDoc.WorkingDataSet.RRS_SR.AddRRS_SRRow(rrsRow_SR)

            ' Linking can change the calculated status, so the status is rewritten and all icons
            ' repainted.
            StatoSr_ImpostaValore()
            RefreshLayout()
        Else
            CurrentDoc.WorkingDataSet.ReductionRiskSolutions.RemoveReductionRiskSolutionsRow(rrsRow)
        End If
    End Sub

    Private Sub btnRRSNew_Click(sender As System.Object, e As System.EventArgs) Handles btnRRSNew.Click
        If _currentSr Is Nothing Then Exit Sub
        CreateAndEditNewRRS()
    End Sub

    ''' <summary>
    ''' Reads the id from the RRSIdRef column of the row holding the first selected cell. If no
    ''' ReductionRiskSolutions row matches that id, the user is warned and a new one is created
    ''' instead.
    ''' </summary>
    Private Sub dgvElencoRRS_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvElencoRRS.CellDoubleClick
        If dgvElencoRRS.SelectedCells.Count > 0 Then
            Dim selectedRow As Integer = dgvElencoRRS.SelectedCells(0).RowIndex
            Dim rrsRowId As Integer = DirectCast(dgvElencoRRS(Me.RRSIdRef.Index, selectedRow).Value, Integer)
            Dim rrsRow As DocumentModel.ReductionRiskSolutionsRow = CurrentDoc.WorkingDataSet.ReductionRiskSolutions.FindByRRS_Id(rrsRowId)
            If rrsRow Is Nothing Then
                MessageBox.Show(MyDict.GetString("ErrorNewInsert"), MyDict.WARNING(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CreateAndEditNewRRS()
            Else
                ' As in CreateAndEditNewRRS, the requirement link is set only for the time the
                ' editor is open and is cleared whatever the result.
                rrsRow.RRS_HZ_IdRef = _currentSr.UID
                If RRS_Editor.OpenDialog(RRS_Editor.RrsLinkMode.RrsToSr, CurrentDoc, rrsRow) = Windows.Forms.DialogResult.OK Then
                    dgvElencoRRS.Refresh()
                    StatoSr_ImpostaValore()
                    RefreshLayout()
                End If
                rrsRow.SetRRS_HZ_IdRefNull()
            End If
        Else
            MessageBox.Show(MyDict.GetString("NoRowSelected"), MyDict.WARNING(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Passes the ids of every RRS currently shown, which are the ones linked to this requirement
    ''' through the grid filter. After OK the same list is read back as the complete new set of
    ''' links.
    ''' </summary>
    Private Sub btnRrsLink_Click(sender As Object, e As EventArgs) Handles btnRrsLink.Click
        If _currentSr Is Nothing Then Exit Sub
        Dim selectedRrs As New List(Of Integer)
        Dim id As Integer
        For Each row As DataGridViewRow In dgvElencoRRS.Rows
            id = DirectCast(row.Cells(Me.RRSIdRef.Index).Value, Integer)
            selectedRrs.Add(id)
        Next

        If RRS_Selector.OpenDialog(CurrentDoc, selectedRrs) = Windows.Forms.DialogResult.OK Then
            ' Cancella tutti gli RRS_SR associati alla SR corrente.
            Dim rowListToDel As New List(Of DocumentModel.RRS_SRRow)
            ' Rows are collected first and removed afterwards, because removing rows while
            ' enumerating the table would break the enumeration.
            For Each row As DocumentModel.RRS_SRRow In CurrentDoc.WorkingDataSet.RRS_SR
                If row.SR_UidRef = _currentSr.UID Then
                    rowListToDel.Add(row)
                End If
            Next
            For Each row As DocumentModel.RRS_SRRow In (rowListToDel)
                CurrentDoc.WorkingDataSet.RRS_SR.RemoveRRS_SRRow(row)
            Next
            ' Aggiunge nuove righe.
            Dim rrsRow_SR As DocumentModel.RRS_SRRow
            ' Example: links 3 and 5 exist and the list comes back as 5 and 7. Rows 3 and 5 are
            ' deleted above, and rows 5 and 7 are added here.
            For Each rrsId As Integer In (selectedRrs)
                rrsRow_SR = CurrentDoc.WorkingDataSet.RRS_SR.NewRRS_SRRow
                rrsRow_SR.SR_UidRef = _currentSr.UID
                rrsRow_SR.RRS_IdRef = rrsId
                CurrentDoc.WorkingDataSet.RRS_SR.AddRRS_SRRow(rrsRow_SR)
            Next
            StatoSr_ImpostaValore()
        End If
    End Sub

    ''' <summary>
    ''' Uses the row holding the first selected cell. Nothing happens when no cell is selected.
    ''' </summary>
    Private Sub btnRRSRemove_Click(sender As System.Object, e As System.EventArgs) Handles btnRRSRemove.Click
        If dgvElencoRRS.SelectedCells.Count > 0 Then
            Dim selectedRow As Integer = dgvElencoRRS.SelectedCells(0).RowIndex
            Dim rrsRowId As Integer = DirectCast(dgvElencoRRS(Me.RRSIdRef.Index, selectedRow).Value, Integer)
            CurrentDoc.CheckAndRemoveRSS(rrsRowId)
            StatoSr_ImpostaValore()
        End If
    End Sub
#End Region

#Region "CPM"
    ''' <summary>
    ''' Same flow as CreateAndEditNewRRS, using CPM_HZ_IdRef and a CPM_SR link row.
    ''' </summary>
    Private Sub CreateAndEditNewCPM()
        Dim cpmRow As DocumentModel.ComplementaryProtectiveMeasuresRow = CurrentDoc.WorkingDataSet.ComplementaryProtectiveMeasures.NewComplementaryProtectiveMeasuresRow
        cpmRow.CPM_HZ_IdRef = _currentSr.UID
        cpmRow.CPM_Description = ""
        CurrentDoc.WorkingDataSet.ComplementaryProtectiveMeasures.AddComplementaryProtectiveMeasuresRow(cpmRow)

        If CPM_Editor.OpenDialog(CPM_Editor.CpmLinkMode.CpmToSr, CurrentDoc, cpmRow) = Windows.Forms.DialogResult.OK Then
            cpmRow.SetCPM_HZ_IdRefNull()

            Dim cpmRow_SR As DocumentModel.CPM_SRRow = CurrentDoc.WorkingDataSet.CPM_SR.NewCPM_SRRow
            cpmRow_SR.CPM_IdRef = cpmRow.CPM_Id
            cpmRow_SR.SR_UidRef = _currentSr.UID
            CurrentDoc.WorkingDataSet.CPM_SR.AddCPM_SRRow(cpmRow_SR)

            StatoSr_ImpostaValore()
            RefreshLayout()
        Else
            CurrentDoc.WorkingDataSet.ComplementaryProtectiveMeasures.RemoveComplementaryProtectiveMeasuresRow(cpmRow)
        End If
    End Sub

    Private Sub btnCPMNew_Click(sender As System.Object, e As System.EventArgs) Handles btnCPMNew.Click
        If _currentSr Is Nothing Then Exit Sub
        CreateAndEditNewCPM()
    End Sub

    ''' <summary>
    ''' Same flow as the RRS double-click, but the id is converted with CInt instead of DirectCast.
    ''' </summary>
    Private Sub dgvElencoCPM_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvElencoCPM.CellDoubleClick
        If dgvElencoCPM.SelectedCells.Count > 0 Then
            Dim selectedRow As Integer = dgvElencoCPM.SelectedCells(0).RowIndex
            Dim cpmRowId As Integer = CInt(dgvElencoCPM(Me.CPMIdRef.Index, selectedRow).Value)
            Dim cpmRow As DocumentModel.ComplementaryProtectiveMeasuresRow = CurrentDoc.WorkingDataSet.ComplementaryProtectiveMeasures.FindByCPM_Id(cpmRowId)
            If cpmRow Is Nothing Then
                MessageBox.Show(MyDict.GetString("ErrorNewInsert"), MyDict.WARNING(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CreateAndEditNewCPM()
            Else
                cpmRow.CPM_HZ_IdRef = _currentSr.UID
                If CPM_Editor.OpenDialog(CPM_Editor.CpmLinkMode.CpmToSr, CurrentDoc, cpmRow) = Windows.Forms.DialogResult.OK Then
                    dgvElencoCPM.Refresh()
                    StatoSr_ImpostaValore()
                    RefreshLayout()
                End If
                cpmRow.SetCPM_HZ_IdRefNull()
            End If
        Else
            MessageBox.Show(MyDict.GetString("NoRowSelected"), MyDict.WARNING(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Same replace-all flow as btnRrsLink_Click, applied to CPM_SR.
    ''' </summary>
    Private Sub btnCpmLink_Click(sender As Object, e As EventArgs) Handles btnCpmLink.Click
        If _currentSr Is Nothing Then Exit Sub
        Dim selectedCpm As New List(Of Integer)
        Dim id As Integer
        For Each row As DataGridViewRow In dgvElencoCPM.Rows
            id = DirectCast(row.Cells(Me.CPMIdRef.Index).Value, Integer)
            selectedCpm.Add(id)
        Next

        If CPM_Selector.OpenDialog(CurrentDoc, selectedCpm) = Windows.Forms.DialogResult.OK Then
            ' Cancella tutti gli CPM_SR associati alla SR corrente.
            Dim rowListToDel As New List(Of DocumentModel.CPM_SRRow)
            For Each row As DocumentModel.CPM_SRRow In CurrentDoc.WorkingDataSet.CPM_SR
                If row.SR_UidRef = _currentSr.UID Then
                    rowListToDel.Add(row)
                End If
            Next
            For Each row As DocumentModel.CPM_SRRow In (rowListToDel)
                CurrentDoc.WorkingDataSet.CPM_SR.RemoveCPM_SRRow(row)
            Next
            ' Aggiunge nuove righe.
            Dim cpmRow_SR As DocumentModel.CPM_SRRow
            For Each rrsId As Integer In (selectedCpm)
                cpmRow_SR = CurrentDoc.WorkingDataSet.CPM_SR.NewCPM_SRRow
                cpmRow_SR.SR_UidRef = _currentSr.UID
                cpmRow_SR.CPM_IdRef = rrsId
                CurrentDoc.WorkingDataSet.CPM_SR.AddCPM_SRRow(cpmRow_SR)
            Next
            StatoSr_ImpostaValore()
        End If
    End Sub

    ''' <summary>
    ''' Hands the selected id to the document's CheckAndRemoveCPM and then rewrites the current
    ''' requirement's status.
    ''' </summary>
    Private Sub btnCPMRemove_Click(sender As System.Object, e As System.EventArgs) Handles btnCPMRemove.Click
        If dgvElencoCPM.SelectedCells.Count > 0 Then
            Dim selectedRow As Integer = dgvElencoCPM.SelectedCells(0).RowIndex
            Dim rrsRowId As Integer = DirectCast(dgvElencoCPM(Me.RRSIdRef.Index, selectedRow).Value, Integer)
            CurrentDoc.CheckAndRemoveCPM(rrsRowId)
            StatoSr_ImpostaValore()
        End If
    End Sub
#End Region

#Region "Scorciatoie da tastiera e commenti"
    ''' <summary>
    ''' F2 toggles IRRELEVANT: if that radio button is checked, the status goes back to calculated,
    ''' otherwise IRRELEVANT is forced. The status controls are then redrawn to match.
    ''' </summary>
    Private Sub trvEsrList_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles trvEsrList.KeyDown
        If _currentSr Is Nothing Then Exit Sub
        If e.KeyCode = Keys.F2 Then
            If rbtIrrelevant.Checked Then
                StatoSr_ImpostaValore_Calcolato()
            Else
                StatoSr_ImpostaValore_NonPertinente()
            End If
            RefreshView_SrStatus()
        End If
    End Sub

    Private Sub tbxCommento_TextChanged(sender As System.Object, e As System.EventArgs) Handles tbxCommento.TextChanged
        ' The details emptied with no requirement selected clear the box, as in EsrList.
        If _currentSr Is Nothing Then Exit Sub
        ' Recalculation is needed only when the comment moves between empty and non-empty. For
        ' example, "" to "a" triggers it, but "a" to "ab" does not.
        Dim importaToCalc As Boolean = (String.IsNullOrEmpty(tbxCommento.Text) Xor String.IsNullOrEmpty(_currentSr.Status.Comment))
        _currentSr.Status.Comment = tbxCommento.Text

        If importaToCalc Then
            StatoSr_ImpostaValore()
            ' The parent chain's stored status values are updated before the ancestor icons are
            ' repainted from them.
            If _currentSr.HasParent Then _currentSr.UpdateStatusValueUp()
            UpdateEsrStatusIcon(_srNodesList.Item(_currentSr.UID), True)
        End If
    End Sub
#End Region

#Region "Click changes"
    ''' <summary>
    ''' Only the detail panes change here. Icons are left as they are.
    ''' </summary>
    Private Sub trvEsrList_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles trvEsrList.AfterSelect
        _currentSr = CType(e.Node.Tag, HsNormSr)
        RefreshView_EsrDetails()
    End Sub

    Private Sub rbtEsrStatus_CheckedChanged(sender As Object, e As EventArgs) Handles rbtComplied.CheckedChanged, rbtCommented.CheckedChanged, rbtIncomplete.CheckedChanged, rbtNotComplied.CheckedChanged, rbtIrrelevant.CheckedChanged
        ' CheckedChanged fires both for the button being unchecked and for the one being checked.
        ' Acting only on the checked one writes the status once per click.
        If Not Me.EditingEnabled OrElse Not CType(sender, RadioButton).Checked Then Exit Sub
        StatoSr_ImpostaValore()
    End Sub

    ''' <summary>
    ''' Turning Force on forces whichever radio button currently shows the effective value. For
    ''' example, with INCOMPLETE shown, INCOMPLETE becomes forced.
    ''' </summary>
    Private Sub ckbStatusForce_CheckedChanged(sender As Object, e As EventArgs) Handles ckbStatusForce.CheckedChanged
        If Not Me.EditingEnabled Then Exit Sub
        If _currentSr Is Nothing Then Exit Sub
        tabPanEsrStatus.Enabled = ckbStatusForce.Checked
        StatoSr_ImpostaValore()
        ' EditingEnabled is still True here, so a radio button newly checked by this call runs
        ' rbtEsrStatus_CheckedChanged and writes the status again.
        StatoSr_VisualizzaRadioButtons(_currentSr.Status.ID)
    End Sub
#End Region


End Class
