''' <summary>
''' Drives an editing panel that shows the ESR items (CeDirectiveEhsr) of the document's visible
''' directives in a tree and lets the user set each item's status, comment and linked RRS and CPM
''' rows. Setup binds the panel to a Vm3_Document and fills the directive combo. It then builds the
''' tree for the selected directive, with EsrNodesList mapping each ESR ID to its node; the
''' document's ReloadEsrList and RefreshEsrStatus events re-run these steps. Selecting a node sets
''' CurrentEsr, which the other handlers read: RefreshView_EsrDetails filters both link grids to it,
''' and RefreshView_EsrStatus copies its status into the check box, radio buttons and panels.
''' EditingEnabled is False while controls are filled from data, so their change events don't write
''' values back; user changes go through StatoRES_ImpostaValore, after which the node and its
''' ancestors are repainted.
''' </summary>
Public Class EsrList

#Region "VARIABILI LOCALI"

    ''' <summary>
    ''' Source of the directives, the tree and the working dataset; declared WithEvents so its
    ''' ReloadEsrList and RefreshEsrStatus events reach RefreshEHSR_List and RefreshLayout.
    ''' </summary>
    Private WithEvents CurrentDoc As Vm3_Document
    ''' <summary>
    ''' Rebuilt on every tree load, so it holds only nodes of visible parts; a lookup by an ID that
    ''' is not in the tree raises KeyNotFoundException.
    ''' </summary>
    Private EsrNodesList As Generic.Dictionary(Of Integer, TreeNode)
    ''' <summary>
    ''' The ESR of the selected node, or Nothing; many handlers exit early, or show an empty view,
    ''' when it is Nothing.
    ''' </summary>
    Private CurrentEsr As CeDirectiveEhsr
    ''' <summary>
    ''' Guards the combo, radio and check box change handlers so that values set from code are not
    ''' taken as user edits.
    ''' </summary>
    Private EditingEnabled As Boolean = False

#End Region

