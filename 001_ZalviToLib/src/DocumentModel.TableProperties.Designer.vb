Partial Public Class DocumentModel
    Inherits Global.System.Data.DataSet

    Public ReadOnly Property DocumentHeaders() As DocumentHeadersDataTable
        Get
            Return Me.tableDocumentHeaders
        End Get
    End Property

    Public ReadOnly Property MachineIdentification() As MachineIdentificationDataTable
        Get
            Return Me.tableMachineIdentification
        End Get
    End Property

    Public ReadOnly Property DocumentTitles() As DocumentTitlesDataTable
        Get
            Return Me.tableDocumentTitles
        End Get
    End Property

    Public ReadOnly Property ConstructorIdentification() As ConstructorIdentificationDataTable
        Get
            Return Me.tableConstructorIdentification
        End Get
    End Property

    Public ReadOnly Property ESR_List() As ESR_ListDataTable
        Get
            Return Me.tableESR_List
        End Get
    End Property

    Public ReadOnly Property ReductionRiskSolutions() As ReductionRiskSolutionsDataTable
        Get
            Return Me.tableReductionRiskSolutions
        End Get
    End Property

    Public ReadOnly Property ComplementaryProtectiveMeasures() As ComplementaryProtectiveMeasuresDataTable
        Get
            Return Me.tableComplementaryProtectiveMeasures
        End Get
    End Property

    Public ReadOnly Property ResidualRisks() As ResidualRisksDataTable
        Get
            Return Me.tableResidualRisks
        End Get
    End Property

    Public ReadOnly Property RiskEstimationMatrix() As RiskEstimationMatrixDataTable
        Get
            Return Me.tableRiskEstimationMatrix
        End Get
    End Property

    Public ReadOnly Property SaverityOfHarm() As SaverityOfHarmDataTable
        Get
            Return Me.tableSaverityOfHarm
        End Get
    End Property

    Public ReadOnly Property ExposureOfPerson() As ExposureOfPersonDataTable
        Get
            Return Me.tableExposureOfPerson
        End Get
    End Property

    Public ReadOnly Property OccuranceOdHazardousEvent() As OccuranceOdHazardousEventDataTable
        Get
            Return Me.tableOccuranceOdHazardousEvent
        End Get
    End Property

    Public ReadOnly Property PossibilityOfAvoidHarm() As PossibilityOfAvoidHarmDataTable
        Get
            Return Me.tablePossibilityOfAvoidHarm
        End Get
    End Property

    Public ReadOnly Property LP_TK() As LP_TKDataTable
        Get
            Return Me.tableLP_TK
        End Get
    End Property

    Public ReadOnly Property EP_TK() As EP_TKDataTable
        Get
            Return Me.tableEP_TK
        End Get
    End Property

    Public ReadOnly Property RRS_ESR() As RRS_ESRDataTable
        Get
            Return Me.tableRRS_ESR
        End Get
    End Property

    Public ReadOnly Property HPC_RR() As HPC_RRDataTable
        Get
            Return Me.tableHPC_RR
        End Get
    End Property

    Public ReadOnly Property RRS_CheckMethod() As RRS_CheckMethodDataTable
        Get
            Return Me.tableRRS_CheckMethod
        End Get
    End Property

    Public ReadOnly Property CPM_ESR() As CPM_ESRDataTable
        Get
            Return Me.tableCPM_ESR
        End Get
    End Property

    Public ReadOnly Property CircuitalSolutionTypes() As CircuitalSolutionTypesDataTable
        Get
            Return Me.tableCircuitalSolutionTypes
        End Get
    End Property

    Public ReadOnly Property CircuitalSolutionClassifications() As CircuitalSolutionClassificationsDataTable
        Get
            Return Me.tableCircuitalSolutionClassifications
        End Get
    End Property

    Public ReadOnly Property CPM_CheckMethod() As CPM_CheckMethodDataTable
        Get
            Return Me.tableCPM_CheckMethod
        End Get
    End Property

    Public ReadOnly Property HO_ESR() As HO_ESRDataTable
        Get
            Return Me.tableHO_ESR
        End Get
    End Property

    Public ReadOnly Property DZ_HZ() As DZ_HZDataTable
        Get
            Return Me.tableDZ_HZ
        End Get
    End Property

    Public ReadOnly Property LP_HZ() As LP_HZDataTable
        Get
            Return Me.tableLP_HZ
        End Get
    End Property

    Public ReadOnly Property EP_HZ() As EP_HZDataTable
        Get
            Return Me.tableEP_HZ
        End Get
    End Property

    Public ReadOnly Property TK_HZ() As TK_HZDataTable
        Get
            Return Me.tableTK_HZ
        End Get
    End Property

    Public ReadOnly Property DocumentOptions() As DocumentOptionsDataTable
        Get
            Return Me.tableDocumentOptions
        End Get
    End Property

    Public ReadOnly Property DocVerOptions() As DocVerOptionsDataTable
        Get
            Return Me.tableDocVerOptions
        End Get
    End Property

    Public ReadOnly Property SafetyProcedures() As SafetyProceduresDataTable
        Get
            Return Me.tableSafetyProcedures
        End Get
    End Property

    Public ReadOnly Property PersonalProtectiveEquipement() As PersonalProtectiveEquipementDataTable
        Get
            Return Me.tablePersonalProtectiveEquipement
        End Get
    End Property

    Public ReadOnly Property HZ_PPE() As HZ_PPEDataTable
        Get
            Return Me.tableHZ_PPE
        End Get
    End Property

    Public ReadOnly Property HZ_CPM() As HZ_CPMDataTable
        Get
            Return Me.tableHZ_CPM
        End Get
    End Property

    Public ReadOnly Property HarmonizedStandards() As HarmonizedStandardsDataTable
        Get
            Return Me.tableHarmonizedStandards
        End Get
    End Property

    Public ReadOnly Property RRS_HS() As RRS_HSDataTable
        Get
            Return Me.tableRRS_HS
        End Get
    End Property

    Public ReadOnly Property CPM_HS() As CPM_HSDataTable
        Get
            Return Me.tableCPM_HS
        End Get
    End Property

    Public ReadOnly Property HZ_RRS() As HZ_RRSDataTable
        Get
            Return Me.tableHZ_RRS
        End Get
    End Property

    Public ReadOnly Property HS_Custom() As HS_CustomDataTable
        Get
            Return Me.tableHS_Custom
        End Get
    End Property

    Public ReadOnly Property HS_Favorites() As HS_FavoritesDataTable
        Get
            Return Me.tableHS_Favorites
        End Get
    End Property

    Public ReadOnly Property ESR_Status() As ESR_StatusDataTable
        Get
            Return Me.tableESR_Status
        End Get
    End Property

    Public ReadOnly Property CE_Directives() As CE_DirectivesDataTable
        Get
            Return Me.tableCE_Directives
        End Get
    End Property

    Public ReadOnly Property HS_Norms() As HS_NormsDataTable
        Get
            Return Me.tableHS_Norms
        End Get
    End Property

    Public ReadOnly Property SR_List() As SR_ListDataTable
        Get
            Return Me.tableSR_List
        End Get
    End Property

    Public ReadOnly Property SR_Status() As SR_StatusDataTable
        Get
            Return Me.tableSR_Status
        End Get
    End Property

    Public ReadOnly Property CE_DirectiveStatus() As CE_DirectiveStatusDataTable
        Get
            Return Me.tableCE_DirectiveStatus
        End Get
    End Property

    Public ReadOnly Property HS_Norms_Status() As HS_Norms_StatusDataTable
        Get
            Return Me.tableHS_Norms_Status
        End Get
    End Property

    Public ReadOnly Property HS_CheckTypes() As HS_CheckTypesDataTable
        Get
            Return Me.tableHS_CheckTypes
        End Get
    End Property

    Public ReadOnly Property SRL_HSCK() As SRL_HSCKDataTable
        Get
            Return Me.tableSRL_HSCK
        End Get
    End Property

    Public ReadOnly Property CPM_SR() As CPM_SRDataTable
        Get
            Return Me.tableCPM_SR
        End Get
    End Property

    Public ReadOnly Property RRS_SR() As RRS_SRDataTable
        Get
            Return Me.tableRRS_SR
        End Get
    End Property

    Private Sub InitExpressions()
        Me.RRS_ESR.RRS_DescriptionColumn.Expression = "Parent(FK_ReductionRiskSolutions_RRS_ESR).RRS_Description"
        Me.RRS_ESR.RRS_CircuitalSolutionTypeFullDescriptionColumn.Expression = "Parent(FK_ReductionRiskSolutions_RRS_ESR).RRS_CircuitalSolutionTypeFullDescription"
        Me.RRS_ESR.RRS_CheckMethod_RefColumn.Expression = "Parent(FK_ReductionRiskSolutions_RRS_ESR).RRS_CheckMethod_Ref"
        Me.CPM_ESR.CPM_DescriptionColumn.Expression = "Parent(FK_ComplementaryProtectiveMeasures_CPM_ESR).CPM_Description"
        Me.CPM_ESR.CPM_CircuitalSolutionTypeFullDescriptionColumn.Expression = "Parent(FK_ComplementaryProtectiveMeasures_CPM_ESR).CPM_CircuitalSolutionTypeFullDescription"
        Me.CPM_ESR.CPM_CheckMethod_RefColumn.Expression = "Parent(FK_ComplementaryProtectiveMeasures_CPM_ESR).CPM_CheckMethod_Ref"
        Me.HZ_CPM.CPM_DescriptionColumn.Expression = "Parent(FK_ComplementaryProtectiveMeasures_HZ_CPM).CPM_Description"
        Me.HZ_CPM.CPM_CircuitalSolutionTypeFullDescriptionColumn.Expression = "Parent(FK_ComplementaryProtectiveMeasures_HZ_CPM).CPM_CircuitalSolutionTypeFullDescription"
        Me.HZ_CPM.CPM_CheckMethod_RefColumn.Expression = "Parent(FK_ComplementaryProtectiveMeasures_HZ_CPM).CPM_CheckMethod_Ref"
        Me.RRS_HS.HS_TitleColumn.Expression = "Parent(FK_HarmonizedStandards_RRS_HS).HSTitle"
        Me.CPM_HS.HS_TitleColumn.Expression = "Parent(FK_HarmonizedStandards_CPM_HS).HSTitle"
        Me.HZ_RRS.RRS_DescriptionColumn.Expression = "Parent(FK_ReductionRiskSolutions_HZ_RRS).RRS_Description"
        Me.HZ_RRS.RRS_CircuitalSolutionTypeFullDescriptionColumn.Expression = "Parent(FK_ReductionRiskSolutions_HZ_RRS).RRS_CircuitalSolutionTypeFullDescription"
        Me.HZ_RRS.RRS_CheckMethod_RefColumn.Expression = "Parent(FK_ReductionRiskSolutions_HZ_RRS).RRS_CheckMethod_Ref"
        Me.HS_Custom.HSTitleColumn.Expression = "Parent(HarmonizedStandards_HS_in_CE).HSTitle"
        Me.HS_Favorites.HSEsoColumn.Expression = "Parent(FK_HarmonizedStandards_HS_Favorites).HSEso"
        Me.HS_Favorites.HSTitleColumn.Expression = "Parent(FK_HarmonizedStandards_HS_Favorites).HSTitle"
        Me.HS_Favorites.HSFirstPubblicationDateColumn.Expression = "Parent(FK_HarmonizedStandards_HS_Favorites).HSFirstPubblicationDate"
        Me.HS_Favorites.HSEndValidityDateTimeColumn.Expression = "Parent(FK_HarmonizedStandards_HS_Favorites).HSEndValidityDateTime"
        Me.HS_Favorites.HSReplacedNormColumn.Expression = "Parent(FK_HarmonizedStandards_HS_Favorites).HSReplacedNorm"
        Me.CPM_SR.CPM_DescriptionColumn.Expression = "Parent(FK_ComplementaryProtectiveMeasures_CPM_SR).CPM_Description"
        Me.CPM_SR.CPM_CircuitalSolutionTypeFullDescriptionColumn.Expression = "Parent(FK_ComplementaryProtectiveMeasures_CPM_SR).CPM_CircuitalSolutionTypeFullDescription"
        Me.CPM_SR.CPM_CheckMethod_RefColumn.Expression = "Parent(FK_ComplementaryProtectiveMeasures_CPM_SR).CPM_CheckMethod_Ref"
        Me.RRS_SR.RRS_DescriptionColumn.Expression = "Parent(FK_ReductionRiskSolutions_RRS_SR).RRS_Description"
        Me.RRS_SR.RRS_CircuitalSolutionTypeFullDescriptionColumn.Expression = "Parent(FK_ReductionRiskSolutions_RRS_SR).RRS_CircuitalSolutionTypeFullDescription"
        Me.RRS_SR.RRS_CheckMethod_RefColumn.Expression = "Parent(FK_ReductionRiskSolutions_RRS_SR).RRS_CheckMethod_Ref"
    End Sub

    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub

End Class
