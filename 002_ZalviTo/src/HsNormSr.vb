' Builds a tree of SR nodes, each wrapping an SR_ListRow plus an HsNormSrStatus; AddNode creates
' children that keep a reference to their parent. Status values come from GetStatusValue. An item
' with no type derives its value from its linked reduction-risk-solution and
' complementary-protective-measure rows and its comment. A "GRP" group takes its children's values
' by a fixed precedence, and "DEF" yields DEFINITION. UpdateStatusValueUp and
' UpdateStatusValueDown store recomputed values through HsNormSrStatus.SetCalculated, skipping
' forced ones, and the Visible setter cascades to every descendant.
Option Compare Text
Option Explicit On
Option Infer On

Public Class HsNormSr

    Private _Sr As [Lib].DocumentModel.SR_ListRow
    Private _Status As HsNormSrStatus
    Private _Parent As HsNormSr
    ''' <summary>
    ''' Direct children only; deeper nodes are reached by recursing through each child's Nodes.
    ''' </summary>
    Private _Nodes As New Generic.List(Of HsNormSr)
    Private _checkTypes As New Generic.List(Of HsNormSrCheckType)

    Private Sub New()
    End Sub

    Private Sub New(parent As HsNormSr, sr As [Lib].DocumentModel.SR_ListRow, status As [Lib].DocumentModel.SR_StatusRow)
        _Parent = parent
        _Sr = sr
        _Status = HsNormSrStatus.CreateNew(status, Me)
    End Sub

    Public Shared Function CreateNew(sr As [Lib].DocumentModel.SR_ListRow, status As [Lib].DocumentModel.SR_StatusRow) As HsNormSr
        If sr Is Nothing Then
            Throw New ArgumentNullException()
        End If
        Return New HsNormSr(Nothing, sr, status)
    End Function

    Public ReadOnly Property Status As HsNormSrStatus
        Get
            Return _Status
        End Get
    End Property

    Public ReadOnly Property Parent As HsNormSr
        Get
            Return _Parent
        End Get
    End Property

    Public ReadOnly Property HasParent As Boolean
        Get
            Return _Parent IsNot Nothing
        End Get
    End Property

    Public ReadOnly Property Nodes As Generic.List(Of HsNormSr)
        Get
            Return _Nodes
        End Get
    End Property

    Public Function AddNode(esr As [Lib].DocumentModel.SR_ListRow, status As [Lib].DocumentModel.SR_StatusRow) As HsNormSr
        Dim node As New HsNormSr(Me, esr, status)
        Me.Nodes.Add(node)
        Return node
    End Function

    Public ReadOnly Property CheckTypes As Generic.List(Of HsNormSrCheckType)
        Get
            Return _checkTypes
        End Get
    End Property

    ''' <summary>
    ''' HsNormSrCheckType does not override Equals, so Contains compares references: two wrappers of
    ''' the same row are both added.
    ''' </summary>
    Public Sub AddCheckType(ckType As HsNormSrCheckType)
        If Not _checkTypes.Contains(ckType) Then
            _checkTypes.Add(ckType)
        End If
    End Sub

    Public ReadOnly Property UID As String
        Get
            Return _Sr.SR_UID
        End Get
    End Property

    Public ReadOnly Property HsNormUID As String
        Get
            Return _Sr.SR_STDUidRef
        End Get
    End Property

    Public ReadOnly Property Title As String
        Get
            Return _Sr.SR_Title
        End Get
    End Property

    Public ReadOnly Property Content As String
        Get
            Return _Sr.SR_Content
        End Get
    End Property

    Public ReadOnly Property Number As String
        Get
            Return _Sr.SR_Number
        End Get
    End Property

    ''' <summary>
    ''' A null type is returned as empty, which GetStatusValue treats as an item rather than a
    ''' group.
    ''' </summary>
    Public ReadOnly Property Type As String
        Get
            If _Sr.IsSR_TypeNull Then
                Return String.Empty
            End If
            Return _Sr.SR_Type
        End Get
    End Property

    Public Property Visible() As Boolean
        Get
            Return _Status.Visible
        End Get
        Set(value As Boolean)
            ' Sets every descendant to the same value, with no removability check at this level.
            _Status.Visible = value
            ' recurse and update the node
            For Each node As HsNormSr In Nodes
                node.Visible = value
            Next
        End Set
    End Property

    ''' <summary>
    ''' Walks from this node to the root. SetCalculated itself calls back into this method when the
    ''' value changes; the repeated SetCalculated on the same node then finds the value unchanged,
    ''' which stops that inner chain.
    ''' </summary>
    Public Sub UpdateStatusValueUp()
        ' update only if the status value is not forced
        If Not Me.Status.Forced Then
            Me.Status.SetCalculated()
        End If
        If Me.HasParent Then
            Me.Parent.UpdateStatusValueUp()
        End If
    End Sub

    ''' <summary>
    ''' Children are stored first so that each node's own recalculation sees the updated child rows.
    ''' </summary>
    Public Sub UpdateStatusValueDown()
        ' first recurse
        For Each child As HsNormSr In Me.Nodes
            child.UpdateStatusValueDown()
        Next

        ' update only if the status value is not forced
        If Not Me.Status.Forced Then
            Me.Status.SetCalculated()
        End If
    End Sub

    Public Function GetStatusValue(calculated As Boolean) As HsNormSrStatus.SrStatusValue
        ' Only callers asking for non-calculated values get the stored forced ID; with calculated
        ' True the forced flag is ignored for this node.
        If Not calculated And Me.Status.Forced Then
            Return Me.Status.ID
        End If

        If String.IsNullOrEmpty(Me.Type) Then
            Return CalculatedStatusValue_Item()
        End If

        ' A group passes False to its children whatever was asked, so a forced child contributes
        ' its forced ID.
        If Me.Type = "GRP" Then
            Return GetDefaultStatusValue_Group(False)
        End If

        If Me.Type = "DEF" Then
            Return HsNormSrStatus.SrStatusValue.DEFINITION
        End If

        ' Any type other than empty, "GRP" or "DEF" gives UNDEFINED.
        Return HsNormSrStatus.SrStatusValue.UNDEFINED
    End Function

    ''' <summary>
    ''' The first status found in this order wins: UNDEFINED, NOT_COMPLIED, INCOMPLETE, COMMENTED,
    ''' COMPLIED, IRRELEVANT. DEFINITION children are skipped, e.g. {DEFINITION, COMPLIED} gives COMPLIED.
    ''' A group with no children gives UNDEFINED.
    ''' </summary>
    Private Function GetDefaultStatusValue_Group(calculated As Boolean) As HsNormSrStatus.SrStatusValue
        ' Child values are recomputed on every call rather than read from stored IDs, so this
        ' recurses through the whole subtree.
        Dim SonStatusValueList As New Generic.List(Of HsNormSrStatus.SrStatusValue)
        For Each esr As HsNormSr In Me.Nodes
            SonStatusValueList.Add(esr.GetStatusValue(calculated))
        Next

        If SonStatusValueList.IndexOf(HsNormSrStatus.SrStatusValue.UNDEFINED) >= 0 Then
            Return HsNormSrStatus.SrStatusValue.UNDEFINED
        End If

        If SonStatusValueList.IndexOf(HsNormSrStatus.SrStatusValue.NOT_COMPLIED) >= 0 Then
            Return HsNormSrStatus.SrStatusValue.NOT_COMPLIED
        End If

        If SonStatusValueList.IndexOf(HsNormSrStatus.SrStatusValue.INCOMPLETE) >= 0 Then
            Return HsNormSrStatus.SrStatusValue.INCOMPLETE
        End If

        If SonStatusValueList.IndexOf(HsNormSrStatus.SrStatusValue.COMMENTED) >= 0 Then
            Return HsNormSrStatus.SrStatusValue.COMMENTED
        End If

        If SonStatusValueList.IndexOf(HsNormSrStatus.SrStatusValue.COMPLIED) >= 0 Then
            Return HsNormSrStatus.SrStatusValue.COMPLIED
        End If

        If SonStatusValueList.IndexOf(HsNormSrStatus.SrStatusValue.IRRELEVANT) >= 0 Then
            Return HsNormSrStatus.SrStatusValue.IRRELEVANT
        End If

        Return HsNormSrStatus.SrStatusValue.UNDEFINED
    End Function

    Private Function CalculatedStatusValue_Item() As HsNormSrStatus.SrStatusValue
        Dim statusValue As HsNormSrStatus.SrStatusValue = HsNormSrStatus.SrStatusValue.UNDEFINED

        ' check if has related risk reduction solution and/or complementary protection measure
        Dim countTotDocRisk As Integer = 0
        Dim countTotDocRiskReady As Integer = 0

        ' check RR
        If Not IsNothing(_Sr.GetRRS_SRRows) Then
            ' Every linked row of both kinds counts toward the total, whatever its completion
            ' flag.
            countTotDocRisk = countTotDocRisk + _Sr.GetRRS_SRRows.Length

            Dim rrs As [Lib].DocumentModel.ReductionRiskSolutionsRow
            For Each rrsr As [Lib].DocumentModel.RRS_SRRow In _Sr.GetRRS_SRRows
                ' A linked solution counts as not ready only when its NotCompleted flag is set and
                ' true; a null flag counts as completed.
                rrs = rrsr.GetParentRow("FK_ReductionRiskSolutions_RRS_SR")
                If Not rrs.IsRRS_NotCompletedNull AndAlso rrs.RRS_NotCompleted Then
                    countTotDocRiskReady = countTotDocRiskReady + 1
                End If
            Next
        End If

        If Not IsNothing(_Sr.GetCPM_SRRows) Then
            countTotDocRisk = countTotDocRisk + _Sr.GetCPM_SRRows.Length

            Dim cpm As [Lib].DocumentModel.ComplementaryProtectiveMeasuresRow
            For Each cpmr As [Lib].DocumentModel.CPM_SRRow In _Sr.GetCPM_SRRows
                cpm = cpmr.GetParentRow("FK_ComplementaryProtectiveMeasures_CPM_SR")
                If Not cpm.IsCPM_NotCompletedNull AndAlso cpm.CPM_NotCompleted Then
                    countTotDocRiskReady = countTotDocRiskReady + 1
                End If
            Next
        End If

        ' Example: two solutions and one measure with one measure flagged NotCompleted give 3 and
        ' 1, so INCOMPLETE; with none flagged, COMPLIED. With no links at all, a non-empty comment
        ' gives COMMENTED and otherwise NOT_COMPLIED.
        If countTotDocRisk > 0 Then
            ' has document risk
            If countTotDocRiskReady > 0 Then
                statusValue = HsNormSrStatus.SrStatusValue.INCOMPLETE
            Else
                statusValue = HsNormSrStatus.SrStatusValue.COMPLIED
            End If
        Else
            ' not has document risk
            If Status.HasComment Then
                Return HsNormSrStatus.SrStatusValue.COMMENTED
            Else
                Return HsNormSrStatus.SrStatusValue.NOT_COMPLIED
            End If
        End If

        Return statusValue
    End Function
End Class