#Region "SETUP/INITZ"

    ''' <summary>
    ''' Errors raised during construction are reported through BugsController and not rethrown, so
    ''' the control is still created.
    ''' </summary>
    Public Sub New()
        Try
            ' La chiamata è richiesta da Progettazione Windows Form.
            InitializeComponent()
            ' Must follow InitializeComponent, which creates ImageListStato.
            LoadImagesInList()

            'IMPOSTA IL CORRETTORE ORTOGRAFICO ----
            tbxCommento.SetCorrettoreOrtografico(NHunspellControls.CorrettoreOrtografico.GetInstance)
            '--------------------------------------

            ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The order of the Add calls fixes the image indices 0 to 11 noted beside them, in three
    ''' groups of four colours. GetEsrStatusIcon's result is used directly as an index into this
    ''' list, so inserting or reordering images changes which icon each status shows.
    ''' </summary>
    Public Sub LoadImagesInList()
        With ImageListStato.Images
            .Add(My.Resources.OK_Grigio) ' 0
            .Add(My.Resources.OK_Verde) ' 1
            .Add(My.Resources.OK_Arancio) ' 2
            .Add(My.Resources.OK_Rosso) ' 3

            .Add(My.Resources.NI_Grigio) ' 4
            .Add(My.Resources.NI_Verde) ' 5
            .Add(My.Resources.NI_Arancio) ' 6
            .Add(My.Resources.NI_Rosso) ' 7

            .Add(My.Resources.NO_Grigio) ' 8
            .Add(My.Resources.NO_Verde) ' 9
            .Add(My.Resources.NO_Arancio) ' 10
            .Add(My.Resources.NO_Rosso) ' 11
        End With
    End Sub

#End Region

    ''' <summary>
    ''' Must run before the panel is used, since nearly every member reads CurrentDoc.
    ''' EditingEnabled is cleared first so that selecting the first directive in the combo doesn't
    ''' fire its handler; the tree is loaded once, explicitly, and EditingEnabled is set again at
    ''' the end of RefreshView_EsrStatus.
    ''' </summary>
    Public Sub Setup(ByRef doc As Vm3_Document)
        EditingEnabled = False
        CurrentDoc = doc
        ' The dataset held in DocumentModel is disposed before it is replaced by the document's
        ' working dataset.
        If DocumentModel IsNot Nothing Then DocumentModel.Dispose()
        DocumentModel = doc.WorkingDataSet

        'SETUP BINDING SOURCE -----------------------------------
        RRS_ESR_BindingSource.DataSource = doc.WorkingDataSet.RRS_ESR
        CPM_ESR_BindingSource.DataSource = doc.WorkingDataSet.CPM_ESR

        RefreshEHSR_List()
        ' Cleared after the list is built, so details and status show their empty state until a
        ' node is selected.
        CurrentEsr = Nothing
        RefreshView_EsrDetails()
    End Sub

    ''' <summary>
    ''' Also runs when the document raises ReloadEsrList. The combo is filled first because the tree
    ''' is built from the combo's selected directive.
    ''' </summary>
    Private Sub RefreshEHSR_List() Handles CurrentDoc.ReloadEsrList
        CaricaElencoVociInCmbDirectives()
        CaricaElencoVociInResTreeView()
        RefreshView_EsrDetails()
    End Sub

    Private Sub cmbDirective_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDirective.SelectedIndexChanged
        If Not EditingEnabled Then Exit Sub
        CaricaElencoVociInResTreeView()
    End Sub

    ''' <summary>
    ''' Only directives with Status.Visible set are listed. With one visible directive it is
    ''' selected and the combo is disabled; with two, the combo is enabled and the first is
    ''' selected; with none, the index stays -1 and the tree stays empty.
    ''' </summary>
    Private Sub CaricaElencoVociInCmbDirectives()
        cmbDirective.Items.Clear()
        For Each ceDir As CeDirective In CurrentDoc.CeDirController.GetCeDirectivesList()
            If ceDir.Status.Visible Then cmbDirective.Items.Add(ceDir)
        Next

        'SE C'è UNA SOLA DIRETTIVA VISIBILE, VIENE SELEZIONATA AUTMATICAMENTE E IL COMBOBOX VIENE DISABITATO-----
        cmbDirective.Enabled = (cmbDirective.Items.Count > 1)
        If cmbDirective.Items.Count > 0 Then
            cmbDirective.SelectedIndex = 0
        Else
            cmbDirective.SelectedIndex = -1
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the tree and EsrNodesList from scratch for the selected directive; a Nothing
    ''' selection leaves both empty. CurrentEsr is not changed here.
    ''' </summary>
    Private Sub CaricaElencoVociInResTreeView()
        Dim CurrentDir As CeDirective = cmbDirective.SelectedItem
        EsrNodesList = New Generic.Dictionary(Of Integer, TreeNode)
        Me.trvEsrList.Nodes.Clear()
        If CurrentDir Is Nothing Then Exit Sub
        For Each pa As CeDirectivePart In CurrentDir.Status.Parts
            ' Each visible part adds its RootEsr as a top-level node with all descendants beneath
            ' it; invisible parts are skipped with their whole subtree.
            If pa.Visible Then AddTrvNodesRecursive(Me.trvEsrList.Nodes, pa.RootEsr)
        Next
        Me.trvEsrList.ExpandAll()
        If Me.trvEsrList.Nodes.Count > 0 Then Me.trvEsrList.TopNode = Me.trvEsrList.Nodes(0)
    End Sub

    ''' <summary>
    ''' Depth-first: each node is added and registered before its children, so EsrNodesList ends up
    ''' holding every ESR under the given root. The Tag carries the ESR object that AfterSelect and
    ''' UpdateEsrStatusIcon read back.
    ''' </summary>
    Private Sub AddTrvNodesRecursive(ByVal trvNodes As TreeNodeCollection, ByVal esr As CeDirectiveEhsr)
        Dim myNode As New TreeNode
        myNode.Name = esr.ID
        myNode.Text = esr.Title
        myNode.Tag = esr
        trvNodes.Add(myNode)
        ' Dictionary.Add throws if the same ESR ID occurs twice among the visible parts, so IDs
        ' must be unique across the tree.
        EsrNodesList.Add(esr.ID, myNode)
        UpdateEsrStatusIcon(myNode)

        For Each child As CeDirectiveEhsr In esr.Nodes
            AddTrvNodesRecursive(myNode.Nodes, child)
        Next
    End Sub

    ''' <summary>
    ''' Runs on the document's RefreshEsrStatus event and after link edits. It repaints every node's
    ''' icon, re-reads CurrentEsr from the selected node and refreshes the details. It exits if no
    ''' tree has been built yet.
    ''' </summary>
    Public Sub RefreshLayout() Handles CurrentDoc.RefreshEsrStatus
        If EsrNodesList Is Nothing Then Exit Sub
        ' Hides the ID columns of both grids; the double-click and remove handlers still read them
        ' through RRSIdRef.Index and CPMIdRef.Index.
        Me.RRSIdRef.Visible = False
        Me.CPMIdRef.Visible = False
        For Each node As TreeNode In EsrNodesList.Values
            UpdateEsrStatusIcon(node)
        Next
        If IsNothing(Me.trvEsrList.SelectedNode) Then
            CurrentEsr = Nothing
        Else
            CurrentEsr = Me.trvEsrList.SelectedNode.Tag
        End If
        RefreshView_EsrDetails()
    End Sub

    ''' <summary>
    ''' The icon is the index returned by GetEsrStatusIcon into ImageListStato. With recursive set,
    ''' it follows Parent links up to the root, so ancestors are repainted after a change below
    ''' them. A Nothing node is a no-op.
    ''' </summary>
    Private Sub UpdateEsrStatusIcon(ByRef node As TreeNode, Optional recursive As Boolean = False)
        If node Is Nothing Then Exit Sub
        Dim ceEh As CeDirectiveEhsr = node.Tag

        node.ImageIndex = ceEh.Status.GetEsrStatusIcon
        ' The same index is used when selected, so the icon doesn't change when the node is
        ' clicked.
        node.SelectedImageIndex = node.ImageIndex
        If recursive AndAlso node.Parent IsNot Nothing Then
            UpdateEsrStatusIcon(node.Parent, recursive)
        End If

    End Sub

    Private Sub RefreshView_EsrDetails()
        If CurrentEsr Is Nothing Then
            ' Filtering on ID -1 is how the grids show no link rows; this holds as long as no ESR
            ' has ID -1.
            RRS_ESR_BindingSource.Filter = "ESR_IdRef = -1"
            CPM_ESR_BindingSource.Filter = "ESR_IdRef = -1"
            tbxESRDescr.Text = ""
            tbxCommento.Enabled = False
            tbxCommento.Text = String.Empty

        Else
            ' Example: an ESR with ID 42 gives the filter "ESR_IdRef = 42", so each grid shows
            ' only the link rows of that ESR.
            RRS_ESR_BindingSource.Filter = "ESR_IdRef = " & CurrentEsr.ID
            CPM_ESR_BindingSource.Filter = "ESR_IdRef = " & CurrentEsr.ID
            tbxESRDescr.Text = CurrentEsr.Content
            tbxCommento.Enabled = True
            ' Setting Text raises tbxCommento_TextChanged. Because the text equals the stored
            ' comment, the empty/non-empty test there stays False and the status is not
            ' recomputed.
            tbxCommento.Text = CurrentEsr.Status.Comment
        End If
        tbxCommento.CheckAll()
        RefreshView_EsrStatus()

    End Sub

    ''' <summary>
    ''' Requires CurrentEsr to be set and to be present in EsrNodesList.
    ''' </summary>
    Private Sub UpdateEsr()
        RefreshView_EsrDetails()
        UpdateEsrStatusIcon(EsrNodesList(CurrentEsr.ID), True)
    End Sub


    'BOTTONI DI STATO ===================================================================================

    Private Sub StatoRES_ImpostaValore()
        ' Entry point for user status changes: the force check box decides between a value forced
        ' from the radio buttons and a recalculated one. Callers must ensure CurrentEsr is set.
        If ckbStatusForce.Checked Then
            StatoRES_ImpostaValore_Forzato()
        Else
            StatoRES_ImpostaValore_Calcolato()
        End If
    End Sub

    ''' <summary>
    ''' Used by the F2 key; it forces IRRELEVANT whatever the radio buttons show.
    ''' </summary>
    Private Sub StatoRES_ImpostaValore_NonPertinente()
        CurrentEsr.Status.SetForced(CeDirectiveEhsrStatus.EsrStatusValue.IRRELEVANT)
        UpdateEsrStatusIcon(EsrNodesList(CurrentEsr.ID), True)

    End Sub

    Private Sub StatoRES_ImpostaValore_Calcolato()
        CurrentEsr.Status.SetCalculated()
        UpdateEsrStatusIcon(EsrNodesList(CurrentEsr.ID), True)
    End Sub

    ''' <summary>
    ''' The first checked radio button decides the forced value; if none is checked, the status
    ''' falls back to calculated.
    ''' </summary>
    Private Sub StatoRES_ImpostaValore_Forzato()

        If rbtComplied.Checked Then
            CurrentEsr.Status.SetForced(CeDirectiveEhsrStatus.EsrStatusValue.COMPLIED)
        ElseIf rbtCommented.Checked Then
            CurrentEsr.Status.SetForced(CeDirectiveEhsrStatus.EsrStatusValue.COMMENTED)
        ElseIf rbtIncomplete.Checked Then
            CurrentEsr.Status.SetForced(CeDirectiveEhsrStatus.EsrStatusValue.INCOMPLETE)
        ElseIf rbtNotComplied.Checked Then
            CurrentEsr.Status.SetForced(CeDirectiveEhsrStatus.EsrStatusValue.NOT_COMPLIED)
        ElseIf rbtIrrelevant.Checked Then
            CurrentEsr.Status.SetForced(CeDirectiveEhsrStatus.EsrStatusValue.IRRELEVANT)
        Else
            CurrentEsr.Status.SetCalculated()
        End If
        UpdateEsrStatusIcon(EsrNodesList(CurrentEsr.ID), True)

    End Sub

    ''' <summary>
    ''' EditingEnabled is False for the whole body, because setting CheckState and Checked raises
    ''' the change handlers, which would otherwise write the status back. It is left True at the
    ''' end, even when CurrentEsr is Nothing.
    ''' </summary>
    Private Sub RefreshView_EsrStatus()
        EditingEnabled = False
        If CurrentEsr Is Nothing Then
            Me.ckbStatusForce.Enabled = False
            Me.tabPanEsrStatus.Enabled = False
            Me.ckbStatusForce.CheckState = CheckState.Unchecked
            Me.StatoRES_VisualizzaPanels(CeDirectiveEhsrStatus.EsrStatusValue.UNDEFINED)
            Me.StatoRES_VisualizzaRadioButtons(CeDirectiveEhsrStatus.EsrStatusValue.UNDEFINED)
        Else
            Me.ckbStatusForce.Enabled = True
            Me.tabPanEsrStatus.Enabled = True
            ' The panels always highlight this value; the radio buttons show the forced value
            ' instead when forcing is on. For example, if the status is forced to IRRELEVANT and
            ' this returns COMPLIED, panComplied turns green while rbtIrrelevant is checked.
            Dim StatoCalcolato As CeDirectiveEhsrStatus.EsrStatusValue = CurrentEsr.GetStatusValue(True)
            StatoRES_VisualizzaPanels(StatoCalcolato)

            ' The radio panel is editable only while the status is forced; this overrides the
            ' enabling done just above.
            If CurrentEsr.Status.Forced Then
                Me.tabPanEsrStatus.Enabled = True
                Me.ckbStatusForce.CheckState = CheckState.Checked
                Me.StatoRES_VisualizzaRadioButtons(CurrentEsr.Status.ID)
            Else
                Me.tabPanEsrStatus.Enabled = False
                Me.ckbStatusForce.CheckState = CheckState.Unchecked
                Me.StatoRES_VisualizzaRadioButtons(StatoCalcolato)
            End If
        End If

        EditingEnabled = True
    End Sub

    ''' <summary>
    ''' All five panels are reset to Khaki, then the one matching value turns DarkSeaGreen;
    ''' UNDEFINED or any other value leaves them all Khaki.
    ''' </summary>
    Private Sub StatoRES_VisualizzaPanels(value As CeDirectiveEhsrStatus.EsrStatusValue)
        panComplied.BackColor = Color.Khaki
        panCommented.BackColor = Color.Khaki
        panIncomplete.BackColor = Color.Khaki
        panNotComplied.BackColor = Color.Khaki
        panIrrelevant.BackColor = Color.Khaki

        Select Case value
            Case CeDirectiveEhsrStatus.EsrStatusValue.COMPLIED
                panComplied.BackColor = Color.DarkSeaGreen
            Case CeDirectiveEhsrStatus.EsrStatusValue.COMMENTED
                panCommented.BackColor = Color.DarkSeaGreen
            Case CeDirectiveEhsrStatus.EsrStatusValue.INCOMPLETE
                panIncomplete.BackColor = Color.DarkSeaGreen
            Case CeDirectiveEhsrStatus.EsrStatusValue.NOT_COMPLIED
                panNotComplied.BackColor = Color.DarkSeaGreen
            Case CeDirectiveEhsrStatus.EsrStatusValue.IRRELEVANT
                panIrrelevant.BackColor = Color.DarkSeaGreen
        End Select

    End Sub

    ''' <summary>
    ''' Each button is checked only when its value matches, so UNDEFINED unchecks all five.
    ''' </summary>
    Private Sub StatoRES_VisualizzaRadioButtons(value As CeDirectiveEhsrStatus.EsrStatusValue)
        Me.rbtComplied.Checked = (value = CeDirectiveEhsrStatus.EsrStatusValue.COMPLIED)
        Me.rbtCommented.Checked = (value = CeDirectiveEhsrStatus.EsrStatusValue.COMMENTED)
        Me.rbtIncomplete.Checked = (value = CeDirectiveEhsrStatus.EsrStatusValue.INCOMPLETE)
        Me.rbtNotComplied.Checked = (value = CeDirectiveEhsrStatus.EsrStatusValue.NOT_COMPLIED)
        Me.rbtIrrelevant.Checked = (value = CeDirectiveEhsrStatus.EsrStatusValue.IRRELEVANT)

    End Sub

#Region "GESTIONE LINK RRS"

    ''' <summary>
    ''' The new row carries the current ESR ID in RRS_HZ_IdRef only while the editor is open. On OK
    ''' that reference is nulled and the link is stored in RRS_ESR; on cancel the row is removed
    ''' again.
    ''' </summary>
    Private Sub CreateAndEditNewRRS()
        Dim newRrsRow As [Lib].DocumentModel.ReductionRiskSolutionsRow
        newRrsRow = CurrentDoc.WorkingDataSet.ReductionRiskSolutions.NewReductionRiskSolutionsRow
        newRrsRow.RRS_HZ_IdRef = CurrentEsr.ID
        newRrsRow.RRS_Description = ""
        ' Added before the dialog opens, so the editor works on a row that is already in the
        ' table.
        CurrentDoc.WorkingDataSet.ReductionRiskSolutions.AddReductionRiskSolutionsRow(newRrsRow)
        Dim DlgRes As DialogResult = RRS_Editor.OpenDialog(RRS_Editor.RrsLinkMode.RrsToEsr, CurrentDoc, newRrsRow)
        If DlgRes = Windows.Forms.DialogResult.OK Then
            newRrsRow.SetRRS_HZ_IdRefNull()
            Call LinkRrsToResIfNecessary(newRrsRow.RRS_Id, CurrentEsr.ID)
            StatoRES_ImpostaValore()
            RefreshLayout()
        Else
            Me.CurrentDoc.WorkingDataSet.ReductionRiskSolutions.RemoveReductionRiskSolutionsRow(newRrsRow)
        End If
    End Sub

    ''' <summary>
    ''' Adds the RRS_ESR pair only when FindByRRS_IdRefESR_IdRef finds none, so calling it again for
    ''' the same pair adds no second row.
    ''' </summary>
    Private Sub LinkRrsToResIfNecessary(rrsId As Integer, esrId As Integer)
        Dim rRS_RES As [Lib].DocumentModel.RRS_ESRRow
        rRS_RES = CurrentDoc.WorkingDataSet.RRS_ESR.FindByRRS_IdRefESR_IdRef(rrsId, esrId)
        If rRS_RES Is Nothing Then
            rRS_RES = CurrentDoc.WorkingDataSet.RRS_ESR.NewRRS_ESRRow()
            rRS_RES.RRS_IdRef = rrsId
            rRS_RES.ESR_IdRef = esrId
            CurrentDoc.WorkingDataSet.RRS_ESR.AddRRS_ESRRow(rRS_RES)
        End If

    End Sub

    Private Sub btnRRSNew_Click(sender As Object, e As EventArgs) Handles btnRRSNew.Click
        If Me.CurrentEsr Is Nothing Then Exit Sub
        CreateAndEditNewRRS()

    End Sub

    ''' <summary>
    ''' Opens the RRS under the selected cell in the editor. An ID missing from
    ''' ReductionRiskSolutions is reported, and a new RRS is created in its place.
    ''' </summary>
    Private Sub dgvElencoRRS_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvElencoRRS.CellDoubleClick
        If dgvElencoRRS.SelectedCells.Count > 0 Then
            Dim rowIndex As Integer = dgvElencoRRS.SelectedCells(0).RowIndex
            Dim rrsId As Integer = DirectCast(dgvElencoRRS.Item(RRSIdRef.Index, rowIndex).Value, Integer)
            Dim rSelRow As [Lib].DocumentModel.ReductionRiskSolutionsRow
            rSelRow = CurrentDoc.WorkingDataSet.ReductionRiskSolutions.FindByRRS_Id(rrsId)

            If rSelRow Is Nothing Then
                MessageBox.Show(MyDict.GetString("ErrorNewInsert"), MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CreateAndEditNewRRS()
            Else
                ' Set only for the editor's lifetime, as in CreateAndEditNewRRS; it is nulled
                ' again below whatever the dialog returns.
                rSelRow.RRS_HZ_IdRef = CurrentEsr.ID
                Dim DlgRes As DialogResult = RRS_Editor.OpenDialog(RRS_Editor.RrsLinkMode.RrsToEsr, CurrentDoc, rSelRow)
                If DlgRes = Windows.Forms.DialogResult.OK Then
                    dgvElencoRRS.Refresh()
                    StatoRES_ImpostaValore()
                    RefreshLayout()
                End If
                rSelRow.SetRRS_HZ_IdRefNull()
            End If
        Else
            MessageBox.Show(MyDict.GetString("NoRowSelected"), MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Replaces the whole set of RRS links of CurrentEsr. esrList starts with the RRS IDs in the
    ''' grid, which is already filtered to CurrentEsr, and is passed to RRS_Selector. After OK, its
    ''' contents become the new link set; Cancel leaves the links untouched.
    ''' </summary>
    Private Sub btnRrsLink_Click(sender As Object, e As EventArgs) Handles btnRrsLink.Click
        If Me.CurrentEsr Is Nothing Then Exit Sub
        Dim esr As Integer
        Dim esrList As New Generic.List(Of Integer)
        Dim oldRSSList As Generic.List(Of [Lib].DocumentModel.RRS_ESRRow)
        Dim newRSS As [Lib].DocumentModel.RRS_ESRRow
        For Each row As DataGridViewRow In dgvElencoRRS.Rows
            esr = DirectCast(row.Cells(RRSIdRef.Index).Value, Integer)
            esrList.Add(esr)
        Next
        Dim DlgRes As DialogResult = RRS_Selector.OpenDialog(CurrentDoc, esrList)
        If DlgRes = Windows.Forms.DialogResult.OK Then

            ' Rows are collected first and removed in a second loop, because removing rows from
            ' RRS_ESR during its own For Each would break the enumeration.
            oldRSSList = New Generic.List(Of [Lib].DocumentModel.RRS_ESRRow)
            For Each rrssRow In CurrentDoc.WorkingDataSet.RRS_ESR
                If rrssRow.ESR_IdRef = CurrentEsr.ID Then
                    oldRSSList.Add(rrssRow)
                End If
            Next
            For Each rrssRow In oldRSSList
                CurrentDoc.WorkingDataSet.RRS_ESR.RemoveRRS_ESRRow(rrssRow)
            Next
            ' Adds one link row per ID left in esrList; an empty list leaves the ESR with no RRS
            ' links.
            For Each rrsId As Integer In esrList
                newRSS = CurrentDoc.WorkingDataSet.RRS_ESR.NewRRS_ESRRow()
                newRSS.ESR_IdRef = CurrentEsr.ID
                newRSS.RRS_IdRef = rrsId
                CurrentDoc.WorkingDataSet.RRS_ESR.AddRRS_ESRRow(newRSS)
            Next
            StatoRES_ImpostaValore()

        End If
    End Sub


    ''' <summary>
    ''' There is no CurrentEsr check here: this relies on the grid being empty (filter -1) when no
    ''' ESR is selected, since StatoRES_ImpostaValore dereferences CurrentEsr.
    ''' </summary>
    Private Sub btnRRSRemove_Click(sender As Object, e As EventArgs) Handles btnRRSRemove.Click
        If dgvElencoRRS.SelectedCells.Count > 0 Then
            Dim rowIndex As Integer = dgvElencoRRS.SelectedCells(0).RowIndex
            Dim rrsId As Integer = DirectCast(dgvElencoRRS.Item(RRSIdRef.Index, rowIndex).Value, Integer)
            Me.CurrentDoc.CheckAndRemoveRSS(rrsId)
            StatoRES_ImpostaValore()
        End If

    End Sub

#End Region

#Region "GESTIONE LINK CPM"

    ''' <summary>
    ''' Same flow as CreateAndEditNewRRS for CPM rows, with CPM_HZ_IdRef as the temporary ESR
    ''' reference and CPM_ESR as the link table.
    ''' </summary>
    Private Sub CreateAndEditNewCPM()
        Dim newCpmRow As [Lib].DocumentModel.ComplementaryProtectiveMeasuresRow
        newCpmRow = CurrentDoc.WorkingDataSet.ComplementaryProtectiveMeasures.NewComplementaryProtectiveMeasuresRow
        newCpmRow.CPM_HZ_IdRef = CurrentEsr.ID
        newCpmRow.CPM_Description = ""
        CurrentDoc.WorkingDataSet.ComplementaryProtectiveMeasures.AddComplementaryProtectiveMeasuresRow(newCpmRow)
        Dim DlgRes As DialogResult = CPM_Editor.OpenDialog(CPM_Editor.CpmLinkMode.CpmToEsr, CurrentDoc, newCpmRow)
        If DlgRes = Windows.Forms.DialogResult.OK Then
            newCpmRow.SetCPM_HZ_IdRefNull()
            Call LinkCpmToEsrIfNecessary(newCpmRow.CPM_Id, CurrentEsr.ID)
            StatoRES_ImpostaValore()
            RefreshLayout()
        Else
            Me.CurrentDoc.WorkingDataSet.ComplementaryProtectiveMeasures.RemoveComplementaryProtectiveMeasuresRow(newCpmRow)
        End If
    End Sub

    ''' <summary>
    ''' Adds the CPM_ESR pair only when none exists, so repeated calls for the same pair add
    ''' nothing.
    ''' </summary>
    Private Sub LinkCpmToEsrIfNecessary(cpmId As Integer, esrId As Integer)
        Dim cPM_RES As [Lib].DocumentModel.CPM_ESRRow
        cPM_RES = CurrentDoc.WorkingDataSet.CPM_ESR.FindByCPM_IdRefESR_IdRef(cpmId, esrId)
        If cPM_RES Is Nothing Then
            cPM_RES = CurrentDoc.WorkingDataSet.CPM_ESR.NewCPM_ESRRow()
            cPM_RES.CPM_IdRef = cpmId
            cPM_RES.ESR_IdRef = esrId
            CurrentDoc.WorkingDataSet.CPM_ESR.AddCPM_ESRRow(cPM_RES)
        End If

    End Sub

    Private Sub btnCPMNew_Click(sender As Object, e As EventArgs) Handles btnCPMNew.Click
        If Me.CurrentEsr Is Nothing Then Exit Sub
        CreateAndEditNewCPM()

    End Sub

    ''' <summary>
    ''' Same flow as the RRS double-click; here the cell value is converted to Integer implicitly
    ''' rather than with DirectCast.
    ''' </summary>
    Private Sub dgvElencoCPM_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvElencoCPM.CellDoubleClick
        If dgvElencoCPM.SelectedCells.Count > 0 Then
            Dim rowIndex As Integer = dgvElencoCPM.SelectedCells(0).RowIndex
            Dim cpmId As Integer = dgvElencoCPM.Item(CPMIdRef.Index, rowIndex).Value
            Dim cpmSelRow As [Lib].DocumentModel.ComplementaryProtectiveMeasuresRow
            cpmSelRow = CurrentDoc.WorkingDataSet.ComplementaryProtectiveMeasures.FindByCPM_Id(cpmId)

            If cpmSelRow Is Nothing Then
                MessageBox.Show(MyDict.GetString("ErrorNewInsert"), MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
                CreateAndEditNewCPM()
            Else
                cpmSelRow.CPM_HZ_IdRef = CurrentEsr.ID
                Dim DlgRes As DialogResult = CPM_Editor.OpenDialog(CPM_Editor.CpmLinkMode.CpmToEsr, CurrentDoc, cpmSelRow)
                If DlgRes = Windows.Forms.DialogResult.OK Then
                    dgvElencoCPM.Refresh()
                    StatoRES_ImpostaValore()
                    RefreshLayout()
                End If
                cpmSelRow.SetCPM_HZ_IdRefNull()
            End If
        Else
            MessageBox.Show(MyDict.GetString("NoRowSelected"), MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Same replace-all scheme as btnRrsLink_Click, applied to CPM_ESR through CPM_Selector; the
    ''' IDs are collected before the dialog and the old rows are removed in a separate loop.
    ''' </summary>
    Private Sub btnCpmLink_Click(sender As Object, e As EventArgs) Handles btnCpmLink.Click
        If Me.CurrentEsr Is Nothing Then Exit Sub
        Dim esr As Integer
        Dim esrList As New Generic.List(Of Integer)
        Dim oldCPMList As Generic.List(Of [Lib].DocumentModel.CPM_ESRRow)
        Dim newCPM As [Lib].DocumentModel.CPM_ESRRow
        For Each row As DataGridViewRow In dgvElencoCPM.Rows
            esr = DirectCast(row.Cells(CPMIdRef.Index).Value, Integer)
            esrList.Add(esr)
        Next
        Dim DlgRes As DialogResult = CPM_Selector.OpenDialog(CurrentDoc, esrList)
        If DlgRes = Windows.Forms.DialogResult.OK Then

            oldCPMList = New Generic.List(Of [Lib].DocumentModel.CPM_ESRRow)
            For Each cpmRow In CurrentDoc.WorkingDataSet.CPM_ESR
                If cpmRow.ESR_IdRef = CurrentEsr.ID Then
                    oldCPMList.Add(cpmRow)
                End If
            Next

            For Each cpmRow In oldCPMList
                CurrentDoc.WorkingDataSet.CPM_ESR.RemoveCPM_ESRRow(cpmRow)
            Next

            For Each cpmId As Integer In esrList
                newCPM = CurrentDoc.WorkingDataSet.CPM_ESR.NewCPM_ESRRow()
                newCPM.ESR_IdRef = CurrentEsr.ID
                newCPM.CPM_IdRef = cpmId
                CurrentDoc.WorkingDataSet.CPM_ESR.AddCPM_ESRRow(newCPM)
            Next
            StatoRES_ImpostaValore()
        End If
    End Sub

    ''' <summary>
    ''' The document's CheckAndRemoveCPM decides what happens to the row, then the status is
    ''' recomputed; rrsId holds a CPM ID here.
    ''' </summary>
    Private Sub btnCPMRemove_Click(sender As Object, e As EventArgs) Handles btnCPMRemove.Click
        If dgvElencoCPM.SelectedCells.Count > 0 Then
            Dim rowIndex As Integer = dgvElencoCPM.SelectedCells(0).RowIndex
            Dim rrsId As Integer = DirectCast(dgvElencoCPM.Item(CPMIdRef.Index, rowIndex).Value, Integer)
            Me.CurrentDoc.CheckAndRemoveCPM(rrsId)
            StatoRES_ImpostaValore()
        End If

    End Sub
#End Region

    ''' <summary>
    ''' F2 toggles: if rbtIrrelevant is checked, the status returns to calculated; otherwise it is
    ''' forced to IRRELEVANT. The toggle reads the radio button, not the stored status.
    ''' RefreshView_EsrStatus then resyncs the check box and radios with EditingEnabled off.
    ''' </summary>
    Private Sub trvEsrList_KeyDown(sender As Object, e As KeyEventArgs) Handles trvEsrList.KeyDown
        If CurrentEsr Is Nothing Then Exit Sub
        If e.KeyCode = Keys.F2 Then
            If rbtIrrelevant.Checked Then
                StatoRES_ImpostaValore_Calcolato()
            Else
                StatoRES_ImpostaValore_NonPertinente()
            End If
            RefreshView_EsrStatus()
        End If
    End Sub

    ''' <summary>
    ''' Every change stores the text as the comment, but the status is recomputed only when the
    ''' comment switches between empty and non-empty. Example: going from "" to "a" gives True Xor
    ''' False = True; from "a" to "ab" gives False; from "ab" back to "" gives True.
    ''' </summary>
    Private Sub tbxCommento_TextChanged(sender As Object, e As EventArgs) Handles tbxCommento.TextChanged
        If CurrentEsr Is Nothing Then Exit Sub
        Dim StatusChanged As Boolean = String.IsNullOrEmpty(tbxCommento.Text) Xor String.IsNullOrEmpty(CurrentEsr.Status.Comment)
        ' Stored before any recompute, so the recompute runs with the new comment in place.
        CurrentEsr.Status.Comment = tbxCommento.Text
        If StatusChanged Then
            StatoRES_ImpostaValore()
            ' UpdateStatusValueUp is called only for ESRs that have a parent; the icon repaint
            ' that follows covers the node and all its ancestors.
            If CurrentEsr.HasParent Then CurrentEsr.UpdateStatusValueUp()
            UpdateEsrStatusIcon(EsrNodesList(CurrentEsr.ID), True)
        End If
    End Sub

    ''' <summary>
    ''' The Tag is always the CeDirectiveEhsr set in AddTrvNodesRecursive.
    ''' </summary>
    Private Sub trvEsrList_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles trvEsrList.AfterSelect
        CurrentEsr = e.Node.Tag
        RefreshView_EsrDetails()
    End Sub

    ''' <summary>
    ''' One click raises CheckedChanged twice, once for the button losing its check and once for the
    ''' button gaining it; only the newly checked one applies, so the status is set once per click.
    ''' </summary>
    Private Sub rbtEsrStatus_CheckedChanged(sender As Object, e As EventArgs) Handles rbtComplied.CheckedChanged, rbtCommented.CheckedChanged, rbtIncomplete.CheckedChanged, rbtNotComplied.CheckedChanged, rbtIrrelevant.CheckedChanged
        If Not EditingEnabled Then Exit Sub
        If CType(sender, RadioButton).Checked Then _
            StatoRES_ImpostaValore()
    End Sub

    ''' <summary>
    ''' Turning forcing on stores the value of the currently checked radio button, which
    ''' RefreshView_EsrStatus set to the calculated status, so the forced value starts out equal to
    ''' the calculated one. Turning it off returns to the calculated status. The radios are then set
    ''' from Status.ID to show the stored value.
    ''' </summary>
    Private Sub ckbStatusForce_CheckedChanged(sender As Object, e As EventArgs) Handles ckbStatusForce.CheckedChanged
        If Not EditingEnabled Then Exit Sub
        If CurrentEsr Is Nothing Then Exit Sub
        tabPanEsrStatus.Enabled = ckbStatusForce.Checked
        StatoRES_ImpostaValore()
        StatoRES_VisualizzaRadioButtons(CurrentEsr.Status.ID)

    End Sub

End Class
