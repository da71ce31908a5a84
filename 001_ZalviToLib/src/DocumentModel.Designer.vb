'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DocumentModel"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DocumentModel
    Inherits Global.System.Data.DataSet
    
    Private tableHazardsTypes As HazardsTypesDataTable
    
    Private tableHazardsPotentialConsequences As HazardsPotentialConsequencesDataTable
    
    Private tableHazardsOrigins As HazardsOriginsDataTable
    
    Private tableMachineLifeCiclePhases As MachineLifeCiclePhasesDataTable
    
    Private tableExposedPersons As ExposedPersonsDataTable
    
    Private tableTask As TaskDataTable
    
    Private tableHazards As HazardsDataTable
    
    Private tableDZ_TK As DZ_TKDataTable
    
    Private tableHPC_HZ As HPC_HZDataTable
    
    Private tableDangerousZones As DangerousZonesDataTable
    
    Private tableDocumentChapters As DocumentChaptersDataTable
    
    Private tableDocumentHeaders As DocumentHeadersDataTable
    
    Private tableMachineIdentification As MachineIdentificationDataTable
    
    Private tableDocumentTitles As DocumentTitlesDataTable
    
    Private tableConstructorIdentification As ConstructorIdentificationDataTable
    
    Private tableESR_List As ESR_ListDataTable
    
    Private tableReductionRiskSolutions As ReductionRiskSolutionsDataTable
    
    Private tableComplementaryProtectiveMeasures As ComplementaryProtectiveMeasuresDataTable
    
    Private tableResidualRisks As ResidualRisksDataTable
    
    Private tableRiskEstimationMatrix As RiskEstimationMatrixDataTable
    
    Private tableSaverityOfHarm As SaverityOfHarmDataTable
    
    Private tableExposureOfPerson As ExposureOfPersonDataTable
    
    Private tableOccuranceOdHazardousEvent As OccuranceOdHazardousEventDataTable
    
    Private tablePossibilityOfAvoidHarm As PossibilityOfAvoidHarmDataTable
    
    Private tableLP_TK As LP_TKDataTable
    
    Private tableEP_TK As EP_TKDataTable
    
    Private tableRRS_ESR As RRS_ESRDataTable
    
    Private tableHPC_RR As HPC_RRDataTable
    
    Private tableRRS_CheckMethod As RRS_CheckMethodDataTable
    
    Private tableCPM_ESR As CPM_ESRDataTable
    
    Private tableCircuitalSolutionTypes As CircuitalSolutionTypesDataTable
    
    Private tableCircuitalSolutionClassifications As CircuitalSolutionClassificationsDataTable
    
    Private tableCPM_CheckMethod As CPM_CheckMethodDataTable
    
    Private tableHO_ESR As HO_ESRDataTable
    
    Private tableDZ_HZ As DZ_HZDataTable
    
    Private tableLP_HZ As LP_HZDataTable
    
    Private tableEP_HZ As EP_HZDataTable
    
    Private tableTK_HZ As TK_HZDataTable
    
    Private tableDocumentOptions As DocumentOptionsDataTable
    
    Private tableDocVerOptions As DocVerOptionsDataTable
    
    Private tableSafetyProcedures As SafetyProceduresDataTable
    
    Private tablePersonalProtectiveEquipement As PersonalProtectiveEquipementDataTable
    
    Private tableHZ_PPE As HZ_PPEDataTable
    
    Private tableHZ_CPM As HZ_CPMDataTable
    
    Private tableHarmonizedStandards As HarmonizedStandardsDataTable
    
    Private tableRRS_HS As RRS_HSDataTable
    
    Private tableCPM_HS As CPM_HSDataTable
    
    Private tableHZ_RRS As HZ_RRSDataTable
    
    Private tableHS_Custom As HS_CustomDataTable
    
    Private tableHS_Favorites As HS_FavoritesDataTable
    
    Private tableESR_Status As ESR_StatusDataTable
    
    Private tableCE_Directives As CE_DirectivesDataTable
    
    Private tableHS_Norms As HS_NormsDataTable
    
    Private tableSR_List As SR_ListDataTable
    
    Private tableSR_Status As SR_StatusDataTable
    
    Private tableCE_DirectiveStatus As CE_DirectiveStatusDataTable
    
    Private tableHS_Norms_Status As HS_Norms_StatusDataTable
    
    Private tableHS_CheckTypes As HS_CheckTypesDataTable
    
    Private tableSRL_HSCK As SRL_HSCKDataTable
    
    Private tableCPM_SR As CPM_SRDataTable
    
    Private tableRRS_SR As RRS_SRDataTable
    
    Private relationDangerousZones_DZ_TK As Global.System.Data.DataRelation
    
    Private relationTask_DZ_TK As Global.System.Data.DataRelation
    
    Private relationFK_CE_Directives_ESR_List As Global.System.Data.DataRelation
    
    Private relationReductionRiskSolutions_RRS_CheckMethod As Global.System.Data.DataRelation
    
    Private relationComplementaryProtectiveMeasures_CPM_CheckMethod As Global.System.Data.DataRelation
    
    Private relationHazards_ResidualRisks As Global.System.Data.DataRelation
    
    Private relationMachineLifeCiclePhases_LP_TK As Global.System.Data.DataRelation
    
    Private relationTask_LP_TK As Global.System.Data.DataRelation
    
    Private relationExposedPersons_PE_TK As Global.System.Data.DataRelation
    
    Private relationTask_EP_TK As Global.System.Data.DataRelation
    
    Private relationFK_ESR_List_RRS_ESR As Global.System.Data.DataRelation
    
    Private relationFK_ReductionRiskSolutions_RRS_ESR As Global.System.Data.DataRelation
    
    Private relationFK_ComplementaryProtectiveMeasures_CPM_ESR As Global.System.Data.DataRelation
    
    Private relationFK_ESR_List_CPM_ESR As Global.System.Data.DataRelation
    
    Private relationDangerousZones_DZ_HZ As Global.System.Data.DataRelation
    
    Private relationHazards_DZ_HZ As Global.System.Data.DataRelation
    
    Private relationHazards_LP_HZ As Global.System.Data.DataRelation
    
    Private relationMachineLifeCiclePhases_LP_HZ As Global.System.Data.DataRelation
    
    Private relationExposedPersons_EP_HZ As Global.System.Data.DataRelation
    
    Private relationHazards_EP_HZ As Global.System.Data.DataRelation
    
    Private relationHazards_TK_HZ As Global.System.Data.DataRelation
    
    Private relationTask_TK_HZ As Global.System.Data.DataRelation
    
    Private relationHazards_SafetyProcedures As Global.System.Data.DataRelation
    
    Private relationFK_Hazards_HZ_PPE As Global.System.Data.DataRelation
    
    Private relationFK_PersonalProtectiveEquipement_HZ_PPE As Global.System.Data.DataRelation
    
    Private relationFK_ComplementaryProtectiveMeasures_HZ_CPM As Global.System.Data.DataRelation
    
    Private relationFK_Hazards_HZ_CPM As Global.System.Data.DataRelation
    
    Private relationFK_HarmonizedStandards_RRS_HS As Global.System.Data.DataRelation
    
    Private relationFK_ReductionRiskSolutions_RRS_HS As Global.System.Data.DataRelation
    
    Private relationFK_HarmonizedStandards_CPM_HS As Global.System.Data.DataRelation
    
    Private relationFK_ComplementaryProtectiveMeasures_CPM_HS As Global.System.Data.DataRelation
    
    Private relationFK_ReductionRiskSolutions_HZ_RRS As Global.System.Data.DataRelation
    
    Private relationFK_Hazards_HZ_RRS As Global.System.Data.DataRelation
    
    Private relationHarmonizedStandards_HS_in_CE As Global.System.Data.DataRelation
    
    Private relationFK_HarmonizedStandards_HS_Favorites As Global.System.Data.DataRelation
    
    Private relationFK_ESR_List_ESR_Status As Global.System.Data.DataRelation
    
    Private relationFK_Standards_SR_List As Global.System.Data.DataRelation
    
    Private relationFK_SR_List_SR_Status As Global.System.Data.DataRelation
    
    Private relationFK_CE_Directives_CE_DirStatus As Global.System.Data.DataRelation
    
    Private relationFK_HS_Norms_HS_Norms_Status As Global.System.Data.DataRelation
    
    Private relationFK_HS_Norms_HS_CheckMetods As Global.System.Data.DataRelation
    
    Private relationFK_HS_CheckTypes_SRL_HSCK As Global.System.Data.DataRelation
    
    Private relationFK_SR_List_SRL_HSCK As Global.System.Data.DataRelation
    
    Private relationFK_SR_List_CPM_SR As Global.System.Data.DataRelation
    
    Private relationFK_ComplementaryProtectiveMeasures_CPM_SR As Global.System.Data.DataRelation
    
    Private relationFK_SR_List_RRS_SR As Global.System.Data.DataRelation
    
    Private relationFK_ReductionRiskSolutions_RRS_SR As Global.System.Data.DataRelation
    
    Private relationHazardsOrigins_Hazards As Global.System.Data.DataRelation
    
    Private relationHazardsPotentialConsequences_HPC_HZ As Global.System.Data.DataRelation
    
    Private relationSaverityOfHarm_RiskEstimationMatrix As Global.System.Data.DataRelation
    
    Private relationExposureOfPerson_RiskEstimationMatrix As Global.System.Data.DataRelation
    
    Private relationOccuranceOdHazardousEvent_RiskEstimationMatrix As Global.System.Data.DataRelation
    
    Private relationPossibilityOfAvoidHarm_RiskEstimationMatrix As Global.System.Data.DataRelation
    
    Private relationHazardsTypes_HazardsOrigins As Global.System.Data.DataRelation
    
    Private relationHazardsTypes_HazardsPotentialConsequences As Global.System.Data.DataRelation
    
    Private relationHazardsPotentialConsequences_HPC_RR As Global.System.Data.DataRelation
    
    Private relationResidualRisks_HPC_RR As Global.System.Data.DataRelation
    
    Private relationHazards_RiskEstimationMatrix As Global.System.Data.DataRelation
    
    Private relationHazards_RiskEstimationMatrix1 As Global.System.Data.DataRelation
    
    Private relationCircuitalSolutionClassifications_CircuitalSolutionTypes As Global.System.Data.DataRelation
    
    Private relationHazards_HPC_HZ As Global.System.Data.DataRelation
    
    Private relationComplementaryProtectiveMeasures_CircuitalSolutionClassifications As Global.System.Data.DataRelation
    
    Private relationComplementaryProtectiveMeasures_CircuitalSolutionTypes As Global.System.Data.DataRelation
    
    Private relationReductionRiskSolutions_CircuitalSolutionTypes As Global.System.Data.DataRelation
    
    Private relationReductionRiskSolutions_CircuitalSolutionClassifications As Global.System.Data.DataRelation
    
    Private relationFK_SR_List_SR_List As Global.System.Data.DataRelation
    
    Private relationESR_List_ESR_List As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
        Me.InitExpressions
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.ExcludeSchema) Then
                Me.InitExpressions
            End If
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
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
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            Me.InitExpressions
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property HazardsTypes() As HazardsTypesDataTable
        Get
            Return Me.tableHazardsTypes
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property HazardsPotentialConsequences() As HazardsPotentialConsequencesDataTable
        Get
            Return Me.tableHazardsPotentialConsequences
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property HazardsOrigins() As HazardsOriginsDataTable
        Get
            Return Me.tableHazardsOrigins
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property MachineLifeCiclePhases() As MachineLifeCiclePhasesDataTable
        Get
            Return Me.tableMachineLifeCiclePhases
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ExposedPersons() As ExposedPersonsDataTable
        Get
            Return Me.tableExposedPersons
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Task() As TaskDataTable
        Get
            Return Me.tableTask
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Hazards() As HazardsDataTable
        Get
            Return Me.tableHazards
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DZ_TK() As DZ_TKDataTable
        Get
            Return Me.tableDZ_TK
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property HPC_HZ() As HPC_HZDataTable
        Get
            Return Me.tableHPC_HZ
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DangerousZones() As DangerousZonesDataTable
        Get
            Return Me.tableDangerousZones
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DocumentChapters() As DocumentChaptersDataTable
        Get
            Return Me.tableDocumentChapters
        End Get
    End Property
    
End Class
