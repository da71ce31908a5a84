Partial Public Class DocumentModel
    Inherits Global.System.Data.DataSet

    Partial Public Class HazardsTypesRow
        Inherits Global.System.Data.DataRow

        Private tableHazardsTypes As HazardsTypesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHazardsTypes = CType(Me.Table,HazardsTypesDataTable)
        End Sub

        Public Property HT_Id() As Integer
            Get
                Return CType(Me(Me.tableHazardsTypes.HT_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableHazardsTypes.HT_IdColumn) = value
            End Set
        End Property

        Public Property HT_Description() As String
            Get
                Return CType(Me(Me.tableHazardsTypes.HT_DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableHazardsTypes.HT_DescriptionColumn) = value
            End Set
        End Property

        Public Property HT_NotPresent() As Boolean
            Get
                Return CType(Me(Me.tableHazardsTypes.HT_NotPresentColumn),Boolean)
            End Get
            Set
                Me(Me.tableHazardsTypes.HT_NotPresentColumn) = value
            End Set
        End Property

        Public Function GetHazardsOriginsRows() As HazardsOriginsRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("HazardsTypes_HazardsOrigins")),HazardsOriginsRow())
        End Function

        Public Function GetHazardsPotentialConsequencesRows() As HazardsPotentialConsequencesRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("HazardsTypes_HazardsPotentialConsequences")),HazardsPotentialConsequencesRow())
        End Function

    End Class

    Partial Public Class HazardsPotentialConsequencesRow
        Inherits Global.System.Data.DataRow

        Private tableHazardsPotentialConsequences As HazardsPotentialConsequencesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHazardsPotentialConsequences = CType(Me.Table,HazardsPotentialConsequencesDataTable)
        End Sub

        Public Property HPC_Id() As Integer
            Get
                Return CType(Me(Me.tableHazardsPotentialConsequences.HPC_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableHazardsPotentialConsequences.HPC_IdColumn) = value
            End Set
        End Property

        Public Property HPC_Description() As String
            Get
                Return CType(Me(Me.tableHazardsPotentialConsequences.HPC_DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableHazardsPotentialConsequences.HPC_DescriptionColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class HazardsOriginsRow
        Inherits Global.System.Data.DataRow

        Private tableHazardsOrigins As HazardsOriginsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHazardsOrigins = CType(Me.Table,HazardsOriginsDataTable)
        End Sub

        Public Property HO_Id() As Integer
            Get
                Return CType(Me(Me.tableHazardsOrigins.HO_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableHazardsOrigins.HO_IdColumn) = value
            End Set
        End Property

        Public Property HO_HT_IdRef() As Integer
            Get
                Return CType(Me(Me.tableHazardsOrigins.HO_HT_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableHazardsOrigins.HO_HT_IdRefColumn) = value
            End Set
        End Property

        Public Property HO_Description() As String
            Get
                Return CType(Me(Me.tableHazardsOrigins.HO_DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableHazardsOrigins.HO_DescriptionColumn) = value
            End Set
        End Property

        Public Property HO_NotPresent() As Boolean
            Get
                Return CType(Me(Me.tableHazardsOrigins.HO_NotPresentColumn),Boolean)
            End Get
            Set
                Me(Me.tableHazardsOrigins.HO_NotPresentColumn) = value
            End Set
        End Property

        Public Function GetHazardsRows() As HazardsRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("HazardsOrigins_Hazards")),HazardsRow())
        End Function

    End Class

    Partial Public Class MachineLifeCiclePhasesRow
        Inherits Global.System.Data.DataRow

        Private tableMachineLifeCiclePhases As MachineLifeCiclePhasesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMachineLifeCiclePhases = CType(Me.Table,MachineLifeCiclePhasesDataTable)
        End Sub

        Public Property MLCP_Title() As String
            Get
                Return CType(Me(Me.tableMachineLifeCiclePhases.MLCP_TitleColumn),String)
            End Get
            Set
                Me(Me.tableMachineLifeCiclePhases.MLCP_TitleColumn) = value
            End Set
        End Property

        Public Property MLCP_Description() As String
            Get
                Return CType(Me(Me.tableMachineLifeCiclePhases.MLCP_DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableMachineLifeCiclePhases.MLCP_DescriptionColumn) = value
            End Set
        End Property

        Public Function GetLP_HZRows() As LP_HZRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("MachineLifeCiclePhases_LP_HZ")),LP_HZRow())
        End Function

        Public Function GetLP_TKRows() As LP_TKRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("MachineLifeCiclePhases_LP_TK")),LP_TKRow())
        End Function

    End Class

    Partial Public Class ExposedPersonsRow
        Inherits Global.System.Data.DataRow

        Private tableExposedPersons As ExposedPersonsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableExposedPersons = CType(Me.Table,ExposedPersonsDataTable)
        End Sub

        Public Property EP_Title() As String
            Get
                Return CType(Me(Me.tableExposedPersons.EP_TitleColumn),String)
            End Get
            Set
                Me(Me.tableExposedPersons.EP_TitleColumn) = value
            End Set
        End Property

        Public Property EP_Description() As String
            Get
                Return CType(Me(Me.tableExposedPersons.EP_DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableExposedPersons.EP_DescriptionColumn) = value
            End Set
        End Property

        Public Function GetEP_HZRows() As EP_HZRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ExposedPersons_EP_HZ")),EP_HZRow())
        End Function

        Public Function GetEP_TKRows() As EP_TKRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ExposedPersons_PE_TK")),EP_TKRow())
        End Function

    End Class

    Partial Public Class TaskRow
        Inherits Global.System.Data.DataRow

        Private tableTask As TaskDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTask = CType(Me.Table,TaskDataTable)
        End Sub

        Public Property TK_Id() As Integer
            Get
                Return CType(Me(Me.tableTask.TK_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableTask.TK_IdColumn) = value
            End Set
        End Property

        Public Property TK_Description() As String
            Get
                Return CType(Me(Me.tableTask.TK_DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableTask.TK_DescriptionColumn) = value
            End Set
        End Property

        Public Function GetDZ_TKRows() As DZ_TKRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Task_DZ_TK")),DZ_TKRow())
        End Function

        Public Function GetEP_TKRows() As EP_TKRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Task_EP_TK")),EP_TKRow())
        End Function

        Public Function GetLP_TKRows() As LP_TKRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Task_LP_TK")),LP_TKRow())
        End Function

        Public Function GetTK_HZRows() As TK_HZRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Task_TK_HZ")),TK_HZRow())
        End Function

    End Class

    Partial Public Class HazardsRow
        Inherits Global.System.Data.DataRow

        Private tableHazards As HazardsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHazards = CType(Me.Table,HazardsDataTable)
        End Sub

        Public Property HZ_Id() As Integer
            Get
                Return CType(Me(Me.tableHazards.HZ_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableHazards.HZ_IdColumn) = value
            End Set
        End Property

        Public Property HZ_HO_IdRef() As Integer
            Get
                Return CType(Me(Me.tableHazards.HZ_HO_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableHazards.HZ_HO_IdRefColumn) = value
            End Set
        End Property

        Public Property HZ_RemBeforeID() As Integer
            Get
                Return CType(Me(Me.tableHazards.HZ_RemBeforeIDColumn),Integer)
            End Get
            Set
                Me(Me.tableHazards.HZ_RemBeforeIDColumn) = value
            End Set
        End Property

        Public Property HZ_RemAfterID() As Integer
            Get
                Return CType(Me(Me.tableHazards.HZ_RemAfterIDColumn),Integer)
            End Get
            Set
                Me(Me.tableHazards.HZ_RemAfterIDColumn) = value
            End Set
        End Property

        Public Property HZ_CheckMode() As String
            Get
                Try
                    Return CType(Me(Me.tableHazards.HZ_CheckModeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HZ_CheckMode' in table 'Hazards' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHazards.HZ_CheckModeColumn) = value
            End Set
        End Property

        Public Property HZ_DZ_IdRef() As Integer
            Get
                Try
                    Return CType(Me(Me.tableHazards.HZ_DZ_IdRefColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HZ_DZ_IdRef' in table 'Hazards' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHazards.HZ_DZ_IdRefColumn) = value
            End Set
        End Property

        Public Property HZ_HazardDescription() As String
            Get
                Return CType(Me(Me.tableHazards.HZ_HazardDescriptionColumn),String)
            End Get
            Set
                Me(Me.tableHazards.HZ_HazardDescriptionColumn) = value
            End Set
        End Property

        Public Property HZ_OtherHPC() As String
            Get
                Try
                    Return CType(Me(Me.tableHazards.HZ_OtherHPCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HZ_OtherHPC' in table 'Hazards' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHazards.HZ_OtherHPCColumn) = value
            End Set
        End Property

        Public Property HZ_RemAfterAHValue() As Double
            Get
                Return CType(Me(Me.tableHazards.HZ_RemAfterAHValueColumn),Double)
            End Get
            Set
                Me(Me.tableHazards.HZ_RemAfterAHValueColumn) = value
            End Set
        End Property

        Public Property HZ_RemAfterDescription() As String
            Get
                Return CType(Me(Me.tableHazards.HZ_RemAfterDescriptionColumn),String)
            End Get
            Set
                Me(Me.tableHazards.HZ_RemAfterDescriptionColumn) = value
            End Set
        End Property

        Public Property HZ_RemAfterOHValue() As Double
            Get
                Return CType(Me(Me.tableHazards.HZ_RemAfterOHValueColumn),Double)
            End Get
            Set
                Me(Me.tableHazards.HZ_RemAfterOHValueColumn) = value
            End Set
        End Property

        Public Property HZ_RemAfterSHValue() As Double
            Get
                Return CType(Me(Me.tableHazards.HZ_RemAfterSHValueColumn),Double)
            End Get
            Set
                Me(Me.tableHazards.HZ_RemAfterSHValueColumn) = value
            End Set
        End Property

        Public Property HZ_RemAfterValue() As Double
            Get
                Return CType(Me(Me.tableHazards.HZ_RemAfterValueColumn),Double)
            End Get
            Set
                Me(Me.tableHazards.HZ_RemAfterValueColumn) = value
            End Set
        End Property

        Public Property HZ_RemAfterXPValue() As Double
            Get
                Return CType(Me(Me.tableHazards.HZ_RemAfterXPValueColumn),Double)
            End Get
            Set
                Me(Me.tableHazards.HZ_RemAfterXPValueColumn) = value
            End Set
        End Property

        Public Property HZ_RemBeforeAHValue() As Double
            Get
                Return CType(Me(Me.tableHazards.HZ_RemBeforeAHValueColumn),Double)
            End Get
            Set
                Me(Me.tableHazards.HZ_RemBeforeAHValueColumn) = value
            End Set
        End Property

        Public Property HZ_RemBeforeDescription() As String
            Get
                Return CType(Me(Me.tableHazards.HZ_RemBeforeDescriptionColumn),String)
            End Get
            Set
                Me(Me.tableHazards.HZ_RemBeforeDescriptionColumn) = value
            End Set
        End Property

        Public Property HZ_RemBeforeOHValue() As Double
            Get
                Return CType(Me(Me.tableHazards.HZ_RemBeforeOHValueColumn),Double)
            End Get
            Set
                Me(Me.tableHazards.HZ_RemBeforeOHValueColumn) = value
            End Set
        End Property

        Public Property HZ_RemBeforeSHValue() As Double
            Get
                Return CType(Me(Me.tableHazards.HZ_RemBeforeSHValueColumn),Double)
            End Get
            Set
                Me(Me.tableHazards.HZ_RemBeforeSHValueColumn) = value
            End Set
        End Property

        Public Property HZ_RemBeforeValue() As Double
            Get
                Return CType(Me(Me.tableHazards.HZ_RemBeforeValueColumn),Double)
            End Get
            Set
                Me(Me.tableHazards.HZ_RemBeforeValueColumn) = value
            End Set
        End Property

        Public Property HZ_RemBeforeXPValue() As Double
            Get
                Return CType(Me(Me.tableHazards.HZ_RemBeforeXPValueColumn),Double)
            End Get
            Set
                Me(Me.tableHazards.HZ_RemBeforeXPValueColumn) = value
            End Set
        End Property

        Public Function IsHZ_CheckModeNull() As Boolean
            Return Me.IsNull(Me.tableHazards.HZ_CheckModeColumn)
        End Function

        Public Sub SetHZ_DZ_IdRefNull()
            Me(Me.tableHazards.HZ_DZ_IdRefColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsHZ_OtherHPCNull() As Boolean
            Return Me.IsNull(Me.tableHazards.HZ_OtherHPCColumn)
        End Function

        Public Sub SetHZ_OriginDescriptionNull()
            Me(Me.tableHazards.HZ_OriginDescriptionColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function GetDZ_HZRows() As DZ_HZRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Hazards_DZ_HZ")),DZ_HZRow())
        End Function

        Public Function GetEP_HZRows() As EP_HZRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Hazards_EP_HZ")),EP_HZRow())
        End Function

        Public Function GetHPC_HZRows() As HPC_HZRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Hazards_HPC_HZ")),HPC_HZRow())
        End Function

        Public Function GetHZ_CPMRows() As HZ_CPMRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Hazards_HZ_CPM")),HZ_CPMRow())
        End Function

        Public Function GetHZ_PPERows() As HZ_PPERow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Hazards_HZ_PPE")),HZ_PPERow())
        End Function

        Public Function GetHZ_RRSRows() As HZ_RRSRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Hazards_HZ_RRS")),HZ_RRSRow())
        End Function

        Public Function GetLP_HZRows() As LP_HZRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Hazards_LP_HZ")),LP_HZRow())
        End Function

        Public Function GetResidualRisksRows() As ResidualRisksRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Hazards_ResidualRisks")),ResidualRisksRow())
        End Function

        Public Function GetSafetyProceduresRows() As SafetyProceduresRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Hazards_SafetyProcedures")),SafetyProceduresRow())
        End Function

        Public Function GetTK_HZRows() As TK_HZRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Hazards_TK_HZ")),TK_HZRow())
        End Function

    End Class

    Partial Public Class DZ_TKRow
        Inherits Global.System.Data.DataRow

        Private tableDZ_TK As DZ_TKDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDZ_TK = CType(Me.Table,DZ_TKDataTable)
        End Sub

        Public Property DZ_IdRef() As Integer
            Get
                Return CType(Me(Me.tableDZ_TK.DZ_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableDZ_TK.DZ_IdRefColumn) = value
            End Set
        End Property

        Public Property TK_IdRef() As Integer
            Get
                Return CType(Me(Me.tableDZ_TK.TK_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableDZ_TK.TK_IdRefColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class HPC_HZRow
        Inherits Global.System.Data.DataRow

        Private tableHPC_HZ As HPC_HZDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHPC_HZ = CType(Me.Table,HPC_HZDataTable)
        End Sub

        Public Property HPC_IdRef() As Integer
            Get
                Return CType(Me(Me.tableHPC_HZ.HPC_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableHPC_HZ.HPC_IdRefColumn) = value
            End Set
        End Property

        Public Property HZ_IdRef() As Integer
            Get
                Return CType(Me(Me.tableHPC_HZ.HZ_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableHPC_HZ.HZ_IdRefColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class DangerousZonesRow
        Inherits Global.System.Data.DataRow

        Private tableDangerousZones As DangerousZonesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDangerousZones = CType(Me.Table,DangerousZonesDataTable)
        End Sub

        Public Property DZ_Id() As Integer
            Get
                Return CType(Me(Me.tableDangerousZones.DZ_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableDangerousZones.DZ_IdColumn) = value
            End Set
        End Property

        Public Property DZ_Description() As String
            Get
                Return CType(Me(Me.tableDangerousZones.DZ_DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableDangerousZones.DZ_DescriptionColumn) = value
            End Set
        End Property

        Public Property DZ_DescriptionExt() As String
            Get
                Return CType(Me(Me.tableDangerousZones.DZ_DescriptionExtColumn),String)
            End Get
            Set
                Me(Me.tableDangerousZones.DZ_DescriptionExtColumn) = value
            End Set
        End Property

        Public Property DZ_ImageFileName() As String
            Get
                Return CType(Me(Me.tableDangerousZones.DZ_ImageFileNameColumn),String)
            End Get
            Set
                Me(Me.tableDangerousZones.DZ_ImageFileNameColumn) = value
            End Set
        End Property

        Public Function GetDZ_HZRows() As DZ_HZRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("DangerousZones_DZ_HZ")),DZ_HZRow())
        End Function

        Public Function GetDZ_TKRows() As DZ_TKRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("DangerousZones_DZ_TK")),DZ_TKRow())
        End Function

    End Class

    Partial Public Class DocumentChaptersRow
        Inherits Global.System.Data.DataRow

        Private tableDocumentChapters As DocumentChaptersDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDocumentChapters = CType(Me.Table,DocumentChaptersDataTable)
        End Sub

        Public Property DC_Content() As String
            Get
                Return CType(Me(Me.tableDocumentChapters.DC_ContentColumn),String)
            End Get
            Set
                Me(Me.tableDocumentChapters.DC_ContentColumn) = value
            End Set
        End Property

        Public Property DC_Header() As String
            Get
                Return CType(Me(Me.tableDocumentChapters.DC_HeaderColumn),String)
            End Get
            Set
                Me(Me.tableDocumentChapters.DC_HeaderColumn) = value
            End Set
        End Property

        Public Property DC_Number() As Integer
            Get
                Return CType(Me(Me.tableDocumentChapters.DC_NumberColumn),Integer)
            End Get
            Set
                Me(Me.tableDocumentChapters.DC_NumberColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class DocumentHeadersRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class MachineIdentificationRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class DocumentTitlesRow
        Inherits Global.System.Data.DataRow

        Private tableDocumentTitles As DocumentTitlesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDocumentTitles = CType(Me.Table,DocumentTitlesDataTable)
        End Sub

        Public Property DT_Ref() As String
            Get
                Return CType(Me(Me.tableDocumentTitles.DT_RefColumn),String)
            End Get
            Set
                Me(Me.tableDocumentTitles.DT_RefColumn) = value
            End Set
        End Property

        Public Property DT_Content() As String
            Get
                Return CType(Me(Me.tableDocumentTitles.DT_ContentColumn),String)
            End Get
            Set
                Me(Me.tableDocumentTitles.DT_ContentColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class ConstructorIdentificationRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class ESR_ListRow
        Inherits Global.System.Data.DataRow

        Private tableESR_List As ESR_ListDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableESR_List = CType(Me.Table,ESR_ListDataTable)
        End Sub

        Public Property ESR_Id() As Integer
            Get
                Return CType(Me(Me.tableESR_List.ESR_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableESR_List.ESR_IdColumn) = value
            End Set
        End Property

        Public Property DIR_IdRef() As String
            Get
                Return CType(Me(Me.tableESR_List.DIR_IdRefColumn),String)
            End Get
            Set
                Me(Me.tableESR_List.DIR_IdRefColumn) = value
            End Set
        End Property

        Public Property ESR_Parent() As Integer
            Get
                Return CType(Me(Me.tableESR_List.ESR_ParentColumn),Integer)
            End Get
            Set
                Me(Me.tableESR_List.ESR_ParentColumn) = value
            End Set
        End Property

        Public Property ESR_Comment() As String
            Get
                Try
                    Return CType(Me(Me.tableESR_List.ESR_CommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ESR_Comment' in table 'ESR_List' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableESR_List.ESR_CommentColumn) = value
            End Set
        End Property

        Public Property ESR_Content() As String
            Get
                Return CType(Me(Me.tableESR_List.ESR_ContentColumn),String)
            End Get
            Set
                Me(Me.tableESR_List.ESR_ContentColumn) = value
            End Set
        End Property

        Public Property ESR_NotPresent() As String
            Get
                Try
                    Return CType(Me(Me.tableESR_List.ESR_NotPresentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ESR_NotPresent' in table 'ESR_List' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableESR_List.ESR_NotPresentColumn) = value
            End Set
        End Property

        Public Property ESR_Number() As String
            Get
                Return CType(Me(Me.tableESR_List.ESR_NumberColumn),String)
            End Get
            Set
                Me(Me.tableESR_List.ESR_NumberColumn) = value
            End Set
        End Property

        Public Property ESR_Title() As String
            Get
                Return CType(Me(Me.tableESR_List.ESR_TitleColumn),String)
            End Get
            Set
                Me(Me.tableESR_List.ESR_TitleColumn) = value
            End Set
        End Property

        Public Property ESR_Type() As String
            Get
                Try
                    Return CType(Me(Me.tableESR_List.ESR_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ESR_Type' in table 'ESR_List' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableESR_List.ESR_TypeColumn) = value
            End Set
        End Property

        Public Function IsESR_CommentNull() As Boolean
            Return Me.IsNull(Me.tableESR_List.ESR_CommentColumn)
        End Function

        Public Sub SetESR_CommentNull()
            Me(Me.tableESR_List.ESR_CommentColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsESR_NotPresentNull() As Boolean
            Return Me.IsNull(Me.tableESR_List.ESR_NotPresentColumn)
        End Function

        Public Function IsESR_TypeNull() As Boolean
            Return Me.IsNull(Me.tableESR_List.ESR_TypeColumn)
        End Function

        Public Sub SetESR_TypeNull()
            Me(Me.tableESR_List.ESR_TypeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function GetCPM_ESRRows() As CPM_ESRRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_ESR_List_CPM_ESR")),CPM_ESRRow())
        End Function

        Public Function GetRRS_ESRRows() As RRS_ESRRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_ESR_List_RRS_ESR")),RRS_ESRRow())
        End Function

    End Class

    Partial Public Class ReductionRiskSolutionsRow
        Inherits Global.System.Data.DataRow

        Private tableReductionRiskSolutions As ReductionRiskSolutionsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableReductionRiskSolutions = CType(Me.Table,ReductionRiskSolutionsDataTable)
        End Sub

        Public Property RRS_Id() As Integer
            Get
                Return CType(Me(Me.tableReductionRiskSolutions.RRS_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableReductionRiskSolutions.RRS_IdColumn) = value
            End Set
        End Property

        Public Property RRS_CheckMethod_Ref() As String
            Get
                Try
                    Return CType(Me(Me.tableReductionRiskSolutions.RRS_CheckMethod_RefColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RRS_CheckMethod_Ref' in table 'ReductionRiskSolutions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReductionRiskSolutions.RRS_CheckMethod_RefColumn) = value
            End Set
        End Property

        Public Property RRS_CircuitalSolutionTypeId() As Integer
            Get
                Try
                    Return CType(Me(Me.tableReductionRiskSolutions.RRS_CircuitalSolutionTypeIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RRS_CircuitalSolutionTypeId' in table 'ReductionRiskSolutions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReductionRiskSolutions.RRS_CircuitalSolutionTypeIdColumn) = value
            End Set
        End Property

        Public Property RRS_CircuitalSolutionClassificationId() As Integer
            Get
                Try
                    Return CType(Me(Me.tableReductionRiskSolutions.RRS_CircuitalSolutionClassificationIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RRS_CircuitalSolutionClassificationId' in table 'ReductionRiskSolutions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReductionRiskSolutions.RRS_CircuitalSolutionClassificationIdColumn) = value
            End Set
        End Property

        Public Property RRS_CircuitalSolutionTypeFullDescription() As String
            Get
                Try
                    Return CType(Me(Me.tableReductionRiskSolutions.RRS_CircuitalSolutionTypeFullDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RRS_CircuitalSolutionTypeFullDescription' in table 'ReductionRiskSolutions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReductionRiskSolutions.RRS_CircuitalSolutionTypeFullDescriptionColumn) = value
            End Set
        End Property

        Public Property RRS_HZ_IdRef() As String
            Get
                Try
                    Return CType(Me(Me.tableReductionRiskSolutions.RRS_HZ_IdRefColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RRS_HZ_IdRef' in table 'ReductionRiskSolutions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReductionRiskSolutions.RRS_HZ_IdRefColumn) = value
            End Set
        End Property

        Public Property RRS_ImageFileName() As String
            Get
                Try
                    Return CType(Me(Me.tableReductionRiskSolutions.RRS_ImageFileNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RRS_ImageFileName' in table 'ReductionRiskSolutions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReductionRiskSolutions.RRS_ImageFileNameColumn) = value
            End Set
        End Property

        Public Property RRS_Norms() As String
            Get
                Try
                    Return CType(Me(Me.tableReductionRiskSolutions.RRS_NormsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RRS_Norms' in table 'ReductionRiskSolutions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReductionRiskSolutions.RRS_NormsColumn) = value
            End Set
        End Property

        Public Property RRS_NotCompleted() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableReductionRiskSolutions.RRS_NotCompletedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RRS_NotCompleted' in table 'ReductionRiskSolutions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableReductionRiskSolutions.RRS_NotCompletedColumn) = value
            End Set
        End Property

        Public Property RRS_CircuitalSolution() As Boolean
            Get
                Return CType(Me(Me.tableReductionRiskSolutions.RRS_CircuitalSolutionColumn),Boolean)
            End Get
            Set
                Me(Me.tableReductionRiskSolutions.RRS_CircuitalSolutionColumn) = value
            End Set
        End Property

        Public Property RRS_Description() As String
            Get
                Return CType(Me(Me.tableReductionRiskSolutions.RRS_DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableReductionRiskSolutions.RRS_DescriptionColumn) = value
            End Set
        End Property

        Public Function IsRRS_CheckMethod_RefNull() As Boolean
            Return Me.IsNull(Me.tableReductionRiskSolutions.RRS_CheckMethod_RefColumn)
        End Function

        Public Function IsRRS_CircuitalSolutionTypeIdNull() As Boolean
            Return Me.IsNull(Me.tableReductionRiskSolutions.RRS_CircuitalSolutionTypeIdColumn)
        End Function

        Public Sub SetRRS_CircuitalSolutionTypeIdNull()
            Me(Me.tableReductionRiskSolutions.RRS_CircuitalSolutionTypeIdColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRRS_CircuitalSolutionClassificationIdNull() As Boolean
            Return Me.IsNull(Me.tableReductionRiskSolutions.RRS_CircuitalSolutionClassificationIdColumn)
        End Function

        Public Sub SetRRS_CircuitalSolutionClassificationIdNull()
            Me(Me.tableReductionRiskSolutions.RRS_CircuitalSolutionClassificationIdColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRRS_CircuitalSolutionTypeFullDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableReductionRiskSolutions.RRS_CircuitalSolutionTypeFullDescriptionColumn)
        End Function

        Public Function IsRRS_HZ_IdRefNull() As Boolean
            Return Me.IsNull(Me.tableReductionRiskSolutions.RRS_HZ_IdRefColumn)
        End Function

        Public Sub SetRRS_HZ_IdRefNull()
            Me(Me.tableReductionRiskSolutions.RRS_HZ_IdRefColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsRRS_ImageFileNameNull() As Boolean
            Return Me.IsNull(Me.tableReductionRiskSolutions.RRS_ImageFileNameColumn)
        End Function

        Public Function IsRRS_NormsNull() As Boolean
            Return Me.IsNull(Me.tableReductionRiskSolutions.RRS_NormsColumn)
        End Function

        Public Function IsRRS_NotCompletedNull() As Boolean
            Return Me.IsNull(Me.tableReductionRiskSolutions.RRS_NotCompletedColumn)
        End Function

        Public Function GetHZ_RRSRows() As HZ_RRSRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_ReductionRiskSolutions_HZ_RRS")),HZ_RRSRow())
        End Function

        Public Function GetRRS_ESRRows() As RRS_ESRRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_ReductionRiskSolutions_RRS_ESR")),RRS_ESRRow())
        End Function

        Public Function GetRRS_HSRows() As RRS_HSRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_ReductionRiskSolutions_RRS_HS")),RRS_HSRow())
        End Function

        Public Function GetRRS_SRRows() As RRS_SRRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_ReductionRiskSolutions_RRS_SR")),RRS_SRRow())
        End Function

    End Class

    Partial Public Class ComplementaryProtectiveMeasuresRow
        Inherits Global.System.Data.DataRow

        Private tableComplementaryProtectiveMeasures As ComplementaryProtectiveMeasuresDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableComplementaryProtectiveMeasures = CType(Me.Table,ComplementaryProtectiveMeasuresDataTable)
        End Sub

        Public Property CPM_Id() As Integer
            Get
                Return CType(Me(Me.tableComplementaryProtectiveMeasures.CPM_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableComplementaryProtectiveMeasures.CPM_IdColumn) = value
            End Set
        End Property

        Public Property CPM_CheckMethod_Ref() As String
            Get
                Try
                    Return CType(Me(Me.tableComplementaryProtectiveMeasures.CPM_CheckMethod_RefColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CPM_CheckMethod_Ref' in table 'ComplementaryProtectiveMeasures' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplementaryProtectiveMeasures.CPM_CheckMethod_RefColumn) = value
            End Set
        End Property

        Public Property CPM_CircuitalSolutionClassificationId() As Integer
            Get
                Try
                    Return CType(Me(Me.tableComplementaryProtectiveMeasures.CPM_CircuitalSolutionClassificationIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CPM_CircuitalSolutionClassificationId' in table 'ComplementaryProtectiveMeasures' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplementaryProtectiveMeasures.CPM_CircuitalSolutionClassificationIdColumn) = value
            End Set
        End Property

        Public Property CPM_CircuitalSolutionTypeId() As Integer
            Get
                Try
                    Return CType(Me(Me.tableComplementaryProtectiveMeasures.CPM_CircuitalSolutionTypeIdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CPM_CircuitalSolutionTypeId' in table 'ComplementaryProtectiveMeasures' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplementaryProtectiveMeasures.CPM_CircuitalSolutionTypeIdColumn) = value
            End Set
        End Property

        Public Property CPM_CircuitalSolution() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableComplementaryProtectiveMeasures.CPM_CircuitalSolutionColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CPM_CircuitalSolution' in table 'ComplementaryProtectiveMeasures' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplementaryProtectiveMeasures.CPM_CircuitalSolutionColumn) = value
            End Set
        End Property

        Public Property CPM_CircuitalSolutionTypeFullDescription() As String
            Get
                Try
                    Return CType(Me(Me.tableComplementaryProtectiveMeasures.CPM_CircuitalSolutionTypeFullDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CPM_CircuitalSolutionTypeFullDescription' in table 'ComplementaryProtectiveMeasures' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplementaryProtectiveMeasures.CPM_CircuitalSolutionTypeFullDescriptionColumn) = value
            End Set
        End Property

        Public Property CPM_Description() As String
            Get
                Return CType(Me(Me.tableComplementaryProtectiveMeasures.CPM_DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableComplementaryProtectiveMeasures.CPM_DescriptionColumn) = value
            End Set
        End Property

        Public Property CPM_HZ_IdRef() As String
            Get
                Try
                    Return CType(Me(Me.tableComplementaryProtectiveMeasures.CPM_HZ_IdRefColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CPM_HZ_IdRef' in table 'ComplementaryProtectiveMeasures' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplementaryProtectiveMeasures.CPM_HZ_IdRefColumn) = value
            End Set
        End Property

        Public Property CPM_ImageFileName() As String
            Get
                Try
                    Return CType(Me(Me.tableComplementaryProtectiveMeasures.CPM_ImageFileNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CPM_ImageFileName' in table 'ComplementaryProtectiveMeasures' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplementaryProtectiveMeasures.CPM_ImageFileNameColumn) = value
            End Set
        End Property

        Public Property CPM_Norms() As String
            Get
                Try
                    Return CType(Me(Me.tableComplementaryProtectiveMeasures.CPM_NormsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CPM_Norms' in table 'ComplementaryProtectiveMeasures' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplementaryProtectiveMeasures.CPM_NormsColumn) = value
            End Set
        End Property

        Public Property CPM_NotCompleted() As String
            Get
                Try
                    Return CType(Me(Me.tableComplementaryProtectiveMeasures.CPM_NotCompletedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CPM_NotCompleted' in table 'ComplementaryProtectiveMeasures' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableComplementaryProtectiveMeasures.CPM_NotCompletedColumn) = value
            End Set
        End Property

        Public Function IsCPM_CheckMethod_RefNull() As Boolean
            Return Me.IsNull(Me.tableComplementaryProtectiveMeasures.CPM_CheckMethod_RefColumn)
        End Function

        Public Function IsCPM_CircuitalSolutionClassificationIdNull() As Boolean
            Return Me.IsNull(Me.tableComplementaryProtectiveMeasures.CPM_CircuitalSolutionClassificationIdColumn)
        End Function

        Public Sub SetCPM_CircuitalSolutionClassificationIdNull()
            Me(Me.tableComplementaryProtectiveMeasures.CPM_CircuitalSolutionClassificationIdColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCPM_CircuitalSolutionTypeIdNull() As Boolean
            Return Me.IsNull(Me.tableComplementaryProtectiveMeasures.CPM_CircuitalSolutionTypeIdColumn)
        End Function

        Public Sub SetCPM_CircuitalSolutionTypeIdNull()
            Me(Me.tableComplementaryProtectiveMeasures.CPM_CircuitalSolutionTypeIdColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCPM_CircuitalSolutionNull() As Boolean
            Return Me.IsNull(Me.tableComplementaryProtectiveMeasures.CPM_CircuitalSolutionColumn)
        End Function

        Public Function IsCPM_CircuitalSolutionTypeFullDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableComplementaryProtectiveMeasures.CPM_CircuitalSolutionTypeFullDescriptionColumn)
        End Function

        Public Function IsCPM_HZ_IdRefNull() As Boolean
            Return Me.IsNull(Me.tableComplementaryProtectiveMeasures.CPM_HZ_IdRefColumn)
        End Function

        Public Sub SetCPM_HZ_IdRefNull()
            Me(Me.tableComplementaryProtectiveMeasures.CPM_HZ_IdRefColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsCPM_ImageFileNameNull() As Boolean
            Return Me.IsNull(Me.tableComplementaryProtectiveMeasures.CPM_ImageFileNameColumn)
        End Function

        Public Function IsCPM_NormsNull() As Boolean
            Return Me.IsNull(Me.tableComplementaryProtectiveMeasures.CPM_NormsColumn)
        End Function

        Public Function IsCPM_NotCompletedNull() As Boolean
            Return Me.IsNull(Me.tableComplementaryProtectiveMeasures.CPM_NotCompletedColumn)
        End Function

        Public Function GetCPM_ESRRows() As CPM_ESRRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_ComplementaryProtectiveMeasures_CPM_ESR")),CPM_ESRRow())
        End Function

        Public Function GetCPM_HSRows() As CPM_HSRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_ComplementaryProtectiveMeasures_CPM_HS")),CPM_HSRow())
        End Function

        Public Function GetCPM_SRRows() As CPM_SRRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_ComplementaryProtectiveMeasures_CPM_SR")),CPM_SRRow())
        End Function

        Public Function GetHZ_CPMRows() As HZ_CPMRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_ComplementaryProtectiveMeasures_HZ_CPM")),HZ_CPMRow())
        End Function

    End Class

    Partial Public Class ResidualRisksRow
        Inherits Global.System.Data.DataRow

        Private tableResidualRisks As ResidualRisksDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableResidualRisks = CType(Me.Table,ResidualRisksDataTable)
        End Sub

        Public Property RR_Id() As Integer
            Get
                Return CType(Me(Me.tableResidualRisks.RR_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableResidualRisks.RR_IdColumn) = value
            End Set
        End Property

        Public Property RR_HZ_IdRef() As Integer
            Get
                Try
                    Return CType(Me(Me.tableResidualRisks.RR_HZ_IdRefColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RR_HZ_IdRef' in table 'ResidualRisks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResidualRisks.RR_HZ_IdRefColumn) = value
            End Set
        End Property

        Public Property RR_OtherHPC() As String
            Get
                Try
                    Return CType(Me(Me.tableResidualRisks.RR_OtherHPCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RR_OtherHPC' in table 'ResidualRisks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResidualRisks.RR_OtherHPCColumn) = value
            End Set
        End Property

        Public Property RR_Warnings() As String
            Get
                Try
                    Return CType(Me(Me.tableResidualRisks.RR_WarningsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RR_Warnings' in table 'ResidualRisks' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableResidualRisks.RR_WarningsColumn) = value
            End Set
        End Property

        Public Property RR_Description() As String
            Get
                Return CType(Me(Me.tableResidualRisks.RR_DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableResidualRisks.RR_DescriptionColumn) = value
            End Set
        End Property

        Public Function IsRR_HZ_IdRefNull() As Boolean
            Return Me.IsNull(Me.tableResidualRisks.RR_HZ_IdRefColumn)
        End Function

        Public Function IsRR_OtherHPCNull() As Boolean
            Return Me.IsNull(Me.tableResidualRisks.RR_OtherHPCColumn)
        End Function

        Public Function IsRR_WarningsNull() As Boolean
            Return Me.IsNull(Me.tableResidualRisks.RR_WarningsColumn)
        End Function

        Public Function GetHPC_RRRows() As HPC_RRRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ResidualRisks_HPC_RR")),HPC_RRRow())
        End Function

    End Class

    Partial Public Class RiskEstimationMatrixRow
        Inherits Global.System.Data.DataRow

        Private tableRiskEstimationMatrix As RiskEstimationMatrixDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRiskEstimationMatrix = CType(Me.Table,RiskEstimationMatrixDataTable)
        End Sub

        Public Property REM_Id() As Integer
            Get
                Return CType(Me(Me.tableRiskEstimationMatrix.REM_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableRiskEstimationMatrix.REM_IdColumn) = value
            End Set
        End Property

        Public Property REM_SH_Ref() As Integer
            Get
                Return CType(Me(Me.tableRiskEstimationMatrix.REM_SH_RefColumn),Integer)
            End Get
            Set
                Me(Me.tableRiskEstimationMatrix.REM_SH_RefColumn) = value
            End Set
        End Property

        Public Property REM_XP_Ref() As Integer
            Get
                Return CType(Me(Me.tableRiskEstimationMatrix.REM_XP_RefColumn),Integer)
            End Get
            Set
                Me(Me.tableRiskEstimationMatrix.REM_XP_RefColumn) = value
            End Set
        End Property

        Public Property REM_OH_Ref() As Integer
            Get
                Return CType(Me(Me.tableRiskEstimationMatrix.REM_OH_RefColumn),Integer)
            End Get
            Set
                Me(Me.tableRiskEstimationMatrix.REM_OH_RefColumn) = value
            End Set
        End Property

        Public Property REM_AH_Ref() As Integer
            Get
                Return CType(Me(Me.tableRiskEstimationMatrix.REM_AH_RefColumn),Integer)
            End Get
            Set
                Me(Me.tableRiskEstimationMatrix.REM_AH_RefColumn) = value
            End Set
        End Property

        Public Property REM_Description() As String
            Get
                Return CType(Me(Me.tableRiskEstimationMatrix.REM_DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableRiskEstimationMatrix.REM_DescriptionColumn) = value
            End Set
        End Property

        Public Property REM_EstimationValue() As Double
            Get
                Return CType(Me(Me.tableRiskEstimationMatrix.REM_EstimationValueColumn),Double)
            End Get
            Set
                Me(Me.tableRiskEstimationMatrix.REM_EstimationValueColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class SaverityOfHarmRow
        Inherits Global.System.Data.DataRow

        Private tableSaverityOfHarm As SaverityOfHarmDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSaverityOfHarm = CType(Me.Table,SaverityOfHarmDataTable)
        End Sub

        Public Property SH_Value() As Double
            Get
                Return CType(Me(Me.tableSaverityOfHarm.SH_ValueColumn),Double)
            End Get
            Set
                Me(Me.tableSaverityOfHarm.SH_ValueColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class ExposureOfPersonRow
        Inherits Global.System.Data.DataRow

        Private tableExposureOfPerson As ExposureOfPersonDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableExposureOfPerson = CType(Me.Table,ExposureOfPersonDataTable)
        End Sub

        Public Property XP_Description() As String
            Get
                Return CType(Me(Me.tableExposureOfPerson.XP_DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableExposureOfPerson.XP_DescriptionColumn) = value
            End Set
        End Property

        Public Property XP_Value() As Double
            Get
                Return CType(Me(Me.tableExposureOfPerson.XP_ValueColumn),Double)
            End Get
            Set
                Me(Me.tableExposureOfPerson.XP_ValueColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class OccuranceOdHazardousEventRow
        Inherits Global.System.Data.DataRow

        Private tableOccuranceOdHazardousEvent As OccuranceOdHazardousEventDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableOccuranceOdHazardousEvent = CType(Me.Table,OccuranceOdHazardousEventDataTable)
        End Sub

        Public Property OH_Value() As Double
            Get
                Return CType(Me(Me.tableOccuranceOdHazardousEvent.OH_ValueColumn),Double)
            End Get
            Set
                Me(Me.tableOccuranceOdHazardousEvent.OH_ValueColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class PossibilityOfAvoidHarmRow
        Inherits Global.System.Data.DataRow

        Private tablePossibilityOfAvoidHarm As PossibilityOfAvoidHarmDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePossibilityOfAvoidHarm = CType(Me.Table,PossibilityOfAvoidHarmDataTable)
        End Sub

        Public Property AH_Value() As Double
            Get
                Return CType(Me(Me.tablePossibilityOfAvoidHarm.AH_ValueColumn),Double)
            End Get
            Set
                Me(Me.tablePossibilityOfAvoidHarm.AH_ValueColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class LP_TKRow
        Inherits Global.System.Data.DataRow

        Private tableLP_TK As LP_TKDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLP_TK = CType(Me.Table,LP_TKDataTable)
        End Sub

        Public Property LP_IdRef() As String
            Get
                Return CType(Me(Me.tableLP_TK.LP_IdRefColumn),String)
            End Get
            Set
                Me(Me.tableLP_TK.LP_IdRefColumn) = value
            End Set
        End Property

        Public Property TK_IdRef() As Integer
            Get
                Return CType(Me(Me.tableLP_TK.TK_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableLP_TK.TK_IdRefColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class EP_TKRow
        Inherits Global.System.Data.DataRow

        Private tableEP_TK As EP_TKDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEP_TK = CType(Me.Table,EP_TKDataTable)
        End Sub

        Public Property EP_IdRef() As String
            Get
                Return CType(Me(Me.tableEP_TK.EP_IdRefColumn),String)
            End Get
            Set
                Me(Me.tableEP_TK.EP_IdRefColumn) = value
            End Set
        End Property

        Public Property TK_IdRef() As Integer
            Get
                Return CType(Me(Me.tableEP_TK.TK_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableEP_TK.TK_IdRefColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class RRS_ESRRow
        Inherits Global.System.Data.DataRow

        Private tableRRS_ESR As RRS_ESRDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRRS_ESR = CType(Me.Table,RRS_ESRDataTable)
        End Sub

        Public Property RRS_IdRef() As Integer
            Get
                Return CType(Me(Me.tableRRS_ESR.RRS_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableRRS_ESR.RRS_IdRefColumn) = value
            End Set
        End Property

        Public Property ESR_IdRef() As Integer
            Get
                Return CType(Me(Me.tableRRS_ESR.ESR_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableRRS_ESR.ESR_IdRefColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class HPC_RRRow
        Inherits Global.System.Data.DataRow

        Private tableHPC_RR As HPC_RRDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHPC_RR = CType(Me.Table,HPC_RRDataTable)
        End Sub

        Public Property HPC_IdRef() As Integer
            Get
                Return CType(Me(Me.tableHPC_RR.HPC_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableHPC_RR.HPC_IdRefColumn) = value
            End Set
        End Property

        Public Property RR_IdRef() As Integer
            Get
                Return CType(Me(Me.tableHPC_RR.RR_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableHPC_RR.RR_IdRefColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class RRS_CheckMethodRow
        Inherits Global.System.Data.DataRow

        Private tableRRS_CheckMethod As RRS_CheckMethodDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRRS_CheckMethod = CType(Me.Table,RRS_CheckMethodDataTable)
        End Sub

        Public Property RRS_CK_Description() As String
            Get
                Return CType(Me(Me.tableRRS_CheckMethod.RRS_CK_DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableRRS_CheckMethod.RRS_CK_DescriptionColumn) = value
            End Set
        End Property

        Public Function GetReductionRiskSolutionsRows() As ReductionRiskSolutionsRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ReductionRiskSolutions_RRS_CheckMethod")),ReductionRiskSolutionsRow())
        End Function

    End Class

    Partial Public Class CPM_ESRRow
        Inherits Global.System.Data.DataRow

        Private tableCPM_ESR As CPM_ESRDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCPM_ESR = CType(Me.Table,CPM_ESRDataTable)
        End Sub

        Public Property CPM_IdRef() As Integer
            Get
                Return CType(Me(Me.tableCPM_ESR.CPM_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableCPM_ESR.CPM_IdRefColumn) = value
            End Set
        End Property

        Public Property ESR_IdRef() As Integer
            Get
                Return CType(Me(Me.tableCPM_ESR.ESR_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableCPM_ESR.ESR_IdRefColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class CircuitalSolutionTypesRow
        Inherits Global.System.Data.DataRow

        Private tableCircuitalSolutionTypes As CircuitalSolutionTypesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCircuitalSolutionTypes = CType(Me.Table,CircuitalSolutionTypesDataTable)
        End Sub

        Public Property CST_Id() As Integer
            Get
                Return CType(Me(Me.tableCircuitalSolutionTypes.CST_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableCircuitalSolutionTypes.CST_IdColumn) = value
            End Set
        End Property

        Public Property CST_FullDescription() As String
            Get
                Return CType(Me(Me.tableCircuitalSolutionTypes.CST_FullDescriptionColumn),String)
            End Get
            Set
                Me(Me.tableCircuitalSolutionTypes.CST_FullDescriptionColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class CircuitalSolutionClassificationsRow
        Inherits Global.System.Data.DataRow

        Private tableCircuitalSolutionClassifications As CircuitalSolutionClassificationsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCircuitalSolutionClassifications = CType(Me.Table,CircuitalSolutionClassificationsDataTable)
        End Sub

        Public Property CSC_Description() As String
            Get
                Return CType(Me(Me.tableCircuitalSolutionClassifications.CSC_DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableCircuitalSolutionClassifications.CSC_DescriptionColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class CPM_CheckMethodRow
        Inherits Global.System.Data.DataRow

        Private tableCPM_CheckMethod As CPM_CheckMethodDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCPM_CheckMethod = CType(Me.Table,CPM_CheckMethodDataTable)
        End Sub

        Public Property CPM_CK_Description() As String
            Get
                Return CType(Me(Me.tableCPM_CheckMethod.CPM_CK_DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableCPM_CheckMethod.CPM_CK_DescriptionColumn) = value
            End Set
        End Property

        Public Function GetComplementaryProtectiveMeasuresRows() As ComplementaryProtectiveMeasuresRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("ComplementaryProtectiveMeasures_CPM_CheckMethod")),ComplementaryProtectiveMeasuresRow())
        End Function

    End Class

    Partial Public Class HO_ESRRow
        Inherits Global.System.Data.DataRow

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
        End Sub

    End Class

    Partial Public Class DZ_HZRow
        Inherits Global.System.Data.DataRow

        Private tableDZ_HZ As DZ_HZDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDZ_HZ = CType(Me.Table,DZ_HZDataTable)
        End Sub

        Public Property DZ_IdRef() As Integer
            Get
                Return CType(Me(Me.tableDZ_HZ.DZ_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableDZ_HZ.DZ_IdRefColumn) = value
            End Set
        End Property

        Public Property HZ_IdRef() As Integer
            Get
                Return CType(Me(Me.tableDZ_HZ.HZ_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableDZ_HZ.HZ_IdRefColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class LP_HZRow
        Inherits Global.System.Data.DataRow

        Private tableLP_HZ As LP_HZDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableLP_HZ = CType(Me.Table,LP_HZDataTable)
        End Sub

        Public Property HZ_IdRef() As Integer
            Get
                Return CType(Me(Me.tableLP_HZ.HZ_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableLP_HZ.HZ_IdRefColumn) = value
            End Set
        End Property

        Public Property LP_IdRef() As String
            Get
                Return CType(Me(Me.tableLP_HZ.LP_IdRefColumn),String)
            End Get
            Set
                Me(Me.tableLP_HZ.LP_IdRefColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class EP_HZRow
        Inherits Global.System.Data.DataRow

        Private tableEP_HZ As EP_HZDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableEP_HZ = CType(Me.Table,EP_HZDataTable)
        End Sub

        Public Property EP_IdRef() As String
            Get
                Return CType(Me(Me.tableEP_HZ.EP_IdRefColumn),String)
            End Get
            Set
                Me(Me.tableEP_HZ.EP_IdRefColumn) = value
            End Set
        End Property

        Public Property HZ_IdRef() As Integer
            Get
                Return CType(Me(Me.tableEP_HZ.HZ_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableEP_HZ.HZ_IdRefColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class TK_HZRow
        Inherits Global.System.Data.DataRow

        Private tableTK_HZ As TK_HZDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableTK_HZ = CType(Me.Table,TK_HZDataTable)
        End Sub

        Public Property HZ_IdRef() As Integer
            Get
                Return CType(Me(Me.tableTK_HZ.HZ_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableTK_HZ.HZ_IdRefColumn) = value
            End Set
        End Property

        Public Property TK_IdRef() As Integer
            Get
                Return CType(Me(Me.tableTK_HZ.TK_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableTK_HZ.TK_IdRefColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class DocumentOptionsRow
        Inherits Global.System.Data.DataRow

        Private tableDocumentOptions As DocumentOptionsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDocumentOptions = CType(Me.Table,DocumentOptionsDataTable)
        End Sub

        Public Property OPT_Name() As String
            Get
                Return CType(Me(Me.tableDocumentOptions.OPT_NameColumn),String)
            End Get
            Set
                Me(Me.tableDocumentOptions.OPT_NameColumn) = value
            End Set
        End Property

        Public Property OPT_Value() As String
            Get
                Return CType(Me(Me.tableDocumentOptions.OPT_ValueColumn),String)
            End Get
            Set
                Me(Me.tableDocumentOptions.OPT_ValueColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class DocVerOptionsRow
        Inherits Global.System.Data.DataRow

        Private tableDocVerOptions As DocVerOptionsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDocVerOptions = CType(Me.Table,DocVerOptionsDataTable)
        End Sub

        Public Property DVO_Name() As String
            Get
                Return CType(Me(Me.tableDocVerOptions.DVO_NameColumn),String)
            End Get
            Set
                Me(Me.tableDocVerOptions.DVO_NameColumn) = value
            End Set
        End Property

        Public Property DVO_Value() As String
            Get
                Return CType(Me(Me.tableDocVerOptions.DVO_ValueColumn),String)
            End Get
            Set
                Me(Me.tableDocVerOptions.DVO_ValueColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class SafetyProceduresRow
        Inherits Global.System.Data.DataRow

        Private tableSafetyProcedures As SafetyProceduresDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSafetyProcedures = CType(Me.Table,SafetyProceduresDataTable)
        End Sub

        Public Property SP_Id() As Integer
            Get
                Return CType(Me(Me.tableSafetyProcedures.SP_IdColumn),Integer)
            End Get
            Set
                Me(Me.tableSafetyProcedures.SP_IdColumn) = value
            End Set
        End Property

        Public Property SP_HZ_IdRef() As Integer
            Get
                Return CType(Me(Me.tableSafetyProcedures.SP_HZ_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableSafetyProcedures.SP_HZ_IdRefColumn) = value
            End Set
        End Property

        Public Property SP_ExtDescription() As String
            Get
                Return CType(Me(Me.tableSafetyProcedures.SP_ExtDescriptionColumn),String)
            End Get
            Set
                Me(Me.tableSafetyProcedures.SP_ExtDescriptionColumn) = value
            End Set
        End Property

        Public Property SP_Title() As String
            Get
                Return CType(Me(Me.tableSafetyProcedures.SP_TitleColumn),String)
            End Get
            Set
                Me(Me.tableSafetyProcedures.SP_TitleColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class PersonalProtectiveEquipementRow
        Inherits Global.System.Data.DataRow

        Private tablePersonalProtectiveEquipement As PersonalProtectiveEquipementDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablePersonalProtectiveEquipement = CType(Me.Table,PersonalProtectiveEquipementDataTable)
        End Sub

        Public Property PPE_Id() As Integer
            Get
                Return CType(Me(Me.tablePersonalProtectiveEquipement.PPE_IdColumn),Integer)
            End Get
            Set
                Me(Me.tablePersonalProtectiveEquipement.PPE_IdColumn) = value
            End Set
        End Property

        Public Property PPE_ExtDescription() As String
            Get
                Return CType(Me(Me.tablePersonalProtectiveEquipement.PPE_ExtDescriptionColumn),String)
            End Get
            Set
                Me(Me.tablePersonalProtectiveEquipement.PPE_ExtDescriptionColumn) = value
            End Set
        End Property

        Public Property PPE_Title() As String
            Get
                Return CType(Me(Me.tablePersonalProtectiveEquipement.PPE_TitleColumn),String)
            End Get
            Set
                Me(Me.tablePersonalProtectiveEquipement.PPE_TitleColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class HZ_PPERow
        Inherits Global.System.Data.DataRow

        Private tableHZ_PPE As HZ_PPEDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHZ_PPE = CType(Me.Table,HZ_PPEDataTable)
        End Sub

        Public Property HZ_IdRef() As Integer
            Get
                Return CType(Me(Me.tableHZ_PPE.HZ_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableHZ_PPE.HZ_IdRefColumn) = value
            End Set
        End Property

        Public Property PPE_IdRef() As Integer
            Get
                Return CType(Me(Me.tableHZ_PPE.PPE_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableHZ_PPE.PPE_IdRefColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class HZ_CPMRow
        Inherits Global.System.Data.DataRow

        Private tableHZ_CPM As HZ_CPMDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHZ_CPM = CType(Me.Table,HZ_CPMDataTable)
        End Sub

        Public Property HZ_IdRef() As Integer
            Get
                Return CType(Me(Me.tableHZ_CPM.HZ_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableHZ_CPM.HZ_IdRefColumn) = value
            End Set
        End Property

        Public Property CPM_IdRef() As Integer
            Get
                Return CType(Me(Me.tableHZ_CPM.CPM_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableHZ_CPM.CPM_IdRefColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class HarmonizedStandardsRow
        Inherits Global.System.Data.DataRow

        Private tableHarmonizedStandards As HarmonizedStandardsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHarmonizedStandards = CType(Me.Table,HarmonizedStandardsDataTable)
        End Sub

        Public Property HSId() As String
            Get
                Return CType(Me(Me.tableHarmonizedStandards.HSIdColumn),String)
            End Get
            Set
                Me(Me.tableHarmonizedStandards.HSIdColumn) = value
            End Set
        End Property

        Public Property HSEndValidityDateTime() As Date
            Get
                Return CType(Me(Me.tableHarmonizedStandards.HSEndValidityDateTimeColumn),Date)
            End Get
            Set
                Me(Me.tableHarmonizedStandards.HSEndValidityDateTimeColumn) = value
            End Set
        End Property

        Public Property HSEso() As String
            Get
                Return CType(Me(Me.tableHarmonizedStandards.HSEsoColumn),String)
            End Get
            Set
                Me(Me.tableHarmonizedStandards.HSEsoColumn) = value
            End Set
        End Property

        Public Property HSTitle() As String
            Get
                Return CType(Me(Me.tableHarmonizedStandards.HSTitleColumn),String)
            End Get
            Set
                Me(Me.tableHarmonizedStandards.HSTitleColumn) = value
            End Set
        End Property

        Public Function IsHSEndValidityDateTimeNull() As Boolean
            Return Me.IsNull(Me.tableHarmonizedStandards.HSEndValidityDateTimeColumn)
        End Function

        Public Function GetCPM_HSRows() As CPM_HSRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_HarmonizedStandards_CPM_HS")),CPM_HSRow())
        End Function

        Public Function GetRRS_HSRows() As RRS_HSRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_HarmonizedStandards_RRS_HS")),RRS_HSRow())
        End Function

    End Class

    Partial Public Class RRS_HSRow
        Inherits Global.System.Data.DataRow

        Private tableRRS_HS As RRS_HSDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRRS_HS = CType(Me.Table,RRS_HSDataTable)
        End Sub

        Public Property HS_IdRef() As String
            Get
                Return CType(Me(Me.tableRRS_HS.HS_IdRefColumn),String)
            End Get
            Set
                Me(Me.tableRRS_HS.HS_IdRefColumn) = value
            End Set
        End Property

        Public Property RRS_IdRef() As Integer
            Get
                Return CType(Me(Me.tableRRS_HS.RRS_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableRRS_HS.RRS_IdRefColumn) = value
            End Set
        End Property

        Public Property HS_Paragraph() As String
            Get
                Try
                    Return CType(Me(Me.tableRRS_HS.HS_ParagraphColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HS_Paragraph' in table 'RRS_HS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableRRS_HS.HS_ParagraphColumn) = value
            End Set
        End Property

        Public Function IsHS_ParagraphNull() As Boolean
            Return Me.IsNull(Me.tableRRS_HS.HS_ParagraphColumn)
        End Function

    End Class

    Partial Public Class CPM_HSRow
        Inherits Global.System.Data.DataRow

        Private tableCPM_HS As CPM_HSDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCPM_HS = CType(Me.Table,CPM_HSDataTable)
        End Sub

        Public Property HS_IdRef() As String
            Get
                Return CType(Me(Me.tableCPM_HS.HS_IdRefColumn),String)
            End Get
            Set
                Me(Me.tableCPM_HS.HS_IdRefColumn) = value
            End Set
        End Property

        Public Property CPM_IdRef() As Integer
            Get
                Return CType(Me(Me.tableCPM_HS.CPM_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableCPM_HS.CPM_IdRefColumn) = value
            End Set
        End Property

        Public Property HS_Paragraph() As String
            Get
                Try
                    Return CType(Me(Me.tableCPM_HS.HS_ParagraphColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HS_Paragraph' in table 'CPM_HS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableCPM_HS.HS_ParagraphColumn) = value
            End Set
        End Property

        Public Function IsHS_ParagraphNull() As Boolean
            Return Me.IsNull(Me.tableCPM_HS.HS_ParagraphColumn)
        End Function

    End Class

    Partial Public Class HZ_RRSRow
        Inherits Global.System.Data.DataRow

        Private tableHZ_RRS As HZ_RRSDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHZ_RRS = CType(Me.Table,HZ_RRSDataTable)
        End Sub

        Public Property HZ_IdRef() As Integer
            Get
                Return CType(Me(Me.tableHZ_RRS.HZ_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableHZ_RRS.HZ_IdRefColumn) = value
            End Set
        End Property

        Public Property RRS_IdRef() As Integer
            Get
                Return CType(Me(Me.tableHZ_RRS.RRS_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableHZ_RRS.RRS_IdRefColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class HS_CustomRow
        Inherits Global.System.Data.DataRow

        Private tableHS_Custom As HS_CustomDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHS_Custom = CType(Me.Table,HS_CustomDataTable)
        End Sub

        Public Property HSId() As String
            Get
                Return CType(Me(Me.tableHS_Custom.HSIdColumn),String)
            End Get
            Set
                Me(Me.tableHS_Custom.HSIdColumn) = value
            End Set
        End Property

        Public Property HSShowInCE() As Boolean
            Get
                Return CType(Me(Me.tableHS_Custom.HSShowInCEColumn),Boolean)
            End Get
            Set
                Me(Me.tableHS_Custom.HSShowInCEColumn) = value
            End Set
        End Property

        Public Property HSTitle() As String
            Get
                Return CType(Me(Me.tableHS_Custom.HSTitleColumn),String)
            End Get
            Set
                Me(Me.tableHS_Custom.HSTitleColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class HS_FavoritesRow
        Inherits Global.System.Data.DataRow

        Private tableHS_Favorites As HS_FavoritesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHS_Favorites = CType(Me.Table,HS_FavoritesDataTable)
        End Sub

        Public Property HSId() As String
            Get
                Return CType(Me(Me.tableHS_Favorites.HSIdColumn),String)
            End Get
            Set
                Me(Me.tableHS_Favorites.HSIdColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class ESR_StatusRow
        Inherits Global.System.Data.DataRow

        Private tableESR_Status As ESR_StatusDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableESR_Status = CType(Me.Table,ESR_StatusDataTable)
        End Sub

        Public Property ESRIdRef() As Integer
            Get
                Return CType(Me(Me.tableESR_Status.ESRIdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableESR_Status.ESRIdRefColumn) = value
            End Set
        End Property

        Public Property ESRComment() As String
            Get
                Try
                    Return CType(Me(Me.tableESR_Status.ESRCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ESRComment' in table 'ESR_Status' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableESR_Status.ESRCommentColumn) = value
            End Set
        End Property

        Public Property ESRStatusForced() As Boolean
            Get
                Return CType(Me(Me.tableESR_Status.ESRStatusForcedColumn),Boolean)
            End Get
            Set
                Me(Me.tableESR_Status.ESRStatusForcedColumn) = value
            End Set
        End Property

        Public Property ESRStatusId() As Integer
            Get
                Return CType(Me(Me.tableESR_Status.ESRStatusIdColumn),Integer)
            End Get
            Set
                Me(Me.tableESR_Status.ESRStatusIdColumn) = value
            End Set
        End Property

        Public Property ESRVisible() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableESR_Status.ESRVisibleColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ESRVisible' in table 'ESR_Status' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableESR_Status.ESRVisibleColumn) = value
            End Set
        End Property

        Public Function IsESRCommentNull() As Boolean
            Return Me.IsNull(Me.tableESR_Status.ESRCommentColumn)
        End Function

        Public Function IsESRVisibleNull() As Boolean
            Return Me.IsNull(Me.tableESR_Status.ESRVisibleColumn)
        End Function

    End Class

    Partial Public Class CE_DirectivesRow
        Inherits Global.System.Data.DataRow

        Private tableCE_Directives As CE_DirectivesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCE_Directives = CType(Me.Table,CE_DirectivesDataTable)
        End Sub

        Public Property DIR_Id() As String
            Get
                Return CType(Me(Me.tableCE_Directives.DIR_IdColumn),String)
            End Get
            Set
                Me(Me.tableCE_Directives.DIR_IdColumn) = value
            End Set
        End Property

        Public Property DIR_Description() As String
            Get
                Return CType(Me(Me.tableCE_Directives.DIR_DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableCE_Directives.DIR_DescriptionColumn) = value
            End Set
        End Property

        Public Property DIR_Name() As String
            Get
                Return CType(Me(Me.tableCE_Directives.DIR_NameColumn),String)
            End Get
            Set
                Me(Me.tableCE_Directives.DIR_NameColumn) = value
            End Set
        End Property

        Public Property DIR_Removable() As String
            Get
                Return CType(Me(Me.tableCE_Directives.DIR_RemovableColumn),String)
            End Get
            Set
                Me(Me.tableCE_Directives.DIR_RemovableColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class HS_NormsRow
        Inherits Global.System.Data.DataRow

        Private tableHS_Norms As HS_NormsDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHS_Norms = CType(Me.Table,HS_NormsDataTable)
        End Sub

        Public Property STD_UID() As String
            Get
                Return CType(Me(Me.tableHS_Norms.STD_UIDColumn),String)
            End Get
            Set
                Me(Me.tableHS_Norms.STD_UIDColumn) = value
            End Set
        End Property

        Public Property HSEso() As String
            Get
                Try
                    Return CType(Me(Me.tableHS_Norms.HSEsoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HSEso' in table 'HS_Norms' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHS_Norms.HSEsoColumn) = value
            End Set
        End Property

        Public Property HSIdRef() As String
            Get
                Return CType(Me(Me.tableHS_Norms.HSIdRefColumn),String)
            End Get
            Set
                Me(Me.tableHS_Norms.HSIdRefColumn) = value
            End Set
        End Property

        Public Property HSTitle() As String
            Get
                Try
                    Return CType(Me(Me.tableHS_Norms.HSTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HSTitle' in table 'HS_Norms' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHS_Norms.HSTitleColumn) = value
            End Set
        End Property

        Public Property STD_LicIDS() As String
            Get
                Try
                    Return CType(Me(Me.tableHS_Norms.STD_LicIDSColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STD_LicIDS' in table 'HS_Norms' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHS_Norms.STD_LicIDSColumn) = value
            End Set
        End Property

        Public Property STD_Lang() As String
            Get
                Return CType(Me(Me.tableHS_Norms.STD_LangColumn),String)
            End Get
            Set
                Me(Me.tableHS_Norms.STD_LangColumn) = value
            End Set
        End Property

        Public Property STD_Name() As String
            Get
                Return CType(Me(Me.tableHS_Norms.STD_NameColumn),String)
            End Get
            Set
                Me(Me.tableHS_Norms.STD_NameColumn) = value
            End Set
        End Property

        Public Function IsHSEsoNull() As Boolean
            Return Me.IsNull(Me.tableHS_Norms.HSEsoColumn)
        End Function

        Public Function IsHSTitleNull() As Boolean
            Return Me.IsNull(Me.tableHS_Norms.HSTitleColumn)
        End Function

        Public Function IsSTD_LicIDSNull() As Boolean
            Return Me.IsNull(Me.tableHS_Norms.STD_LicIDSColumn)
        End Function

        Public Sub SetSTD_LicIDSNull()
            Me(Me.tableHS_Norms.STD_LicIDSColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function GetHS_CheckTypesRows() As HS_CheckTypesRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_HS_Norms_HS_CheckMetods")),HS_CheckTypesRow())
        End Function

        Public Function GetSR_ListRows() As SR_ListRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Standards_SR_List")),SR_ListRow())
        End Function

    End Class

    Partial Public Class SR_ListRow
        Inherits Global.System.Data.DataRow

        Private tableSR_List As SR_ListDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSR_List = CType(Me.Table,SR_ListDataTable)
        End Sub

        Public Property SR_UID() As String
            Get
                Return CType(Me(Me.tableSR_List.SR_UIDColumn),String)
            End Get
            Set
                Me(Me.tableSR_List.SR_UIDColumn) = value
            End Set
        End Property

        Public Property SR_STDUidRef() As String
            Get
                Return CType(Me(Me.tableSR_List.SR_STDUidRefColumn),String)
            End Get
            Set
                Me(Me.tableSR_List.SR_STDUidRefColumn) = value
            End Set
        End Property

        Public Property SR_Parent() As String
            Get
                Try
                    Return CType(Me(Me.tableSR_List.SR_ParentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SR_Parent' in table 'SR_List' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSR_List.SR_ParentColumn) = value
            End Set
        End Property

        Public Property SR_Type() As String
            Get
                Try
                    Return CType(Me(Me.tableSR_List.SR_TypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SR_Type' in table 'SR_List' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSR_List.SR_TypeColumn) = value
            End Set
        End Property

        Public Property SR_Content() As String
            Get
                Return CType(Me(Me.tableSR_List.SR_ContentColumn),String)
            End Get
            Set
                Me(Me.tableSR_List.SR_ContentColumn) = value
            End Set
        End Property

        Public Property SR_Number() As String
            Get
                Return CType(Me(Me.tableSR_List.SR_NumberColumn),String)
            End Get
            Set
                Me(Me.tableSR_List.SR_NumberColumn) = value
            End Set
        End Property

        Public Property SR_Title() As String
            Get
                Return CType(Me(Me.tableSR_List.SR_TitleColumn),String)
            End Get
            Set
                Me(Me.tableSR_List.SR_TitleColumn) = value
            End Set
        End Property

        Public Function IsSR_ParentNull() As Boolean
            Return Me.IsNull(Me.tableSR_List.SR_ParentColumn)
        End Function

        Public Sub SetSR_ParentNull()
            Me(Me.tableSR_List.SR_ParentColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function IsSR_TypeNull() As Boolean
            Return Me.IsNull(Me.tableSR_List.SR_TypeColumn)
        End Function

        Public Sub SetSR_TypeNull()
            Me(Me.tableSR_List.SR_TypeColumn) = Global.System.Convert.DBNull
        End Sub

        Public Function GetCPM_SRRows() As CPM_SRRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_SR_List_CPM_SR")),CPM_SRRow())
        End Function

        Public Function GetRRS_SRRows() As RRS_SRRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_SR_List_RRS_SR")),RRS_SRRow())
        End Function

        Public Function GetSRL_HSCKRows() As SRL_HSCKRow()
            Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_SR_List_SRL_HSCK")),SRL_HSCKRow())
        End Function

    End Class

    Partial Public Class SR_StatusRow
        Inherits Global.System.Data.DataRow

        Private tableSR_Status As SR_StatusDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSR_Status = CType(Me.Table,SR_StatusDataTable)
        End Sub

        Public Property SRUidRef() As String
            Get
                Return CType(Me(Me.tableSR_Status.SRUidRefColumn),String)
            End Get
            Set
                Me(Me.tableSR_Status.SRUidRefColumn) = value
            End Set
        End Property

        Public Property SRComment() As String
            Get
                Try
                    Return CType(Me(Me.tableSR_Status.SRCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SRComment' in table 'SR_Status' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSR_Status.SRCommentColumn) = value
            End Set
        End Property

        Public Property SRVisible() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableSR_Status.SRVisibleColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SRVisible' in table 'SR_Status' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSR_Status.SRVisibleColumn) = value
            End Set
        End Property

        Public Property SRStatusForced() As Boolean
            Get
                Return CType(Me(Me.tableSR_Status.SRStatusForcedColumn),Boolean)
            End Get
            Set
                Me(Me.tableSR_Status.SRStatusForcedColumn) = value
            End Set
        End Property

        Public Property SRStatusId() As Integer
            Get
                Return CType(Me(Me.tableSR_Status.SRStatusIdColumn),Integer)
            End Get
            Set
                Me(Me.tableSR_Status.SRStatusIdColumn) = value
            End Set
        End Property

        Public Function IsSRCommentNull() As Boolean
            Return Me.IsNull(Me.tableSR_Status.SRCommentColumn)
        End Function

        Public Function IsSRVisibleNull() As Boolean
            Return Me.IsNull(Me.tableSR_Status.SRVisibleColumn)
        End Function

    End Class

    Partial Public Class CE_DirectiveStatusRow
        Inherits Global.System.Data.DataRow

        Private tableCE_DirectiveStatus As CE_DirectiveStatusDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCE_DirectiveStatus = CType(Me.Table,CE_DirectiveStatusDataTable)
        End Sub

        Public Property DIRParts() As String
            Get
                Return CType(Me(Me.tableCE_DirectiveStatus.DIRPartsColumn),String)
            End Get
            Set
                Me(Me.tableCE_DirectiveStatus.DIRPartsColumn) = value
            End Set
        End Property

        Public Property DIRVisible() As Boolean
            Get
                Return CType(Me(Me.tableCE_DirectiveStatus.DIRVisibleColumn),Boolean)
            End Get
            Set
                Me(Me.tableCE_DirectiveStatus.DIRVisibleColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class HS_Norms_StatusRow
        Inherits Global.System.Data.DataRow

        Private tableHS_Norms_Status As HS_Norms_StatusDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHS_Norms_Status = CType(Me.Table,HS_Norms_StatusDataTable)
        End Sub

        Public Property STDUidRef() As String
            Get
                Return CType(Me(Me.tableHS_Norms_Status.STDUidRefColumn),String)
            End Get
            Set
                Me(Me.tableHS_Norms_Status.STDUidRefColumn) = value
            End Set
        End Property

        Public Property STDParts() As String
            Get
                Try
                    Return CType(Me(Me.tableHS_Norms_Status.STDPartsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'STDParts' in table 'HS_Norms_Status' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHS_Norms_Status.STDPartsColumn) = value
            End Set
        End Property

        Public Function IsSTDPartsNull() As Boolean
            Return Me.IsNull(Me.tableHS_Norms_Status.STDPartsColumn)
        End Function

    End Class

    Partial Public Class HS_CheckTypesRow
        Inherits Global.System.Data.DataRow

        Private tableHS_CheckTypes As HS_CheckTypesDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHS_CheckTypes = CType(Me.Table,HS_CheckTypesDataTable)
        End Sub

        Public Property HSCK_UID() As String
            Get
                Return CType(Me(Me.tableHS_CheckTypes.HSCK_UIDColumn),String)
            End Get
            Set
                Me(Me.tableHS_CheckTypes.HSCK_UIDColumn) = value
            End Set
        End Property

        Public Property HSCK_STDUidRef() As String
            Get
                Return CType(Me(Me.tableHS_CheckTypes.HSCK_STDUidRefColumn),String)
            End Get
            Set
                Me(Me.tableHS_CheckTypes.HSCK_STDUidRefColumn) = value
            End Set
        End Property

        Public Property HSCK_Description() As String
            Get
                Return CType(Me(Me.tableHS_CheckTypes.HSCK_DescriptionColumn),String)
            End Get
            Set
                Me(Me.tableHS_CheckTypes.HSCK_DescriptionColumn) = value
            End Set
        End Property

        Public Property HSCK_Title() As String
            Get
                Return CType(Me(Me.tableHS_CheckTypes.HSCK_TitleColumn),String)
            End Get
            Set
                Me(Me.tableHS_CheckTypes.HSCK_TitleColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class SRL_HSCKRow
        Inherits Global.System.Data.DataRow

        Private tableSRL_HSCK As SRL_HSCKDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableSRL_HSCK = CType(Me.Table,SRL_HSCKDataTable)
        End Sub

        Public Property HSCK_UidRef() As String
            Get
                Return CType(Me(Me.tableSRL_HSCK.HSCK_UidRefColumn),String)
            End Get
            Set
                Me(Me.tableSRL_HSCK.HSCK_UidRefColumn) = value
            End Set
        End Property

        Public Property SD_UidRef() As String
            Get
                Return CType(Me(Me.tableSRL_HSCK.SD_UidRefColumn),String)
            End Get
            Set
                Me(Me.tableSRL_HSCK.SD_UidRefColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class CPM_SRRow
        Inherits Global.System.Data.DataRow

        Private tableCPM_SR As CPM_SRDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableCPM_SR = CType(Me.Table,CPM_SRDataTable)
        End Sub

        Public Property SR_UidRef() As String
            Get
                Return CType(Me(Me.tableCPM_SR.SR_UidRefColumn),String)
            End Get
            Set
                Me(Me.tableCPM_SR.SR_UidRefColumn) = value
            End Set
        End Property

        Public Property CPM_IdRef() As Integer
            Get
                Return CType(Me(Me.tableCPM_SR.CPM_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableCPM_SR.CPM_IdRefColumn) = value
            End Set
        End Property

    End Class

    Partial Public Class RRS_SRRow
        Inherits Global.System.Data.DataRow

        Private tableRRS_SR As RRS_SRDataTable

        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableRRS_SR = CType(Me.Table,RRS_SRDataTable)
        End Sub

        Public Property SR_UidRef() As String
            Get
                Return CType(Me(Me.tableRRS_SR.SR_UidRefColumn),String)
            End Get
            Set
                Me(Me.tableRRS_SR.SR_UidRefColumn) = value
            End Set
        End Property

        Public Property RRS_IdRef() As Integer
            Get
                Return CType(Me(Me.tableRRS_SR.RRS_IdRefColumn),Integer)
            End Get
            Set
                Me(Me.tableRRS_SR.RRS_IdRefColumn) = value
            End Set
        End Property

    End Class

End Class
