' Wraps a CE_DirectiveStatusRow so that the directive's visibility and its parts list are read and
' written through that row, tied to the owning CeDirective.
Option Explicit On
Option Infer On

Public Class CeDirectiveStatus
    Private _StatusRow As [Lib].DocumentModel.CE_DirectiveStatusRow
    Private _CeDir As CeDirective

    ''' <summary>
    ''' Only the row is checked for Nothing; ceDir is also needed, because the Visible setter reads
    ''' its IsRemovable.
    ''' </summary>
    Public Shared Function CreateNew(ceDirStatusRow As [Lib].DocumentModel.CE_DirectiveStatusRow, ceDir As CeDirective) As CeDirectiveStatus
        If ceDirStatusRow Is Nothing Then
            Throw New ArgumentNullException()
        End If
        Return New CeDirectiveStatus(ceDirStatusRow, ceDir)
    End Function

    Private Sub New()
    End Sub

    Private Sub New(ceDirStatusRow As [Lib].DocumentModel.CE_DirectiveStatusRow, ceDir As CeDirective)
        _StatusRow = ceDirStatusRow
        _CeDir = ceDir
        ' The parts are parsed from DIRParts once, here, and the same object is returned by Parts
        ' from then on.
        _Parts = CeDirectiveParts.CreateNew(_StatusRow.DIRParts)
    End Sub

    Public Property Visible() As Boolean
        Get
            Return _StatusRow.DIRVisible
        End Get
        Set(value As Boolean)
            ' A directive that is not removable always stays visible: setting False still stores
            ' True in the row.
            If _CeDir.IsRemovable Then
                _StatusRow.DIRVisible = value
            Else
                _StatusRow.DIRVisible = True
            End If
        End Set
    End Property

    Private WithEvents _Parts As CeDirectiveParts
    Public ReadOnly Property Parts As CeDirectiveParts
        Get
            Return _Parts
        End Get
    End Property
End Class
