' Edits one complementary protective measure row of the open document in a modal dialog.
' OpenDialog stores the document and the row, binds the combo boxes and the harmonized-standards
' grid, builds one checkbox tree per visible directive and one per norm, then fills every control
' from the row. On OK, EseguiComando calls SalvaRecordCPM, which validates through
' ConvalidaDatiInseriti, writes the fields back, copies the image from its temp name to its final
' name and rewrites the CPM_ESR and CPM_SR link rows from the tree checkmarks. The node
' dictionaries filled while the trees are built are the state shared by loading, checking and
' saving. Option Compare Text makes every string comparison here case-insensitive, including the
' duplicate-description checks and the "NO-IMAGE" test.
Option Compare Text

Imports ZalviTo.NHunspellControls

Public Class CPM_Editor

    ''' <summary>
    ''' Document whose WorkingDataSet holds every table read and written here; set by OpenDialog
    ''' before anything else uses it.
    ''' </summary>
    Private Doc As Vm3_Document
    Private CpmTable As [Lib].DocumentModel.ComplementaryProtectiveMeasuresDataTable
    ''' <summary>
    ''' Chooses, in ConvalidaDatiInseriti, whether CPM_HZ_IdRef is looked up as a hazard, an ESR or
    ''' an SR.
    ''' </summary>
    Private CurrentLinkMode As CpmLinkMode
    ''' <summary>
    ''' Row being edited; its own fields are written only by SalvaRecordCPM, so Cancel leaves them
    ''' as they were.
    ''' </summary>
    Private EditedCpmRow As [Lib].DocumentModel.ComplementaryProtectiveMeasuresRow

    ''' <summary>
    ''' Short name of the shown image, empty when the measure has none; AbilitaControlli enables the
    ''' image buttons from it, and SalvaRecordCPM decides from it whether to keep or delete the
    ''' image file.
    ''' </summary>
    Private ImageShortFileName As String

    ''' <summary>
    ''' Tree node for each ESR id across all directive trees, rebuilt on each load; the save routine
    ''' reads the checkmarks from here, and an ESR id that appears twice makes Add throw while the
    ''' trees are built.
    ''' </summary>
    Private EsrNodesList As Dictionary(Of Integer, TreeNode)
    ''' <summary>
    ''' Tree node for each SR UID across all norm trees, filled and used the same way as
    ''' EsrNodesList.
    ''' </summary>
    Private SrNodesList As Dictionary(Of String, TreeNode)
    ''' <summary>
    ''' Directive id to its tree view; created once in the constructor and cleared by each load.
    ''' </summary>
    Private TrvResDictionary As Dictionary(Of String, TreeView)
    Private TrvRsDictionary As Dictionary(Of String, TreeView)

    ''' <summary>
    ''' Selects which table ConvalidaDatiInseriti checks the row's CPM_HZ_IdRef against.
    ''' </summary>
    Public Enum CpmLinkMode
        CpmToHz = 0
        CpmToEsr = 1
        CpmToSr = 2
    End Enum

    ''' <summary>
    ''' Selects which of three paths GetImgFullFileName builds for the edited row's image.
    ''' </summary>
    Private Enum ImgNameType
        Temp = 0
        Initial = 1
        Current = 2
    End Enum

    ''' <summary>
    ''' Any failure here is only reported, so the form can still open partly set up.
    ''' </summary>
    Public Sub New()

        Try
            ' Chiamata richiesta da Progettazione Windows Form.
            InitializeComponent()
            ' Under Mono bound combo boxes fill only once the form has a BindingContext, otherwise
            ' not before it is shown: the values set before ShowDialog would be lost.
            Me.BindingContext = New BindingContext()

            ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata InitializeComponent().
            Me.Size = My.Settings.RRS_CPM_Editor_Size

            ' Fills ImageListStato once, before any tree is built, so the status icon indexes set
            ' in ImpostaControlliEsr and ImpostaControlliSr point into a filled list.
            Me.LoadImagesInList()

            ' Attaches the shared spell checker instance to the description box; ImpostaControlli
            ' later runs CheckAll on the loaded text.
            Me.tbxCpmDescription.SetCorrettoreOrtografico(NHunspellControls.CorrettoreOrtografico.GetInstance())


            ' Created here rather than in the loaders, which only clear them, so OpenDialog must
            ' run after construction.
            TrvResDictionary = New Dictionary(Of String, TreeView)
            TrvRsDictionary = New Dictionary(Of String, TreeView)

        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try

    End Sub

