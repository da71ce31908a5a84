Option Compare Text

Imports System.Xml

''' <summary>
''' Dialog that edits one ReductionRiskSolutionsRow in place. Field changes are written on OK, but
''' harmonised-standard links are written as soon as their selector returns OK, so Cancel does not
''' undo them.
''' </summary>
Public Class RRS_Editor
    Inherits Windows.Forms.Form

    ''' <summary>
    ''' Temp is the pending file from the image editor, Initial is the name stored in the row, and
    ''' Current is the final name the row points to after a save.
    ''' </summary>
    Private Enum ImgNameType
        Temp
        Initial
        Current
    End Enum

    ''' <summary>
    ''' Selects which parent table RRS_HZ_IdRef is looked up in when checking for duplicate
    ''' descriptions.
    ''' </summary>
    Public Enum RrsLinkMode
        RrsToHz
        RrsToEsr
        RrsToSr
    End Enum

    Private Doc As Vm3_Document
    Private RrsTable As [Lib].DocumentModel.ReductionRiskSolutionsDataTable
    Private CurrentLinkMode As RrsLinkMode
    Private EditedRrsRow As [Lib].DocumentModel.ReductionRiskSolutionsRow
    Private ImageShortFileName As String
    Private EsrNodesList As Dictionary(Of Integer, TreeNode)
    Private SrNodesList As Dictionary(Of String, TreeNode)
    Private TrvResDictionary As Dictionary(Of String, TreeView)
    Private TrvRsDictionary As Dictionary(Of String, TreeView)


    '/// --------------------------------------------------
    '/// Costruttore della classe
    '/// --------------------------------------------------
    Public Sub New()
        Try
            InitializeComponent()
            ' Under Mono bound combo boxes fill only once the form has a BindingContext, otherwise
            ' not before it is shown: the values set before ShowDialog would be lost.
            Me.BindingContext = New BindingContext()

            'Ripristino le dimensioni della window salvate all'ultima chiusura
            Me.Size = My.Settings.RRS_CPM_Editor_Size

            'Carico le immagini nella Image Lister
            LoadImagesInList()

            'Imposta il modulo Correttore Ortografico - NHunspell
            tbxRrsDescription.SetCorrettoreOrtografico(NHunspellControls.CorrettoreOrtografico.GetInstance())

            'Inizializzo il treeview
            TrvResDictionary = New Dictionary(Of String, TreeView)()
            ' CaricaElencoVociIn*TreeView clear these but do not create them, so they must exist
            ' before OpenDialog runs.
            TrvRsDictionary = New Dictionary(Of String, TreeView)()

        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub


    '/// --------------------------------------------------
    '/// Carica le immagini in lista per il TreeView 
    '/// --------------------------------------------------
    Public Sub LoadImagesInList()
        ' GetEsrStatusIcon and GetSrStatusIcon return positions in this list, so the order is a
        ' contract: 0-3 are OK_*, 4-7 are NI_*, 8-11 are NO_*, each group in the order Grigio,
        ' Verde, Arancio, Rosso. Calling this again appends a second copy.
        With Me.ImageListStato.Images
            'Le caricio in quest'ordine perchè così ho già l'ordine corrispondente 
            .Add(My.Resources.OK_Grigio)
            .Add(My.Resources.OK_Verde)
            .Add(My.Resources.OK_Arancio)
            .Add(My.Resources.OK_Rosso)
            .Add(My.Resources.NI_Grigio)
            .Add(My.Resources.NI_Verde)
            .Add(My.Resources.NI_Arancio)
            .Add(My.Resources.NI_Rosso)
            .Add(My.Resources.NO_Grigio)
            .Add(My.Resources.NO_Verde)
            .Add(My.Resources.NO_Arancio)
            .Add(My.Resources.NO_Rosso)
        End With
    End Sub


    '/// --------------------------------------------------
    '/// Visualizza il form per la modifica 
    '/// --------------------------------------------------
    Public Overloads Function OpenDialog(ByVal linkMode As RrsLinkMode,
                                         ByRef document As Vm3_Document,
                                         ByVal currentRrsRow As [Lib].DocumentModel.ReductionRiskSolutionsRow) As DialogResult
        ' Order matters: bindings first, then the trees, because ImpostaControlli reads the node
        ' dictionaries, and the two calls after it last, because they read ImageShortFileName and the
        ' checkbox state set there. Any exception returns Abort without showing the form.
        Try
            '----- Imposto e inizializzo gli oggetti -----
            Me.CurrentLinkMode = linkMode
            Me.Doc = document
            Me.EditedRrsRow = currentRrsRow


            '----- Collego l'oggetto al bindingsource per l'aggiornamento del datagrid -----
            SetupDataBindings()


            '----- Predispongo i TreeView -----
            CaricaElencoVociInResTreeView()
            CaricaElencoVociInRsTreeView()

            '----- Carica le impostazioni dello strumento -----
            ImpostaControlli()
            EnableCircuitalSolutionOptions()
            AbilitaControlli()

            '----- Visualizza il dialog -----
            Return MyBase.ShowDialog()

        Catch ex As Exception
            BugsController.ShowNotification(ex)
            Return Windows.Forms.DialogResult.Abort
        End Try
    End Function

    Private Sub Me_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        'Salvo le dimensioni della window per il prossimo avvio
        My.Settings.RRS_CPM_Editor_Size = Me.Size
    End Sub


    '/// --------------------------------------------------
    '/// Collega i DataBindings, in modo da permettere
    '/// l'inserimento diretto del record in ReductionRiskSolutionsDataTable
    '/// --------------------------------------------------
    Private Sub SetupDataBindings()
        ' The designer binds to its own empty DocumentModel, so every binding source is pointed
        ' again at the document's working data set.
        DocumentModel = Doc.WorkingDataSet
        RrsTable = Doc.WorkingDataSet.ReductionRiskSolutions
        RRS_CheckMethodBindingSource.DataSource = Doc.WorkingDataSet.RRS_CheckMethod
        CircuitalSolutionClassificationsBindingSource.DataSource = Me.DocumentModel
        CircuitalSolutionClassificationsBindingSource.DataMember = "CircuitalSolutionClassifications"
        cmbCSClassification.DataSource = CircuitalSolutionClassificationsBindingSource
        ' The type list is bound through the relation, so cmbCSType only offers types of the
        ' selected classification.
        CircuitalSolutionClassificationsCircuitalSolutionTypesBindingSource.DataSource = CircuitalSolutionClassificationsBindingSource
        CircuitalSolutionClassificationsCircuitalSolutionTypesBindingSource.DataMember = "CircuitalSolutionClassifications_CircuitalSolutionTypes"
        cmbCSType.DataSource = CircuitalSolutionClassificationsCircuitalSolutionTypesBindingSource
        RRS_HS_BindingSource.DataSource = DocumentModel
        RRS_HS_BindingSource.DataMember = "RRS_HS"
        ' Restricts the grid to the links of the edited row. EditedRrsRow must not be Nothing
        ' here.
        RRS_HS_BindingSource.Filter = String.Format("RRS_IdRef={0}", EditedRrsRow.RRS_Id)
        dgvElencoNorme.DataSource = RRS_HS_BindingSource
    End Sub

    Private Sub btnSelectHarmonizedStandards_Click(sender As Object, e As EventArgs) Handles btnSelectHarmonizedStandards.Click
        Dim row As DataGridViewRow
        Dim key As String
        Dim value As String
        Dim dict As New Dictionary(Of String, String)
        ' The grid shows only this row's links. Two links with the same HS_IdRef make dict.Add
        ' throw.
        For Each row In dgvElencoNorme.Rows
            key = DirectCast(row.Cells(HSIdRef.Index).Value, String)
            If row.Cells(HSParagraph.Index).Value Is DBNull.Value Then
                value = String.Empty
            Else
                value = DirectCast(row.Cells(HSParagraph.Index).Value, String)
            End If
            dict.Add(key, value)
        Next

        ' After OK, dict is taken as the complete new set of links for this row.
        If HS_Selector.OpenDialog(Doc, dict) = Windows.Forms.DialogResult.OK Then

            'Rimuovo tutti i collegamenti precedenti; non lo modifico perchè non so se esiste
            Dim removeRowArray As New List(Of [Lib].DocumentModel.RRS_HSRow)
            ' Rows are collected first, because removing rows from the table while enumerating it
            ' would break the loop.
            For Each hs_hsRow As [Lib].DocumentModel.RRS_HSRow In Doc.WorkingDataSet.RRS_HS
                If hs_hsRow.RRS_IdRef = EditedRrsRow.RRS_Id Then removeRowArray.Add(hs_hsRow)
            Next
            For Each removeRow As [Lib].DocumentModel.RRS_HSRow In removeRowArray
                Doc.WorkingDataSet.RRS_HS.RemoveRRS_HSRow(removeRow)
            Next

            'Aggiungo i nuovi collegamenti
            Dim newHs_HsRow As [Lib].DocumentModel.RRS_HSRow
            For Each sdrKey As String In dict.Keys
                newHs_HsRow = Doc.WorkingDataSet.RRS_HS.NewRRS_HSRow()
                newHs_HsRow.RRS_IdRef = EditedRrsRow.RRS_Id
                newHs_HsRow.HS_IdRef = sdrKey
                newHs_HsRow.HS_Paragraph = dict(sdrKey)
                Doc.WorkingDataSet.RRS_HS.AddRRS_HSRow(newHs_HsRow)
            Next
        End If
    End Sub

    '/// --------------------------------------------------
    '/// Conferma le modifiche effettuate
    '/// --------------------------------------------------
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Dim resMsg As String = EseguiComando()
        Select Case resMsg
            Case "DONE"
                'Termina il programma e salva le modifiche
                PictureBox1.Image.Dispose()

                ' The temp file is no longer needed: SalvaRecordRRS has already copied it to the
                ' Current name.
                Dim currImgName As String = GetImgFullFileName(ImgNameType.Temp)
                If IO.File.Exists(currImgName) Then IO.File.Delete(currImgName)

                Me.DialogResult = System.Windows.Forms.DialogResult.OK
                Me.Close()
            Case "ABORTED"
                'Non salvare e NON terminare il programma.
            Case Else
                MessageBox.Show(resMsg, MyDict.WARNING(), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Select
    End Sub


    '/// --------------------------------------------------
    '/// Annulla le modifiche effettuate
    '/// --------------------------------------------------
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        PictureBox1.Image.Dispose()
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    '/// --------------------------------------------------
    '/// Carica il DataTable in treeview.
    '/// --------------------------------------------------
    Private Sub CaricaElencoVociInResTreeView()
        'Elenco dei nodi degli Esr
        EsrNodesList = New Dictionary(Of Integer, TreeNode)()

        'Imposto/Azzero l'elenco dei TreeView
        Me.tabCtrlResDirettive.TabPages.Clear()
        Me.TrvResDictionary.Clear()

        'Carico i documenti
        For Each ceDir In Doc.CeDirController.GetCeDirectivesList()
            ' Only visible directives get a tab, and only visible parts get nodes. An ESR that is
            ' not shown has no entry in EsrNodesList.
            If ceDir.Status.Visible Then
                'Carica l'elenco dei ObjInfo
                AddCeDirTreeView(ceDir)

                'Carico TUTTA la struttura degli Esr
                For Each part In ceDir.Status.Parts
                    If part.Visible Then AddTrvNodesRecursive(Me.TrvResDictionary(ceDir.ID).Nodes, part.RootEsr)
                Next

                'Espando il treeview
                TrvResDictionary(ceDir.ID).ExpandAll()
            End If
        Next
    End Sub

    Private Sub AddCeDirTreeView(ceDir As CeDirective)
        ' The extra spaces only pad the tab caption. The spaces are stripped from the control
        ' name, not from the caption.
        Dim ceDirTabPage As New TabPage("   " & ceDir.Name & "    ")
        Me.tabCtrlResDirettive.TabPages.Add(ceDirTabPage)
        Dim trvResDirettive As New TreeView
        ceDirTabPage.Controls.Add(trvResDirettive)

        trvResDirettive.CheckBoxes = True
        trvResDirettive.ImageList = Me.ImageListStato
        trvResDirettive.Name = "trv" & ceDir.Name.Replace(" ", "")
        trvResDirettive.Dock = Windows.Forms.DockStyle.Fill
        AddHandler trvResDirettive.NodeMouseClick, AddressOf trvResDictionary_NodeMouseClick
        Me.TrvResDictionary.Add(ceDir.ID, trvResDirettive)
    End Sub

    Private Sub AddTrvNodesRecursive(trvNodes As TreeNodeCollection, esr As CeDirectiveEhsr)
        'Creo il nodo del TreeView e lo carico
        Dim trvNode As New TreeNode()
        trvNode.Name = esr.ID
        trvNode.Text = esr.Title
        trvNode.Tag = esr
        trvNodes.Add(trvNode)

        ' Add throws if the same ESR ID occurs twice across the loaded directives.
        EsrNodesList.Add(esr.ID, trvNode)

        'Carico ricorsivamente tutti i nodi
        For Each node In esr.Nodes
            AddTrvNodesRecursive(trvNode.Nodes, node)
        Next
    End Sub

    Private Sub CaricaElencoVociInRsTreeView()
        'Elenco delle norme armonizzate
        SrNodesList = New Dictionary(Of String, TreeNode)()

        'Imposto/Azzero l'elenco dei TreeView
        Me.TabCtrlRsNorms.TabPages.Clear()
        Me.TrvRsDictionary.Clear()

        'Carico i documenti
        For Each norm As HsNorm In Doc.HsNormsController.GetHsNormList()
            'Carica l'elenco dei ObjInfo
            AddHsNormTreeView(norm)

            'Carico TUTTA la struttura degli Sr
            For Each part In norm.Status.Parts
                If part.Visible Then AddTrvNodesRecursive(Me.TrvRsDictionary(norm.UID).Nodes, part.RootSr)
            Next

            'Espando il treeview
            TrvRsDictionary(norm.UID).ExpandAll()

        Next
    End Sub

    Private Sub AddHsNormTreeView(norm As HsNorm)
        Dim hsNormTabPage As New TabPage("   " & norm.Name & "    ")
        Me.TabCtrlRsNorms.TabPages.Add(hsNormTabPage)
        Dim trvRsNorms As New TreeView
        hsNormTabPage.Controls.Add(trvRsNorms)

        trvRsNorms.CheckBoxes = True
        trvRsNorms.ImageList = Me.ImageListStato
        trvRsNorms.Name = "trv" & norm.Name.Replace(" ", "")
        trvRsNorms.Dock = Windows.Forms.DockStyle.Fill
        ' Standards the user is not authorized for are shown but cannot be checked.
        trvRsNorms.Enabled = norm.IsAuthorized()
        AddHandler trvRsNorms.NodeMouseClick, AddressOf trvRsDictionary_NodeMouseClick
        TrvRsDictionary.Add(norm.UID, trvRsNorms)
    End Sub

    Private Sub AddTrvNodesRecursive(trvNodes As TreeNodeCollection, sr As HsNormSr)
        'Creo il nodo del TreeView e lo carico
        Dim trvNode As New TreeNode()
        trvNode.Name = sr.UID
        trvNode.Text = sr.Title
        trvNode.Tag = sr
        trvNodes.Add(trvNode)

        ' Add throws if the same SR UID occurs twice across the loaded standards.
        SrNodesList.Add(sr.UID, trvNode)

        'Carico ricorsivamente tutti i nodi
        For Each node In sr.Nodes
            AddTrvNodesRecursive(trvNode.Nodes, node)
        Next
    End Sub

    '/// --------------------------------------------------
    '/// Carica negli oggetti i valori letti da file
    '/// --------------------------------------------------
    Private Sub ImpostaControlli()
        'Nascondo il campo IDREF
        RRSIdRef.Visible = False


        If Not IsNothing(EditedRrsRow) Then
            ImpostaControlliEsr()
            ImpostaControlliSr()

            'PESCO I VALORI DAL RECORDSET (EditedRrsRow)
            Me.tbxRrsDescription.Text = EditedRrsRow.RRS_Description

            ' RRS_CheckMethod_Ref holds the description text, because the combo's ValueMember is
            ' RRS_CK_Description. A null value falls back to the first method.
            If EditedRrsRow.IsRRS_CheckMethod_RefNull Then
                If Me.cmbTipoDiControllo.Items.Count > 0 Then
                    Me.cmbTipoDiControllo.SelectedIndex = 0
                Else
                    Me.cmbTipoDiControllo.SelectedIndex = -1
                End If
            Else
                Me.cmbTipoDiControllo.SelectedValue = EditedRrsRow.RRS_CheckMethod_Ref
            End If


            ' Setting Checked fires CheckedChanged, which runs EnableCircuitalSolutionOptions
            ' before OpenDialog does.
            Me.ckbSoluzioneImpiantistica.Checked = EditedRrsRow.RRS_CircuitalSolution

            ' "NO-IMAGE" is the stored marker for no image. Inside the dialog, no image is
            ' represented by an empty ImageShortFileName.
            If EditedRrsRow.IsRRS_ImageFileNameNull OrElse EditedRrsRow.RRS_ImageFileName = "NO-IMAGE" Then
                ImageShortFileName = String.Empty
            Else
                ImageShortFileName = EditedRrsRow.RRS_ImageFileName
            End If
            LoadInitialImageInPictureBox()

            ' A null draft flag counts as not a draft.
            If EditedRrsRow.IsRRS_NotCompletedNull OrElse
                Not EditedRrsRow.RRS_NotCompleted Then
                Me.ckbBozza.Checked = False
            Else
                Me.ckbBozza.Checked = True
            End If

            If EditedRrsRow.IsRRS_NormsNull Then
                Me.tbxNorms.Text = ""
            Else
                Me.tbxNorms.Text = EditedRrsRow.RRS_Norms
            End If
        End If

        Me.tbxRrsDescription.CheckAll()
        For Each trv In TrvResDictionary.Values
            trv.Refresh()
        Next

        Me.TabControl1.SelectedTab = TabPage1
    End Sub

    Private Sub ImpostaControlliEsr()
        'Estraggo tutti gli ESR associati alla RRS
        For Each esrId As Integer In Me.EsrNodesList.Keys
            Dim linkExist As Boolean = False
            ' This scans all links of the row for every node, so the cost is nodes × links, for
            ' example 300 nodes × 5 links = 1500 comparisons.
            For Each rrsEsrRow In EditedRrsRow.GetRRS_ESRRows()
                If esrId = rrsEsrRow.ESR_IdRef Then linkExist = True
            Next
            With Me.EsrNodesList(esrId)
                .Checked = linkExist
                .ImageIndex = CType(.Tag, CeDirectiveEhsr).Status.GetEsrStatusIcon()
                .SelectedImageIndex = .ImageIndex
            End With
        Next

        'Setto tutti i treeview alla prima voce
        For Each trv In TrvResDictionary.Values
            ' A tree with no nodes, for example a visible directive whose parts are all hidden, is
            ' skipped.
            If trv.Nodes.Count > 0 Then trv.TopNode = trv.Nodes(0)
        Next
    End Sub

    Private Sub ImpostaControlliSr()
        'Estraggo tutti gli SR associati alla RRS
        For Each srUid As String In Me.SrNodesList.Keys
            Dim linkExist As Boolean = False
            For Each rrsSrRow In EditedRrsRow.GetRRS_SRRows()
                If srUid = rrsSrRow.SR_UidRef Then linkExist = True
            Next
            With Me.SrNodesList(srUid)
                .Checked = linkExist
                .ImageIndex = CType(.Tag, HsNormSr).Status.GetSrStatusIcon()
                .SelectedImageIndex = .ImageIndex
            End With
        Next

        'Setto tutti i treeview alla prima voce
        For Each trvRs In TrvRsDictionary.Values
            If trvRs.Nodes.Count > 0 Then trvRs.TopNode = trvRs.Nodes(0)
        Next
    End Sub

    Private Sub LoadInitialImageInPictureBox()
        If ImageShortFileName <> "" Then
            ' The file stays locked while shown. It is released by the Dispose calls in OK and
            ' remove.
            ' Read through a stream, as GDI+ alone does not map the document's "\" paths under Mono.
            PictureBox1.Image = Drawing.Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(GetImgFullFileName(ImgNameType.Initial))))
        Else
            ' A blank placeholder keeps Image non-null for those Dispose calls. AbilitaControlli
            ' hides the box in this case anyway.
            PictureBox1.Image = New Drawing.Bitmap(200, 200)
        End If
    End Sub
    '/// --------------------------------------------------
    '/// Abilita i controlli sulla base di altre impostazioni
    '/// --------------------------------------------------
    Private Sub AbilitaControlli()
        Me.ckbBozza.Enabled = True
        Me.tbxRrsDescription.Enabled = True


        'Seleziono e abilito i bottoni per la gestione dell'immagine
        Me.btnImgNew.Enabled = (ImageShortFileName = "")
        Me.btnImgRemove.Enabled = (ImageShortFileName <> "")

        'Abilito la scelta del tipo di controllo
        Me.cmbTipoDiControllo.Enabled = (Me.cmbTipoDiControllo.Items.Count > 0)
        Me.ckbSoluzioneImpiantistica.Enabled = True

        'Predispongo i vari contenitori
        tabCtrlResDirettive.Enabled = True
        dgvElencoNorme.Enabled = True
        tbxNorms.Enabled = True

        'Imposto il testo del comando
        labComand.Text = MyDict.GetString("RecordEdit")

        'Abilita i pulsanti
        OK_Button.Enabled = True
        Cancel_Button.Enabled = True

        PictureBox1.Visible = (ImageShortFileName <> "")
    End Sub

    Private Sub EnableCircuitalSolutionOptions()
        If cmbCSClassification.Items.Count > 0 AndAlso
            cmbCSType.Items.Count > 0 AndAlso
            Me.ckbSoluzioneImpiantistica.Checked = True Then

            cmbCSClassification.Enabled = True
            cmbCSType.Enabled = True

            If EditedRrsRow.IsRRS_CircuitalSolutionClassificationIdNull OrElse
                EditedRrsRow.IsRRS_CircuitalSolutionTypeIdNull Then
                cmbCSClassification.SelectedValue = Doc.CircuitalSolutionClassificationId
                cmbCSType.SelectedIndex = 0
            Else
                ' Classification must be set before type, because its SelectedValueChanged handler
                ' resets the type to the first entry.
                cmbCSClassification.SelectedValue = EditedRrsRow.RRS_CircuitalSolutionClassificationId
                cmbCSType.SelectedValue = EditedRrsRow.RRS_CircuitalSolutionTypeId
            End If
        Else
            cmbCSClassification.Enabled = False
            cmbCSType.Enabled = False
            ' With -1 both SelectedValue are Nothing. SalvaRecordRRS then stores nulls, because
            ' the checkbox is off.
            cmbCSClassification.SelectedIndex = -1
            cmbCSType.SelectedIndex = -1

        End If
    End Sub

    '/// --------------------------------------------------
    '/// Aggiorna il TableRsf e Salva le modifiche
    '/// e verifica i dati da salvare
    '/// --------------------------------------------------
    Private Function SalvaRecordRRS() As Boolean
        ' The ArgumentException for an unknown link mode propagates to EseguiComando, which reports
        ' it.
        If Not ConvalidaDatiInseriti() Then Return False

        ' Any exception is passed on. Fields assigned to EditedRrsRow before the failing step
        ' stay changed.
        Try
            'Aggiorna il TableRsf con i dati correnti
            With EditedRrsRow
                .RRS_Description = tbxRrsDescription.Text
                .RRS_CheckMethod_Ref = cmbTipoDiControllo.SelectedValue
                .RRS_CircuitalSolution = Me.ckbSoluzioneImpiantistica.Checked
                If .RRS_CircuitalSolution AndAlso cmbCSClassification.SelectedValue IsNot Nothing AndAlso cmbCSType.SelectedValue IsNot Nothing Then
                    .RRS_CircuitalSolutionClassificationId = cmbCSClassification.SelectedValue
                    .RRS_CircuitalSolutionTypeId = cmbCSType.SelectedValue
                    ' The full description is copied into the row, so it must be recomputed
                    ' whenever the type changes. It is "-" when the measure is not a circuit
                    ' solution or has no classification and type selected.
                    .RRS_CircuitalSolutionTypeFullDescription = GetCircuitalSolutionTypeFullDescription(.RRS_CircuitalSolutionTypeId)
                Else
                    .SetRRS_CircuitalSolutionClassificationIdNull()
                    .SetRRS_CircuitalSolutionTypeIdNull()
                    .RRS_CircuitalSolutionTypeFullDescription = "-"
                End If


                'Nel caso in cui non ci sia nessuna immagine associata oppure sia stata rimossa la cancella
                If String.IsNullOrEmpty(ImageShortFileName) Then
                    'Elimino l'immagine corrente
                    If .IsRRS_ImageFileNameNull OrElse .RRS_ImageFileName <> "NO-IMAGE" Then
                        Dim currImgName As String = GetImgFullFileName(ImgNameType.Current)
                        If IO.File.Exists(currImgName) Then IO.File.Delete(currImgName)
                    End If

                    .RRS_ImageFileName = "NO-IMAGE"
                Else
                    'Sostituisco l'immagine con quella temporanea
                    Dim newImgName As String = GetImgFullFileName(ImgNameType.Temp)
                    Dim currImgName As String = GetImgFullFileName(ImgNameType.Current)

                    'Imposto il nome dell'immagine
                    .RRS_ImageFileName = IO.Path.GetFileName(currImgName)

                    'Sostituisco l'immagine
                    If IO.File.Exists(newImgName) Then
                        ' File.Copy does not overwrite by default, so the old file is deleted
                        ' first.
                        If IO.File.Exists(currImgName) Then IO.File.Delete(currImgName)
                        IO.File.Copy(newImgName, currImgName)
                    End If
                End If


                .RRS_NotCompleted = Me.ckbBozza.Checked

                .RRS_Norms = tbxNorms.Text
            End With

            'Aggiorna il database xml
            SalvaLink_RRS_RES()
            SalvaLink_RRS_RS()

            ' Status refresh runs after both link tables are rewritten, so it sees the new links.
            Doc.RaiseEvent_RefreshEsrStatus()
            Doc.RaiseEvent_RefreshSrStatus()

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    Private Sub SalvaLink_RRS_RES()
        Dim esrId As Integer
        ' Every existing link is deleted and then the checked nodes are added again. A stored link
        ' to an ESR with no node in the tree is kept as it is.
        For Each rrs_esrRow In EditedRrsRow.GetRRS_ESRRows()
            esrId = rrs_esrRow.ESR_IdRef
            If Not EsrNodesList.ContainsKey(esrId) Then Continue For
            rrs_esrRow.Delete()
            ' The status is updated for each affected ESR both after removal and after re-adding,
            ' so unchecked ESRs also get a new status.
            CType(EsrNodesList(esrId).Tag, CeDirectiveEhsr).UpdateStatusValueUp()
        Next

        For Each esrIdChild As Integer In EsrNodesList.Keys
            If EsrNodesList(esrIdChild).Checked Then
                'Aggiorno anche tutti i rootEsr associati
                Dim newRrs_EsrRow As [Lib].DocumentModel.RRS_ESRRow = Doc.WorkingDataSet.RRS_ESR.NewRRS_ESRRow()
                newRrs_EsrRow.RRS_IdRef = EditedRrsRow.RRS_Id
                newRrs_EsrRow.ESR_IdRef = esrIdChild
                Doc.WorkingDataSet.RRS_ESR.AddRRS_ESRRow(newRrs_EsrRow)
                CType(EsrNodesList(esrIdChild).Tag, CeDirectiveEhsr).UpdateStatusValueUp()
            End If
        Next
    End Sub

    Private Sub SalvaLink_RRS_RS()
        Dim srUid As String
        ' Same delete-and-re-add rule as for ESR links, keyed by SR UID.
        For Each rrs_srRow In EditedRrsRow.GetRRS_SRRows()
            srUid = rrs_srRow.SR_UidRef
            rrs_srRow.Delete()
            CType(SrNodesList(srUid).Tag, HsNormSr).UpdateStatusValueUp()
        Next

        For Each srChildUid As String In SrNodesList.Keys
            If SrNodesList(srChildUid).Checked Then
                'Aggiorno anche tutti i rootSr associati
                Dim newRrs_SrUidRow As [Lib].DocumentModel.RRS_SRRow = Doc.WorkingDataSet.RRS_SR.NewRRS_SRRow()
                newRrs_SrUidRow.RRS_IdRef = EditedRrsRow.RRS_Id
                newRrs_SrUidRow.SR_UidRef = srChildUid
                Doc.WorkingDataSet.RRS_SR.AddRRS_SRRow(newRrs_SrUidRow)
                CType(SrNodesList(srChildUid).Tag, HsNormSr).UpdateStatusValueUp()
            End If
        Next
    End Sub

    Private Function EseguiComando() As String
        Dim finalMsg As String = String.Empty

        Try
            If SalvaRecordRRS() Then
                finalMsg = "DONE"
            Else
                ' Every failed validation shows this same message.
                finalMsg = MyDict.GetString("ErrorDuplicatedData")
            End If
        Catch ex As Exception
            BugsController.ShowNotification(ex)
            finalMsg = "ABORTED"
        End Try

        Return finalMsg
    End Function

    Private Function ConvalidaDatiInseriti() As Boolean
        'La descrizione non può essere vuota
        If String.IsNullOrEmpty(Me.tbxRrsDescription.Text) Then Return False

        'Il riferimento deve essere impostato
        If EditedRrsRow.IsRRS_HZ_IdRefNull Then Return False

        'Verifico l'integrità dei dati inseriti
        Select Case Me.CurrentLinkMode
            Case RrsLinkMode.RrsToHz
                ' In every mode RRS_HZ_IdRef is the parent key: a hazard ID here, an ESR ID or an
                ' SR UID in the other cases.
                Dim oldHazardsRow As [Lib].DocumentModel.HazardsRow = Doc.WorkingDataSet.Hazards.FindByHZ_Id(EditedRrsRow.RRS_HZ_IdRef)
                If oldHazardsRow Is Nothing Then Return False

                For Each hz_rrs As [Lib].DocumentModel.HZ_RRSRow In oldHazardsRow.GetHZ_RRSRows
                    Dim rrs As [Lib].DocumentModel.ReductionRiskSolutionsRow = Me.DocumentModel.ReductionRiskSolutions.FindByRRS_Id(hz_rrs.RRS_IdRef)
                    If rrs Is Nothing Then Continue For
                    ' Under Option Compare Text this comparison ignores case, so "Guard" and
                    ' "guard" count as duplicates. Only measures under the same parent are
                    ' compared, and the edited row itself is skipped.
                    If rrs.RRS_Id <> EditedRrsRow.RRS_Id AndAlso rrs.RRS_Description = Me.tbxRrsDescription.Text Then
                        Return False
                    End If
                Next

            Case RrsLinkMode.RrsToEsr
                Dim oldEsrRow As [Lib].DocumentModel.ESR_ListRow = Doc.WorkingDataSet.ESR_List.FindByESR_Id(EditedRrsRow.RRS_HZ_IdRef)
                If oldEsrRow Is Nothing Then Return False

                For Each rrs_esr As [Lib].DocumentModel.RRS_ESRRow In oldEsrRow.GetRRS_ESRRows
                    Dim rrs As [Lib].DocumentModel.ReductionRiskSolutionsRow = Me.DocumentModel.ReductionRiskSolutions.FindByRRS_Id(rrs_esr.RRS_IdRef)
                    If rrs Is Nothing Then Continue For
                    If rrs.RRS_Id <> EditedRrsRow.RRS_Id AndAlso rrs.RRS_Description = Me.tbxRrsDescription.Text Then
                        Return False
                    End If
                Next

            Case RrsLinkMode.RrsToSr
                Dim oldSrRow As [Lib].DocumentModel.SR_ListRow = Doc.WorkingDataSet.SR_List.FindBySR_UID(EditedRrsRow.RRS_HZ_IdRef)
                If oldSrRow Is Nothing Then Return False

                For Each rrs_sr As [Lib].DocumentModel.RRS_SRRow In oldSrRow.GetRRS_SRRows()
                    Dim rrs As [Lib].DocumentModel.ReductionRiskSolutionsRow = Me.DocumentModel.ReductionRiskSolutions.FindByRRS_Id(rrs_sr.RRS_IdRef)
                    If rrs Is Nothing Then Continue For
                    If rrs.RRS_Id <> EditedRrsRow.RRS_Id AndAlso rrs.RRS_Description = Me.tbxRrsDescription.Text Then
                        Return False
                    End If
                Next

            Case Else
                Throw New ArgumentException(CurrentLinkMode.ToString() & " - " & MyDict.ERROR())
        End Select

        Return True
    End Function

    Private Sub trvResDictionary_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' The Tag is always a CeDirectiveEhsr in these trees. The SR trees use their own
            ' handler, because their tags are HsNormSr.
            Dim esr As CeDirectiveEhsr = CType(e.Node.Tag, CeDirectiveEhsr)
            FormTitleInfo.OpenDialog(esr.Title, esr.Content)
        End If
    End Sub

    Private Sub trvRsDictionary_NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim sr As HsNormSr = CType(e.Node.Tag, HsNormSr)
            FormTitleInfo.OpenDialog(sr.Title, sr.Content)
        End If
    End Sub

    Private Sub ckbSoluzioneImpiantistica_CheckedChanged(sender As Object, e As EventArgs) Handles ckbSoluzioneImpiantistica.CheckedChanged
        EnableCircuitalSolutionOptions()
    End Sub

    Private Sub cmbCSClassification_SelectedValueChanged(sender As Object, e As EventArgs) Handles cmbCSClassification.SelectedValueChanged
        ' This also fires on programmatic changes and on rebinding, so any type set before the
        ' classification is overwritten.
        If cmbCSType.Items.Count > 0 Then cmbCSType.SelectedIndex = 0
    End Sub

    Private Sub btnImgNew_Click(sender As Object, e As EventArgs) Handles btnImgNew.Click
        Dim finalImgName As String = GetImgFullFileName(ImgNameType.Temp)
        Dim editor As New ImageSizeEditor
        ' The editor writes to the temp name. The stored image is only replaced by SalvaRecordRRS.
        If editor.PreparaNuovaImmagine(Me, finalImgName) = Windows.Forms.DialogResult.OK Then
            ' Later checks only test whether this is empty. The saved name always comes from
            ' GetImgFullFileName(Current).
            ImageShortFileName = IO.Path.GetFileName(finalImgName)
            PictureBox1.Image = System.Drawing.Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(finalImgName)))
            AbilitaControlli()
        End If
    End Sub

    Private Sub btnImgRemove_Click(sender As Object, e As EventArgs) Handles btnImgRemove.Click
        'Se rispondo si, cancello l'immagine dal PictureBox
        If MessageBox.Show(MyDict.GetString("ConfirmRemove"), MyDict.WARNING(), MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            Try
                ' The image is disposed before the delete so the file lock is released. Only the
                ' temp file is removed here; the Current file is deleted on save, so Cancel keeps
                ' it.
                PictureBox1.Image.Dispose()
                Dim finalImgName As String = GetImgFullFileName(ImgNameType.Temp)
                If IO.File.Exists(finalImgName) Then
                    IO.File.Delete(finalImgName)
                End If
                ImageShortFileName = ""
            Catch ex As Exception
                BugsController.ShowNotification(ex)
            End Try
            AbilitaControlli()
        End If
    End Sub

    Private Function GetImgFullFileName(type As ImgNameType) As String
        Select Case type
            Case ImgNameType.Temp
                ' TmpImgFolderName is concatenated directly, so it must end with a path separator.
                ' D4 pads the ID: 7 gives "rss_0007_TEMP.jpg", while 12345 stays
                ' "rss_12345_TEMP.jpg".
                Return Doc.TmpImgFolderName & String.Format("rss_{0:D4}_{1}.jpg", _
                                                            EditedRrsRow.RRS_Id,
                                                            "TEMP")
            Case ImgNameType.Initial
                Return Doc.TmpImgFolderName & EditedRrsRow.RRS_ImageFileName

            Case ImgNameType.Current
                Return Doc.TmpImgFolderName & String.Format("rss_{0:D4}.jpg", EditedRrsRow.RRS_Id)

            Case Else
                Return ""
        End Select
    End Function

    Private Function GetCircuitalSolutionTypeFullDescription(sctId As Integer) As String
        Dim sctDescr As String = String.Empty
        ' Returns an empty string when no type matches. If an ID repeats, the last match wins.
        For Each sctRow As [Lib].DocumentModel.CircuitalSolutionTypesRow In Doc.WorkingDataSet.CircuitalSolutionTypes
            If sctRow.CST_Id = sctId Then
                sctDescr = sctRow.CST_FullDescription
            End If
        Next
        Return sctDescr
    End Function

End Class
