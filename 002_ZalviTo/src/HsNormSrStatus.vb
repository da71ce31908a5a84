' Wraps an SR_StatusRow for one HsNormSr, keeping visibility, comment, forced flag and status ID
' in that row. A status is either forced through SetForced, and then left alone by recalculation,
' or calculated through SetCalculated from the node's GetStatusValue(True). Each of the two pushes
' the change up through HsNormSr.UpdateStatusValueUp only when the stored state actually changes.
' GetDescription and GetSrStatusIcon map the stored ID to a localized text key and to an icon.
Option Explicit On
Option Infer On

Public Class HsNormSrStatus
    Private _Sr As HsNormSr
    Private _Status As [Lib].DocumentModel.SR_StatusRow

    Enum StatusIcon As Integer
        OK_Grigio = 0
        OK_verde = 1
        OK_Arancio = 2
        OK_Rosso = 3
        NI_Grigio = 4
        NI_Verde = 5
        NI_Arancio = 6
        NI_Rosso = 7
        NO_Grigio = 8
        NO_Verde = 9
        NO_Arancio = 10
        NO_Rosso = 11
    End Enum

    ''' <summary>
    ''' These integers are what SRStatusId holds, so renumbering them changes the meaning of
    ''' existing rows.
    ''' </summary>
    Public Enum SrStatusValue As Integer
        DEFINITION = -1
        UNDEFINED = 0
        COMPLIED = 1
        COMMENTED = 2
        INCOMPLETE = 3
        NOT_COMPLIED = 4
        IRRELEVANT = 5
    End Enum

    Public Shared Function CreateNew(status As [Lib].DocumentModel.SR_StatusRow, esr As HsNormSr) As HsNormSrStatus
        If status Is Nothing Then
            Throw New ArgumentNullException()
        End If
        Return New HsNormSrStatus(status, esr)
    End Function

    Private Sub New()
    End Sub

    Private Sub New(status As [Lib].DocumentModel.SR_StatusRow, esr As HsNormSr)
        _Status = status
        _Sr = esr
    End Sub

    Public Property Visible() As Boolean
        Get
            Return _Status.SRVisible
        End Get
        Set(value As Boolean)
            _Status.SRVisible = value
        End Set
    End Property

    Public Property Comment As String
        Get
            If _Status.IsSRCommentNull Then
                Return String.Empty
            End If
            Return _Status.SRComment
        End Get
        Set(value As String)
            _Status.SRComment = value
        End Set
    End Property
    ''' <summary>
    ''' Any non-empty comment counts, so a single space still makes an item COMMENTED.
    ''' </summary>
    Public Function HasComment() As Boolean
        Return Not String.IsNullOrEmpty(Comment)
    End Function

    Public ReadOnly Property Forced As Boolean
        Get
            Return _Status.SRStatusForced
        End Get
    End Property

    Public ReadOnly Property ID As SrStatusValue
        Get
            ' An SRStatusId outside -1 to 5 still converts here; GetDescription and
            ' GetSrStatusIcon then fall back to the undefined text and icon.
            Return CType(_Status.SRStatusId, SrStatusValue)
        End Get
    End Property

    Public Sub SetForced(ByVal value As SrStatusValue)
        ' Example: a status already forced to COMPLIED and forced to COMPLIED again does not
        ' propagate; forcing a calculated status always does.
        Dim updateParent As Boolean = Not _Status.SRStatusForced OrElse Not _Status.SRStatusId = value
        _Status.SRStatusForced = True
        _Status.SRStatusId = value
        If updateParent Then
            ' The walk starts at this node, which now skips itself as forced, and then
            ' recalculates each unforced ancestor.
            _Sr.UpdateStatusValueUp()
        End If
    End Sub

    Public Sub SetCalculated()
        ' get the calculated status
        Dim value As SrStatusValue = _Sr.GetStatusValue(True)
        ' Moving from forced to calculated always propagates, even when the ID stays the same.
        Dim updateParent As Boolean = _Status.SRStatusForced OrElse Not _Status.SRStatusId = value

        _Status.SRStatusForced = False
        _Status.SRStatusId = value

        ' compute parent
        If updateParent Then
            _Sr.UpdateStatusValueUp()
        End If
    End Sub

    Public Function GetDescription(lang As String) As String
        Select Case ID
            Case SrStatusValue.DEFINITION
                Return MyDict.GetLocString(lang, "RES_Status_Definition")
            Case SrStatusValue.UNDEFINED
                Return MyDict.GetLocString(lang, "RES_Status_-")
            Case SrStatusValue.COMPLIED
                Return MyDict.GetLocString(lang, "RES_Status_Complied")
            Case SrStatusValue.COMMENTED
                Return MyDict.GetLocString(lang, "RES_Status_WithComments")
            Case SrStatusValue.INCOMPLETE
                Return MyDict.GetLocString(lang, "RES_Status_ToComplete")
            Case SrStatusValue.NOT_COMPLIED
                Return MyDict.GetLocString(lang, "RES_Status_NotComplied")
            Case SrStatusValue.IRRELEVANT
                Return MyDict.GetLocString(lang, "RES_Status_NotPertinent")
        End Select

        ' Reached only for an ID outside the enum.
        Return MyDict.GetLocString(lang, "RES_Status_-")
    End Function

    Public Function GetSrStatusIcon() As StatusIcon
        Select Case ID
            Case SrStatusValue.DEFINITION
                Return StatusIcon.NI_Grigio
            Case SrStatusValue.UNDEFINED
                Return StatusIcon.NO_Grigio
            Case SrStatusValue.COMPLIED
                Return StatusIcon.OK_verde
            Case SrStatusValue.COMMENTED
                Return StatusIcon.OK_Arancio
            Case SrStatusValue.INCOMPLETE
                Return StatusIcon.NI_Arancio
            Case SrStatusValue.NOT_COMPLIED
                Return StatusIcon.NO_Rosso
            Case SrStatusValue.IRRELEVANT
                Return StatusIcon.OK_Grigio
        End Select

        Return StatusIcon.NO_Grigio
    End Function
End Class
