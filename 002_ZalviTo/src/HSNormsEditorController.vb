' Holds one norm's DocumentModel and turns its SR_List rows into a tree of TreeNodes and back
' again. The model is built fresh by Initialize or loaded by LoadXml. The status row's STDParts
' string lists the top-level parts as "uid=mode" pairs joined by "|". ReadElements parses that
' string, while AddElements and CopyPartsTitleOnlyFromTmpModel rebuild it. Row UIDs come from a
' counter that both rebuilds reset, and licence keys are kept as one ";"-joined string that
' decides whether the norm can be edited. Option Compare Text makes "=" string tests
' case-insensitive, so an SR_Type of "def" also counts as a definition.
Option Compare Text
Imports ZalviTo.Lib
Imports System.Xml
Public Class HSNormsEditorController
    Private _model As DocumentModel
    Private _STD As DocumentModel.HS_NormsRow
    Private _StdStatus As DocumentModel.HS_Norms_StatusRow
    ReadOnly Property Model As DocumentModel
        Get
            Return _model
        End Get
    End Property
    ReadOnly Property STD As DocumentModel.HS_NormsRow
        get
            Return _STD
        end get
    end property

    ReadOnly Property IsInitialized As Boolean
        Get
            Return _model IsNot Nothing
        End Get
    End Property
    ReadOnly Property HasRequirements() As Boolean
        Get
            ' AndAlso short-circuits, so SR_List is never read while the model is Nothing.
            Return IsInitialized AndAlso _model.SR_List.Count > 0
        End Get
    End Property
    ''' <summary>
    ''' Replaces any existing model with one norm row and one status row linked by STD_UID. Either
    ''' this or a successful LoadXml must run before the other instance members, which dereference
    ''' _STD and _StdStatus.
    ''' </summary>
    Public Sub Initialize(ByVal ref As NormRef, lang As String)
        _model = New DocumentModel()
        _STD = Model.HS_Norms.NewHS_NormsRow()
        _STD.HSIdRef = ref.STD_FullID
        _STD.HSEso = ref.STD_Eso
        _STD.HSTitle = ref.STD_Title
        _STD.STD_Name = ref.STD_Name
        _STD.STD_UID = ref.STD_UID
        _STD.STD_Lang = lang
        Model.HS_Norms.AddHS_NormsRow(_STD)

        _StdStatus = _model.HS_Norms_Status.NewHS_Norms_StatusRow()
        _StdStatus.STDUidRef = _STD.STD_UID
        _model.HS_Norms_Status.AddHS_Norms_StatusRow(_StdStatus)
    End Sub

    ''' <summary>
    ''' Shared and separate from the controller's state; for example, lang "en" reads the embedded
    ''' "standards_en.xml".
    ''' </summary>
    Public Shared Function CreateNewModelWithHS(lang As String) As DocumentModel
        Dim model = New DocumentModel()
        Dim filename = $"standards_{lang}.xml"
        model.ReadXml(ResxUtility.GetEmbeddedFileStream("ZalviTo", filename))
        Return model
    End Function

    ''' <summary>
    ''' Takes the first norm row and the first status row of the file. Any failure leaves _model as
    ''' Nothing, so IsInitialized turns false, while _STD and _StdStatus keep their earlier values.
    ''' </summary>
    Public Sub LoadXml(filename As String)
        Try
            _model = FileStorer.LoadDocumentModel(filename)
            _STD = _model.HS_Norms(0)
            _StdStatus = _model.HS_Norms_Status(0)

        Catch ex As Exception
            _model = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Nothing is caught here, so a load error propagates, and the current part list is replaced
    ''' only when the load succeeds.
    ''' </summary>
    Public Sub ReadPartsFromExistingXml(filename As String)
        Dim tmpModel As DocumentModel = FileStorer.LoadDocumentModel(filename)
        CopyPartsTitleOnlyFromTmpModel(tmpModel)
    End Sub

    ''' <summary>
    ''' Copies only the top-level parts named in the other file's STDParts, keeping number and title
    ''' with empty content. Sub-rows and check links are not copied. Parsing stops at the first
    ''' empty pair, so "a=x||b=y" yields only a.
    ''' </summary>
    Private Sub CopyPartsTitleOnlyFromTmpModel(tmpModel As DocumentModel)
        Dim tmpStatus As DocumentModel.HS_Norms_StatusRow = tmpModel.HS_Norms_Status(0)
        If tmpStatus.IsSTDPartsNull Then
            Exit Sub
        End If
        Dim dict = New Dictionary(Of String, String)
        Dim pairs As String() = tmpStatus.STDParts.Split("|"c)
        Dim tokens As String()

        For Each kvp As String In pairs
            If String.IsNullOrEmpty(kvp) Then
                Exit For
            End If
            tokens = kvp.Split("="c)
            dict.Add(tokens(0), tokens(1))
        Next

        counter = 0
        ' Constraints are off only while both tables are cleared; setting EnforceConstraints back
        ' to True validates what remains.
        _model.EnforceConstraints = False
        _model.SRL_HSCK.Clear()
        _model.SR_List.Clear()
        _model.EnforceConstraints = True
        _StdStatus.STDParts = String.Empty
        For Each row In tmpModel.SR_List
            If dict.ContainsKey(row.SR_UID) Then
                Dim newRow As DocumentModel.SR_ListRow = _model.SR_List.NewSR_ListRow()
                ' Fresh UIDs replace the source ones, and each keeps its old mode: a first match
                ' "X_7=M" is written as "<STD_UID>_1=M".
                newRow.SR_UID = GetNextSrUid()
                newRow.SR_STDUidRef = _STD.STD_UID
                newRow.SR_Parent = String.Empty
                newRow.SR_Number = row.SR_Number
                newRow.SR_Title = row.SR_Title
                newRow.SR_Content = String.Empty

                _model.SR_List.AddSR_ListRow(newRow)

                Dim newStdPart As String = $"{newRow.SR_UID}={dict(row.SR_UID)}"
                If Not String.IsNullOrEmpty(_StdStatus.STDParts) Then
                    _StdStatus.STDParts += "|"
                End If
                _StdStatus.STDParts += newStdPart
            End If
        Next
    End Sub

    Public Sub SaveXml(filename As String)
        FileStorer.SaveDocumentModel(_model, filename)
    End Sub

    Public Sub AddVerification(title As String, description As String)
        Dim newRow As DocumentModel.HS_CheckTypesRow = _model.HS_CheckTypes.NewHS_CheckTypesRow()
        newRow.HSCK_STDUidRef = _STD.STD_UID
        ' A placeholder UID, overwritten at once by the renumbering below.
        newRow.HSCK_UID = _STD.STD_UID & "_Temp"
        newRow.HSCK_Title = title
        newRow.HSCK_Description = description

        _model.HS_CheckTypes.AddHS_CheckTypesRow(newRow)
        RecalculateVerificationUIDs()
    End Sub

    ''' <summary>
    ''' Renumbers every check type by table position, 1-based, so after a delete the following rows
    ''' shift down by one.
    ''' </summary>
    Private Sub RecalculateVerificationUIDs()
        For i As Integer = 1 To _model.HS_CheckTypes.Count
            _model.HS_CheckTypes(i - 1).HSCK_UID = _STD.STD_UID & "_" & i.ToString
        Next
    End Sub

    Public Sub DelVerification(uid As String)
        Dim row As DocumentModel.HS_CheckTypesRow = _model.HS_CheckTypes.FindByHSCK_UID(uid)
        _model.HS_CheckTypes.RemoveHS_CheckTypesRow(row)
        RecalculateVerificationUIDs()
    End Sub

    ''' <summary>
    ''' Shared by GetNextSrUid; AddElements and CopyPartsTitleOnlyFromTmpModel reset it to 0, so
    ''' their rows are numbered from 1.
    ''' </summary>
    Private counter As Integer
    Public Function GetNextSrUid() As String
        counter += 1
        Return String.Format("{0}_{1}", _STD.STD_UID, counter)
    End Function

    ''' <summary>
    ''' Builds the tree from SR_List in row order, so a parent row must come before its children.
    ''' Rows named in STDParts become root nodes, and every other row is looked up as a child of
    ''' SR_Parent.
    ''' </summary>
    Public Sub ReadElements(parts As TreeNodeCollection)
        If _StdStatus.IsSTDPartsNull Then
            Exit Sub
        End If
        Dim dict = New Dictionary(Of String, TreeNode) ' SR_UID <--> TreeNode

        Dim dict2 = New Dictionary(Of String, String) ' SR_UID <--> EditingMode.ToString

        Dim pairs As String() = _StdStatus.STDParts.Split("|"c)
        Dim tokens As String()
        For Each kvp As String In pairs
            If String.IsNullOrEmpty(kvp) Then
                Exit For
            End If
            tokens = kvp.Split("="c)
            dict2.Add(tokens(0), tokens(1))
        Next

        For Each row In _model.SR_List
            Dim node As TreeNode
            If dict2.ContainsKey(row.SR_UID) Then
                node = ReadPart(row, dict2(row.SR_UID))
                parts.Add(node)
                dict.Add(row.SR_UID, node)
            Else
                ' Throws if the parent row has not been read yet; the pre-order writing in
                ' AddSrRow keeps this from happening for saved trees.
                Dim parent As TreeNode = dict(row.SR_Parent)
                node = ReadSr(row, parent)
                parent.Nodes.Add(node)
                dict.Add(row.SR_UID, node)
            End If
            Dim sr As HsNormEditingSr = node.Tag
            ' Check-type UIDs come from the relation rows linked to this SR row.
            For Each chRow In row.GetSRL_HSCKRows
                sr.CheckTypes.Add(chRow.HSCK_UidRef)
            Next
        Next
    End Sub

    Private Shared Function ReadPart(ByVal srRow As DocumentModel.SR_ListRow, editMode As String) As TreeNode
        Dim part = New HsNormEditingPart(srRow.SR_Number, srRow.SR_Title, srRow.SR_Content, False)
        part.Definition = Not srRow.IsSR_TypeNull AndAlso srRow.SR_Type = "DEF"
        part.EditingMode = editMode
        Return New TreeNode(part.Title) With {.Tag = part}
    End Function

    Private Shared Function ReadSr(ByVal srRow As DocumentModel.SR_ListRow, ByVal parent As TreeNode) As TreeNode
        Dim parentSr As HsNormEditingSr = parent.Tag
        Dim newSr = New HsNormEditingSr(srRow.SR_Number, srRow.SR_Title, srRow.SR_Content, False)
        newSr.Definition = Not srRow.IsSR_TypeNull AndAlso srRow.SR_Type = "DEF"
        Return New TreeNode(srRow.SR_Title) With {.Tag = newSr}
    End Function

    ''' <summary>
    ''' Discards all SR and relation rows and rewrites them from the tree, so earlier SR UIDs are
    ''' not kept.
    ''' </summary>
    Public Sub AddElements(parts As TreeNodeCollection)
        counter = 0
        _model.EnforceConstraints = False
        _model.SRL_HSCK.Clear()
        _model.SR_List.Clear()
        _model.EnforceConstraints = True

        _StdStatus.STDParts = String.Empty
        For Each p As TreeNode In parts
            AddPart(p)
        Next
    End Sub

    Private Sub AddPart(node As TreeNode)
        Dim part As HsNormEditingPart = node.Tag
        ' An empty parent UID makes AddSrRow store a null SR_Parent for the part.
        Dim uid = AddSrRow(node, String.Empty)
        Dim pair = $"{uid}={part.EditingMode}"
        If Not String.IsNullOrEmpty(_StdStatus.STDParts) Then
            _StdStatus.STDParts += "|"
        End If
        _StdStatus.STDParts += pair
    End Sub

    Private Function AddSrRow(node As TreeNode, parentUid As String) As String
        Dim editingSr As HsNormEditingSr = node.Tag
        Dim newRow As DocumentModel.SR_ListRow = _model.SR_List.NewSR_ListRow
        With newRow
            .SR_STDUidRef = _STD.STD_UID
            .SR_UID = GetNextSrUid()
            .SR_Number = editingSr.Number
            .SR_Title = editingSr.Title
            .SR_Content = editingSr.Content
            If String.IsNullOrEmpty(parentUid) Then
                .SetSR_ParentNull()
            Else
                .SR_Parent = parentUid
            End If
            ' A node with children is always "GRP", even when marked as a definition; a leaf is
            ' "DEF" or has a null type.
            If node.Nodes.Count > 0 Then
                .SR_Type = "GRP"
            ElseIf editingSr.Definition Then
                .SR_Type = "DEF"
            Else
                .SetSR_TypeNull()
            End If
        End With

        _model.SR_List.AddSR_ListRow(newRow)

        Dim relationsRow As DocumentModel.SRL_HSCKRow
        For Each chkuid In editingSr.CheckTypes
            relationsRow = _model.SRL_HSCK.NewSRL_HSCKRow()
            relationsRow.SD_UidRef = newRow.SR_UID
            relationsRow.HSCK_UidRef = chkuid
            _model.SRL_HSCK.AddSRL_HSCKRow(relationsRow)
        Next

        ' The row is added before its children, in pre-order: part A with children B and C, then
        ' part D, gives A=_1, B=_2, C=_3, D=_4.
        For Each child As TreeNode In node.Nodes
            AddSrRow(child, newRow.SR_UID)
        Next

        Return newRow.SR_UID
    End Function

    ''' <summary>
    ''' Locked means the stored key string is non-null and non-empty.
    ''' </summary>
    Function IsLocked() As Boolean
        Return Not _STD.IsSTD_LicIDSNull AndAlso Not String.IsNullOrEmpty(_STD.STD_LicIDS)
    End Function

    ''' <summary>
    ''' Clears every authorized key at once.
    ''' </summary>
    Sub UnLock()
        _STD.SetSTD_LicIDSNull()
    End Sub
    ''' <summary>
    ''' Replaces any existing keys with the current licence ID alone.
    ''' </summary>
    Sub Lock()
        _STD.STD_LicIDS = LicenseManager.Licence.GetLicenceId()
    End Sub

    Function IsEditable() As Boolean
        ' Keys are stored as one ";"-joined string, and the current licence must be one of them.
        Return Not IsLocked() OrElse _STD.STD_LicIDS.Split(";"c).Contains(LicenseManager.Licence.GetLicenceId)
    End Function

    ''' <summary>
    ''' Returns an empty list when there is no norm row or it is unlocked.
    ''' </summary>
    Function GetAuthorizedKeys() As List(Of String)
        Dim result = New List(Of String)
        If _STD IsNot Nothing AndAlso IsLocked() Then
            result.AddRange(_STD.STD_LicIDS.Split(";"))
        End If
        Return result
    End Function
    ''' <summary>
    ''' Appends to the existing entries, so "A;B" plus "C" gives "A;B;C".
    ''' </summary>
    Sub AddAuthorizedKey(newKey As String)
        Dim keys = New List(Of String)
        If Not _STD.IsSTD_LicIDSNull Then
            keys.AddRange(_STD.STD_LicIDS.Split(";"))
        End If
        keys.Add(newKey)
        _STD.STD_LicIDS = String.Join(";", keys.ToArray)
    End Sub

    ''' <summary>
    ''' Searches the whole joined string for key, unlike IsEditable, which compares the separate
    ''' split entries.
    ''' </summary>
    Function ContainsAuthKey(key As String) As Boolean
        Return Not _STD.IsSTD_LicIDSNull AndAlso _STD.STD_LicIDS.Contains(key)
    End Function
End Class
