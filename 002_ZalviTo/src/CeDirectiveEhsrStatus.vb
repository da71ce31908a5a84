Imports ZalviTo.Lib.DocumentModel

''' <summary>
''' Wraps the status row of one requirement and keeps a back-reference to the requirement node, so
''' status changes can be passed up the tree. The row holds a visibility flag, a comment, a forced
''' flag and a stored status id. SetForced pins a chosen value, while SetCalculated replaces it with
''' the value the node derives; either calls UpdateStatusValueUp on the node when something changed.
''' The stored id is also mapped to an icon and a localized description.
''' </summary>
Public Class CeDirectiveEhsrStatus
    Private _Esr As CeDirectiveEhsr
    Private _Status As DocumentModel.ESR_StatusRow

    Public Shared Function CreateNew(status As DocumentModel.ESR_StatusRow, esr As CeDirectiveEhsr) As CeDirectiveEhsrStatus
        If status Is Nothing Then Throw New ArgumentNullException()
        Return New CeDirectiveEhsrStatus(status, esr)
    End Function

    Private Sub New()
    End Sub
    Private Sub New(status As DocumentModel.ESR_StatusRow, esr As CeDirectiveEhsr)
        _Status = status
        _Esr = esr
    End Sub

    Public Property Visible As Boolean
        Get
            ' A null flag counts as visible.
            Return If(_Status.IsESRVisibleNull(), True, _Status.ESRVisible)
        End Get
        Set(value As Boolean)
            _Status.ESRVisible = value
        End Set
    End Property

    Public Property Comment As String
        Get
            ' Null is read as empty, so HasComment is False for both a null and an empty comment.
            Return If(_Status.IsESRCommentNull, String.Empty, _Status.ESRComment)
        End Get
        Set(ByVal value As String)
            _Status.ESRComment = value
        End Set
    End Property

    Public Function HasComment() As Boolean
        Return Not String.IsNullOrEmpty(Comment)
    End Function

    Public ReadOnly Property Forced As Boolean
        Get
            Return _Status.ESRStatusForced
        End Get
    End Property

    Public ReadOnly Property ID As EsrStatusValue
        Get
            ' The stored integer is cast without a range check; ids outside the enum fall to the
            ' Case Else branches below.
            Return CType(_Status.ESRStatusId, EsrStatusValue)
        End Get
    End Property


    Public Sub SetForced(value As EsrStatusValue)
        ' Propagation happens when the node was not forced before or the id changes; because the
        ' node is now forced, UpdateStatusValueUp skips recalculating it and only reaches its
        ' ancestors.
        Dim changeValue As Boolean = (Not _Status.ESRStatusForced OrElse (_Status.ESRStatusId <> value))
        _Status.ESRStatusForced = True
        _Status.ESRStatusId = value
        If changeValue Then _Esr.UpdateStatusValueUp()
    End Sub


    Public Sub SetCalculated()
        ' Passes True so this node's own forced flag is ignored and the derived value is used.
        Dim value As EsrStatusValue = _Esr.GetStatusValue(True)
        ' Reported when the node was forced, even with an unchanged id, or when the id differs.
        Dim changeValue As Boolean = (_Status.ESRStatusForced OrElse (_Status.ESRStatusId <> value))
        _Status.ESRStatusForced = False
        _Status.ESRStatusId = value
        If changeValue Then _Esr.UpdateStatusValueUp()
    End Sub

    Public Function GetEsrStatusIcon() As StatusIcon
        Select Case ID
            Case EsrStatusValue.DEFINITION
                Return StatusIcon.NI_Grigio
            Case EsrStatusValue.UNDEFINED
                Return StatusIcon.NO_Grigio
            Case EsrStatusValue.COMPLIED
                Return StatusIcon.OK_verde
            Case EsrStatusValue.COMMENTED
                Return StatusIcon.OK_Arancio
            Case EsrStatusValue.INCOMPLETE
                Return StatusIcon.NI_Arancio
            Case EsrStatusValue.NOT_COMPLIED
                Return StatusIcon.NO_Rosso
            Case EsrStatusValue.IRRELEVANT
                Return StatusIcon.OK_Grigio
            Case Else
                ' Unknown ids get the same icon as UNDEFINED.
                Return StatusIcon.NO_Grigio
        End Select
    End Function

    Public Function GetDescription(lang As String) As String
        Select Case ID
            Case EsrStatusValue.DEFINITION
                Return MyDict.GetLocString(lang, "RES_Status_Definition")
            Case EsrStatusValue.UNDEFINED
                Return MyDict.GetLocString(lang, "RES_Status_-")
            Case EsrStatusValue.COMPLIED
                Return MyDict.GetLocString(lang, "RES_Status_Complied")
            Case EsrStatusValue.COMMENTED
                Return MyDict.GetLocString(lang, "RES_Status_WithComments")
            Case EsrStatusValue.INCOMPLETE
                Return MyDict.GetLocString(lang, "RES_Status_ToComplete")
            Case EsrStatusValue.NOT_COMPLIED
                Return MyDict.GetLocString(lang, "RES_Status_NotComplied")
            Case EsrStatusValue.IRRELEVANT
                Return MyDict.GetLocString(lang, "RES_Status_NotPertinent")
            Case Else
                ' Unknown ids share the UNDEFINED text key.
                Return MyDict.GetLocString(lang, "RES_Status_-")
        End Select
    End Function


    Public Enum StatusIcon As Integer
        OK_Grigio
        OK_verde
        OK_Arancio
        OK_Rosso
        NI_Grigio
        NI_Verde
        NI_Arancio
        NI_Rosso
        NO_Grigio
        NO_Verde
        NO_Arancio
        NO_Rosso
    End Enum

    ''' <summary>
    ''' Numeric order is not the priority order; group aggregation in CeDirectiveEhsr uses its own
    ''' list.
    ''' </summary>
    Public Enum EsrStatusValue As Integer
        DEFINITION = -1
        UNDEFINED = 0
        COMPLIED = 1
        COMMENTED = 2
        INCOMPLETE = 3
        NOT_COMPLIED = 4
        IRRELEVANT = 5
    End Enum

End Class