#Region " GESTIONE IMMAGINI "

    ''' <summary>
    ''' The order of the Add calls fixes each icon's index; the status icon values are cast to
    ''' Integer and used directly as these indexes, so inserting an image in the middle shifts every
    ''' status icon.
    ''' </summary>
    Sub LoadImagesInList()


        With ImageListStato.Images
            .Add(My.Resources.OK_Grigio)            'idx=0
            .Add(My.Resources.OK_Verde)             'idx=1
            .Add(My.Resources.OK_Arancio)           'idx=2
            .Add(My.Resources.OK_Rosso)             'idx=3
            .Add(My.Resources.NI_Grigio)            'idx=4
            .Add(My.Resources.NI_Verde)             'idx=5
            .Add(My.Resources.NI_Arancio)           'idx=6
            .Add(My.Resources.NI_Rosso)             'idx=7
            .Add(My.Resources.NO_Grigio)            'idx=8
            .Add(My.Resources.NO_Verde)             'idx=9
            .Add(My.Resources.NO_Arancio)           'idx=10
            .Add(My.Resources.NO_Rosso)             'idx=11
        End With

    End Sub

#End Region

    ''' <summary>
    ''' Order matters: the row must be stored before SetupDataBindings filters the standards grid by
    ''' its CPM_Id, the trees must exist before ImpostaControlli checks their nodes, the circuit
    ''' solution combos read the checkbox that ImpostaControlli sets, and AbilitaControlli reads the
    ''' image name ImpostaControlli loads. A setup failure is reported and returns Abort without
    ''' showing the form.
    ''' </summary>
    Public Shadows Function OpenDialog(ByVal linkMode As CpmLinkMode,
                                       ByRef document As Vm3_Document,
                                       ByVal currentCpmRow As [Lib].DocumentModel.ComplementaryProtectiveMeasuresRow) As DialogResult
        Try
            Me.CurrentLinkMode = linkMode
            Me.Doc = document
            Me.EditedCpmRow = currentCpmRow

            Me.SetupDataBindings()

            Me.CaricaElencoVociInResTreeView()
            Me.CaricaElencoVociInRsTreeView()

            Me.ImpostaControlli()
            Me.EnableCircuitalSolutionOptions()
            Me.AbilitaControlli()

            Return Me.ShowDialog()

        Catch ex As Exception
            BugsController.ShowNotification(ex)
            Return Windows.Forms.DialogResult.Abort
        End Try

    End Function

    ''' <summary>
    ''' Saves the size for the next instance; the constructor restores it.
    ''' </summary>
    Private Sub Me_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.RRS_CPM_Editor_Size = Me.Size
    End Sub

#Region " GESTIONE DATABINDING "

    ''' <summary>
    ''' The type combo is bound through the classification binding source with the relation name as
    ''' DataMember, so it lists only the types of the selected classification.
    ''' </summary>
    Private Sub SetupDataBindings()

        Me.DocumentModel = Doc.WorkingDataSet
        Me.CpmTable = Doc.WorkingDataSet.ComplementaryProtectiveMeasures

        Me.CPM_CheckMethodBindingSource.DataSource = Doc.WorkingDataSet.CPM_CheckMethod

        With Me.CircuitalSolutionClassificationsBindingSource
            .DataSource = DocumentModel
            .DataMember = "CircuitalSolutionClassifications"
        End With
        Me.cmbCSClassification.DataSource = Me.CircuitalSolutionClassificationsBindingSource

        ' Legame tra STATUS CircuitalSolution-ClassificationsCircuitalSolution-Type
        With Me.CircuitalSolutionClassificationsCircuitalSolutionTypesBindingSource
            .DataSource = Me.CircuitalSolutionClassificationsBindingSource
            .DataMember = "CircuitalSolutionClassifications_CircuitalSolutionTypes"
        End With
        Me.cmbCSType.DataSource = Me.CircuitalSolutionClassificationsCircuitalSolutionTypesBindingSource

        With Me.CPM_HS_BindingSource
            .DataSource = Me.DocumentModel
            .DataMember = "CPM_HS"
            ' Example: CPM_Id 42 gives the filter CPM_IdRef=42, so the grid shows only this
            ' measure's standard links.
            .Filter = String.Format("CPM_IdRef={0}", Me.EditedCpmRow.CPM_Id)
        End With
        Me.dgvElencoNorme.DataSource = Me.CPM_HS_BindingSource

    End Sub

    ''' <summary>
    ''' Passes the current standard links, HS id to paragraph, to HS_Selector, which receives the
    ''' same dictionary object; on OK the dictionary is taken as the new full set of links. A null
    ''' paragraph becomes an empty string, and two grid rows with the same HS id make Add throw.
    ''' </summary>
    Private Sub btnSelectHarmonizedStandards_Click(sender As Object, e As EventArgs) Handles btnSelectHarmonizedStandards.Click

        Dim RelationsDictionary As New Dictionary(Of String, String)
        Dim hsId As String
        Dim hsPar As String

        For Each row As DataGridViewRow In Me.dgvElencoNorme.Rows
            hsId = CStr(row.Cells(Me.HSIdRef.Index).Value)
            If row.Cells(Me.HSParagraph.Index).Value Is DBNull.Value Then
                hsPar = String.Empty
            Else
                hsPar = CStr(row.Cells(Me.HSParagraph.Index).Value)
            End If
            RelationsDictionary.Add(hsId, hsPar)
        Next

        If HS_Selector.OpenDialog(Doc, RelationsDictionary) = Windows.Forms.DialogResult.OK Then

            ' Rows are gathered into a list first because removing them while enumerating the
            ' table would break the For Each; the whole table is scanned, not the filtered grid.
            Dim rowList As New List(Of [Lib].DocumentModel.CPM_HSRow)
            Dim cpmRow As [Lib].DocumentModel.CPM_HSRow

            'Carica il datasource della lista non filtrato
            For Each row As [Lib].DocumentModel.CPM_HSRow In Me.Doc.WorkingDataSet.CPM_HS
                If row.CPM_IdRef = Me.EditedCpmRow.CPM_Id Then
                    rowList.Add(row)
                End If
            Next

            'Rimuovere dall'elenco tutti gli oggetti con lo stato modificato
            For Each obj In rowList
                ' Removed outright rather than marked deleted, then added again below, so a link
                ' that did not change also comes back as a new row.
                Me.Doc.WorkingDataSet.CPM_HS.RemoveCPM_HSRow(obj)
            Next

            'Inserire tutti gli oggetti selezionati ed aggiornati
            For Each objId As String In RelationsDictionary.Keys

                ' One new row per selected standard, with the paragraph text taken from the
                ' dictionary value.
                cpmRow = Me.Doc.WorkingDataSet.CPM_HS.NewCPM_HSRow

                cpmRow.CPM_IdRef = EditedCpmRow.CPM_Id
                cpmRow.HS_IdRef = objId
                cpmRow.HS_Paragraph = RelationsDictionary.Item(objId)

                Me.Doc.WorkingDataSet.CPM_HS.AddCPM_HSRow(cpmRow)

            Next

        End If

    End Sub

