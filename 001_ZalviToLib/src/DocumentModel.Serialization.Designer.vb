Partial Public Class DocumentModel
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet
            ds.ReadXml(reader)
            If (Not (ds.Tables("HazardsTypes")) Is Nothing) Then
                MyBase.Tables.Add(New HazardsTypesDataTable(ds.Tables("HazardsTypes")))
            End If
            If (Not (ds.Tables("HazardsPotentialConsequences")) Is Nothing) Then
                MyBase.Tables.Add(New HazardsPotentialConsequencesDataTable(ds.Tables("HazardsPotentialConsequences")))
            End If
            If (Not (ds.Tables("HazardsOrigins")) Is Nothing) Then
                MyBase.Tables.Add(New HazardsOriginsDataTable(ds.Tables("HazardsOrigins")))
            End If
            If (Not (ds.Tables("MachineLifeCiclePhases")) Is Nothing) Then
                MyBase.Tables.Add(New MachineLifeCiclePhasesDataTable(ds.Tables("MachineLifeCiclePhases")))
            End If
            If (Not (ds.Tables("ExposedPersons")) Is Nothing) Then
                MyBase.Tables.Add(New ExposedPersonsDataTable(ds.Tables("ExposedPersons")))
            End If
            If (Not (ds.Tables("Task")) Is Nothing) Then
                MyBase.Tables.Add(New TaskDataTable(ds.Tables("Task")))
            End If
            If (Not (ds.Tables("Hazards")) Is Nothing) Then
                MyBase.Tables.Add(New HazardsDataTable(ds.Tables("Hazards")))
            End If
            If (Not (ds.Tables("DZ_TK")) Is Nothing) Then
                MyBase.Tables.Add(New DZ_TKDataTable(ds.Tables("DZ_TK")))
            End If
            If (Not (ds.Tables("HPC_HZ")) Is Nothing) Then
                MyBase.Tables.Add(New HPC_HZDataTable(ds.Tables("HPC_HZ")))
            End If
            If (Not (ds.Tables("DangerousZones")) Is Nothing) Then
                MyBase.Tables.Add(New DangerousZonesDataTable(ds.Tables("DangerousZones")))
            End If
            If (Not (ds.Tables("DocumentChapters")) Is Nothing) Then
                MyBase.Tables.Add(New DocumentChaptersDataTable(ds.Tables("DocumentChapters")))
            End If
            If (Not (ds.Tables("DocumentHeaders")) Is Nothing) Then
                MyBase.Tables.Add(New DocumentHeadersDataTable(ds.Tables("DocumentHeaders")))
            End If
            If (Not (ds.Tables("MachineIdentification")) Is Nothing) Then
                MyBase.Tables.Add(New MachineIdentificationDataTable(ds.Tables("MachineIdentification")))
            End If
            If (Not (ds.Tables("DocumentTitles")) Is Nothing) Then
                MyBase.Tables.Add(New DocumentTitlesDataTable(ds.Tables("DocumentTitles")))
            End If
            If (Not (ds.Tables("ConstructorIdentification")) Is Nothing) Then
                MyBase.Tables.Add(New ConstructorIdentificationDataTable(ds.Tables("ConstructorIdentification")))
            End If
            If (Not (ds.Tables("ESR_List")) Is Nothing) Then
                MyBase.Tables.Add(New ESR_ListDataTable(ds.Tables("ESR_List")))
            End If
            If (Not (ds.Tables("ReductionRiskSolutions")) Is Nothing) Then
                MyBase.Tables.Add(New ReductionRiskSolutionsDataTable(ds.Tables("ReductionRiskSolutions")))
            End If
            If (Not (ds.Tables("ComplementaryProtectiveMeasures")) Is Nothing) Then
                MyBase.Tables.Add(New ComplementaryProtectiveMeasuresDataTable(ds.Tables("ComplementaryProtectiveMeasures")))
            End If
            If (Not (ds.Tables("ResidualRisks")) Is Nothing) Then
                MyBase.Tables.Add(New ResidualRisksDataTable(ds.Tables("ResidualRisks")))
            End If
            If (Not (ds.Tables("RiskEstimationMatrix")) Is Nothing) Then
                MyBase.Tables.Add(New RiskEstimationMatrixDataTable(ds.Tables("RiskEstimationMatrix")))
            End If
            If (Not (ds.Tables("SaverityOfHarm")) Is Nothing) Then
                MyBase.Tables.Add(New SaverityOfHarmDataTable(ds.Tables("SaverityOfHarm")))
            End If
            If (Not (ds.Tables("ExposureOfPerson")) Is Nothing) Then
                MyBase.Tables.Add(New ExposureOfPersonDataTable(ds.Tables("ExposureOfPerson")))
            End If
            If (Not (ds.Tables("OccuranceOdHazardousEvent")) Is Nothing) Then
                MyBase.Tables.Add(New OccuranceOdHazardousEventDataTable(ds.Tables("OccuranceOdHazardousEvent")))
            End If
            If (Not (ds.Tables("PossibilityOfAvoidHarm")) Is Nothing) Then
                MyBase.Tables.Add(New PossibilityOfAvoidHarmDataTable(ds.Tables("PossibilityOfAvoidHarm")))
            End If
            If (Not (ds.Tables("LP_TK")) Is Nothing) Then
                MyBase.Tables.Add(New LP_TKDataTable(ds.Tables("LP_TK")))
            End If
            If (Not (ds.Tables("EP_TK")) Is Nothing) Then
                MyBase.Tables.Add(New EP_TKDataTable(ds.Tables("EP_TK")))
            End If
            If (Not (ds.Tables("RRS_ESR")) Is Nothing) Then
                MyBase.Tables.Add(New RRS_ESRDataTable(ds.Tables("RRS_ESR")))
            End If
            If (Not (ds.Tables("HPC_RR")) Is Nothing) Then
                MyBase.Tables.Add(New HPC_RRDataTable(ds.Tables("HPC_RR")))
            End If
            If (Not (ds.Tables("RRS_CheckMethod")) Is Nothing) Then
                MyBase.Tables.Add(New RRS_CheckMethodDataTable(ds.Tables("RRS_CheckMethod")))
            End If
            If (Not (ds.Tables("CPM_ESR")) Is Nothing) Then
                MyBase.Tables.Add(New CPM_ESRDataTable(ds.Tables("CPM_ESR")))
            End If
            If (Not (ds.Tables("CircuitalSolutionTypes")) Is Nothing) Then
                MyBase.Tables.Add(New CircuitalSolutionTypesDataTable(ds.Tables("CircuitalSolutionTypes")))
            End If
            If (Not (ds.Tables("CircuitalSolutionClassifications")) Is Nothing) Then
                MyBase.Tables.Add(New CircuitalSolutionClassificationsDataTable(ds.Tables("CircuitalSolutionClassifications")))
            End If
            If (Not (ds.Tables("CPM_CheckMethod")) Is Nothing) Then
                MyBase.Tables.Add(New CPM_CheckMethodDataTable(ds.Tables("CPM_CheckMethod")))
            End If
            If (Not (ds.Tables("HO_ESR")) Is Nothing) Then
                MyBase.Tables.Add(New HO_ESRDataTable(ds.Tables("HO_ESR")))
            End If
            If (Not (ds.Tables("DZ_HZ")) Is Nothing) Then
                MyBase.Tables.Add(New DZ_HZDataTable(ds.Tables("DZ_HZ")))
            End If
            If (Not (ds.Tables("LP_HZ")) Is Nothing) Then
                MyBase.Tables.Add(New LP_HZDataTable(ds.Tables("LP_HZ")))
            End If
            If (Not (ds.Tables("EP_HZ")) Is Nothing) Then
                MyBase.Tables.Add(New EP_HZDataTable(ds.Tables("EP_HZ")))
            End If
            If (Not (ds.Tables("TK_HZ")) Is Nothing) Then
                MyBase.Tables.Add(New TK_HZDataTable(ds.Tables("TK_HZ")))
            End If
            If (Not (ds.Tables("DocumentOptions")) Is Nothing) Then
                MyBase.Tables.Add(New DocumentOptionsDataTable(ds.Tables("DocumentOptions")))
            End If
            If (Not (ds.Tables("DocVerOptions")) Is Nothing) Then
                MyBase.Tables.Add(New DocVerOptionsDataTable(ds.Tables("DocVerOptions")))
            End If
            If (Not (ds.Tables("SafetyProcedures")) Is Nothing) Then
                MyBase.Tables.Add(New SafetyProceduresDataTable(ds.Tables("SafetyProcedures")))
            End If
            If (Not (ds.Tables("PersonalProtectiveEquipement")) Is Nothing) Then
                MyBase.Tables.Add(New PersonalProtectiveEquipementDataTable(ds.Tables("PersonalProtectiveEquipement")))
            End If
            If (Not (ds.Tables("HZ_PPE")) Is Nothing) Then
                MyBase.Tables.Add(New HZ_PPEDataTable(ds.Tables("HZ_PPE")))
            End If
            If (Not (ds.Tables("HZ_CPM")) Is Nothing) Then
                MyBase.Tables.Add(New HZ_CPMDataTable(ds.Tables("HZ_CPM")))
            End If
            If (Not (ds.Tables("HarmonizedStandards")) Is Nothing) Then
                MyBase.Tables.Add(New HarmonizedStandardsDataTable(ds.Tables("HarmonizedStandards")))
            End If
            If (Not (ds.Tables("RRS_HS")) Is Nothing) Then
                MyBase.Tables.Add(New RRS_HSDataTable(ds.Tables("RRS_HS")))
            End If
            If (Not (ds.Tables("CPM_HS")) Is Nothing) Then
                MyBase.Tables.Add(New CPM_HSDataTable(ds.Tables("CPM_HS")))
            End If
            If (Not (ds.Tables("HZ_RRS")) Is Nothing) Then
                MyBase.Tables.Add(New HZ_RRSDataTable(ds.Tables("HZ_RRS")))
            End If
            If (Not (ds.Tables("HS_Custom")) Is Nothing) Then
                MyBase.Tables.Add(New HS_CustomDataTable(ds.Tables("HS_Custom")))
            End If
            If (Not (ds.Tables("HS_Favorites")) Is Nothing) Then
                MyBase.Tables.Add(New HS_FavoritesDataTable(ds.Tables("HS_Favorites")))
            End If
            If (Not (ds.Tables("ESR_Status")) Is Nothing) Then
                MyBase.Tables.Add(New ESR_StatusDataTable(ds.Tables("ESR_Status")))
            End If
            If (Not (ds.Tables("CE_Directives")) Is Nothing) Then
                MyBase.Tables.Add(New CE_DirectivesDataTable(ds.Tables("CE_Directives")))
            End If
            If (Not (ds.Tables("HS_Norms")) Is Nothing) Then
                MyBase.Tables.Add(New HS_NormsDataTable(ds.Tables("HS_Norms")))
            End If
            If (Not (ds.Tables("SR_List")) Is Nothing) Then
                MyBase.Tables.Add(New SR_ListDataTable(ds.Tables("SR_List")))
            End If
            If (Not (ds.Tables("SR_Status")) Is Nothing) Then
                MyBase.Tables.Add(New SR_StatusDataTable(ds.Tables("SR_Status")))
            End If
            If (Not (ds.Tables("CE_DirectiveStatus")) Is Nothing) Then
                MyBase.Tables.Add(New CE_DirectiveStatusDataTable(ds.Tables("CE_DirectiveStatus")))
            End If
            If (Not (ds.Tables("HS_Norms_Status")) Is Nothing) Then
                MyBase.Tables.Add(New HS_Norms_StatusDataTable(ds.Tables("HS_Norms_Status")))
            End If
            If (Not (ds.Tables("HS_CheckTypes")) Is Nothing) Then
                MyBase.Tables.Add(New HS_CheckTypesDataTable(ds.Tables("HS_CheckTypes")))
            End If
            If (Not (ds.Tables("SRL_HSCK")) Is Nothing) Then
                MyBase.Tables.Add(New SRL_HSCKDataTable(ds.Tables("SRL_HSCK")))
            End If
            If (Not (ds.Tables("CPM_SR")) Is Nothing) Then
                MyBase.Tables.Add(New CPM_SRDataTable(ds.Tables("CPM_SR")))
            End If
            If (Not (ds.Tables("RRS_SR")) Is Nothing) Then
                MyBase.Tables.Add(New RRS_SRDataTable(ds.Tables("RRS_SR")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
End Class
