' Wraps one HS_NormsRow of the document model as a norm object and exposes its columns as
' read-only properties, with null ESO and Title columns returned as empty strings. Instances are
' built only through CreateNew, which rejects a null row and creates the linked HsNormStatus from
' the status row, passing itself as owner. Check types are added one by one and then looked up by
' UID through the default indexer. Linking SR rows is delegated to the parts held by that status.
Imports ZalviTo.Lib

Public Class HsNorm

    Private _HsNormRow As DocumentModel.HS_NormsRow
    'da identificare lo stato di ogni singolo ESR
    Private _HsNormStatus As HsNormStatus
    'Array dei tipi di CHECK
    Private _hsNormCheckTypes As Dictionary(Of String, HsNormSrCheckType)

    Private Sub New()
    End Sub

    ''' <summary>
    ''' The status row may be Nothing here, because CreateNew checks only the norm row.
    ''' </summary>
    Private Sub New(ByVal hsNormRow As DocumentModel.HS_NormsRow, ByVal hsNormStatusRow As DocumentModel.HS_Norms_StatusRow)
        _hsNormCheckTypes = New Dictionary(Of String, HsNormSrCheckType)
        _HsNormRow = hsNormRow
        _HsNormStatus = HsNormStatus.CreateNew(hsNormStatusRow, Me)
    End Sub

    Public Shared Function CreateNew(ByVal hsNormRow As DocumentModel.HS_NormsRow, ByVal hsNormStatusRow As DocumentModel.HS_Norms_StatusRow) As HsNorm
        If hsNormRow Is Nothing Then
            Throw New ArgumentNullException()
        End If
        Return New HsNorm(hsNormRow, hsNormStatusRow)
    End Function

    Public ReadOnly Property HsID() As String
        Get
            Return _HsNormRow.HSIdRef
        End Get
    End Property

    Public ReadOnly Property ESO() As String
        Get
            If _HsNormRow.IsHSEsoNull Then
                Return String.Empty
            Else
                Return _HsNormRow.HSEso
            End If
        End Get
    End Property

    Public ReadOnly Property Title() As String
        Get
            If _HsNormRow.IsHSTitleNull Then
                Return String.Empty
            Else
                Return _HsNormRow.HSTitle
            End If
        End Get
    End Property

    Public ReadOnly Property Name() As String
        Get
            Return _HsNormRow.STD_Name
        End Get
    End Property

    Public ReadOnly Property UID() As String
        Get
            Return _HsNormRow.STD_UID
        End Get
    End Property

    Public ReadOnly Property Language() As String
        Get
            Return _HsNormRow.STD_Lang
        End Get
    End Property

    Public Sub AddCheckType(ByVal hsCheckTypeRow As DocumentModel.HS_CheckTypesRow)
        Dim checkType As HsNormSrCheckType = HsNormSrCheckType.CreateNew(hsCheckTypeRow, Me)
        ' Dictionary.Add throws ArgumentException on a repeated key, so each check type UID can be
        ' added only once per norm.
        _hsNormCheckTypes.Add(checkType.UID, checkType)
    End Sub

    Default Public ReadOnly Property CheckType(ByVal checkTypeUid As String) As HsNormSrCheckType
        Get
            ' An unknown UID throws ArgumentOutOfRangeException instead of returning Nothing, so
            ' callers must pass a UID that was earlier given to AddCheckType.
            If _hsNormCheckTypes.ContainsKey(checkTypeUid) Then
                Return _hsNormCheckTypes(checkTypeUid)
            Else
                Throw New System.ArgumentOutOfRangeException("Value: " & checkTypeUid & " not present")
            End If
        End Get
    End Property

#Region "Parts member"

    Public Function IsAuthorized() As Boolean
        ' A norm with a null or empty licence list is open to every licence. Otherwise the
        ' current licence id must be one of the ";"-joined keys of STD_LicIDS.
        Return _HsNormRow.IsSTD_LicIDSNull OrElse String.IsNullOrEmpty(_HsNormRow.STD_LicIDS) OrElse _HsNormRow.STD_LicIDS.Split(";"c).Contains(LicenseManager.Licence.GetLicenceId)
    End Function

    Public ReadOnly Property Status() As HsNormStatus
        Get
            Return _HsNormStatus
        End Get
    End Property

    Public Function LinkSr(ByVal row As DocumentModel.SR_ListRow, ByVal status As DocumentModel.SR_StatusRow) As HsNormSr
        ' Linking goes through the parts of the status object rather than being stored in this
        ' class.
        Return _HsNormStatus.Parts.LinkSr(row, status)
    End Function

#End Region

    Public Overrides Function ToString() As String
        Return Title
    End Function

    Public Sub Remove()
        ' This only deletes the row from its data table. The controller's RemoveHsNorm also drops
        ' the object from its dictionary, and the two steps keep both in step.
        DirectCast(_HsNormRow.Table, DocumentModel.HS_NormsDataTable).RemoveHS_NormsRow(_HsNormRow)
    End Sub
End Class