#End Region

#Region " GESTIONE COMANDI "

    ''' <summary>
    ''' DONE disposes the shown image, deletes the temp image file, whose content SalvaRecordCPM has
    ''' already copied when an image was set, and closes with OK. ABORTED was already reported by
    ''' EseguiComando, so nothing more is shown; any other text is a validation message shown as a
    ''' warning, and in both cases the form stays open.
    ''' </summary>
    Private Sub OK_Button_Click(sender As System.Object, e As System.EventArgs) Handles OK_Button.Click

        Dim Kerror As String = EseguiComando()

        Select Case Kerror
            Case "DONE"
                Me.PictureBox1.Image.Dispose()
                Dim fileName As String = Me.GetImgFullFileName(ImgNameType.Temp)
                If IO.File.Exists(fileName) Then IO.File.Delete(fileName)
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Case "ABORTED"
            Case Else
                MessageBox.Show(Kerror, MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Select

    End Sub

    ''' <summary>
    ''' The image is detached before it is disposed so the PictureBox does not paint a disposed
    ''' image.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As System.Object, e As System.EventArgs) Handles Cancel_Button.Click
        Dim img As Image = Me.PictureBox1.Image
        Me.PictureBox1.Image = Nothing
        If img IsNot Nothing Then img.Dispose()
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region " GESTIONE DATI LIBRERIA "

    ' Carica l'elenco delle informazioni utilizzabili nel form per l'innserimento testo
    Private Sub CaricaElencoVociInResTreeView()


        ' Only visible directives get a tab and only their visible parts get nodes; each part's
        ' root ESR is added with all its descendants.
        Me.EsrNodesList = New Dictionary(Of Integer, TreeNode)
        Me.tabCtrlResDirettive.TabPages.Clear()
        Me.TrvResDictionary.Clear()

        For Each ceDir As CeDirective In Doc.CeDirController.GetCeDirectivesList
            If ceDir.Status.Visible Then
                Me.AddCeDirTreeView(ceDir)
                For Each part As CeDirectivePart In ceDir.Status.Parts
                    If part.Visible Then
                        ' The tree is found by the directive id that AddCeDirTreeView has just
                        ' registered.
                        AddTrvNodesRecursive(Me.TrvResDictionary.Item(ceDir.ID).Nodes, part.RootEsr)
                    End If
                Next
                Me.TrvResDictionary.Item(ceDir.ID).ExpandAll()
            End If
        Next

    End Sub

    ''' <summary>
    ''' Creates the tab and the docked checkbox tree for one directive, sharing ImageListStato for
    ''' status icons, and registers it under the directive id; a second directive with the same id
    ''' makes Add throw.
    ''' </summary>
    Private Sub AddCeDirTreeView(ceDir As CeDirective)

        Dim TabPage As New TabPage("   " & ceDir.Name & "    ")
        tabCtrlResDirettive.TabPages.Add(TabPage)

        Dim TreeView As New TreeView()
        TabPage.Controls.Add(TreeView)
        TreeView.CheckBoxes = True
        TreeView.ImageList = Me.ImageListStato
        ' Example: a directive named "Machinery Directive" gives the control name
        ' trvMachineryDirective.
        TreeView.Name = "trv" & ceDir.Name.Replace(" ", "")
        TreeView.Dock = DockStyle.Fill

        AddHandler TreeView.NodeMouseClick, AddressOf trvResDictionary_NodeMouseClick

        Me.TrvResDictionary.Add(ceDir.ID, TreeView)

    End Sub

    ''' <summary>
    ''' Adds the ESR as a node, depth first, with its id as node name and the ESR object as Tag; the
    ''' Tag is what the click handler, ImpostaControlliEsr and SalvaLink_CPM_RES cast back.
    ''' </summary>
    Private Sub AddTrvNodesRecursive(ByVal trvNodes As TreeNodeCollection, ByVal esr As CeDirectiveEhsr)

        Dim trvNode As New TreeNode
        trvNode.Name = CStr(esr.ID)
        trvNode.Text = esr.Title
        trvNode.Tag = esr
        trvNodes.Add(trvNode)

        ' Registering every node at any depth lets the check and save routines reach it by id
        ' without walking the tree.
        Me.EsrNodesList.Add(esr.ID, trvNode)

        For Each node As CeDirectiveEhsr In esr.Nodes
            AddTrvNodesRecursive(trvNode.Nodes, node)
        Next

    End Sub

    ' Carica l'elenco delle informazioni utilizzabili nel form per l'innserimento testo
    Private Sub CaricaElencoVociInRsTreeView()

        ' Unlike the directive loader, every norm gets a tab whatever its visibility; only its
        ' visible parts get nodes.
        Me.SrNodesList = New Dictionary(Of String, TreeNode)
        Me.TabCtrlRsNorms.TabPages.Clear()
        Me.TrvRsDictionary.Clear()

        For Each hsNorm In Me.Doc.HsNormsController.GetHsNormList

            Me.AddHsNormTreeView(hsNorm)

            For Each part In hsNorm.Status.Parts
                If part.Visible Then
                    Me.AddTrvNodesRecursive(Me.TrvRsDictionary.Item(hsNorm.UID).Nodes, part.RootSr)
                End If
            Next

            Me.TrvRsDictionary.Item(hsNorm.UID).ExpandAll()

        Next

    End Sub

    ''' <summary>
    ''' Same layout as AddCeDirTreeView, keyed by the norm UID; a norm that is not authorized gets a
    ''' disabled tree, so its checkmarks show but cannot be changed.
    ''' </summary>
    Private Sub AddHsNormTreeView(hsNorm As HsNorm)

        Dim TabPage As New TabPage("   " & hsNorm.Name & "    ")
        Me.TabCtrlRsNorms.TabPages.Add(TabPage)

        Dim TreeView As New TreeView()
        TabPage.Controls.Add(TreeView)
        TreeView.CheckBoxes = True
        TreeView.ImageList = Me.ImageListStato
        TreeView.Name = "trv" & hsNorm.Name.Replace(" ", "")
        TreeView.Dock = DockStyle.Fill
        TreeView.Enabled = hsNorm.IsAuthorized

        AddHandler TreeView.NodeMouseClick, AddressOf Me.trvRsDictionary_NodeMouseClick

        Me.TrvRsDictionary.Add(hsNorm.UID, TreeView)

    End Sub

    ''' <summary>
    ''' Overload for SR items, keyed by UID in SrNodesList, built the same way as the ESR overload.
    ''' </summary>
    Private Sub AddTrvNodesRecursive(ByVal trvNodes As TreeNodeCollection, ByVal sr As HsNormSr)

        Dim trvNode As New TreeNode
        trvNode.Name = sr.UID
        trvNode.Text = sr.Title
        trvNode.Tag = sr
        trvNodes.Add(trvNode)

        Me.SrNodesList.Add(sr.UID, trvNode)

        For Each node As HsNormSr In sr.Nodes
            Me.AddTrvNodesRecursive(trvNode.Nodes, node)
        Next

    End Sub

#End Region

#Region " GESTIONE STAMPA RECORD "

    ''' <summary>
    ''' Copies the edited row into the controls; a null draft flag reads as unchecked and null norms
    ''' text as empty.
    ''' </summary>
    Private Sub ImpostaControlli()

        Me.CPMIdRef.Visible = False

        If Not IsNothing(Me.EditedCpmRow) Then

            Me.ImpostaControlliEsr()
            Me.ImpostaControlliSr()

            Me.tbxCpmDescription.Text = Me.EditedCpmRow.CPM_Description

            ' With no stored check method the first bound entry is preselected, or nothing when
            ' the list is empty.
            If Me.EditedCpmRow.IsCPM_CheckMethod_RefNull Then
                If Me.cmbTipoDiControllo.Items.Count > 0 Then
                    Me.cmbTipoDiControllo.SelectedIndex = 0
                Else
                    Me.cmbTipoDiControllo.SelectedIndex = -1
                End If
            Else
                Me.cmbTipoDiControllo.SelectedValue = Me.EditedCpmRow.CPM_CheckMethod_Ref
            End If

            Me.ckbSoluzioneImpiantistica.Checked = Me.EditedCpmRow.CPM_CircuitalSolution

            ' "NO-IMAGE" is the stored marker for a measure without image; it and null both give
            ' an empty short name.
            If Me.EditedCpmRow.IsCPM_ImageFileNameNull OrElse Me.EditedCpmRow.CPM_ImageFileName = "NO-IMAGE" Then
                Me.ImageShortFileName = String.Empty
            Else
                Me.ImageShortFileName = Me.EditedCpmRow.CPM_ImageFileName
            End If

            Me.LoadInitialImageInPictureBox()

            ' CPM_NotCompleted holds the text SalvaRecordCPM writes with CStr on a Boolean, so
            ' CBool reads it back; for example "True" ticks the draft box.
            If Me.EditedCpmRow.IsCPM_NotCompletedNull OrElse Not CBool(Me.EditedCpmRow.CPM_NotCompleted) Then
                Me.ckbBozza.Checked = False
            Else
                Me.ckbBozza.Checked = True
            End If

            If Me.EditedCpmRow.IsCPM_NormsNull Then
                Me.tbxNorms.Text = ""
            Else
                Me.tbxNorms.Text = Me.EditedCpmRow.CPM_Norms
            End If

        End If

        Me.tbxCpmDescription.CheckAll()

        For Each trv As TreeView In TrvResDictionary.Values
            trv.Refresh()
        Next

        Me.TabControl1.SelectedTab = Me.TabPage1

    End Sub

    ''' <summary>
    ''' A node is checked when any CPM_ESR row of the edited measure points at its id; the inner
    ''' scan runs once per node, so the work grows with nodes times links. The icon index comes from
    ''' the ESR's own status.
    ''' </summary>
    Private Sub ImpostaControlliEsr()

        Dim esrList As Dictionary(Of Integer, TreeNode).KeyCollection = Me.EsrNodesList.Keys
        Dim cpmEsr As Boolean

        'Agggiorna lo status dei nodi
        For Each id As Integer In esrList
            cpmEsr = False
            For Each ESR_CPM As [Lib].DocumentModel.CPM_ESRRow In Me.EditedCpmRow.GetCPM_ESRRows
                If id = ESR_CPM.ESR_IdRef Then
                    cpmEsr = True
                End If
            Next
            With Me.EsrNodesList.Item(id)
                .Checked = cpmEsr
                .ImageIndex = CType(CType(.Tag, CeDirectiveEhsr).Status.GetEsrStatusIcon, Integer)
                .SelectedImageIndex = .ImageIndex
            End With
        Next


        For Each trv As TreeView In Me.TrvResDictionary.Values
            ' A tree with no nodes, for example a visible directive whose parts are all hidden, is
            ' skipped.
            If trv.Nodes.Count > 0 Then trv.TopNode = trv.Nodes.Item(0)
        Next

    End Sub

    ''' <summary>
    ''' Same as ImpostaControlliEsr for SR nodes, matching on SR_UidRef and taking the icon from the
    ''' SR status.
    ''' </summary>
    Private Sub ImpostaControlliSr()

        Dim srList As Dictionary(Of String, TreeNode).KeyCollection = Me.SrNodesList.Keys
        Dim cpmSr As Boolean

        'Agggiorna lo status dei nodi
        For Each uid As String In srList
            cpmSr = False
            For Each SR_CPM As [Lib].DocumentModel.CPM_SRRow In Me.EditedCpmRow.GetCPM_SRRows
                If uid = SR_CPM.SR_UidRef Then
                    cpmSr = True
                End If
            Next
            With Me.SrNodesList.Item(uid)
                .Checked = cpmSr
                .ImageIndex = CType(CType(.Tag, HsNormSr).Status.GetSrStatusIcon, Integer)
                .SelectedImageIndex = .ImageIndex
            End With
        Next


        For Each trv As TreeView In Me.TrvRsDictionary.Values
            If trv.Nodes.Count > 0 Then trv.TopNode = trv.Nodes.Item(0)
        Next

    End Sub

    ''' <summary>
    ''' A blank 200 by 200 bitmap is set when there is no image, so PictureBox1.Image is not Nothing
    ''' after loading.
    ''' </summary>
    Private Sub LoadInitialImageInPictureBox()

        If Me.ImageShortFileName <> "" Then
            ' Read through a stream, as GDI+ alone does not map the document's "\" paths under Mono.
            Me.PictureBox1.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(Me.GetImgFullFileName(ImgNameType.Initial))))
        Else
            Me.PictureBox1.Image = New Bitmap(200, 200)
        End If

    End Sub

    ''' <summary>
    ''' Called again after an image is added or removed; the image buttons and the picture's
    ''' visibility follow ImageShortFileName, so exactly one of New and Remove is enabled.
    ''' </summary>
    Private Sub AbilitaControlli()

        Me.ckbBozza.Enabled = True
        Me.tbxCpmDescription.Enabled = True

        Me.btnImgNew.Enabled = (Me.ImageShortFileName = "")
        Me.btnImgRemove.Enabled = (Me.ImageShortFileName <> "")
        Me.cmbTipoDiControllo.Enabled = (Me.cmbTipoDiControllo.Items.Count > 0)
        Me.ckbSoluzioneImpiantistica.Enabled = True

        Me.tabCtrlResDirettive.Enabled = True
        Me.dgvElencoNorme.Enabled = True
        Me.tbxNorms.Enabled = True
        Me.labComand.Text = MyDict.GetString("RecordEdit")
        Me.OK_Button.Enabled = True
        Me.Cancel_Button.Enabled = True
        Me.PictureBox1.Visible = (Me.ImageShortFileName <> "")

    End Sub

    ''' <summary>
    ''' Combos are usable only when the checkbox is ticked and both lists have entries; otherwise
    ''' both are disabled and cleared.
    ''' </summary>
    Private Sub EnableCircuitalSolutionOptions()

        If Me.cmbCSClassification.Items.Count > 0 AndAlso
           Me.cmbCSType.Items.Count > 0 AndAlso
           Me.ckbSoluzioneImpiantistica.Checked Then

            Me.cmbCSClassification.Enabled = True
            Me.cmbCSType.Enabled = True

            ' With no stored classification or type, the document's classification is selected
            ' and the first type.
            If Me.EditedCpmRow.IsCPM_CircuitalSolutionClassificationIdNull OrElse Me.EditedCpmRow.IsCPM_CircuitalSolutionTypeIdNull Then
                ' Setting the classification fires cmbCSClassification_SelectedValueChanged, which
                ' resets the type to the first entry, so the stored type must be set after it.
                Me.cmbCSClassification.SelectedValue = Me.Doc.CircuitalSolutionClassificationId
                Me.cmbCSType.SelectedIndex = 0
            Else
                Me.cmbCSClassification.SelectedValue = Me.EditedCpmRow.CPM_CircuitalSolutionClassificationId
                Me.cmbCSType.SelectedValue = Me.EditedCpmRow.CPM_CircuitalSolutionTypeId
            End If

        Else

            Me.cmbCSClassification.Enabled = False
            Me.cmbCSType.Enabled = False
            Me.cmbCSClassification.SelectedIndex = -1
            Me.cmbCSType.SelectedIndex = -1

        End If

    End Sub

