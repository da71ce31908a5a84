Imports ZalviTo.Lib
Imports ZalviTo.Lib.DocumentModel

''' <summary>
''' Wraps one directive row from DocumentModel and pairs it with a CeDirectiveStatus built from its
''' status row, so callers read the directive's fields and its status through one object. CreateNew
''' rejects a null directive row but passes the status row on unchecked, and the status object
''' receives this directive as its owner. LinkEhsr hands each requirement row and its status row to
''' the status's Parts collection, which builds the requirement trees for each part. ToString yields
''' the directive name.
''' </summary>
Public Class CeDirective
    Private _CeDirRow As DocumentModel.CE_DirectivesRow
    Private _CeDirStatus As CeDirectiveStatus

    Public Shared Function CreateNew(cdDirRow As DocumentModel.CE_DirectivesRow, ceDirStatusRow As DocumentModel.CE_DirectiveStatusRow) As CeDirective
        If cdDirRow Is Nothing Then Throw New ArgumentNullException()
        Return New CeDirective(cdDirRow, ceDirStatusRow)
    End Function

    Private Sub New()
    End Sub

    Private Sub New(ceDirRow As DocumentModel.CE_DirectivesRow, ceDirStatusRow As DocumentModel.CE_DirectiveStatusRow)
        _CeDirRow = ceDirRow
        _CeDirStatus = CeDirectiveStatus.CreateNew(ceDirStatusRow, Me)
    End Sub

    Public ReadOnly Property ID As String
        Get
            Return _CeDirRow.DIR_Id
        End Get
    End Property

    Public ReadOnly Property Name As String
        Get
            Return _CeDirRow.DIR_Name
        End Get
    End Property

    Public ReadOnly Property Description As String
        Get
            Return _CeDirRow.DIR_Description
        End Get
    End Property

    Public ReadOnly Property IsRemovable As String
        Get
            Return _CeDirRow.DIR_Removable
        End Get
    End Property

    Public ReadOnly Property Status As CeDirectiveStatus
        Get
            Return _CeDirStatus
        End Get
    End Property


    Public Sub LinkEhsr(row As DocumentModel.ESR_ListRow, status As DocumentModel.ESR_StatusRow)
        _CeDirStatus.Parts.LinkEhsr(row, status)
    End Sub


    Public Overrides Function ToString() As String
        Return _CeDirRow.DIR_Name
    End Function
End Class
