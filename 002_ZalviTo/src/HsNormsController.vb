' Builds and keeps the norm objects for a document model, keyed by each norm's STD_UID.
' LinkHsNorms rebuilds the whole set from the HS_Norms table, links check types and SR rows to
' each norm, and then pushes status values down from each part's root SR. LoadVm3n merges a
' single-norm file into the shared model and links just that norm. Lookups read only the
' dictionary, so it must stay in step with the model rows.
Imports ZalviTo.Lib

Public Class HsNormsController
    'array delle norme e proprieta che l'appartengono
    Private _model As DocumentModel
    Private _hsNorms As Dictionary(Of String, HsNorm)

    Private Sub New()
    End Sub

    Public Sub New(ByVal model As DocumentModel)
        _model = model
        _hsNorms = New Dictionary(Of String, HsNorm)
    End Sub

    ''' <summary>
    ''' The embedded resource is chosen by language: for example, lang "en" reads standards_en.xml.
    ''' The stream is closed once ReadXml has loaded it.
    ''' </summary>
    Public Shared Function CreateNew(lang As String) As HsNormsController
        'inizializzo la classe che gestisce i controlli logici
        Dim document As New DocumentModel()
        Dim filename As String = String.Format("standards_{0}.xml", lang)
        Using stream As System.IO.Stream = ResxUtility.GetEmbeddedFileStream("ZalviTo", filename)
            document.ReadXml(stream)
        End Using
        Return New HsNormsController(document)
    End Function

    Public Sub LinkHsNorms()
        ' Clearing first lets the method run again without Add throwing on keys that are already
        ' present.
        _hsNorms.Clear()
        For Each hsNormRow As DocumentModel.HS_NormsRow In _model.HS_Norms
            LinkSrNorm(hsNormRow)
        Next
        UpdateEsrStatusDown()
    End Sub

    Private Function LinkSrNorm(ByVal hsNormRow As DocumentModel.HS_NormsRow) As HsNorm
        Dim hsNormStatusRow As DocumentModel.HS_Norms_StatusRow = _model.HS_Norms_Status.FindBySTDUidRef(hsNormRow.STD_UID)
        Dim hsNorm As HsNorm = HsNorm.CreateNew(hsNormRow, hsNormStatusRow)
        _hsNorms.Add(hsNorm.UID, hsNorm)
        Dim srStatusRow As DocumentModel.SR_StatusRow
        For Each hsCheckTypeRow As DocumentModel.HS_CheckTypesRow In hsNormRow.GetHS_CheckTypesRows
            _hsNorms(hsNorm.UID).AddCheckType(hsCheckTypeRow)
        Next
        For Each hsNormModelRow As DocumentModel.SR_ListRow In hsNormRow.GetSR_ListRows
            srStatusRow = _model.SR_Status.FindBySRUidRef(hsNormModelRow.SR_UID)
            ' An SR with no status row gets a new unforced row with status id 3, which is added to
            ' the model. As a result, every linked SR has a status row.
            If srStatusRow Is Nothing Then
                srStatusRow = _model.SR_Status.NewSR_StatusRow()
                srStatusRow.SRUidRef = hsNormModelRow.SR_UID
                srStatusRow.SRStatusForced = False
                srStatusRow.SRStatusId = 3
                _model.SR_Status.AddSR_StatusRow(srStatusRow)
            End If
            ' The SR is linked to the norm named by its own SR_STDUidRef. That norm must already
            ' be in the dictionary, or the lookup throws.
            Dim hsNormSr As HsNormSr = _hsNorms(hsNormModelRow.SR_STDUidRef).LinkSr(hsNormModelRow, srStatusRow)
            ' now add check types
            For Each srlHsRow As DocumentModel.SRL_HSCKRow In hsNormModelRow.GetSRL_HSCKRows()
                Dim hsCkType As DocumentModel.HS_CheckTypesRow = srlHsRow.GetParentRow("FK_HS_CheckTypes_SRL_HSCK")
                ' The check type is resolved through the owning norm's indexer, which throws if
                ' that UID was not added to the norm in the loop above.
                hsNormSr.AddCheckType(_hsNorms(hsNormSr.HsNormUID)(hsCkType.HSCK_UID))
            Next
        Next
        Return hsNorm
    End Function

    Public Function GetHsNormList() As List(Of HsNorm)
        Dim ret As New List(Of HsNorm)
        ' The values are copied into a new list, so callers can change the returned list without
        ' touching the dictionary.
        ret.AddRange(_hsNorms.Values)
        Return ret
    End Function

    Public Sub UpdateEsrStatusDown()
        For Each hsNorm As HsNorm In _hsNorms.Values
            For Each hsNormPart As HsNormPart In hsNorm.Status.Parts
                hsNormPart.RootSr.UpdateStatusValueDown()
            Next
        Next
    End Sub

    Public Function CountHsNorms() As Integer
        Return _hsNorms.Count
    End Function

    Public Function LoadVm3n(fileName As String) As HsNorm
        Dim ret As HsNorm = Nothing
        Dim tempModel As DocumentModel = FileStorer.LoadDocumentModel(fileName)
        ' Only the first HS_Norms row of the loaded file is used. A norm whose UID is already in
        ' the model is rejected before anything is merged.
        Dim hsNorm As DocumentModel.HS_NormsRow = tempModel.HS_Norms.Rows(0)
        Dim origHsNorm As DocumentModel.HS_NormsRow
        origHsNorm = _model.HS_Norms.FindBySTD_UID(hsNorm.STD_UID)
        If Not origHsNorm Is Nothing Then
            Throw New System.Data.DuplicateNameException(hsNorm.STD_UID)
        End If
        If tempModel.SR_List.Rows.Count = 0 Then
            Throw New System.FormatException("File empty")
        End If
        ' Constraints are switched off and the HarmonizedStandards table is emptied before Merge,
        ' so none of that table's rows are carried into the shared model.
        tempModel.EnforceConstraints = False
        tempModel.HarmonizedStandards.Clear()
        _model.Merge(tempModel)
        origHsNorm = _model.HS_Norms.FindBySTD_UID(hsNorm.STD_UID)
        ret = LinkSrNorm(origHsNorm)
        UpdateEsrStatusDown()
        Return ret
    End Function

    Public Sub RemoveHsNorm(ByVal hsNormUID As String)
        If _hsNorms.ContainsKey(hsNormUID) Then
            _hsNorms(hsNormUID).Remove()
            _hsNorms.Remove(hsNormUID)
        End If
    End Sub

    Public Function GetHsNorm(ByVal hsUid As String) As HsNorm
        If _hsNorms.ContainsKey(hsUid) Then
            Return _hsNorms(hsUid)
        Else
            Return Nothing
        End If
    End Function
End Class