#End Region

#Region " GESTIONE SALVATAGGIO RECORD "

    ''' <summary>
    ''' Returns False only when validation fails, leaving the row untouched; errors are rethrown to
    ''' EseguiComando. Fields, image file and links are written in that order, then the document
    ''' raises its ESR and SR status refresh events.
    ''' </summary>
    Private Function SalvaRecordCPM() As Boolean

        If Not ConvalidaDatiInseriti() Then
            Return False
        End If

        Try
            With Me.EditedCpmRow

                .CPM_Description = Me.tbxCpmDescription.Text
                .CPM_CheckMethod_Ref = CStr(Me.cmbTipoDiControllo.SelectedValue)
                .CPM_CircuitalSolution = Me.ckbSoluzioneImpiantistica.Checked
                ' Ids are stored only when the measure is a circuit solution and both combos have
                ' a value; example: classification 2 and type 5 store 2, 5 and the full
                ' description of type 5.
                If .CPM_CircuitalSolution AndAlso Me.cmbCSClassification.SelectedValue IsNot Nothing AndAlso Me.cmbCSType.SelectedValue IsNot Nothing Then
                    .CPM_CircuitalSolutionClassificationId = CInt(Me.cmbCSClassification.SelectedValue)
                    .CPM_CircuitalSolutionTypeId = CInt(Me.cmbCSType.SelectedValue)
                    .CPM_CircuitalSolutionTypeFullDescription = GetCircuitalSolutionTypeFullDescription(.CPM_CircuitalSolutionTypeId)
                Else
                    .SetCPM_CircuitalSolutionClassificationIdNull()
                    .SetCPM_CircuitalSolutionTypeIdNull()
                    ' "-" is the full description used when the measure is not a circuit solution or has no
                    ' classification and type selected.
                    .CPM_CircuitalSolutionTypeFullDescription = "-"
                End If

                If String.IsNullOrEmpty(Me.ImageShortFileName) Then
                    ' Without an image, the final image file is deleted unless the row already
                    ' recorded NO-IMAGE.
                    If .IsCPM_ImageFileNameNull OrElse .CPM_ImageFileName <> "NO-IMAGE" Then
                        Dim fileName As String = Me.GetImgFullFileName(ImgNameType.Current)
                        If IO.File.Exists(fileName) Then IO.File.Delete(fileName)
                    End If
                    .CPM_ImageFileName = "NO-IMAGE"
                Else
                    Dim tmpFileName As String = Me.GetImgFullFileName(ImgNameType.Temp)
                    Dim curFileName As String = Me.GetImgFullFileName(ImgNameType.Current)
                    ' In this branch the stored name is the final name from GetImgFullFileName
                    ' even when the image did not change; the temp file is copied over it only
                    ' when a new image was prepared.
                    .CPM_ImageFileName = IO.Path.GetFileName(curFileName)
                    If IO.File.Exists(tmpFileName) Then
                        If IO.File.Exists(curFileName) Then IO.File.Delete(curFileName)
                        IO.File.Copy(tmpFileName, curFileName)
                    End If
                End If

                ' Stored as the text of the Boolean, which ImpostaControlli reads back with CBool.
                .CPM_NotCompleted = CStr(Me.ckbBozza.Checked)
                .CPM_Norms = Me.tbxNorms.Text

            End With

            Me.SalvaLink_CPM_RES()
            Me.SalvaLink_CPM_RS()

            Doc.RaiseEvent_RefreshEsrStatus()
            Doc.RaiseEvent_RefreshSrStatus()

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Rewrites the ESR links in two passes: delete each link whose ESR has a node, then add a row
    ''' for each checked node. UpdateStatusValueUp is called on the ESR after its link is removed
    ''' and again after one is added, so an ESR linked before and after gets both calls.
    ''' </summary>
    Private Sub SalvaLink_CPM_RES()

        Dim esrId As Integer

        ' GetCPM_ESRRows returns an array, so deleting rows inside this loop does not disturb the
        ' enumeration. A stored link to an ESR with no node in the tree is kept as it is.
        For Each esr_cpm As [Lib].DocumentModel.CPM_ESRRow In Me.EditedCpmRow.GetCPM_ESRRows
            esrId = esr_cpm.ESR_IdRef
            If Not Me.EsrNodesList.ContainsKey(esrId) Then Continue For
            esr_cpm.Delete()
            CType(Me.EsrNodesList.Item(esrId).Tag, CeDirectiveEhsr).UpdateStatusValueUp()
        Next

        For Each esrId In Me.EsrNodesList.Keys
            ' Each checked node gets a new row, so an ESR linked before is deleted and added again
            ' rather than kept.
            If Me.EsrNodesList.Item(esrId).Checked Then

                Dim esr_cpm As [Lib].DocumentModel.CPM_ESRRow = Doc.WorkingDataSet.CPM_ESR.NewCPM_ESRRow
                With esr_cpm
                    .CPM_IdRef = Me.EditedCpmRow.CPM_Id
                    .ESR_IdRef = esrId
                End With
                Me.Doc.WorkingDataSet.CPM_ESR.AddCPM_ESRRow(esr_cpm)

                CType(Me.EsrNodesList.Item(esrId).Tag, CeDirectiveEhsr).UpdateStatusValueUp()

            End If
        Next

    End Sub

    ''' <summary>
    ''' Same two passes for SR links, but every stored link is deleted and its UID looked up in
    ''' SrNodesList; a UID with no node throws KeyNotFoundException, which EseguiComando reports as
    ''' ABORTED.
    ''' </summary>
    Private Sub SalvaLink_CPM_RS()

        Dim srId As String

        For Each sr_cpm As [Lib].DocumentModel.CPM_SRRow In Me.EditedCpmRow.GetCPM_SRRows
            srId = sr_cpm.SR_UidRef
            sr_cpm.Delete()
            CType(Me.SrNodesList.Item(srId).Tag, HsNormSr).UpdateStatusValueUp()
        Next

        For Each srId In Me.SrNodesList.Keys
            If Me.SrNodesList.Item(srId).Checked Then

                Dim sr_cpm As [Lib].DocumentModel.CPM_SRRow = Doc.WorkingDataSet.CPM_SR.NewCPM_SRRow
                With sr_cpm
                    .CPM_IdRef = Me.EditedCpmRow.CPM_Id
                    .SR_UidRef = srId
                End With
                Me.Doc.WorkingDataSet.CPM_SR.AddCPM_SRRow(sr_cpm)

                CType(Me.SrNodesList.Item(srId).Tag, HsNormSr).UpdateStatusValueUp()

            End If
        Next

    End Sub

    ''' <summary>
    ''' Turns the outcome of SalvaRecordCPM into the text OK_Button_Click switches on: DONE, ABORTED
    ''' after an exception has been reported, or a localized message.
    ''' </summary>
    Private Function EseguiComando() As String

        Dim kRet As String = String.Empty

        Try
            If SalvaRecordCPM() Then
                kRet = "DONE"
            Else
                ' Every False from SalvaRecordCPM shows this message. That includes an empty
                ' description and a missing linked item.
                kRet = MyDict.GetString("ErrorDuplicatedData")
            End If
        Catch ex As Exception
            BugsController.ShowNotification(ex)
            kRet = "ABORTED"
        End Try

        Return kRet

    End Function

    ''' <summary>
    ''' An empty description fails. A measure with no CPM_HZ_IdRef passes with no further check;
    ''' otherwise the referenced item must exist in the table chosen by CurrentLinkMode, and no
    ''' other measure linked to it may have the same description. With Option Compare Text the
    ''' comparison ignores case, so "Guard" counts as a duplicate of "guard".
    ''' </summary>
    Private Function ConvalidaDatiInseriti() As Boolean

        'Validazione dei dati inseriti
        If String.IsNullOrEmpty(Me.tbxCpmDescription.Text) Then Return False

        ' Se non è associato ad una nulla
        If Me.EditedCpmRow.IsCPM_HZ_IdRefNull Then Return True

        ' Richiamata solo se i dati precedentei sono validi
        Dim bRet As Boolean = True

        Select Case Me.CurrentLinkMode

            'Controlli specifici sul link
            Case CpmLinkMode.CpmToHz
                ' La pericolosità associata DEVE esistere
                Dim hzRow As [Lib].DocumentModel.HazardsRow
                ' CpmToHz returns at the first duplicate, while the ESR and SR cases keep
                ' scanning; the result is False either way.
                hzRow = Doc.WorkingDataSet.Hazards.FindByHZ_Id(CInt(Me.EditedCpmRow.CPM_HZ_IdRef))
                If hzRow Is Nothing Then
                    bRet = False
                Else
                    ' Controllo l'elenco dei link CPM-HZ per verificare se esiste già una CPM con lo stesso nome
                    Dim cpmRow As [Lib].DocumentModel.ComplementaryProtectiveMeasuresRow
                    For Each cpm_hz As [Lib].DocumentModel.HZ_CPMRow In hzRow.GetHZ_CPMRows
                        cpmRow = Me.DocumentModel.ComplementaryProtectiveMeasures.FindByCPM_Id(cpm_hz.CPM_IdRef)
                        If Not cpmRow Is Nothing Then
                            If cpm_hz.CPM_IdRef <> Me.EditedCpmRow.CPM_Id AndAlso
                           cpmRow.CPM_Description = Me.tbxCpmDescription.Text Then  'Descrizione uguale ad uno esistente
                                Return False
                            End If
                        End If
                    Next
                End If

            Case CpmLinkMode.CpmToEsr
                ' L'ESR associata DEVE esistere
                Dim esrRow As [Lib].DocumentModel.ESR_ListRow
                esrRow = Me.Doc.WorkingDataSet.ESR_List.FindByESR_Id(CInt(Me.EditedCpmRow.CPM_HZ_IdRef))
                If esrRow Is Nothing Then
                    bRet = False
                Else
                    ' Controllo l'elenco dei link CPM-ESR per verificare se esiste già una CPM con lo stesso nome
                    Dim cpmRow As [Lib].DocumentModel.ComplementaryProtectiveMeasuresRow
                    For Each cpm_esr As [Lib].DocumentModel.CPM_ESRRow In esrRow.GetCPM_ESRRows
                        cpmRow = Me.DocumentModel.ComplementaryProtectiveMeasures.FindByCPM_Id(cpm_esr.CPM_IdRef)
                        If Not cpmRow Is Nothing Then
                            If cpmRow.CPM_Id <> Me.EditedCpmRow.CPM_Id AndAlso
                               cpmRow.CPM_Description = Me.tbxCpmDescription.Text Then
                                bRet = False
                            End If
                        End If
                    Next
                End If

            Case CpmLinkMode.CpmToSr
                ' La SR associata DEVE esistere
                Dim srRow As [Lib].DocumentModel.SR_ListRow
                srRow = Me.Doc.WorkingDataSet.SR_List.FindBySR_UID(CStr(Me.EditedCpmRow.CPM_HZ_IdRef))
                If srRow Is Nothing Then
                    bRet = False
                Else
                    ' Controllo l'elenco dei link CPM-SR per verificare se esiste già una CPM con lo stesso nome
                    Dim cpmRow As [Lib].DocumentModel.ComplementaryProtectiveMeasuresRow
                    For Each cpm_sr As [Lib].DocumentModel.CPM_SRRow In srRow.GetCPM_SRRows
                        cpmRow = Me.DocumentModel.ComplementaryProtectiveMeasures.FindByCPM_Id(cpm_sr.CPM_IdRef)
                        If Not cpmRow Is Nothing Then
                            If cpmRow.CPM_Id <> Me.EditedCpmRow.CPM_Id AndAlso
                                cpmRow.CPM_Description = Me.tbxCpmDescription.Text Then
                                bRet = False
                            End If
                        End If
                    Next
                End If
            Case Else
                ' Reached only for a value outside the three enum members; the exception passes
                ' through SalvaRecordCPM and EseguiComando reports it as ABORTED.
                Throw New ArgumentException(Me.CurrentLinkMode.ToString & " - " & MyDict.ERROR)
        End Select

        Return bRet

    End Function

    ''' <summary>
    ''' Right click shows the ESR's title and content in FormTitleInfo; other buttons leave the
    ''' tree's own checkbox handling alone.
    ''' </summary>
    Private Sub trvResDictionary_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs)

        If e.Button = MouseButtons.Right Then
            Dim ceDirNode As CeDirectiveEhsr = CType(e.Node.Tag, CeDirectiveEhsr)
            FormTitleInfo.OpenDialog(ceDirNode.Title, ceDirNode.Content)
        End If

    End Sub

    ''' <summary>
    ''' Right click shows the SR's title and content, as for ESR nodes.
    ''' </summary>
    Private Sub trvRsDictionary_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs)

        If e.Button = MouseButtons.Right Then
            Dim srNode As HsNormSr = CType(e.Node.Tag, HsNormSr)
            FormTitleInfo.OpenDialog(srNode.Title, srNode.Content)
        End If

    End Sub

