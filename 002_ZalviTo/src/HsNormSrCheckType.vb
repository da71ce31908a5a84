' Read-only wrapper exposing an HS_CheckTypesRow's UID, title and description together with the
' HsNorm it belongs to.
Option Explicit On
Option Infer On

Public Class HsNormSrCheckType
    Private _hsnCkType As [Lib].DocumentModel.HS_CheckTypesRow
    Private _hsNorm As HsNorm

    Private Sub New()
    End Sub

    Private Sub New(hsnCkType As [Lib].DocumentModel.HS_CheckTypesRow, hsNorm As HsNorm)
        _hsnCkType = hsnCkType
        _hsNorm = hsNorm
    End Sub

    Public Shared Function CreateNew(hsnCkType As [Lib].DocumentModel.HS_CheckTypesRow, hsNorm As HsNorm) As HsNormSrCheckType
        ' Both arguments are required, so the row-backed properties and Norm never meet a null
        ' reference through this factory, the only caller of the constructor.
        If hsnCkType Is Nothing OrElse hsNorm Is Nothing Then
            Throw New ArgumentNullException()
        End If
        Return New HsNormSrCheckType(hsnCkType, hsNorm)
    End Function

    Public ReadOnly Property UID As String
        Get
            Return _hsnCkType.HSCK_UID
        End Get
    End Property

    Public ReadOnly Property Norm As HsNorm
        Get
            Return _hsNorm
        End Get
    End Property

    Public ReadOnly Property Title As String
        Get
            Return _hsnCkType.HSCK_Title
        End Get
    End Property

    Public ReadOnly Property Description As String
        Get
            Return _hsnCkType.HSCK_Description
        End Get
    End Property
End Class
