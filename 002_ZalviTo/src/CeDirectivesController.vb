Imports ZalviTo.Lib
Imports ZalviTo.Lib.DocumentModel


''' <summary>
''' Builds the in-memory directive and requirement structure from a DocumentModel and gives access
''' to it by directive key. LinkCeDirectives must run before the other members have anything to
''' return: it rebuilds the dictionary, attaches every requirement row with its status row to its
''' directive, then recalculates all statuses. The Direttiva properties look up fixed directive
''' keys, and two of them try one key and then a second. UpdateEsrStatusDown recomputes every part's
''' tree from its root.
''' </summary>
Public Class CeDirectivesController
    Private Model As DocumentModel
    Private CeDirectives As Dictionary(Of String, CeDirective)
    Private Sub New()
        ' Non utilizzato
    End Sub
    Public Sub New(model As DocumentModel)
        Me.Model = model
        CeDirectives = New Dictionary(Of String, CeDirective)
    End Sub

    Public Sub LinkCeDirectives()
        CeDirectives.Clear()
        For Each DirRow As DocumentModel.CE_DirectivesRow In Model.CE_Directives
            Dim DirStatus As DocumentModel.CE_DirectiveStatusRow = Model.CE_DirectiveStatus.FindByDIRIdRef(DirRow.DIR_Id)
            Dim currentDirective As CeDirective = CeDirective.CreateNew(DirRow, DirStatus)
            CeDirectives.Add(currentDirective.ID, currentDirective)
        Next
        Dim EsrRowStatus As DocumentModel.ESR_StatusRow
        For Each EsrRow As DocumentModel.ESR_ListRow In Model.ESR_List
            EsrRowStatus = Model.ESR_Status.FindByESRIdRef(EsrRow.ESR_Id)
            ' Missing status rows are created unforced with INCOMPLETE; a comment still stored on
            ' the list row is moved onto the new status row and cleared from the list row.
            If EsrRowStatus Is Nothing Then
                EsrRowStatus = Model.ESR_Status.NewESR_StatusRow
                EsrRowStatus.ESRIdRef = EsrRow.ESR_Id
                EsrRowStatus.ESRStatusForced = False
                EsrRowStatus.ESRStatusId = CeDirectiveEhsrStatus.EsrStatusValue.INCOMPLETE
                If Not EsrRow.IsESR_CommentNull Then
                    EsrRowStatus.ESRComment = EsrRow.ESR_Comment
                    EsrRow.SetESR_CommentNull()
                End If
                Model.ESR_Status.AddESR_StatusRow(EsrRowStatus)
            End If
            ' Item throws KeyNotFoundException if the row's directive was not loaded; rows are
            ' linked in table order, so parents must come before children.
            CeDirectives.Item(EsrRow.DIR_IdRef).LinkEhsr(EsrRow, EsrRowStatus)
        Next
        ' Recalculation runs once, after all rows are linked, so each group sees its complete set
        ' of children.
        UpdateEsrStatusDown()
    End Sub

    Public ReadOnly Property DirettivaMacchine() As CeDirective
        Get
            Return CeDirectives.Item("2006/42/CE")
        End Get
    End Property
    Public ReadOnly Property DirettivaBT() As CeDirective
        Get
            If CeDirectives.ContainsKey("2014/35/CE") Then Return CeDirectives.Item("2014/35/CE")
            If CeDirectives.ContainsKey("2006/95/CE") Then Return CeDirectives.Item("2006/95/CE")
            Throw New ArgumentException("MISSING: BT DIRECTIVE")
        End Get
    End Property
    Public ReadOnly Property DirettivaEMC() As CeDirective
        Get
            If CeDirectives.ContainsKey("2014/30/CE") Then Return CeDirectives.Item("2014/30/CE")
            If CeDirectives.ContainsKey("2004/108/CE") Then Return CeDirectives.Item("2004/108/CE")
            Throw New ArgumentException("MISSING: EMC DIRECTIVE")
        End Get
    End Property
    Public ReadOnly Property DirettivaGAS() As CeDirective
        Get
            Return CeDirectives.Item("2009/142/CE")
        End Get
    End Property

    Public Function GetCeDirectivesList() As List(Of CeDirective)
        Dim ris As New List(Of CeDirective)
        ris.AddRange(CeDirectives.Values)
        Return ris
    End Function

    Public Sub UpdateEsrStatusDown()
        For Each CeDir As CeDirective In CeDirectives.Values
            For Each CeDirPart As CeDirectivePart In CeDir.Status.Parts
                ' Assumes every part's root was linked; otherwise RootEsr is Nothing.
                CeDirPart.RootEsr.UpdateStatusValueDown()
            Next
        Next
    End Sub
End Class
