Option Strict Off
Option Explicit On

Partial Public Class DocumentModel
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableHazardsTypes = CType(MyBase.Tables("HazardsTypes"),HazardsTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHazardsTypes) Is Nothing) Then
                Me.tableHazardsTypes.InitVars
            End If
        End If
        Me.tableHazardsPotentialConsequences = CType(MyBase.Tables("HazardsPotentialConsequences"),HazardsPotentialConsequencesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHazardsPotentialConsequences) Is Nothing) Then
                Me.tableHazardsPotentialConsequences.InitVars
            End If
        End If
        Me.tableHazardsOrigins = CType(MyBase.Tables("HazardsOrigins"),HazardsOriginsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHazardsOrigins) Is Nothing) Then
                Me.tableHazardsOrigins.InitVars
            End If
        End If
        Me.tableMachineLifeCiclePhases = CType(MyBase.Tables("MachineLifeCiclePhases"),MachineLifeCiclePhasesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMachineLifeCiclePhases) Is Nothing) Then
                Me.tableMachineLifeCiclePhases.InitVars
            End If
        End If
        Me.tableExposedPersons = CType(MyBase.Tables("ExposedPersons"),ExposedPersonsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExposedPersons) Is Nothing) Then
                Me.tableExposedPersons.InitVars
            End If
        End If
        Me.tableTask = CType(MyBase.Tables("Task"),TaskDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTask) Is Nothing) Then
                Me.tableTask.InitVars
            End If
        End If
        Me.tableHazards = CType(MyBase.Tables("Hazards"),HazardsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHazards) Is Nothing) Then
                Me.tableHazards.InitVars
            End If
        End If
        Me.tableDZ_TK = CType(MyBase.Tables("DZ_TK"),DZ_TKDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDZ_TK) Is Nothing) Then
                Me.tableDZ_TK.InitVars
            End If
        End If
        Me.tableHPC_HZ = CType(MyBase.Tables("HPC_HZ"),HPC_HZDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHPC_HZ) Is Nothing) Then
                Me.tableHPC_HZ.InitVars
            End If
        End If
        Me.tableDangerousZones = CType(MyBase.Tables("DangerousZones"),DangerousZonesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDangerousZones) Is Nothing) Then
                Me.tableDangerousZones.InitVars
            End If
        End If
        Me.tableDocumentChapters = CType(MyBase.Tables("DocumentChapters"),DocumentChaptersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDocumentChapters) Is Nothing) Then
                Me.tableDocumentChapters.InitVars
            End If
        End If
        Me.tableDocumentHeaders = CType(MyBase.Tables("DocumentHeaders"),DocumentHeadersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDocumentHeaders) Is Nothing) Then
                Me.tableDocumentHeaders.InitVars
            End If
        End If
        Me.tableMachineIdentification = CType(MyBase.Tables("MachineIdentification"),MachineIdentificationDataTable)
        If (initTable = true) Then
            If (Not (Me.tableMachineIdentification) Is Nothing) Then
                Me.tableMachineIdentification.InitVars
            End If
        End If
        Me.tableDocumentTitles = CType(MyBase.Tables("DocumentTitles"),DocumentTitlesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDocumentTitles) Is Nothing) Then
                Me.tableDocumentTitles.InitVars
            End If
        End If
        Me.tableConstructorIdentification = CType(MyBase.Tables("ConstructorIdentification"),ConstructorIdentificationDataTable)
        If (initTable = true) Then
            If (Not (Me.tableConstructorIdentification) Is Nothing) Then
                Me.tableConstructorIdentification.InitVars
            End If
        End If
        Me.tableESR_List = CType(MyBase.Tables("ESR_List"),ESR_ListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableESR_List) Is Nothing) Then
                Me.tableESR_List.InitVars
            End If
        End If
        Me.tableReductionRiskSolutions = CType(MyBase.Tables("ReductionRiskSolutions"),ReductionRiskSolutionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableReductionRiskSolutions) Is Nothing) Then
                Me.tableReductionRiskSolutions.InitVars
            End If
        End If
        Me.tableComplementaryProtectiveMeasures = CType(MyBase.Tables("ComplementaryProtectiveMeasures"),ComplementaryProtectiveMeasuresDataTable)
        If (initTable = true) Then
            If (Not (Me.tableComplementaryProtectiveMeasures) Is Nothing) Then
                Me.tableComplementaryProtectiveMeasures.InitVars
            End If
        End If
        Me.tableResidualRisks = CType(MyBase.Tables("ResidualRisks"),ResidualRisksDataTable)
        If (initTable = true) Then
            If (Not (Me.tableResidualRisks) Is Nothing) Then
                Me.tableResidualRisks.InitVars
            End If
        End If
        Me.tableRiskEstimationMatrix = CType(MyBase.Tables("RiskEstimationMatrix"),RiskEstimationMatrixDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRiskEstimationMatrix) Is Nothing) Then
                Me.tableRiskEstimationMatrix.InitVars
            End If
        End If
        Me.tableSaverityOfHarm = CType(MyBase.Tables("SaverityOfHarm"),SaverityOfHarmDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSaverityOfHarm) Is Nothing) Then
                Me.tableSaverityOfHarm.InitVars
            End If
        End If
        Me.tableExposureOfPerson = CType(MyBase.Tables("ExposureOfPerson"),ExposureOfPersonDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExposureOfPerson) Is Nothing) Then
                Me.tableExposureOfPerson.InitVars
            End If
        End If
        Me.tableOccuranceOdHazardousEvent = CType(MyBase.Tables("OccuranceOdHazardousEvent"),OccuranceOdHazardousEventDataTable)
        If (initTable = true) Then
            If (Not (Me.tableOccuranceOdHazardousEvent) Is Nothing) Then
                Me.tableOccuranceOdHazardousEvent.InitVars
            End If
        End If
        Me.tablePossibilityOfAvoidHarm = CType(MyBase.Tables("PossibilityOfAvoidHarm"),PossibilityOfAvoidHarmDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePossibilityOfAvoidHarm) Is Nothing) Then
                Me.tablePossibilityOfAvoidHarm.InitVars
            End If
        End If
        Me.tableLP_TK = CType(MyBase.Tables("LP_TK"),LP_TKDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLP_TK) Is Nothing) Then
                Me.tableLP_TK.InitVars
            End If
        End If
        Me.tableEP_TK = CType(MyBase.Tables("EP_TK"),EP_TKDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEP_TK) Is Nothing) Then
                Me.tableEP_TK.InitVars
            End If
        End If
        Me.tableRRS_ESR = CType(MyBase.Tables("RRS_ESR"),RRS_ESRDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRRS_ESR) Is Nothing) Then
                Me.tableRRS_ESR.InitVars
            End If
        End If
        Me.tableHPC_RR = CType(MyBase.Tables("HPC_RR"),HPC_RRDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHPC_RR) Is Nothing) Then
                Me.tableHPC_RR.InitVars
            End If
        End If
        Me.tableRRS_CheckMethod = CType(MyBase.Tables("RRS_CheckMethod"),RRS_CheckMethodDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRRS_CheckMethod) Is Nothing) Then
                Me.tableRRS_CheckMethod.InitVars
            End If
        End If
        Me.tableCPM_ESR = CType(MyBase.Tables("CPM_ESR"),CPM_ESRDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCPM_ESR) Is Nothing) Then
                Me.tableCPM_ESR.InitVars
            End If
        End If
        Me.tableCircuitalSolutionTypes = CType(MyBase.Tables("CircuitalSolutionTypes"),CircuitalSolutionTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCircuitalSolutionTypes) Is Nothing) Then
                Me.tableCircuitalSolutionTypes.InitVars
            End If
        End If
        Me.tableCircuitalSolutionClassifications = CType(MyBase.Tables("CircuitalSolutionClassifications"),CircuitalSolutionClassificationsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCircuitalSolutionClassifications) Is Nothing) Then
                Me.tableCircuitalSolutionClassifications.InitVars
            End If
        End If
        Me.tableCPM_CheckMethod = CType(MyBase.Tables("CPM_CheckMethod"),CPM_CheckMethodDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCPM_CheckMethod) Is Nothing) Then
                Me.tableCPM_CheckMethod.InitVars
            End If
        End If
        Me.tableHO_ESR = CType(MyBase.Tables("HO_ESR"),HO_ESRDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHO_ESR) Is Nothing) Then
                Me.tableHO_ESR.InitVars
            End If
        End If
        Me.tableDZ_HZ = CType(MyBase.Tables("DZ_HZ"),DZ_HZDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDZ_HZ) Is Nothing) Then
                Me.tableDZ_HZ.InitVars
            End If
        End If
        Me.tableLP_HZ = CType(MyBase.Tables("LP_HZ"),LP_HZDataTable)
        If (initTable = true) Then
            If (Not (Me.tableLP_HZ) Is Nothing) Then
                Me.tableLP_HZ.InitVars
            End If
        End If
        Me.tableEP_HZ = CType(MyBase.Tables("EP_HZ"),EP_HZDataTable)
        If (initTable = true) Then
            If (Not (Me.tableEP_HZ) Is Nothing) Then
                Me.tableEP_HZ.InitVars
            End If
        End If
        Me.tableTK_HZ = CType(MyBase.Tables("TK_HZ"),TK_HZDataTable)
        If (initTable = true) Then
            If (Not (Me.tableTK_HZ) Is Nothing) Then
                Me.tableTK_HZ.InitVars
            End If
        End If
        Me.tableDocumentOptions = CType(MyBase.Tables("DocumentOptions"),DocumentOptionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDocumentOptions) Is Nothing) Then
                Me.tableDocumentOptions.InitVars
            End If
        End If
        Me.tableDocVerOptions = CType(MyBase.Tables("DocVerOptions"),DocVerOptionsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDocVerOptions) Is Nothing) Then
                Me.tableDocVerOptions.InitVars
            End If
        End If
        Me.tableSafetyProcedures = CType(MyBase.Tables("SafetyProcedures"),SafetyProceduresDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSafetyProcedures) Is Nothing) Then
                Me.tableSafetyProcedures.InitVars
            End If
        End If
        Me.tablePersonalProtectiveEquipement = CType(MyBase.Tables("PersonalProtectiveEquipement"),PersonalProtectiveEquipementDataTable)
        If (initTable = true) Then
            If (Not (Me.tablePersonalProtectiveEquipement) Is Nothing) Then
                Me.tablePersonalProtectiveEquipement.InitVars
            End If
        End If
        Me.tableHZ_PPE = CType(MyBase.Tables("HZ_PPE"),HZ_PPEDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHZ_PPE) Is Nothing) Then
                Me.tableHZ_PPE.InitVars
            End If
        End If
        Me.tableHZ_CPM = CType(MyBase.Tables("HZ_CPM"),HZ_CPMDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHZ_CPM) Is Nothing) Then
                Me.tableHZ_CPM.InitVars
            End If
        End If
        Me.tableHarmonizedStandards = CType(MyBase.Tables("HarmonizedStandards"),HarmonizedStandardsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHarmonizedStandards) Is Nothing) Then
                Me.tableHarmonizedStandards.InitVars
            End If
        End If
        Me.tableRRS_HS = CType(MyBase.Tables("RRS_HS"),RRS_HSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRRS_HS) Is Nothing) Then
                Me.tableRRS_HS.InitVars
            End If
        End If
        Me.tableCPM_HS = CType(MyBase.Tables("CPM_HS"),CPM_HSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCPM_HS) Is Nothing) Then
                Me.tableCPM_HS.InitVars
            End If
        End If
        Me.tableHZ_RRS = CType(MyBase.Tables("HZ_RRS"),HZ_RRSDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHZ_RRS) Is Nothing) Then
                Me.tableHZ_RRS.InitVars
            End If
        End If
        Me.tableHS_Custom = CType(MyBase.Tables("HS_Custom"),HS_CustomDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHS_Custom) Is Nothing) Then
                Me.tableHS_Custom.InitVars
            End If
        End If
        Me.tableHS_Favorites = CType(MyBase.Tables("HS_Favorites"),HS_FavoritesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHS_Favorites) Is Nothing) Then
                Me.tableHS_Favorites.InitVars
            End If
        End If
        Me.tableESR_Status = CType(MyBase.Tables("ESR_Status"),ESR_StatusDataTable)
        If (initTable = true) Then
            If (Not (Me.tableESR_Status) Is Nothing) Then
                Me.tableESR_Status.InitVars
            End If
        End If
        Me.tableCE_Directives = CType(MyBase.Tables("CE_Directives"),CE_DirectivesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCE_Directives) Is Nothing) Then
                Me.tableCE_Directives.InitVars
            End If
        End If
        Me.tableHS_Norms = CType(MyBase.Tables("HS_Norms"),HS_NormsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHS_Norms) Is Nothing) Then
                Me.tableHS_Norms.InitVars
            End If
        End If
        Me.tableSR_List = CType(MyBase.Tables("SR_List"),SR_ListDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSR_List) Is Nothing) Then
                Me.tableSR_List.InitVars
            End If
        End If
        Me.tableSR_Status = CType(MyBase.Tables("SR_Status"),SR_StatusDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSR_Status) Is Nothing) Then
                Me.tableSR_Status.InitVars
            End If
        End If
        Me.tableCE_DirectiveStatus = CType(MyBase.Tables("CE_DirectiveStatus"),CE_DirectiveStatusDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCE_DirectiveStatus) Is Nothing) Then
                Me.tableCE_DirectiveStatus.InitVars
            End If
        End If
        Me.tableHS_Norms_Status = CType(MyBase.Tables("HS_Norms_Status"),HS_Norms_StatusDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHS_Norms_Status) Is Nothing) Then
                Me.tableHS_Norms_Status.InitVars
            End If
        End If
        Me.tableHS_CheckTypes = CType(MyBase.Tables("HS_CheckTypes"),HS_CheckTypesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHS_CheckTypes) Is Nothing) Then
                Me.tableHS_CheckTypes.InitVars
            End If
        End If
        Me.tableSRL_HSCK = CType(MyBase.Tables("SRL_HSCK"),SRL_HSCKDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSRL_HSCK) Is Nothing) Then
                Me.tableSRL_HSCK.InitVars
            End If
        End If
        Me.tableCPM_SR = CType(MyBase.Tables("CPM_SR"),CPM_SRDataTable)
        If (initTable = true) Then
            If (Not (Me.tableCPM_SR) Is Nothing) Then
                Me.tableCPM_SR.InitVars
            End If
        End If
        Me.tableRRS_SR = CType(MyBase.Tables("RRS_SR"),RRS_SRDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRRS_SR) Is Nothing) Then
                Me.tableRRS_SR.InitVars
            End If
        End If
        Me.relationDangerousZones_DZ_TK = Me.Relations("DangerousZones_DZ_TK")
        Me.relationTask_DZ_TK = Me.Relations("Task_DZ_TK")
        Me.relationFK_CE_Directives_ESR_List = Me.Relations("FK_CE_Directives_ESR_List")
        Me.relationReductionRiskSolutions_RRS_CheckMethod = Me.Relations("ReductionRiskSolutions_RRS_CheckMethod")
        Me.relationComplementaryProtectiveMeasures_CPM_CheckMethod = Me.Relations("ComplementaryProtectiveMeasures_CPM_CheckMethod")
        Me.relationHazards_ResidualRisks = Me.Relations("Hazards_ResidualRisks")
        Me.relationMachineLifeCiclePhases_LP_TK = Me.Relations("MachineLifeCiclePhases_LP_TK")
        Me.relationTask_LP_TK = Me.Relations("Task_LP_TK")
        Me.relationExposedPersons_PE_TK = Me.Relations("ExposedPersons_PE_TK")
        Me.relationTask_EP_TK = Me.Relations("Task_EP_TK")
        Me.relationFK_ESR_List_RRS_ESR = Me.Relations("FK_ESR_List_RRS_ESR")
        Me.relationFK_ReductionRiskSolutions_RRS_ESR = Me.Relations("FK_ReductionRiskSolutions_RRS_ESR")
        Me.relationFK_ComplementaryProtectiveMeasures_CPM_ESR = Me.Relations("FK_ComplementaryProtectiveMeasures_CPM_ESR")
        Me.relationFK_ESR_List_CPM_ESR = Me.Relations("FK_ESR_List_CPM_ESR")
        Me.relationDangerousZones_DZ_HZ = Me.Relations("DangerousZones_DZ_HZ")
        Me.relationHazards_DZ_HZ = Me.Relations("Hazards_DZ_HZ")
        Me.relationHazards_LP_HZ = Me.Relations("Hazards_LP_HZ")
        Me.relationMachineLifeCiclePhases_LP_HZ = Me.Relations("MachineLifeCiclePhases_LP_HZ")
        Me.relationExposedPersons_EP_HZ = Me.Relations("ExposedPersons_EP_HZ")
        Me.relationHazards_EP_HZ = Me.Relations("Hazards_EP_HZ")
        Me.relationHazards_TK_HZ = Me.Relations("Hazards_TK_HZ")
        Me.relationTask_TK_HZ = Me.Relations("Task_TK_HZ")
        Me.relationHazards_SafetyProcedures = Me.Relations("Hazards_SafetyProcedures")
        Me.relationFK_Hazards_HZ_PPE = Me.Relations("FK_Hazards_HZ_PPE")
        Me.relationFK_PersonalProtectiveEquipement_HZ_PPE = Me.Relations("FK_PersonalProtectiveEquipement_HZ_PPE")
        Me.relationFK_ComplementaryProtectiveMeasures_HZ_CPM = Me.Relations("FK_ComplementaryProtectiveMeasures_HZ_CPM")
        Me.relationFK_Hazards_HZ_CPM = Me.Relations("FK_Hazards_HZ_CPM")
        Me.relationFK_HarmonizedStandards_RRS_HS = Me.Relations("FK_HarmonizedStandards_RRS_HS")
        Me.relationFK_ReductionRiskSolutions_RRS_HS = Me.Relations("FK_ReductionRiskSolutions_RRS_HS")
        Me.relationFK_HarmonizedStandards_CPM_HS = Me.Relations("FK_HarmonizedStandards_CPM_HS")
        Me.relationFK_ComplementaryProtectiveMeasures_CPM_HS = Me.Relations("FK_ComplementaryProtectiveMeasures_CPM_HS")
        Me.relationFK_ReductionRiskSolutions_HZ_RRS = Me.Relations("FK_ReductionRiskSolutions_HZ_RRS")
        Me.relationFK_Hazards_HZ_RRS = Me.Relations("FK_Hazards_HZ_RRS")
        Me.relationHarmonizedStandards_HS_in_CE = Me.Relations("HarmonizedStandards_HS_in_CE")
        Me.relationFK_HarmonizedStandards_HS_Favorites = Me.Relations("FK_HarmonizedStandards_HS_Favorites")
        Me.relationFK_ESR_List_ESR_Status = Me.Relations("FK_ESR_List_ESR_Status")
        Me.relationFK_Standards_SR_List = Me.Relations("FK_Standards_SR_List")
        Me.relationFK_SR_List_SR_Status = Me.Relations("FK_SR_List_SR_Status")
        Me.relationFK_CE_Directives_CE_DirStatus = Me.Relations("FK_CE_Directives_CE_DirStatus")
        Me.relationFK_HS_Norms_HS_Norms_Status = Me.Relations("FK_HS_Norms_HS_Norms_Status")
        Me.relationFK_HS_Norms_HS_CheckMetods = Me.Relations("FK_HS_Norms_HS_CheckMetods")
        Me.relationFK_HS_CheckTypes_SRL_HSCK = Me.Relations("FK_HS_CheckTypes_SRL_HSCK")
        Me.relationFK_SR_List_SRL_HSCK = Me.Relations("FK_SR_List_SRL_HSCK")
        Me.relationFK_SR_List_CPM_SR = Me.Relations("FK_SR_List_CPM_SR")
        Me.relationFK_ComplementaryProtectiveMeasures_CPM_SR = Me.Relations("FK_ComplementaryProtectiveMeasures_CPM_SR")
        Me.relationFK_SR_List_RRS_SR = Me.Relations("FK_SR_List_RRS_SR")
        Me.relationFK_ReductionRiskSolutions_RRS_SR = Me.Relations("FK_ReductionRiskSolutions_RRS_SR")
        Me.relationHazardsOrigins_Hazards = Me.Relations("HazardsOrigins_Hazards")
        Me.relationHazardsPotentialConsequences_HPC_HZ = Me.Relations("HazardsPotentialConsequences_HPC_HZ")
        Me.relationSaverityOfHarm_RiskEstimationMatrix = Me.Relations("SaverityOfHarm_RiskEstimationMatrix")
        Me.relationExposureOfPerson_RiskEstimationMatrix = Me.Relations("ExposureOfPerson_RiskEstimationMatrix")
        Me.relationOccuranceOdHazardousEvent_RiskEstimationMatrix = Me.Relations("OccuranceOdHazardousEvent_RiskEstimationMatrix")
        Me.relationPossibilityOfAvoidHarm_RiskEstimationMatrix = Me.Relations("PossibilityOfAvoidHarm_RiskEstimationMatrix")
        Me.relationHazardsTypes_HazardsOrigins = Me.Relations("HazardsTypes_HazardsOrigins")
        Me.relationHazardsTypes_HazardsPotentialConsequences = Me.Relations("HazardsTypes_HazardsPotentialConsequences")
        Me.relationHazardsPotentialConsequences_HPC_RR = Me.Relations("HazardsPotentialConsequences_HPC_RR")
        Me.relationResidualRisks_HPC_RR = Me.Relations("ResidualRisks_HPC_RR")
        Me.relationHazards_RiskEstimationMatrix = Me.Relations("Hazards_RiskEstimationMatrix")
        Me.relationHazards_RiskEstimationMatrix1 = Me.Relations("Hazards_RiskEstimationMatrix1")
        Me.relationCircuitalSolutionClassifications_CircuitalSolutionTypes = Me.Relations("CircuitalSolutionClassifications_CircuitalSolutionTypes")
        Me.relationHazards_HPC_HZ = Me.Relations("Hazards_HPC_HZ")
        Me.relationComplementaryProtectiveMeasures_CircuitalSolutionClassifications = Me.Relations("ComplementaryProtectiveMeasures_CircuitalSolutionClassifications")
        Me.relationComplementaryProtectiveMeasures_CircuitalSolutionTypes = Me.Relations("ComplementaryProtectiveMeasures_CircuitalSolutionTypes")
        Me.relationReductionRiskSolutions_CircuitalSolutionTypes = Me.Relations("ReductionRiskSolutions_CircuitalSolutionTypes")
        Me.relationReductionRiskSolutions_CircuitalSolutionClassifications = Me.Relations("ReductionRiskSolutions_CircuitalSolutionClassifications")
        Me.relationFK_SR_List_SR_List = Me.Relations("FK_SR_List_SR_List")
        Me.relationESR_List_ESR_List = Me.Relations("ESR_List_ESR_List")
    End Sub
    
End Class