#End Region

#Region " GESTIONE SOLUZIONE IMPIANTISTICA "

    ''' <summary>
    ''' Re-evaluated on each tick change, so unticking clears both combos and ticking restores the
    ''' stored or default selection.
    ''' </summary>
    Private Sub ckbSoluzioneImpiantistica_CheckedChanged(sender As Object, e As EventArgs) Handles ckbSoluzioneImpiantistica.CheckedChanged
        Me.EnableCircuitalSolutionOptions()
    End Sub

    ''' <summary>
    ''' Any classification change, including the one EnableCircuitalSolutionOptions makes, selects
    ''' the first type of the new list.
    ''' </summary>
    Private Sub cmbCSClassification_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbCSClassification.SelectedValueChanged
        If Me.cmbCSType.Items.Count > 0 Then
            Me.cmbCSType.SelectedIndex = 0
        End If
    End Sub

#End Region

#Region " CANCELLA - IMPORTA IMMAGINE DA FILE "

    ''' <summary>
    ''' ImageSizeEditor is given the temp path; on OK the file is read into memory, which leaves it
    ''' unlocked so SalvaRecordCPM can copy it and OK_Button_Click can delete it.
    ''' </summary>
    Private Sub btnImgNew_Click(sender As System.Object, e As System.EventArgs) Handles btnImgNew.Click

        Dim fileName As String = GetImgFullFileName(ImgNameType.Temp)
        Dim IEd As New ImageSizeEditor
        If IEd.PreparaNuovaImmagine(Me, fileName) = Windows.Forms.DialogResult.OK Then
            Me.ImageShortFileName = IO.Path.GetFileName(fileName)
            Me.PictureBox1.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(fileName)))
            Me.AbilitaControlli()
        End If

    End Sub

    ''' <summary>
    ''' After confirmation only the temp file is deleted; the final image file is removed later by
    ''' SalvaRecordCPM when the empty short name is saved, so Cancel keeps it.
    ''' </summary>
    Private Sub btnImgRemove_Click(sender As System.Object, e As System.EventArgs) Handles btnImgRemove.Click

        If MessageBox.Show(MyDict.GetString("ConfirmRemove"), MyDict.WARNING, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            Try
                Me.PictureBox1.Image.Dispose()
                Dim fileName As String = GetImgFullFileName(ImgNameType.Temp)
                If IO.File.Exists(fileName) Then IO.File.Delete(fileName)
                Me.ImageShortFileName = ""
            Catch ex As Exception
                BugsController.ShowNotification(ex)
            End Try
            AbilitaControlli()
        End If

    End Sub

#End Region

#Region " GESTIONE TIPO DI IMMAGINI "

    ''' <summary>
    ''' All three names lie in the document's temp image folder and are joined without a separator,
    ''' so TmpImgFolderName must end with one. Example: CPM_Id 7 gives cpm_0007_TEMP.jpg for Temp
    ''' and cpm_0007.jpg for Current; D4 pads to four digits, while 12345 keeps all five. Initial
    ''' uses the stored file name as it is.
    ''' </summary>
    Private Function GetImgFullFileName(ByVal type As ImgNameType) As String

        Dim fullFileName As String

        Select Case type
            'Usata per salvare l'immagine modificata
            Case ImgNameType.Temp
                fullFileName = Doc.TmpImgFolderName & String.Format("cpm_{0:D4}_{1}.jpg",
                                                                    Me.EditedCpmRow.CPM_Id,
                                                                    "TEMP")
                'Utilizzata solo per visualizzazioe nel formm
            Case ImgNameType.Initial
                fullFileName = Doc.TmpImgFolderName & Me.EditedCpmRow.CPM_ImageFileName
                'Usata per salvare l'immagine definitiva
            Case ImgNameType.Current
                fullFileName = Doc.TmpImgFolderName & String.Format("cpm_{0:D4}.jpg",
                                                                   Me.EditedCpmRow.CPM_Id)

            Case Else
                fullFileName = ""

        End Select

        Return fullFileName

    End Function

#End Region

#Region " TYPES DESCIRPTION "

    ''' <summary>
    ''' Linear scan of CircuitalSolutionTypes; an id with no match gives an empty string, and if the
    ''' id repeats the last match wins.
    ''' </summary>
    Private Function GetCircuitalSolutionTypeFullDescription(ByVal sctId As Integer) As String

        Dim sctDescription As String = String.Empty

        For Each sctRow As [Lib].DocumentModel.CircuitalSolutionTypesRow In Doc.WorkingDataSet.CircuitalSolutionTypes
            If sctRow.CST_Id = sctId Then
                sctDescription = sctRow.CST_FullDescription
            End If
        Next

        Return sctDescription

    End Function

#End Region

End Class
