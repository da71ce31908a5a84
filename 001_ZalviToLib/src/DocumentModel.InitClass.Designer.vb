Partial Public Class DocumentModel
    Inherits Global.System.Data.DataSet
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "16.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DocumentModel"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DocumentModel.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("en-US")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableHazardsTypes = New HazardsTypesDataTable()
        MyBase.Tables.Add(Me.tableHazardsTypes)
        Me.tableHazardsPotentialConsequences = New HazardsPotentialConsequencesDataTable()
        MyBase.Tables.Add(Me.tableHazardsPotentialConsequences)
        Me.tableHazardsOrigins = New HazardsOriginsDataTable()
        MyBase.Tables.Add(Me.tableHazardsOrigins)
        Me.tableMachineLifeCiclePhases = New MachineLifeCiclePhasesDataTable()
        MyBase.Tables.Add(Me.tableMachineLifeCiclePhases)
        Me.tableExposedPersons = New ExposedPersonsDataTable()
        MyBase.Tables.Add(Me.tableExposedPersons)
        Me.tableTask = New TaskDataTable()
        MyBase.Tables.Add(Me.tableTask)
        Me.tableHazards = New HazardsDataTable()
        MyBase.Tables.Add(Me.tableHazards)
        Me.tableDZ_TK = New DZ_TKDataTable()
        MyBase.Tables.Add(Me.tableDZ_TK)
        Me.tableHPC_HZ = New HPC_HZDataTable()
        MyBase.Tables.Add(Me.tableHPC_HZ)
        Me.tableDangerousZones = New DangerousZonesDataTable()
        MyBase.Tables.Add(Me.tableDangerousZones)
        Me.tableDocumentChapters = New DocumentChaptersDataTable()
        MyBase.Tables.Add(Me.tableDocumentChapters)
        Me.tableDocumentHeaders = New DocumentHeadersDataTable()
        MyBase.Tables.Add(Me.tableDocumentHeaders)
        Me.tableMachineIdentification = New MachineIdentificationDataTable()
        MyBase.Tables.Add(Me.tableMachineIdentification)
        Me.tableDocumentTitles = New DocumentTitlesDataTable()
        MyBase.Tables.Add(Me.tableDocumentTitles)
        Me.tableConstructorIdentification = New ConstructorIdentificationDataTable()
        MyBase.Tables.Add(Me.tableConstructorIdentification)
        Me.tableESR_List = New ESR_ListDataTable()
        MyBase.Tables.Add(Me.tableESR_List)
        Me.tableReductionRiskSolutions = New ReductionRiskSolutionsDataTable()
        MyBase.Tables.Add(Me.tableReductionRiskSolutions)
        Me.tableComplementaryProtectiveMeasures = New ComplementaryProtectiveMeasuresDataTable()
        MyBase.Tables.Add(Me.tableComplementaryProtectiveMeasures)
        Me.tableResidualRisks = New ResidualRisksDataTable()
        MyBase.Tables.Add(Me.tableResidualRisks)
        Me.tableRiskEstimationMatrix = New RiskEstimationMatrixDataTable()
        MyBase.Tables.Add(Me.tableRiskEstimationMatrix)
        Me.tableSaverityOfHarm = New SaverityOfHarmDataTable()
        MyBase.Tables.Add(Me.tableSaverityOfHarm)
        Me.tableExposureOfPerson = New ExposureOfPersonDataTable()
        MyBase.Tables.Add(Me.tableExposureOfPerson)
        Me.tableOccuranceOdHazardousEvent = New OccuranceOdHazardousEventDataTable()
        MyBase.Tables.Add(Me.tableOccuranceOdHazardousEvent)
        Me.tablePossibilityOfAvoidHarm = New PossibilityOfAvoidHarmDataTable()
        MyBase.Tables.Add(Me.tablePossibilityOfAvoidHarm)
        Me.tableLP_TK = New LP_TKDataTable()
        MyBase.Tables.Add(Me.tableLP_TK)
        Me.tableEP_TK = New EP_TKDataTable()
        MyBase.Tables.Add(Me.tableEP_TK)
        Me.tableRRS_ESR = New RRS_ESRDataTable(false)
        MyBase.Tables.Add(Me.tableRRS_ESR)
        Me.tableHPC_RR = New HPC_RRDataTable()
        MyBase.Tables.Add(Me.tableHPC_RR)
        Me.tableRRS_CheckMethod = New RRS_CheckMethodDataTable()
        MyBase.Tables.Add(Me.tableRRS_CheckMethod)
        Me.tableCPM_ESR = New CPM_ESRDataTable(false)
        MyBase.Tables.Add(Me.tableCPM_ESR)
        Me.tableCircuitalSolutionTypes = New CircuitalSolutionTypesDataTable()
        MyBase.Tables.Add(Me.tableCircuitalSolutionTypes)
        Me.tableCircuitalSolutionClassifications = New CircuitalSolutionClassificationsDataTable()
        MyBase.Tables.Add(Me.tableCircuitalSolutionClassifications)
        Me.tableCPM_CheckMethod = New CPM_CheckMethodDataTable()
        MyBase.Tables.Add(Me.tableCPM_CheckMethod)
        Me.tableHO_ESR = New HO_ESRDataTable()
        MyBase.Tables.Add(Me.tableHO_ESR)
        Me.tableDZ_HZ = New DZ_HZDataTable()
        MyBase.Tables.Add(Me.tableDZ_HZ)
        Me.tableLP_HZ = New LP_HZDataTable()
        MyBase.Tables.Add(Me.tableLP_HZ)
        Me.tableEP_HZ = New EP_HZDataTable()
        MyBase.Tables.Add(Me.tableEP_HZ)
        Me.tableTK_HZ = New TK_HZDataTable()
        MyBase.Tables.Add(Me.tableTK_HZ)
        Me.tableDocumentOptions = New DocumentOptionsDataTable()
        MyBase.Tables.Add(Me.tableDocumentOptions)
        Me.tableDocVerOptions = New DocVerOptionsDataTable()
        MyBase.Tables.Add(Me.tableDocVerOptions)
        Me.tableSafetyProcedures = New SafetyProceduresDataTable()
        MyBase.Tables.Add(Me.tableSafetyProcedures)
        Me.tablePersonalProtectiveEquipement = New PersonalProtectiveEquipementDataTable()
        MyBase.Tables.Add(Me.tablePersonalProtectiveEquipement)
        Me.tableHZ_PPE = New HZ_PPEDataTable()
        MyBase.Tables.Add(Me.tableHZ_PPE)
        Me.tableHZ_CPM = New HZ_CPMDataTable(false)
        MyBase.Tables.Add(Me.tableHZ_CPM)
        Me.tableHarmonizedStandards = New HarmonizedStandardsDataTable()
        MyBase.Tables.Add(Me.tableHarmonizedStandards)
        Me.tableRRS_HS = New RRS_HSDataTable(false)
        MyBase.Tables.Add(Me.tableRRS_HS)
        Me.tableCPM_HS = New CPM_HSDataTable(false)
        MyBase.Tables.Add(Me.tableCPM_HS)
        Me.tableHZ_RRS = New HZ_RRSDataTable(false)
        MyBase.Tables.Add(Me.tableHZ_RRS)
        Me.tableHS_Custom = New HS_CustomDataTable(false)
        MyBase.Tables.Add(Me.tableHS_Custom)
        Me.tableHS_Favorites = New HS_FavoritesDataTable(false)
        MyBase.Tables.Add(Me.tableHS_Favorites)
        Me.tableESR_Status = New ESR_StatusDataTable()
        MyBase.Tables.Add(Me.tableESR_Status)
        Me.tableCE_Directives = New CE_DirectivesDataTable()
        MyBase.Tables.Add(Me.tableCE_Directives)
        Me.tableHS_Norms = New HS_NormsDataTable(false)
        MyBase.Tables.Add(Me.tableHS_Norms)
        Me.tableSR_List = New SR_ListDataTable()
        MyBase.Tables.Add(Me.tableSR_List)
        Me.tableSR_Status = New SR_StatusDataTable()
        MyBase.Tables.Add(Me.tableSR_Status)
        Me.tableCE_DirectiveStatus = New CE_DirectiveStatusDataTable()
        MyBase.Tables.Add(Me.tableCE_DirectiveStatus)
        Me.tableHS_Norms_Status = New HS_Norms_StatusDataTable()
        MyBase.Tables.Add(Me.tableHS_Norms_Status)
        Me.tableHS_CheckTypes = New HS_CheckTypesDataTable()
        MyBase.Tables.Add(Me.tableHS_CheckTypes)
        Me.tableSRL_HSCK = New SRL_HSCKDataTable()
        MyBase.Tables.Add(Me.tableSRL_HSCK)
        Me.tableCPM_SR = New CPM_SRDataTable(false)
        MyBase.Tables.Add(Me.tableCPM_SR)
        Me.tableRRS_SR = New RRS_SRDataTable(false)
        MyBase.Tables.Add(Me.tableRRS_SR)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        
        fkc = New Global.System.Data.ForeignKeyConstraint("DangerousZones_DZ_TK", New Global.System.Data.DataColumn() {Me.tableDangerousZones.DZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableDZ_TK.DZ_IdRefColumn})
        Me.tableDZ_TK.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Task_DZ_TK", New Global.System.Data.DataColumn() {Me.tableTask.TK_IdColumn}, New Global.System.Data.DataColumn() {Me.tableDZ_TK.TK_IdRefColumn})
        Me.tableDZ_TK.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_CE_Directives_ESR_List", New Global.System.Data.DataColumn() {Me.tableCE_Directives.DIR_IdColumn}, New Global.System.Data.DataColumn() {Me.tableESR_List.DIR_IdRefColumn})
        Me.tableESR_List.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("ReductionRiskSolutions_RRS_CheckMethod", New Global.System.Data.DataColumn() {Me.tableRRS_CheckMethod.RRS_CK_DescriptionColumn}, New Global.System.Data.DataColumn() {Me.tableReductionRiskSolutions.RRS_CheckMethod_RefColumn})
        Me.tableReductionRiskSolutions.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.None
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("ComplementaryProtectiveMeasures_CPM_CheckMethod", New Global.System.Data.DataColumn() {Me.tableCPM_CheckMethod.CPM_CK_DescriptionColumn}, New Global.System.Data.DataColumn() {Me.tableComplementaryProtectiveMeasures.CPM_CheckMethod_RefColumn})
        Me.tableComplementaryProtectiveMeasures.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.None
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Hazards_ResidualRisks", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableResidualRisks.RR_HZ_IdRefColumn})
        Me.tableResidualRisks.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New Global.System.Data.ForeignKeyConstraint("MachineLifeCiclePhases_LP_TK", New Global.System.Data.DataColumn() {Me.tableMachineLifeCiclePhases.MLCP_TitleColumn}, New Global.System.Data.DataColumn() {Me.tableLP_TK.LP_IdRefColumn})
        Me.tableLP_TK.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Task_LP_TK", New Global.System.Data.DataColumn() {Me.tableTask.TK_IdColumn}, New Global.System.Data.DataColumn() {Me.tableLP_TK.TK_IdRefColumn})
        Me.tableLP_TK.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New Global.System.Data.ForeignKeyConstraint("ExposedPersons_PE_TK", New Global.System.Data.DataColumn() {Me.tableExposedPersons.EP_TitleColumn}, New Global.System.Data.DataColumn() {Me.tableEP_TK.EP_IdRefColumn})
        Me.tableEP_TK.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Task_EP_TK", New Global.System.Data.DataColumn() {Me.tableTask.TK_IdColumn}, New Global.System.Data.DataColumn() {Me.tableEP_TK.TK_IdRefColumn})
        Me.tableEP_TK.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ESR_List_RRS_ESR", New Global.System.Data.DataColumn() {Me.tableESR_List.ESR_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRRS_ESR.ESR_IdRefColumn})
        Me.tableRRS_ESR.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ReductionRiskSolutions_RRS_ESR", New Global.System.Data.DataColumn() {Me.tableReductionRiskSolutions.RRS_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRRS_ESR.RRS_IdRefColumn})
        Me.tableRRS_ESR.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ComplementaryProtectiveMeasures_CPM_ESR", New Global.System.Data.DataColumn() {Me.tableComplementaryProtectiveMeasures.CPM_IdColumn}, New Global.System.Data.DataColumn() {Me.tableCPM_ESR.CPM_IdRefColumn})
        Me.tableCPM_ESR.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ESR_List_CPM_ESR", New Global.System.Data.DataColumn() {Me.tableESR_List.ESR_IdColumn}, New Global.System.Data.DataColumn() {Me.tableCPM_ESR.ESR_IdRefColumn})
        Me.tableCPM_ESR.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("DangerousZones_DZ_HZ", New Global.System.Data.DataColumn() {Me.tableDangerousZones.DZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableDZ_HZ.DZ_IdRefColumn})
        Me.tableDZ_HZ.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Hazards_DZ_HZ", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableDZ_HZ.HZ_IdRefColumn})
        Me.tableDZ_HZ.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New Global.System.Data.ForeignKeyConstraint("Hazards_LP_HZ", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableLP_HZ.HZ_IdRefColumn})
        Me.tableLP_HZ.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New Global.System.Data.ForeignKeyConstraint("MachineLifeCiclePhases_LP_HZ", New Global.System.Data.DataColumn() {Me.tableMachineLifeCiclePhases.MLCP_TitleColumn}, New Global.System.Data.DataColumn() {Me.tableLP_HZ.LP_IdRefColumn})
        Me.tableLP_HZ.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("ExposedPersons_EP_HZ", New Global.System.Data.DataColumn() {Me.tableExposedPersons.EP_TitleColumn}, New Global.System.Data.DataColumn() {Me.tableEP_HZ.EP_IdRefColumn})
        Me.tableEP_HZ.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Hazards_EP_HZ", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableEP_HZ.HZ_IdRefColumn})
        Me.tableEP_HZ.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New Global.System.Data.ForeignKeyConstraint("Hazards_TK_HZ", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTK_HZ.HZ_IdRefColumn})
        Me.tableTK_HZ.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New Global.System.Data.ForeignKeyConstraint("Task_TK_HZ", New Global.System.Data.DataColumn() {Me.tableTask.TK_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTK_HZ.TK_IdRefColumn})
        Me.tableTK_HZ.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New Global.System.Data.ForeignKeyConstraint("Hazards_SafetyProcedures", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableSafetyProcedures.SP_HZ_IdRefColumn})
        Me.tableSafetyProcedures.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Hazards_HZ_PPE", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHZ_PPE.HZ_IdRefColumn})
        Me.tableHZ_PPE.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_PersonalProtectiveEquipement_HZ_PPE", New Global.System.Data.DataColumn() {Me.tablePersonalProtectiveEquipement.PPE_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHZ_PPE.PPE_IdRefColumn})
        Me.tableHZ_PPE.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.None
        fkc.UpdateRule = Global.System.Data.Rule.None
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ComplementaryProtectiveMeasures_HZ_CPM", New Global.System.Data.DataColumn() {Me.tableComplementaryProtectiveMeasures.CPM_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHZ_CPM.CPM_IdRefColumn})
        Me.tableHZ_CPM.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Hazards_HZ_CPM", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHZ_CPM.HZ_IdRefColumn})
        Me.tableHZ_CPM.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_HarmonizedStandards_RRS_HS", New Global.System.Data.DataColumn() {Me.tableHarmonizedStandards.HSIdColumn}, New Global.System.Data.DataColumn() {Me.tableRRS_HS.HS_IdRefColumn})
        Me.tableRRS_HS.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ReductionRiskSolutions_RRS_HS", New Global.System.Data.DataColumn() {Me.tableReductionRiskSolutions.RRS_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRRS_HS.RRS_IdRefColumn})
        Me.tableRRS_HS.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_HarmonizedStandards_CPM_HS", New Global.System.Data.DataColumn() {Me.tableHarmonizedStandards.HSIdColumn}, New Global.System.Data.DataColumn() {Me.tableCPM_HS.HS_IdRefColumn})
        Me.tableCPM_HS.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ComplementaryProtectiveMeasures_CPM_HS", New Global.System.Data.DataColumn() {Me.tableComplementaryProtectiveMeasures.CPM_IdColumn}, New Global.System.Data.DataColumn() {Me.tableCPM_HS.CPM_IdRefColumn})
        Me.tableCPM_HS.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ReductionRiskSolutions_HZ_RRS", New Global.System.Data.DataColumn() {Me.tableReductionRiskSolutions.RRS_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHZ_RRS.RRS_IdRefColumn})
        Me.tableHZ_RRS.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Hazards_HZ_RRS", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHZ_RRS.HZ_IdRefColumn})
        Me.tableHZ_RRS.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("HarmonizedStandards_HS_in_CE", New Global.System.Data.DataColumn() {Me.tableHarmonizedStandards.HSIdColumn}, New Global.System.Data.DataColumn() {Me.tableHS_Custom.HSIdColumn})
        Me.tableHS_Custom.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_HarmonizedStandards_HS_Favorites", New Global.System.Data.DataColumn() {Me.tableHarmonizedStandards.HSIdColumn}, New Global.System.Data.DataColumn() {Me.tableHS_Favorites.HSIdColumn})
        Me.tableHS_Favorites.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ESR_List_ESR_Status", New Global.System.Data.DataColumn() {Me.tableESR_List.ESR_IdColumn}, New Global.System.Data.DataColumn() {Me.tableESR_Status.ESRIdRefColumn})
        Me.tableESR_Status.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Standards_SR_List", New Global.System.Data.DataColumn() {Me.tableHS_Norms.STD_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableSR_List.SR_STDUidRefColumn})
        Me.tableSR_List.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_SR_List_SR_Status", New Global.System.Data.DataColumn() {Me.tableSR_List.SR_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableSR_Status.SRUidRefColumn})
        Me.tableSR_Status.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_CE_Directives_CE_DirStatus", New Global.System.Data.DataColumn() {Me.tableCE_Directives.DIR_IdColumn}, New Global.System.Data.DataColumn() {Me.tableCE_DirectiveStatus.DIRIdRefColumn})
        Me.tableCE_DirectiveStatus.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_HS_Norms_HS_Norms_Status", New Global.System.Data.DataColumn() {Me.tableHS_Norms.STD_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableHS_Norms_Status.STDUidRefColumn})
        Me.tableHS_Norms_Status.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_HS_Norms_HS_CheckMetods", New Global.System.Data.DataColumn() {Me.tableHS_Norms.STD_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableHS_CheckTypes.HSCK_STDUidRefColumn})
        Me.tableHS_CheckTypes.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_HS_CheckTypes_SRL_HSCK", New Global.System.Data.DataColumn() {Me.tableHS_CheckTypes.HSCK_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableSRL_HSCK.HSCK_UidRefColumn})
        Me.tableSRL_HSCK.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.None
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_SR_List_SRL_HSCK", New Global.System.Data.DataColumn() {Me.tableSR_List.SR_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableSRL_HSCK.SD_UidRefColumn})
        Me.tableSRL_HSCK.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_SR_List_CPM_SR", New Global.System.Data.DataColumn() {Me.tableSR_List.SR_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableCPM_SR.SR_UidRefColumn})
        Me.tableCPM_SR.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ComplementaryProtectiveMeasures_CPM_SR", New Global.System.Data.DataColumn() {Me.tableComplementaryProtectiveMeasures.CPM_IdColumn}, New Global.System.Data.DataColumn() {Me.tableCPM_SR.CPM_IdRefColumn})
        Me.tableCPM_SR.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_SR_List_RRS_SR", New Global.System.Data.DataColumn() {Me.tableSR_List.SR_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableRRS_SR.SR_UidRefColumn})
        Me.tableRRS_SR.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_ReductionRiskSolutions_RRS_SR", New Global.System.Data.DataColumn() {Me.tableReductionRiskSolutions.RRS_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRRS_SR.RRS_IdRefColumn})
        Me.tableRRS_SR.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationDangerousZones_DZ_TK = New Global.System.Data.DataRelation("DangerousZones_DZ_TK", New Global.System.Data.DataColumn() {Me.tableDangerousZones.DZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableDZ_TK.DZ_IdRefColumn}, false)
        Me.Relations.Add(Me.relationDangerousZones_DZ_TK)
        Me.relationTask_DZ_TK = New Global.System.Data.DataRelation("Task_DZ_TK", New Global.System.Data.DataColumn() {Me.tableTask.TK_IdColumn}, New Global.System.Data.DataColumn() {Me.tableDZ_TK.TK_IdRefColumn}, false)
        Me.Relations.Add(Me.relationTask_DZ_TK)
        Me.relationFK_CE_Directives_ESR_List = New Global.System.Data.DataRelation("FK_CE_Directives_ESR_List", New Global.System.Data.DataColumn() {Me.tableCE_Directives.DIR_IdColumn}, New Global.System.Data.DataColumn() {Me.tableESR_List.DIR_IdRefColumn}, false)
        Me.Relations.Add(Me.relationFK_CE_Directives_ESR_List)
        Me.relationReductionRiskSolutions_RRS_CheckMethod = New Global.System.Data.DataRelation("ReductionRiskSolutions_RRS_CheckMethod", New Global.System.Data.DataColumn() {Me.tableRRS_CheckMethod.RRS_CK_DescriptionColumn}, New Global.System.Data.DataColumn() {Me.tableReductionRiskSolutions.RRS_CheckMethod_RefColumn}, false)
        Me.Relations.Add(Me.relationReductionRiskSolutions_RRS_CheckMethod)
        Me.relationComplementaryProtectiveMeasures_CPM_CheckMethod = New Global.System.Data.DataRelation("ComplementaryProtectiveMeasures_CPM_CheckMethod", New Global.System.Data.DataColumn() {Me.tableCPM_CheckMethod.CPM_CK_DescriptionColumn}, New Global.System.Data.DataColumn() {Me.tableComplementaryProtectiveMeasures.CPM_CheckMethod_RefColumn}, false)
        Me.Relations.Add(Me.relationComplementaryProtectiveMeasures_CPM_CheckMethod)
        Me.relationHazards_ResidualRisks = New Global.System.Data.DataRelation("Hazards_ResidualRisks", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableResidualRisks.RR_HZ_IdRefColumn}, false)
        Me.Relations.Add(Me.relationHazards_ResidualRisks)
        Me.relationMachineLifeCiclePhases_LP_TK = New Global.System.Data.DataRelation("MachineLifeCiclePhases_LP_TK", New Global.System.Data.DataColumn() {Me.tableMachineLifeCiclePhases.MLCP_TitleColumn}, New Global.System.Data.DataColumn() {Me.tableLP_TK.LP_IdRefColumn}, false)
        Me.Relations.Add(Me.relationMachineLifeCiclePhases_LP_TK)
        Me.relationTask_LP_TK = New Global.System.Data.DataRelation("Task_LP_TK", New Global.System.Data.DataColumn() {Me.tableTask.TK_IdColumn}, New Global.System.Data.DataColumn() {Me.tableLP_TK.TK_IdRefColumn}, false)
        Me.Relations.Add(Me.relationTask_LP_TK)
        Me.relationExposedPersons_PE_TK = New Global.System.Data.DataRelation("ExposedPersons_PE_TK", New Global.System.Data.DataColumn() {Me.tableExposedPersons.EP_TitleColumn}, New Global.System.Data.DataColumn() {Me.tableEP_TK.EP_IdRefColumn}, false)
        Me.Relations.Add(Me.relationExposedPersons_PE_TK)
        Me.relationTask_EP_TK = New Global.System.Data.DataRelation("Task_EP_TK", New Global.System.Data.DataColumn() {Me.tableTask.TK_IdColumn}, New Global.System.Data.DataColumn() {Me.tableEP_TK.TK_IdRefColumn}, false)
        Me.Relations.Add(Me.relationTask_EP_TK)
        Me.relationFK_ESR_List_RRS_ESR = New Global.System.Data.DataRelation("FK_ESR_List_RRS_ESR", New Global.System.Data.DataColumn() {Me.tableESR_List.ESR_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRRS_ESR.ESR_IdRefColumn}, false)
        Me.Relations.Add(Me.relationFK_ESR_List_RRS_ESR)
        Me.relationFK_ReductionRiskSolutions_RRS_ESR = New Global.System.Data.DataRelation("FK_ReductionRiskSolutions_RRS_ESR", New Global.System.Data.DataColumn() {Me.tableReductionRiskSolutions.RRS_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRRS_ESR.RRS_IdRefColumn}, false)
        Me.Relations.Add(Me.relationFK_ReductionRiskSolutions_RRS_ESR)
        Me.relationFK_ComplementaryProtectiveMeasures_CPM_ESR = New Global.System.Data.DataRelation("FK_ComplementaryProtectiveMeasures_CPM_ESR", New Global.System.Data.DataColumn() {Me.tableComplementaryProtectiveMeasures.CPM_IdColumn}, New Global.System.Data.DataColumn() {Me.tableCPM_ESR.CPM_IdRefColumn}, false)
        Me.Relations.Add(Me.relationFK_ComplementaryProtectiveMeasures_CPM_ESR)
        Me.relationFK_ESR_List_CPM_ESR = New Global.System.Data.DataRelation("FK_ESR_List_CPM_ESR", New Global.System.Data.DataColumn() {Me.tableESR_List.ESR_IdColumn}, New Global.System.Data.DataColumn() {Me.tableCPM_ESR.ESR_IdRefColumn}, false)
        Me.Relations.Add(Me.relationFK_ESR_List_CPM_ESR)
        Me.relationDangerousZones_DZ_HZ = New Global.System.Data.DataRelation("DangerousZones_DZ_HZ", New Global.System.Data.DataColumn() {Me.tableDangerousZones.DZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableDZ_HZ.DZ_IdRefColumn}, false)
        Me.Relations.Add(Me.relationDangerousZones_DZ_HZ)
        Me.relationHazards_DZ_HZ = New Global.System.Data.DataRelation("Hazards_DZ_HZ", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableDZ_HZ.HZ_IdRefColumn}, false)
        Me.Relations.Add(Me.relationHazards_DZ_HZ)
        Me.relationHazards_LP_HZ = New Global.System.Data.DataRelation("Hazards_LP_HZ", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableLP_HZ.HZ_IdRefColumn}, false)
        Me.Relations.Add(Me.relationHazards_LP_HZ)
        Me.relationMachineLifeCiclePhases_LP_HZ = New Global.System.Data.DataRelation("MachineLifeCiclePhases_LP_HZ", New Global.System.Data.DataColumn() {Me.tableMachineLifeCiclePhases.MLCP_TitleColumn}, New Global.System.Data.DataColumn() {Me.tableLP_HZ.LP_IdRefColumn}, false)
        Me.Relations.Add(Me.relationMachineLifeCiclePhases_LP_HZ)
        Me.relationExposedPersons_EP_HZ = New Global.System.Data.DataRelation("ExposedPersons_EP_HZ", New Global.System.Data.DataColumn() {Me.tableExposedPersons.EP_TitleColumn}, New Global.System.Data.DataColumn() {Me.tableEP_HZ.EP_IdRefColumn}, false)
        Me.Relations.Add(Me.relationExposedPersons_EP_HZ)
        Me.relationHazards_EP_HZ = New Global.System.Data.DataRelation("Hazards_EP_HZ", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableEP_HZ.HZ_IdRefColumn}, false)
        Me.Relations.Add(Me.relationHazards_EP_HZ)
        Me.relationHazards_TK_HZ = New Global.System.Data.DataRelation("Hazards_TK_HZ", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTK_HZ.HZ_IdRefColumn}, false)
        Me.Relations.Add(Me.relationHazards_TK_HZ)
        Me.relationTask_TK_HZ = New Global.System.Data.DataRelation("Task_TK_HZ", New Global.System.Data.DataColumn() {Me.tableTask.TK_IdColumn}, New Global.System.Data.DataColumn() {Me.tableTK_HZ.TK_IdRefColumn}, false)
        Me.Relations.Add(Me.relationTask_TK_HZ)
        Me.relationHazards_SafetyProcedures = New Global.System.Data.DataRelation("Hazards_SafetyProcedures", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableSafetyProcedures.SP_HZ_IdRefColumn}, false)
        Me.Relations.Add(Me.relationHazards_SafetyProcedures)
        Me.relationFK_Hazards_HZ_PPE = New Global.System.Data.DataRelation("FK_Hazards_HZ_PPE", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHZ_PPE.HZ_IdRefColumn}, false)
        Me.Relations.Add(Me.relationFK_Hazards_HZ_PPE)
        Me.relationFK_PersonalProtectiveEquipement_HZ_PPE = New Global.System.Data.DataRelation("FK_PersonalProtectiveEquipement_HZ_PPE", New Global.System.Data.DataColumn() {Me.tablePersonalProtectiveEquipement.PPE_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHZ_PPE.PPE_IdRefColumn}, false)
        Me.Relations.Add(Me.relationFK_PersonalProtectiveEquipement_HZ_PPE)
        Me.relationFK_ComplementaryProtectiveMeasures_HZ_CPM = New Global.System.Data.DataRelation("FK_ComplementaryProtectiveMeasures_HZ_CPM", New Global.System.Data.DataColumn() {Me.tableComplementaryProtectiveMeasures.CPM_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHZ_CPM.CPM_IdRefColumn}, false)
        Me.Relations.Add(Me.relationFK_ComplementaryProtectiveMeasures_HZ_CPM)
        Me.relationFK_Hazards_HZ_CPM = New Global.System.Data.DataRelation("FK_Hazards_HZ_CPM", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHZ_CPM.HZ_IdRefColumn}, false)
        Me.Relations.Add(Me.relationFK_Hazards_HZ_CPM)
        Me.relationFK_HarmonizedStandards_RRS_HS = New Global.System.Data.DataRelation("FK_HarmonizedStandards_RRS_HS", New Global.System.Data.DataColumn() {Me.tableHarmonizedStandards.HSIdColumn}, New Global.System.Data.DataColumn() {Me.tableRRS_HS.HS_IdRefColumn}, false)
        Me.Relations.Add(Me.relationFK_HarmonizedStandards_RRS_HS)
        Me.relationFK_ReductionRiskSolutions_RRS_HS = New Global.System.Data.DataRelation("FK_ReductionRiskSolutions_RRS_HS", New Global.System.Data.DataColumn() {Me.tableReductionRiskSolutions.RRS_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRRS_HS.RRS_IdRefColumn}, false)
        Me.Relations.Add(Me.relationFK_ReductionRiskSolutions_RRS_HS)
        Me.relationFK_HarmonizedStandards_CPM_HS = New Global.System.Data.DataRelation("FK_HarmonizedStandards_CPM_HS", New Global.System.Data.DataColumn() {Me.tableHarmonizedStandards.HSIdColumn}, New Global.System.Data.DataColumn() {Me.tableCPM_HS.HS_IdRefColumn}, false)
        Me.Relations.Add(Me.relationFK_HarmonizedStandards_CPM_HS)
        Me.relationFK_ComplementaryProtectiveMeasures_CPM_HS = New Global.System.Data.DataRelation("FK_ComplementaryProtectiveMeasures_CPM_HS", New Global.System.Data.DataColumn() {Me.tableComplementaryProtectiveMeasures.CPM_IdColumn}, New Global.System.Data.DataColumn() {Me.tableCPM_HS.CPM_IdRefColumn}, false)
        Me.Relations.Add(Me.relationFK_ComplementaryProtectiveMeasures_CPM_HS)
        Me.relationFK_ReductionRiskSolutions_HZ_RRS = New Global.System.Data.DataRelation("FK_ReductionRiskSolutions_HZ_RRS", New Global.System.Data.DataColumn() {Me.tableReductionRiskSolutions.RRS_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHZ_RRS.RRS_IdRefColumn}, false)
        Me.Relations.Add(Me.relationFK_ReductionRiskSolutions_HZ_RRS)
        Me.relationFK_Hazards_HZ_RRS = New Global.System.Data.DataRelation("FK_Hazards_HZ_RRS", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHZ_RRS.HZ_IdRefColumn}, false)
        Me.Relations.Add(Me.relationFK_Hazards_HZ_RRS)
        Me.relationHarmonizedStandards_HS_in_CE = New Global.System.Data.DataRelation("HarmonizedStandards_HS_in_CE", New Global.System.Data.DataColumn() {Me.tableHarmonizedStandards.HSIdColumn}, New Global.System.Data.DataColumn() {Me.tableHS_Custom.HSIdColumn}, false)
        Me.Relations.Add(Me.relationHarmonizedStandards_HS_in_CE)
        Me.relationFK_HarmonizedStandards_HS_Favorites = New Global.System.Data.DataRelation("FK_HarmonizedStandards_HS_Favorites", New Global.System.Data.DataColumn() {Me.tableHarmonizedStandards.HSIdColumn}, New Global.System.Data.DataColumn() {Me.tableHS_Favorites.HSIdColumn}, false)
        Me.Relations.Add(Me.relationFK_HarmonizedStandards_HS_Favorites)
        Me.relationFK_ESR_List_ESR_Status = New Global.System.Data.DataRelation("FK_ESR_List_ESR_Status", New Global.System.Data.DataColumn() {Me.tableESR_List.ESR_IdColumn}, New Global.System.Data.DataColumn() {Me.tableESR_Status.ESRIdRefColumn}, false)
        Me.Relations.Add(Me.relationFK_ESR_List_ESR_Status)
        Me.relationFK_Standards_SR_List = New Global.System.Data.DataRelation("FK_Standards_SR_List", New Global.System.Data.DataColumn() {Me.tableHS_Norms.STD_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableSR_List.SR_STDUidRefColumn}, false)
        Me.Relations.Add(Me.relationFK_Standards_SR_List)
        Me.relationFK_SR_List_SR_Status = New Global.System.Data.DataRelation("FK_SR_List_SR_Status", New Global.System.Data.DataColumn() {Me.tableSR_List.SR_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableSR_Status.SRUidRefColumn}, false)
        Me.Relations.Add(Me.relationFK_SR_List_SR_Status)
        Me.relationFK_CE_Directives_CE_DirStatus = New Global.System.Data.DataRelation("FK_CE_Directives_CE_DirStatus", New Global.System.Data.DataColumn() {Me.tableCE_Directives.DIR_IdColumn}, New Global.System.Data.DataColumn() {Me.tableCE_DirectiveStatus.DIRIdRefColumn}, false)
        Me.Relations.Add(Me.relationFK_CE_Directives_CE_DirStatus)
        Me.relationFK_HS_Norms_HS_Norms_Status = New Global.System.Data.DataRelation("FK_HS_Norms_HS_Norms_Status", New Global.System.Data.DataColumn() {Me.tableHS_Norms.STD_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableHS_Norms_Status.STDUidRefColumn}, false)
        Me.Relations.Add(Me.relationFK_HS_Norms_HS_Norms_Status)
        Me.relationFK_HS_Norms_HS_CheckMetods = New Global.System.Data.DataRelation("FK_HS_Norms_HS_CheckMetods", New Global.System.Data.DataColumn() {Me.tableHS_Norms.STD_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableHS_CheckTypes.HSCK_STDUidRefColumn}, false)
        Me.Relations.Add(Me.relationFK_HS_Norms_HS_CheckMetods)
        Me.relationFK_HS_CheckTypes_SRL_HSCK = New Global.System.Data.DataRelation("FK_HS_CheckTypes_SRL_HSCK", New Global.System.Data.DataColumn() {Me.tableHS_CheckTypes.HSCK_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableSRL_HSCK.HSCK_UidRefColumn}, false)
        Me.Relations.Add(Me.relationFK_HS_CheckTypes_SRL_HSCK)
        Me.relationFK_SR_List_SRL_HSCK = New Global.System.Data.DataRelation("FK_SR_List_SRL_HSCK", New Global.System.Data.DataColumn() {Me.tableSR_List.SR_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableSRL_HSCK.SD_UidRefColumn}, false)
        Me.Relations.Add(Me.relationFK_SR_List_SRL_HSCK)
        Me.relationFK_SR_List_CPM_SR = New Global.System.Data.DataRelation("FK_SR_List_CPM_SR", New Global.System.Data.DataColumn() {Me.tableSR_List.SR_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableCPM_SR.SR_UidRefColumn}, false)
        Me.Relations.Add(Me.relationFK_SR_List_CPM_SR)
        Me.relationFK_ComplementaryProtectiveMeasures_CPM_SR = New Global.System.Data.DataRelation("FK_ComplementaryProtectiveMeasures_CPM_SR", New Global.System.Data.DataColumn() {Me.tableComplementaryProtectiveMeasures.CPM_IdColumn}, New Global.System.Data.DataColumn() {Me.tableCPM_SR.CPM_IdRefColumn}, false)
        Me.Relations.Add(Me.relationFK_ComplementaryProtectiveMeasures_CPM_SR)
        Me.relationFK_SR_List_RRS_SR = New Global.System.Data.DataRelation("FK_SR_List_RRS_SR", New Global.System.Data.DataColumn() {Me.tableSR_List.SR_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableRRS_SR.SR_UidRefColumn}, false)
        Me.Relations.Add(Me.relationFK_SR_List_RRS_SR)
        Me.relationFK_ReductionRiskSolutions_RRS_SR = New Global.System.Data.DataRelation("FK_ReductionRiskSolutions_RRS_SR", New Global.System.Data.DataColumn() {Me.tableReductionRiskSolutions.RRS_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRRS_SR.RRS_IdRefColumn}, false)
        Me.Relations.Add(Me.relationFK_ReductionRiskSolutions_RRS_SR)
        Me.relationHazardsOrigins_Hazards = New Global.System.Data.DataRelation("HazardsOrigins_Hazards", New Global.System.Data.DataColumn() {Me.tableHazardsOrigins.HO_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHazards.HZ_HO_IdRefColumn}, false)
        Me.Relations.Add(Me.relationHazardsOrigins_Hazards)
        Me.relationHazardsPotentialConsequences_HPC_HZ = New Global.System.Data.DataRelation("HazardsPotentialConsequences_HPC_HZ", New Global.System.Data.DataColumn() {Me.tableHazardsPotentialConsequences.HPC_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHPC_HZ.HPC_IdRefColumn}, false)
        Me.Relations.Add(Me.relationHazardsPotentialConsequences_HPC_HZ)
        Me.relationSaverityOfHarm_RiskEstimationMatrix = New Global.System.Data.DataRelation("SaverityOfHarm_RiskEstimationMatrix", New Global.System.Data.DataColumn() {Me.tableSaverityOfHarm.SH_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRiskEstimationMatrix.REM_SH_RefColumn}, false)
        Me.Relations.Add(Me.relationSaverityOfHarm_RiskEstimationMatrix)
        Me.relationExposureOfPerson_RiskEstimationMatrix = New Global.System.Data.DataRelation("ExposureOfPerson_RiskEstimationMatrix", New Global.System.Data.DataColumn() {Me.tableExposureOfPerson.XP_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRiskEstimationMatrix.REM_XP_RefColumn}, false)
        Me.Relations.Add(Me.relationExposureOfPerson_RiskEstimationMatrix)
        Me.relationOccuranceOdHazardousEvent_RiskEstimationMatrix = New Global.System.Data.DataRelation("OccuranceOdHazardousEvent_RiskEstimationMatrix", New Global.System.Data.DataColumn() {Me.tableOccuranceOdHazardousEvent.OH_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRiskEstimationMatrix.REM_OH_RefColumn}, false)
        Me.Relations.Add(Me.relationOccuranceOdHazardousEvent_RiskEstimationMatrix)
        Me.relationPossibilityOfAvoidHarm_RiskEstimationMatrix = New Global.System.Data.DataRelation("PossibilityOfAvoidHarm_RiskEstimationMatrix", New Global.System.Data.DataColumn() {Me.tablePossibilityOfAvoidHarm.AH_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRiskEstimationMatrix.REM_AH_RefColumn}, false)
        Me.Relations.Add(Me.relationPossibilityOfAvoidHarm_RiskEstimationMatrix)
        Me.relationHazardsTypes_HazardsOrigins = New Global.System.Data.DataRelation("HazardsTypes_HazardsOrigins", New Global.System.Data.DataColumn() {Me.tableHazardsTypes.HT_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHazardsOrigins.HO_HT_IdRefColumn}, false)
        Me.Relations.Add(Me.relationHazardsTypes_HazardsOrigins)
        Me.relationHazardsTypes_HazardsPotentialConsequences = New Global.System.Data.DataRelation("HazardsTypes_HazardsPotentialConsequences", New Global.System.Data.DataColumn() {Me.tableHazardsTypes.HT_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHazardsPotentialConsequences.HPC_HT_IdRefColumn}, false)
        Me.Relations.Add(Me.relationHazardsTypes_HazardsPotentialConsequences)
        Me.relationHazardsPotentialConsequences_HPC_RR = New Global.System.Data.DataRelation("HazardsPotentialConsequences_HPC_RR", New Global.System.Data.DataColumn() {Me.tableHazardsPotentialConsequences.HPC_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHPC_RR.HPC_IdRefColumn}, false)
        Me.Relations.Add(Me.relationHazardsPotentialConsequences_HPC_RR)
        Me.relationResidualRisks_HPC_RR = New Global.System.Data.DataRelation("ResidualRisks_HPC_RR", New Global.System.Data.DataColumn() {Me.tableResidualRisks.RR_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHPC_RR.RR_IdRefColumn}, false)
        Me.Relations.Add(Me.relationResidualRisks_HPC_RR)
        Me.relationHazards_RiskEstimationMatrix = New Global.System.Data.DataRelation("Hazards_RiskEstimationMatrix", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_RemBeforeIDColumn}, New Global.System.Data.DataColumn() {Me.tableRiskEstimationMatrix.REM_IdColumn}, false)
        Me.Relations.Add(Me.relationHazards_RiskEstimationMatrix)
        Me.relationHazards_RiskEstimationMatrix1 = New Global.System.Data.DataRelation("Hazards_RiskEstimationMatrix1", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_RemAfterIDColumn}, New Global.System.Data.DataColumn() {Me.tableRiskEstimationMatrix.REM_IdColumn}, false)
        Me.Relations.Add(Me.relationHazards_RiskEstimationMatrix1)
        Me.relationCircuitalSolutionClassifications_CircuitalSolutionTypes = New Global.System.Data.DataRelation("CircuitalSolutionClassifications_CircuitalSolutionTypes", New Global.System.Data.DataColumn() {Me.tableCircuitalSolutionClassifications.CSC_IdColumn}, New Global.System.Data.DataColumn() {Me.tableCircuitalSolutionTypes.CST_CSC_IdRefColumn}, false)
        Me.Relations.Add(Me.relationCircuitalSolutionClassifications_CircuitalSolutionTypes)
        Me.relationHazards_HPC_HZ = New Global.System.Data.DataRelation("Hazards_HPC_HZ", New Global.System.Data.DataColumn() {Me.tableHazards.HZ_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHPC_HZ.HZ_IdRefColumn}, false)
        Me.Relations.Add(Me.relationHazards_HPC_HZ)
        Me.relationComplementaryProtectiveMeasures_CircuitalSolutionClassifications = New Global.System.Data.DataRelation("ComplementaryProtectiveMeasures_CircuitalSolutionClassifications", New Global.System.Data.DataColumn() {Me.tableComplementaryProtectiveMeasures.CPM_CircuitalSolutionClassificationIdColumn}, New Global.System.Data.DataColumn() {Me.tableCircuitalSolutionClassifications.CSC_IdColumn}, false)
        Me.Relations.Add(Me.relationComplementaryProtectiveMeasures_CircuitalSolutionClassifications)
        Me.relationComplementaryProtectiveMeasures_CircuitalSolutionTypes = New Global.System.Data.DataRelation("ComplementaryProtectiveMeasures_CircuitalSolutionTypes", New Global.System.Data.DataColumn() {Me.tableComplementaryProtectiveMeasures.CPM_CircuitalSolutionTypeIdColumn}, New Global.System.Data.DataColumn() {Me.tableCircuitalSolutionTypes.CST_IdColumn}, false)
        Me.Relations.Add(Me.relationComplementaryProtectiveMeasures_CircuitalSolutionTypes)
        Me.relationReductionRiskSolutions_CircuitalSolutionTypes = New Global.System.Data.DataRelation("ReductionRiskSolutions_CircuitalSolutionTypes", New Global.System.Data.DataColumn() {Me.tableReductionRiskSolutions.RRS_CircuitalSolutionTypeIdColumn}, New Global.System.Data.DataColumn() {Me.tableCircuitalSolutionTypes.CST_IdColumn}, false)
        Me.Relations.Add(Me.relationReductionRiskSolutions_CircuitalSolutionTypes)
        Me.relationReductionRiskSolutions_CircuitalSolutionClassifications = New Global.System.Data.DataRelation("ReductionRiskSolutions_CircuitalSolutionClassifications", New Global.System.Data.DataColumn() {Me.tableReductionRiskSolutions.RRS_CircuitalSolutionClassificationIdColumn}, New Global.System.Data.DataColumn() {Me.tableCircuitalSolutionClassifications.CSC_IdColumn}, false)
        Me.Relations.Add(Me.relationReductionRiskSolutions_CircuitalSolutionClassifications)
        Me.relationFK_SR_List_SR_List = New Global.System.Data.DataRelation("FK_SR_List_SR_List", New Global.System.Data.DataColumn() {Me.tableSR_List.SR_UIDColumn}, New Global.System.Data.DataColumn() {Me.tableSR_List.SR_ParentColumn}, false)
        Me.Relations.Add(Me.relationFK_SR_List_SR_List)
        Me.relationESR_List_ESR_List = New Global.System.Data.DataRelation("ESR_List_ESR_List", New Global.System.Data.DataColumn() {Me.tableESR_List.ESR_IdColumn}, New Global.System.Data.DataColumn() {Me.tableESR_List.ESR_ParentColumn}, false)
        Me.Relations.Add(Me.relationESR_List_ESR_List)
    End Sub
    
End Class
