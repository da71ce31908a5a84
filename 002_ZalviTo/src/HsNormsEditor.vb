' Edits a standard as a tree of parts (top-level nodes) and requirements (child nodes), together
' with a grid of verification types and a list of authorization keys. A controller holds the
' loaded standard. After each create, open or copy, EnableControls and then DataToControls refresh
' the form from it, and DataToControls also rebuilds the part and requirement editors against the
' model's check types. Each tree node's Tag carries its part or requirement object, and Save
' pushes the tree back into the controller before writing. A right-click stores ClickedNode, which
' the context-menu handlers then act on.
Option Compare Text

Imports System.Windows.Forms
Imports System.Text.RegularExpressions
Imports ZalviTo.Lib

Public Class HsNormsEditor
    Private _hsEditCtrl As HSNormsEditorController
    Private _srEditor As HsNormSrEditor
    Private _partEditor As HsNormPartEditor
    ''' <summary>
    ''' Set on every mouse-down in the tree and is Nothing when the click lands outside any node;
    ''' the context-menu handlers read it after the menu closes.
    ''' </summary>
    Private ClickedNode As TreeNode = Nothing

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        Me.InitializeComponent()

        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        Me.Size = My.Settings.HsNormEditor_Size
        ' With automatic columns off, binding HS_CheckTypes shows only the columns defined in the
        ' designer, including the UID column read when deleting.
        dgvVerifications.AutoGenerateColumns = False

        OpenFileDialog1.InitialDirectory = AppOptions.FolderDocumentsVm3


    End Sub

    Private Sub HsNormsEditor_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) _
                                          Handles Me.FormClosing
        ' Stores the size so the constructor can restore it next time.
        My.Settings.HsNormEditor_Size = Me.Size
    End Sub

    Private Sub HsNormsEditor_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Starts from a fresh controller; everything shown afterwards follows its IsInitialized
        ' and IsEditable state.
        _hsEditCtrl = New HSNormsEditorController
        EnableControls()
        DataToControls()
    End Sub

    Private Sub EnableControls()
        ' Both the editing area and Save require a standard that is loaded and editable.
        Me.SplitContainer1.Enabled = _hsEditCtrl.IsInitialized AndAlso _hsEditCtrl.IsEditable
        Me.tsbSave.Enabled = _hsEditCtrl.IsInitialized AndAlso _hsEditCtrl.IsEditable
        EnableEditingControls()
        EnableLockControls()
    End Sub

    Private Sub EnableLockControls()
        'gestione stato lock di cosa viene editato
        Dim n As Integer = _hsEditCtrl.GetAuthorizedKeys.Count
        ' Zero keys reads as free, one as private, and two or more as shared, with the count
        ' formatted in; for example, 3 keys puts 3 into the shared text.
        Select Case _hsEditCtrl.GetAuthorizedKeys.Count
            Case 0
                Me.txtLockStatus.Text = MyDict.GetString("Auth_Free")
            Case 1
                Me.txtLockStatus.Text = MyDict.GetString("Auth_Private")
            Case Else
                Me.txtLockStatus.Text = String.Format(MyDict.GetString("Auth_Shared"), n)
        End Select
        ' Lock and Unlock are mutually exclusive, and adding or listing keys is only possible
        ' while the standard is locked.
        Me.btnLock.Enabled = _hsEditCtrl.IsInitialized AndAlso Not _hsEditCtrl.IsLocked
        Me.btnUnlock.Enabled = _hsEditCtrl.IsInitialized AndAlso _hsEditCtrl.IsLocked
        Me.btnAddKey.Enabled = _hsEditCtrl.IsInitialized AndAlso _hsEditCtrl.IsLocked
        Me.btnKeyAsk.Enabled = _hsEditCtrl.IsInitialized AndAlso _hsEditCtrl.IsLocked
    End Sub

    ''' <summary>
    ''' Copying parts is allowed only while the tree is empty, because CopyParts fills an empty tree
    ''' from another file.
    ''' </summary>
    Private Sub EnableEditingControls()
        'somministrazione tasto copia parti: solo prima di iniziare
        Me.tsbCopyParts.Enabled = _hsEditCtrl.IsInitialized AndAlso Me.trvHsNormSR.Nodes.Count = 0
    End Sub

    Private Sub DataToControls()
        If _hsEditCtrl.IsInitialized Then
            ' scarico dati base su controls
            txtHsNormEso.Text = _hsEditCtrl.STD.HSEso
            txtNsNormID.Text = _hsEditCtrl.STD.HSIdRef
            txtHsNormTitle.Text = _hsEditCtrl.STD.HSTitle
            txt_STD_UID.Text = _hsEditCtrl.STD.STD_UID
            txt_STD_Name.Text = _hsEditCtrl.STD.STD_Name
            dgvVerifications.DataSource = _hsEditCtrl.Model.HS_CheckTypes
            ' The editors are recreated on each refresh so they use the current model's check
            ' types; the tree editing handlers rely on them being set.
            _srEditor = New HsNormSrEditor(_hsEditCtrl.Model.HS_CheckTypes)
            _partEditor = New HsNormPartEditor(_hsEditCtrl.Model.HS_CheckTypes)
        Else
            ' azzero tutto
            txtHsNormEso.Text = String.Empty
            txtNsNormID.Text = String.Empty
            txtHsNormTitle.Text = String.Empty
            txt_STD_UID.Text = String.Empty
            txt_STD_Name.Text = String.Empty
            dgvVerifications.DataSource = Nothing
            _srEditor = Nothing
            _partEditor = Nothing
        End If

        ' Runs in both branches, so the tree is cleared when there is no initialized standard.
        LoadRequirementsTreeVew()

    End Sub

    ''' <summary>
    ''' Always clears first, so repeated calls rebuild the hierarchy from the controller instead of
    ''' appending to it.
    ''' </summary>
    Private Sub LoadRequirementsTreeVew()
        'carica su trvHsNormSR gerarchia dopo lettura file con controller
        trvHsNormSR.Nodes.Clear()
        If _hsEditCtrl.IsInitialized Then
            _hsEditCtrl.ReadElements(trvHsNormSR.Nodes)
        End If
        trvHsNormSR.ExpandAll()
    End Sub

    Private Sub NewToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles tsbNew.Click
        ' Cancelling the language dialog does nothing. Otherwise Yes starts a harmonised standard,
        ' No identifies another standard, and Cancel falls through to the refresh with the current
        ' controller unchanged.
        If LanguageSelectorDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            'scegli che norma harmonised o NONENISED
            Dim selectedLanguage As String = LanguageSelectorDialog.SelectedLanguage
            Select Case MessageBox.Show(MyDict.GetString("Harmonised_Standard?"), MyDict.QUESTION(),
                                        MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Case DialogResult.Yes
                    'esegui richiesta di numero (dialog HSNormSelect)
                    ' il controller Editor passarà l'unico elemento su cui operare (con controller specifico HSWorkbench) 
                    Dim m As DocumentModel = HSNormsEditorController.CreateNewModelWithHS(selectedLanguage)
                    If HsSelector.OpenDialog(m, Me) = Windows.Forms.DialogResult.OK Then
                        'procedura di inizializzazione
                        _hsEditCtrl = New HSNormsEditorController
                        _hsEditCtrl.Initialize(HsSelector.SelectedNormRef, selectedLanguage)
                    End If

                Case DialogResult.No
                    'esegui richiesta di identificazione norma (dialog DlgIdentifyOtherNorm)
                    If (DlgIdentifyOtherNorm.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                        'procedura di inizializzazione
                        _hsEditCtrl = New HSNormsEditorController
                        _hsEditCtrl.Initialize(DlgIdentifyOtherNorm.SelectedNormRef, selectedLanguage)
                    End If

            End Select

            EnableControls()
            DataToControls()

        End If


    End Sub

    Private Sub OpenToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles tsbOpen.Click
        If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            'procedura di inizializzazione
            _hsEditCtrl.LoadXml(OpenFileDialog1.FileName)
            EnableControls()
            DataToControls()
        End If

    End Sub

    Private Sub SaveToolStripButton_Click(sender As System.Object, e As System.EventArgs) Handles tsbSave.Click
        ' The tree is copied into the controller before the dialog, so the controller holds the
        ' tree contents even if the save is cancelled.
        _hsEditCtrl.AddElements(trvHsNormSR.Nodes)
        SaveFileDialog1.InitialDirectory = AppOptions.FolderDocumentsVm3
        ' The default file name is the standard's UID plus the .vm3n extension.
        SaveFileDialog1.FileName = _hsEditCtrl.STD.STD_UID & ".vm3n"
        If SaveFileDialog1.ShowDialog(Me) = DialogResult.OK Then
            _hsEditCtrl.SaveXml(SaveFileDialog1.FileName)
        End If

    End Sub

    Private Sub tsbCopyParts_Click(sender As Object, e As EventArgs) Handles tsbCopyParts.Click
        'procedura di copia parti di un elenco esistente
        CopyParts()

    End Sub

    Private Sub btnLock_Click(sender As Object, e As EventArgs) Handles btnLock.Click
        _hsEditCtrl.Lock()
        EnableLockControls()
    End Sub

    Private Sub btnUnlock_Click(sender As Object, e As EventArgs) Handles btnUnlock.Click
        _hsEditCtrl.UnLock()
        EnableLockControls()
    End Sub

    Private Sub btnAddKey_Click(sender As Object, e As EventArgs) Handles btnAddKey.Click
        ' The input is upper-cased before validation; for example "1a2b3c4d" becomes "1A2B3C4D"
        ' and matches the eight-hex-digit pattern. An empty or cancelled input skips everything,
        ' including the refresh.
        Dim k As String = InputBox(MyDict.GetString("Auth_InsertKey"), MyDict.GetString("Auth_Management"), "").ToUpper
        If Not String.IsNullOrEmpty(k) Then
            ' test formato
            If Not Regex.IsMatch(k, "^[A-F0-9]{8}$") Then
                MessageBox.Show(MyDict.GetString("Auth_MsgKeyFormatError"), MyDict.WARNING(),
                                MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                ' test se già presente
                If _hsEditCtrl.ContainsAuthKey(k) Then
                    MessageBox.Show(MyDict.GetString("Auth_MsgKeyYetPresent"), MyDict.WARNING(),
                                    MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Else
                    _hsEditCtrl.AddAuthorizedKey(k)
                End If
            End If
            EnableLockControls()
        End If
    End Sub

    Private Sub btnKeyAsk_Click(sender As Object, e As EventArgs) Handles btnKeyAsk.Click
        Dim sb As New Text.StringBuilder
        For Each k In _hsEditCtrl.GetAuthorizedKeys
            ' Under Option Compare Text this equality ignores case; the key matching the current
            ' licence gets the in-use note on its line.
            If k = LicenseManager.Licence.GetLicenceId Then
                sb.Append(k).AppendLine(MyDict.GetString("Auth_MsgKeyInUse"))
            Else
                sb.AppendLine(k)
            End If
        Next
        MessageBox.Show(sb.ToString, MyDict.GetString("Auth_KeysList"), MessageBoxButtons.OK, MessageBoxIcon.Information)
        EnableLockControls()
    End Sub

    Private Sub btnAddVerification_Click(sender As Object, e As EventArgs) Handles btnAddVerification.Click
        If HsVerification.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            _hsEditCtrl.AddVerification(HsVerification.txtTitle.Text, HsVerification.txtDescription.Text)
        End If
    End Sub

    Private Sub btnDelVerification_Click(sender As Object, e As EventArgs) Handles btnDelVerification.Click
        ' se è selezionata una sola verifica la rimuove
        If dgvVerifications.SelectedRows.Count = 1 Then
            Dim verificationToRemove As String = CType(dgvVerifications.CurrentRow.Cells(HsChkVerificationUID.Name).Value, String)
            _hsEditCtrl.DelVerification(verificationToRemove)
        End If
    End Sub

    Private Sub trvHsNormSR_MouseDown(sender As Object, e As MouseEventArgs) Handles trvHsNormSR.MouseDown
        ' Updated for any button, so a left-click also changes the node that later menu actions
        ' use.
        ClickedNode = trvHsNormSR.GetNodeAt(e.Location)
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Me.trvHsNormSR.SelectedNode = ClickedNode
            cmsSrEditing.Show(trvHsNormSR.PointToScreen(e.Location))
            ' Edit and Remove need a node; Add Part is always available; Insert Part only on a
            ' top-level node; Add Requirement on any node; Insert Requirement only on a child
            ' node.
            Me.tsmEdit.Enabled = ClickedNode IsNot Nothing

            Me.tsmAddPart.Enabled = True
            Me.tsmInsertPart.Enabled = ClickedNode IsNot Nothing AndAlso ClickedNode.Parent Is Nothing

            Me.tsmAddRequirement.Enabled = ClickedNode IsNot Nothing
            Me.tsmInsertRequirement.Enabled = ClickedNode IsNot Nothing AndAlso ClickedNode.Parent IsNot Nothing

            Me.tsmRemove.Enabled = ClickedNode IsNot Nothing
        End If
    End Sub

    Private Sub tsmEditRequirement_Click(sender As Object, e As EventArgs) Handles tsmEdit.Click
        EditRequiement(ClickedNode)
    End Sub

    Private Sub tsmAddPart_Click(sender As Object, e As EventArgs) Handles tsmAddPart.Click
        AddPart()
    End Sub

    Private Sub tsmAddRequirement_Click(sender As Object, e As EventArgs) Handles tsmAddRequirement.Click
        AddRequirement(ClickedNode)
    End Sub

    Private Sub tsmInsertPart_Click(sender As Object, e As EventArgs) Handles tsmInsertPart.Click
        ' Both insert items use the same dispatcher, which chooses between part and requirement by
        ' the node's level.
        InsertPartOrRequirement(ClickedNode)
    End Sub

    Private Sub tsmInsertRequirement_Click(sender As Object, e As EventArgs) Handles tsmInsertRequirement.Click
        InsertPartOrRequirement(ClickedNode)
    End Sub

    Private Sub tsmRemove_Click(sender As Object, e As EventArgs) Handles tsmRemove.Click
        If ClickedNode IsNot Nothing AndAlso
                MessageBox.Show(MyDict.GetString("RemoveHsNormSr?"), MyDict.QUESTION(), MessageBoxButtons.YesNo,
                                MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
            RemoveRequirementRecursively(ClickedNode)
            ' Removing nodes can empty the tree, which makes Copy Parts available again.
            EnableEditingControls()
        End If

    End Sub


    Private Sub CopyParts()
        ' Repeats the enabling rule for Copy Parts; on a non-empty tree it only beeps.
        If Me.trvHsNormSR.Nodes.Count = 0 Then
            If OpenFileDialog1.ShowDialog(Me) = DialogResult.OK Then
                'procedura di inizializzazione
                _hsEditCtrl.ReadPartsFromExistingXml(OpenFileDialog1.FileName)
                ' DataToControls then clears the tree and reads it again from the controller, so
                ' the tree ends up rebuilt from the copied parts.
                _hsEditCtrl.ReadElements(trvHsNormSR.Nodes)
                'se vengono copiate le parti aggiorna i dati
                EnableControls()
                DataToControls()
                Return
            End If
        Else
            ' segnala procedura impraticabile
            Beep()
        End If
    End Sub

    Private Sub EditRequiement(node As TreeNode)
        Dim p As HsNormEditingPart
        Dim s As HsNormEditingSr
        ' A top-level node's Tag is a part and any deeper node's Tag is a requirement; the node
        ' text is refreshed from the title after the dialog closes, whatever its result.
        If node.Parent Is Nothing Then
            'modifica partizione
            p = CType(node.Tag, HsNormEditingPart)
            _partEditor.OpenDialog(Me, p)
            node.Text = p.Title
        Else
            'modifica requisito
            s = CType(node.Tag, HsNormEditingSr)
            _srEditor.OpenDialog(Me, s)
            node.Text = s.Title
        End If
    End Sub

    Private Sub AddPart()
        ' Passing Nothing opens the editor for a new part; on OK the editor's Part becomes the Tag
        ' of a node appended at the end of the top level.
        Dim t As DialogResult = _partEditor.OpenDialog(Me, Nothing)
        If t = Windows.Forms.DialogResult.OK Then
            'carica partizione con editor inferiore
            trvHsNormSR.Nodes.Add(_partEditor.Part.Title).Tag = _partEditor.Part
            trvHsNormSR.Refresh()
            EnableEditingControls()
        End If
    End Sub


    Private Sub AddRequirement(node As TreeNode)
        Dim parent As HsNormEditingSr = CType(node.Tag, HsNormEditingSr)
        ' The suggested number is the parent's Number plus the next child position; for example, a
        ' node numbered "5" with 2 children suggests "5.3".
        Dim starterNumber As String = parent.Number & String.Format(".{0}", node.Nodes.Count + 1)
        If _srEditor.OpenDialog(Me, starterNumber) = Windows.Forms.DialogResult.OK Then
            'carica il requisito sotto il parent
            node.Nodes.Add(_srEditor.SR.Title).Tag = _srEditor.SR
            ' Besides the tree node, the new requirement is linked to its parent object, which
            ' RemoveRequirementRecursively relies on to detach it.
            _srEditor.SR.Parent = parent
            node.Expand()
        End If
    End Sub

    Private Sub InsertPartOrRequirement(node As TreeNode)
        If node.Parent Is Nothing Then
            InsertPart(node)
        Else
            InsertRequirement(node)
        End If
    End Sub

    Private Sub InsertPart(node As TreeNode)
        ' genera la nuova part inserendola al livello di primo grado e in posizione
        ' immediatamente precedente a quella selezionata
        ' il parent sarà nothing
        Dim t As DialogResult
        Dim I As Integer = node.Index
        t = _partEditor.OpenDialog(Me, Nothing)
        If t = Windows.Forms.DialogResult.OK Then
            'carica partizione con editor inferiore
            trvHsNormSR.Nodes.Insert(I, _partEditor.Part.Title).Tag = _partEditor.Part 'parent sarà nothing
            trvHsNormSR.Refresh()
            EnableEditingControls()
        End If

    End Sub

    Private Sub InsertRequirement(node As TreeNode)
        ' questa procedura inserisce un nuovo req come il fratello più giovane 
        ' a quello in clickedNode la cui posizione deve essere lasciata libera (quindi index Indicizzato da Node.Index)
        Dim index As Integer = node.Index
        Dim parent As HsNormEditingSr = CType(node.Parent.Tag, HsNormEditingSr)
        ' The number is built from the parent's number and the count of the clicked node's
        ' siblings including itself, e.g. "5.1" among 3 siblings under "5" gives "5.4".
        Dim starterNumber As String = parent.Number & String.Format(".{0}", node.Parent.Nodes.Count + 1)

        If _srEditor.OpenDialog(Me, starterNumber) = Windows.Forms.DialogResult.OK Then
            'carica il requisito se ok ms sotto il parent
            node.Parent.Nodes.Insert(index, _srEditor.SR.Title).Tag = _srEditor.SR
            _srEditor.SR.Parent = parent
            node.Parent.Expand()
        End If
    End Sub


    Private Sub RemoveRequirementRecursively(node As TreeNode)
        'cancella tutti le requirement della parte selezionata
        Dim editingSr As HsNormEditingSr
        editingSr = CType(node.Tag, HsNormEditingSr)
        ' Depth-first, so children are removed before their parent. The child list is copied first
        ' because node.Remove changes the collection being iterated.
        For Each child As TreeNode In node.Nodes.Cast(Of TreeNode)().ToList()
            RemoveRequirementRecursively(child)
        Next
        ' The object is detached from its parent's Nodes only when a parent link exists; then the
        ' tree node itself is removed.
        If editingSr.HasParent Then
            editingSr.Parent.Nodes.Remove(editingSr)
        End If
        node.Remove()
    End Sub


End Class
