Option Compare Text

Imports ZalviTo.Lib
Imports ZalviTo.Lib.DocumentModel

''' <summary>
''' Models one requirement row as a node in a tree of requirements, and each node owns a
''' CeDirectiveEhsrStatus built over its status row. Roots come from CreateNew and children from
''' AddNode, which sets the parent link. A node's status value follows its Type: plain items are
''' judged by their linked risk-reduction and protective-measure rows, groups by their children's
''' values, and definitions get a fixed value. UpdateStatusValueDown recalculates a subtree
''' bottom-up, UpdateStatusValueUp recalculates a node and its ancestors, and forced statuses are
''' not recalculated by either.
''' </summary>
Public Class CeDirectiveEhsr
    Private _Esr As DocumentModel.ESR_ListRow
    Private _Status As CeDirectiveEhsrStatus
    ''' <summary>
    ''' Nothing for a root made by CreateNew; it is set only in the private constructor, so a node
    ''' never changes parent.
    ''' </summary>
    Private _Parent As CeDirectiveEhsr
    Private _Nodes As List(Of CeDirectiveEhsr)

    Public Shared Function CreateNew(esr As DocumentModel.ESR_ListRow, status As DocumentModel.ESR_StatusRow) As CeDirectiveEhsr
        If esr Is Nothing Then Throw New ArgumentNullException()
        Return New CeDirectiveEhsr(Nothing, esr, status)
    End Function

    Public ReadOnly Property Status As CeDirectiveEhsrStatus
        Get
            Return _Status
        End Get
    End Property

    Private Sub New()
    End Sub
    Private Sub New(parent As CeDirectiveEhsr, esr As DocumentModel.ESR_ListRow, status As DocumentModel.ESR_StatusRow)
        _Nodes = New List(Of CeDirectiveEhsr)
        _Parent = parent
        _Esr = esr
        ' CeDirectiveEhsrStatus.CreateNew throws ArgumentNullException on a null status row, so
        ' every node needs one.
        _Status = CeDirectiveEhsrStatus.CreateNew(status, Me)
    End Sub

    Public ReadOnly Property Parent() As CeDirectiveEhsr
        Get
            Return _Parent
        End Get
    End Property

    Public ReadOnly Property HasParent() As Boolean
        Get
            Return _Parent IsNot Nothing
        End Get
    End Property

    Public ReadOnly Property Nodes() As List(Of CeDirectiveEhsr)
        Get
            Return _Nodes
        End Get
    End Property

    Public Function AddNode(esr As DocumentModel.ESR_ListRow, status As DocumentModel.ESR_StatusRow) As CeDirectiveEhsr
        ' The esr row is not checked here; the new child records this node as its parent and is
        ' returned so callers can index it by ID.
        Dim newItem As New CeDirectiveEhsr(Me, esr, status)
        Nodes.Add(newItem)
        Return newItem
    End Function

    Public ReadOnly Property ID As Integer
        Get
            Return _Esr.ESR_Id
        End Get
    End Property

    Public ReadOnly Property Title As String
        Get
            Return _Esr.ESR_Title
        End Get
    End Property

    Public ReadOnly Property Content As String
        Get
            Return _Esr.ESR_Content
        End Get
    End Property

    Public ReadOnly Property Number As String
        Get
            Return _Esr.ESR_Number
        End Get
    End Property

    Public ReadOnly Property Type As String
        Get
            Return If(_Esr.IsESR_TypeNull, String.Empty, _Esr.ESR_Type)
        End Get
    End Property

    Public Property Visible As Boolean
        Get
            Return _Status.Visible
        End Get
        Set(ByVal value As Boolean)
            ' Cascades through the whole subtree: hiding a group hides every descendant, and
            ' showing it overwrites any child that was hidden on its own.
            _Status.Visible = value
            For Each node As CeDirectiveEhsr In Nodes
                node.Visible = value
            Next
        End Set
    End Property

    Public Sub UpdateStatusValueUp()
        ' Forced nodes keep their value but still pass the call on, so every ancestor up to the
        ' root gets a chance to recalculate.
        If Not Status.Forced Then Status.SetCalculated()
        If HasParent Then Parent.UpdateStatusValueUp()
    End Sub

    Public Sub UpdateStatusValueDown()
        ' Children are recalculated first, so the whole subtree is refreshed before this node's
        ' own stored value is set.
        For Each item As CeDirectiveEhsr In Nodes
            item.UpdateStatusValueDown()
        Next
        If Not Status.Forced Then Status.SetCalculated()
    End Sub

    Public Function GetStatusValue(calculated As Boolean) As CeDirectiveEhsrStatus.EsrStatusValue
        ' With calculated False a forced node reports its stored value; with True its own forced
        ' flag is ignored and the value is derived. Both operands of And are evaluated.
        If Not calculated And Status.Forced Then Return Status.ID
        ' Option Compare Text makes these comparisons case-insensitive, so "grp" also selects the
        ' group rule; any other non-empty type yields UNDEFINED.
        If Type = String.Empty Then Return CalculateDefaultStatusValue_Item()
        If Type = "GRP" Then Return GetDefaultStatusValue_Group(False)
        If Type = "DEF" Then Return CeDirectiveEhsrStatus.EsrStatusValue.DEFINITION
        Return CeDirectiveEhsrStatus.EsrStatusValue.UNDEFINED
    End Function

    ''' <summary>
    ''' Called with False, so a forced child contributes its stored value. Returns the first value
    ''' present in the order UNDEFINED, NOT_COMPLIED, INCOMPLETE, COMMENTED, COMPLIED, IRRELEVANT;
    ''' children COMPLIED, COMMENTED and IRRELEVANT give COMMENTED. DEFINITION is not checked, so a
    ''' group with no children or only definitions yields UNDEFINED.
    ''' </summary>
    Private Function GetDefaultStatusValue_Group(calculated As Boolean) As CeDirectiveEhsrStatus.EsrStatusValue
        Dim Statuses As New List(Of CeDirectiveEhsrStatus.EsrStatusValue)
        For Each Nodo As CeDirectiveEhsr In Nodes
            Statuses.Add(Nodo.GetStatusValue(calculated))
        Next
        If Statuses.IndexOf(CeDirectiveEhsrStatus.EsrStatusValue.UNDEFINED) >= 0 Then Return CeDirectiveEhsrStatus.EsrStatusValue.UNDEFINED
        If Statuses.IndexOf(CeDirectiveEhsrStatus.EsrStatusValue.NOT_COMPLIED) >= 0 Then Return CeDirectiveEhsrStatus.EsrStatusValue.NOT_COMPLIED
        If Statuses.IndexOf(CeDirectiveEhsrStatus.EsrStatusValue.INCOMPLETE) >= 0 Then Return CeDirectiveEhsrStatus.EsrStatusValue.INCOMPLETE
        If Statuses.IndexOf(CeDirectiveEhsrStatus.EsrStatusValue.COMMENTED) >= 0 Then Return CeDirectiveEhsrStatus.EsrStatusValue.COMMENTED
        If Statuses.IndexOf(CeDirectiveEhsrStatus.EsrStatusValue.COMPLIED) >= 0 Then Return CeDirectiveEhsrStatus.EsrStatusValue.COMPLIED
        If Statuses.IndexOf(CeDirectiveEhsrStatus.EsrStatusValue.IRRELEVANT) >= 0 Then Return CeDirectiveEhsrStatus.EsrStatusValue.IRRELEVANT
        Return CeDirectiveEhsrStatus.EsrStatusValue.UNDEFINED
    End Function

    ''' <summary>
    ''' Counts every linked risk-reduction solution and complementary protective measure, and how
    ''' many of them are flagged not completed; a null flag counts as completed. Example: two
    ''' solution links and one measure link whose CPM_NotCompleted is True give nrSol 3 and
    ''' nrSolDaCompletate 1, so INCOMPLETE. With no links at all, the comment decides between
    ''' COMMENTED and NOT_COMPLIED.
    ''' </summary>
    Private Function CalculateDefaultStatusValue_Item() As CeDirectiveEhsrStatus.EsrStatusValue
        Dim StatusValue As CeDirectiveEhsrStatus.EsrStatusValue
        StatusValue = CeDirectiveEhsrStatus.EsrStatusValue.UNDEFINED
        Dim nrSol As Integer = 0
        Dim nrSolDaCompletate As Integer = 0
        If Not IsNothing(_Esr.GetRRS_ESRRows) Then
            nrSol += _Esr.GetRRS_ESRRows.Length
            Dim riduzRischioRow As DocumentModel.ReductionRiskSolutionsRow
            For Each riduzRischioEsrLink As DocumentModel.RRS_ESRRow In _Esr.GetRRS_ESRRows
                ' Follows the link row to its solution row through the named relation.
                riduzRischioRow = riduzRischioEsrLink.GetParentRow("FK_ReductionRiskSolutions_RRS_ESR")
                If Not riduzRischioRow.IsRRS_NotCompletedNull AndAlso riduzRischioRow.RRS_NotCompleted Then nrSolDaCompletate += 1
            Next
        End If
        If Not IsNothing(_Esr.GetCPM_ESRRows) Then
            nrSol += _Esr.GetCPM_ESRRows.Length
            Dim compProtMisuraRow As DocumentModel.ComplementaryProtectiveMeasuresRow
            For Each compProtMisuraEsrLink As DocumentModel.CPM_ESRRow In _Esr.GetCPM_ESRRows
                compProtMisuraRow = compProtMisuraEsrLink.GetParentRow("FK_ComplementaryProtectiveMeasures_CPM_ESR")
                If Not compProtMisuraRow.IsCPM_NotCompletedNull AndAlso compProtMisuraRow.CPM_NotCompleted Then nrSolDaCompletate += 1
            Next
        End If
        If nrSol > 0 Then
            If nrSolDaCompletate > 0 Then
                StatusValue = CeDirectiveEhsrStatus.EsrStatusValue.INCOMPLETE
            Else
                StatusValue = CeDirectiveEhsrStatus.EsrStatusValue.COMPLIED
            End If
        Else
            If Status.HasComment Then
                StatusValue = CeDirectiveEhsrStatus.EsrStatusValue.COMMENTED
            Else
                StatusValue = CeDirectiveEhsrStatus.EsrStatusValue.NOT_COMPLIED
            End If
        End If
        Return StatusValue
    End Function
End Class
