' Wraps an HS_Norms_StatusRow and parses its STDParts string into HsNormParts once, at
' construction; HasEditableSettings reports whether any part can be hidden.
Option Explicit On
Option Infer On

Public Class HsNormStatus
    Private _StatusRow As [Lib].DocumentModel.HS_Norms_StatusRow
    Private _HsNorm As HsNorm
    Private WithEvents _Parts As HsNormParts
    Public Shared Function CreateNew(hsNormStatusRow As [Lib].DocumentModel.HS_Norms_StatusRow, hsNorm As HsNorm) As HsNormStatus
        If hsNormStatusRow Is Nothing Then
            Throw New ArgumentNullException()
        End If
        Return New HsNormStatus(hsNormStatusRow, hsNorm)
    End Function

    Private Sub New()
    End Sub

    Private Sub New(hsNormStatusRow As [Lib].DocumentModel.HS_Norms_StatusRow, hsNorm As HsNorm)
        _StatusRow = hsNormStatusRow
        _HsNorm = hsNorm
        ' A null or empty STDParts throws ArgumentNullException here, so a constructed status
        ' always has at least one part.
        _Parts = HsNormParts.CreateNew(_StatusRow.STDParts)
    End Sub

    Public ReadOnly Property Parts As HsNormParts
        Get
            Return _Parts
        End Get
    End Property

    Public Function HasEditableSettings() As Boolean
        Dim ret As Boolean = False
        ' True as soon as any part's code is not "F"; the loop still visits every part.
        For Each part As HsNormPart In _Parts
            If part.IsRemovable Then
                ret = True
            End If
        Next
        Return ret
    End Function

End Class
