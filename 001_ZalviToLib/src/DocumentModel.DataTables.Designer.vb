Partial Public Class DocumentModel
    Inherits Global.System.Data.DataSet

    Partial Public Class HazardsTypesDataTable
        Inherits Global.System.Data.TypedTableBase(Of HazardsTypesRow)

        Private columnHT_Id As Global.System.Data.DataColumn

        Private columnHT_Description As Global.System.Data.DataColumn

        Private columnHT_NotPresent As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "HazardsTypes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property HT_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHT_Id
            End Get
        End Property

        Public ReadOnly Property HT_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHT_Description
            End Get
        End Property

        Public ReadOnly Property HT_NotPresentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHT_NotPresent
            End Get
        End Property

        Public Function FindByHT_Id(ByVal HT_Id As Integer) As HazardsTypesRow
            Return CType(Me.Rows.Find(New Object() {HT_Id}),HazardsTypesRow)
        End Function

        Friend Sub InitVars()
            Me.columnHT_Id = MyBase.Columns("HT_Id")
            Me.columnHT_Description = MyBase.Columns("HT_Description")
            Me.columnHT_NotPresent = MyBase.Columns("HT_NotPresent")
        End Sub

        Private Sub InitClass()
            Me.columnHT_Id = New Global.System.Data.DataColumn("HT_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHT_Id)
            Me.columnHT_Description = New Global.System.Data.DataColumn("HT_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHT_Description)
            Me.columnHT_NotPresent = New Global.System.Data.DataColumn("HT_NotPresent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHT_NotPresent)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnHT_Id}, true))
            Me.columnHT_Id.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HazardsTypesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HazardsTypesRow)
        End Function

        Public Sub RemoveHazardsTypesRow(ByVal row As HazardsTypesRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class HazardsPotentialConsequencesDataTable
        Inherits Global.System.Data.TypedTableBase(Of HazardsPotentialConsequencesRow)

        Private columnHPC_Id As Global.System.Data.DataColumn

        Private columnHPC_HT_IdRef As Global.System.Data.DataColumn

        Private columnHPC_Description As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "HazardsPotentialConsequences"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property HPC_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHPC_Id
            End Get
        End Property

        Public ReadOnly Property HPC_HT_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHPC_HT_IdRef
            End Get
        End Property

        Public ReadOnly Property HPC_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHPC_Description
            End Get
        End Property

        Public Function FindByHPC_Id(ByVal HPC_Id As Integer) As HazardsPotentialConsequencesRow
            Return CType(Me.Rows.Find(New Object() {HPC_Id}),HazardsPotentialConsequencesRow)
        End Function

        Friend Sub InitVars()
            Me.columnHPC_Id = MyBase.Columns("HPC_Id")
            Me.columnHPC_HT_IdRef = MyBase.Columns("HPC_HT_IdRef")
            Me.columnHPC_Description = MyBase.Columns("HPC_Description")
        End Sub

        Private Sub InitClass()
            Me.columnHPC_Id = New Global.System.Data.DataColumn("HPC_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHPC_Id)
            Me.columnHPC_HT_IdRef = New Global.System.Data.DataColumn("HPC_HT_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHPC_HT_IdRef)
            Me.columnHPC_Description = New Global.System.Data.DataColumn("HPC_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHPC_Description)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnHPC_Id}, true))
            Me.columnHPC_Id.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HazardsPotentialConsequencesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HazardsPotentialConsequencesRow)
        End Function

    End Class

    Partial Public Class HazardsOriginsDataTable
        Inherits Global.System.Data.TypedTableBase(Of HazardsOriginsRow)

        Private columnHO_Id As Global.System.Data.DataColumn

        Private columnHO_HT_IdRef As Global.System.Data.DataColumn

        Private columnHO_Description As Global.System.Data.DataColumn

        Private columnHO_NotPresent As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "HazardsOrigins"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property HO_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHO_Id
            End Get
        End Property

        Public ReadOnly Property HO_HT_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHO_HT_IdRef
            End Get
        End Property

        Public ReadOnly Property HO_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHO_Description
            End Get
        End Property

        Public ReadOnly Property HO_NotPresentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHO_NotPresent
            End Get
        End Property

        Public Function FindByHO_Id(ByVal HO_Id As Integer) As HazardsOriginsRow
            Return CType(Me.Rows.Find(New Object() {HO_Id}),HazardsOriginsRow)
        End Function

        Friend Sub InitVars()
            Me.columnHO_Id = MyBase.Columns("HO_Id")
            Me.columnHO_HT_IdRef = MyBase.Columns("HO_HT_IdRef")
            Me.columnHO_Description = MyBase.Columns("HO_Description")
            Me.columnHO_NotPresent = MyBase.Columns("HO_NotPresent")
        End Sub

        Private Sub InitClass()
            Me.columnHO_Id = New Global.System.Data.DataColumn("HO_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHO_Id)
            Me.columnHO_HT_IdRef = New Global.System.Data.DataColumn("HO_HT_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHO_HT_IdRef)
            Me.columnHO_Description = New Global.System.Data.DataColumn("HO_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHO_Description)
            Me.columnHO_NotPresent = New Global.System.Data.DataColumn("HO_NotPresent", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHO_NotPresent)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnHO_Id}, true))
            Me.columnHO_Id.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HazardsOriginsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HazardsOriginsRow)
        End Function

        Public Sub RemoveHazardsOriginsRow(ByVal row As HazardsOriginsRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class MachineLifeCiclePhasesDataTable
        Inherits Global.System.Data.TypedTableBase(Of MachineLifeCiclePhasesRow)

        Private columnMLCP_Title As Global.System.Data.DataColumn

        Private columnMLCP_Description As Global.System.Data.DataColumn

        Private columnMLCP_Id As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "MachineLifeCiclePhases"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property MLCP_TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMLCP_Title
            End Get
        End Property

        Public ReadOnly Property MLCP_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMLCP_Description
            End Get
        End Property

        Public Overloads Sub AddMachineLifeCiclePhasesRow(ByVal row As MachineLifeCiclePhasesRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByMLCP_Title(ByVal MLCP_Title As String) As MachineLifeCiclePhasesRow
            Return CType(Me.Rows.Find(New Object() {MLCP_Title}),MachineLifeCiclePhasesRow)
        End Function

        Friend Sub InitVars()
            Me.columnMLCP_Title = MyBase.Columns("MLCP_Title")
            Me.columnMLCP_Description = MyBase.Columns("MLCP_Description")
            Me.columnMLCP_Id = MyBase.Columns("MLCP_Id")
        End Sub

        Private Sub InitClass()
            Me.columnMLCP_Title = New Global.System.Data.DataColumn("MLCP_Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMLCP_Title)
            Me.columnMLCP_Description = New Global.System.Data.DataColumn("MLCP_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMLCP_Description)
            Me.columnMLCP_Id = New Global.System.Data.DataColumn("MLCP_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMLCP_Id)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnMLCP_Title}, true))
            Me.columnMLCP_Title.AllowDBNull = false
            Me.columnMLCP_Id.AutoIncrement = true
        End Sub

        Public Function NewMachineLifeCiclePhasesRow() As MachineLifeCiclePhasesRow
            Return CType(Me.NewRow,MachineLifeCiclePhasesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MachineLifeCiclePhasesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MachineLifeCiclePhasesRow)
        End Function

        Public Sub RemoveMachineLifeCiclePhasesRow(ByVal row As MachineLifeCiclePhasesRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class ExposedPersonsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ExposedPersonsRow)

        Private columnEP_Title As Global.System.Data.DataColumn

        Private columnEP_Description As Global.System.Data.DataColumn

        Private columnEP_Id As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ExposedPersons"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property EP_TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEP_Title
            End Get
        End Property

        Public ReadOnly Property EP_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEP_Description
            End Get
        End Property

        Public Overloads Sub AddExposedPersonsRow(ByVal row As ExposedPersonsRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByEP_Title(ByVal EP_Title As String) As ExposedPersonsRow
            Return CType(Me.Rows.Find(New Object() {EP_Title}),ExposedPersonsRow)
        End Function

        Friend Sub InitVars()
            Me.columnEP_Title = MyBase.Columns("EP_Title")
            Me.columnEP_Description = MyBase.Columns("EP_Description")
            Me.columnEP_Id = MyBase.Columns("EP_Id")
        End Sub

        Private Sub InitClass()
            Me.columnEP_Title = New Global.System.Data.DataColumn("EP_Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEP_Title)
            Me.columnEP_Description = New Global.System.Data.DataColumn("EP_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEP_Description)
            Me.columnEP_Id = New Global.System.Data.DataColumn("EP_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEP_Id)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnEP_Title}, true))
            Me.columnEP_Title.AllowDBNull = false
            Me.columnEP_Id.AutoIncrement = true
        End Sub

        Public Function NewExposedPersonsRow() As ExposedPersonsRow
            Return CType(Me.NewRow,ExposedPersonsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ExposedPersonsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ExposedPersonsRow)
        End Function

        Public Sub RemoveExposedPersonsRow(ByVal row As ExposedPersonsRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class TaskDataTable
        Inherits Global.System.Data.TypedTableBase(Of TaskRow)

        Private columnTK_Id As Global.System.Data.DataColumn

        Private columnTK_Description As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Task"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property TK_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTK_Id
            End Get
        End Property

        Public ReadOnly Property TK_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTK_Description
            End Get
        End Property

        Public Overloads Sub AddTaskRow(ByVal row As TaskRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByTK_Id(ByVal TK_Id As Integer) As TaskRow
            Return CType(Me.Rows.Find(New Object() {TK_Id}),TaskRow)
        End Function

        Friend Sub InitVars()
            Me.columnTK_Id = MyBase.Columns("TK_Id")
            Me.columnTK_Description = MyBase.Columns("TK_Description")
        End Sub

        Private Sub InitClass()
            Me.columnTK_Id = New Global.System.Data.DataColumn("TK_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTK_Id)
            Me.columnTK_Description = New Global.System.Data.DataColumn("TK_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTK_Description)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnTK_Id}, true))
            Me.columnTK_Id.AutoIncrement = true
            Me.columnTK_Id.AllowDBNull = false
        End Sub

        Public Function NewTaskRow() As TaskRow
            Return CType(Me.NewRow,TaskRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TaskRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TaskRow)
        End Function

        Public Sub RemoveTaskRow(ByVal row As TaskRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class HazardsDataTable
        Inherits Global.System.Data.TypedTableBase(Of HazardsRow)

        Private columnHZ_Id As Global.System.Data.DataColumn

        Private columnHZ_HO_IdRef As Global.System.Data.DataColumn

        Private columnHZ_RemBeforeID As Global.System.Data.DataColumn

        Private columnHZ_RemAfterID As Global.System.Data.DataColumn

        Private columnHZ_CheckMode As Global.System.Data.DataColumn

        Private columnHZ_DZ_IdRef As Global.System.Data.DataColumn

        Private columnHZ_HazardDescription As Global.System.Data.DataColumn

        Private columnHZ_OtherHPC As Global.System.Data.DataColumn

        Private columnHZ_RemAfterAHValue As Global.System.Data.DataColumn

        Private columnHZ_RemAfterDescription As Global.System.Data.DataColumn

        Private columnHZ_RemAfterOHValue As Global.System.Data.DataColumn

        Private columnHZ_RemAfterSHValue As Global.System.Data.DataColumn

        Private columnHZ_RemAfterValue As Global.System.Data.DataColumn

        Private columnHZ_RemAfterXPValue As Global.System.Data.DataColumn

        Private columnHZ_RemBeforeAHValue As Global.System.Data.DataColumn

        Private columnHZ_RemBeforeDescription As Global.System.Data.DataColumn

        Private columnHZ_RemBeforeOHValue As Global.System.Data.DataColumn

        Private columnHZ_RemBeforeSHValue As Global.System.Data.DataColumn

        Private columnHZ_RemBeforeValue As Global.System.Data.DataColumn

        Private columnHZ_RemBeforeXPValue As Global.System.Data.DataColumn

        Private columnHZ_OriginDescription As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "Hazards"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property HZ_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_Id
            End Get
        End Property

        Public ReadOnly Property HZ_HO_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_HO_IdRef
            End Get
        End Property

        Public ReadOnly Property HZ_RemBeforeIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_RemBeforeID
            End Get
        End Property

        Public ReadOnly Property HZ_RemAfterIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_RemAfterID
            End Get
        End Property

        Public ReadOnly Property HZ_CheckModeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_CheckMode
            End Get
        End Property

        Public ReadOnly Property HZ_DZ_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_DZ_IdRef
            End Get
        End Property

        Public ReadOnly Property HZ_HazardDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_HazardDescription
            End Get
        End Property

        Public ReadOnly Property HZ_OtherHPCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_OtherHPC
            End Get
        End Property

        Public ReadOnly Property HZ_RemAfterAHValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_RemAfterAHValue
            End Get
        End Property

        Public ReadOnly Property HZ_RemAfterDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_RemAfterDescription
            End Get
        End Property

        Public ReadOnly Property HZ_RemAfterOHValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_RemAfterOHValue
            End Get
        End Property

        Public ReadOnly Property HZ_RemAfterSHValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_RemAfterSHValue
            End Get
        End Property

        Public ReadOnly Property HZ_RemAfterValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_RemAfterValue
            End Get
        End Property

        Public ReadOnly Property HZ_RemAfterXPValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_RemAfterXPValue
            End Get
        End Property

        Public ReadOnly Property HZ_RemBeforeAHValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_RemBeforeAHValue
            End Get
        End Property

        Public ReadOnly Property HZ_RemBeforeDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_RemBeforeDescription
            End Get
        End Property

        Public ReadOnly Property HZ_RemBeforeOHValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_RemBeforeOHValue
            End Get
        End Property

        Public ReadOnly Property HZ_RemBeforeSHValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_RemBeforeSHValue
            End Get
        End Property

        Public ReadOnly Property HZ_RemBeforeValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_RemBeforeValue
            End Get
        End Property

        Public ReadOnly Property HZ_RemBeforeXPValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_RemBeforeXPValue
            End Get
        End Property

        Public ReadOnly Property HZ_OriginDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_OriginDescription
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Overloads Sub AddHazardsRow(ByVal row As HazardsRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByHZ_Id(ByVal HZ_Id As Integer) As HazardsRow
            Return CType(Me.Rows.Find(New Object() {HZ_Id}),HazardsRow)
        End Function

        Friend Sub InitVars()
            Me.columnHZ_Id = MyBase.Columns("HZ_Id")
            Me.columnHZ_HO_IdRef = MyBase.Columns("HZ_HO_IdRef")
            Me.columnHZ_RemBeforeID = MyBase.Columns("HZ_RemBeforeID")
            Me.columnHZ_RemAfterID = MyBase.Columns("HZ_RemAfterID")
            Me.columnHZ_CheckMode = MyBase.Columns("HZ_CheckMode")
            Me.columnHZ_DZ_IdRef = MyBase.Columns("HZ_DZ_IdRef")
            Me.columnHZ_HazardDescription = MyBase.Columns("HZ_HazardDescription")
            Me.columnHZ_OtherHPC = MyBase.Columns("HZ_OtherHPC")
            Me.columnHZ_RemAfterAHValue = MyBase.Columns("HZ_RemAfterAHValue")
            Me.columnHZ_RemAfterDescription = MyBase.Columns("HZ_RemAfterDescription")
            Me.columnHZ_RemAfterOHValue = MyBase.Columns("HZ_RemAfterOHValue")
            Me.columnHZ_RemAfterSHValue = MyBase.Columns("HZ_RemAfterSHValue")
            Me.columnHZ_RemAfterValue = MyBase.Columns("HZ_RemAfterValue")
            Me.columnHZ_RemAfterXPValue = MyBase.Columns("HZ_RemAfterXPValue")
            Me.columnHZ_RemBeforeAHValue = MyBase.Columns("HZ_RemBeforeAHValue")
            Me.columnHZ_RemBeforeDescription = MyBase.Columns("HZ_RemBeforeDescription")
            Me.columnHZ_RemBeforeOHValue = MyBase.Columns("HZ_RemBeforeOHValue")
            Me.columnHZ_RemBeforeSHValue = MyBase.Columns("HZ_RemBeforeSHValue")
            Me.columnHZ_RemBeforeValue = MyBase.Columns("HZ_RemBeforeValue")
            Me.columnHZ_RemBeforeXPValue = MyBase.Columns("HZ_RemBeforeXPValue")
            Me.columnHZ_OriginDescription = MyBase.Columns("HZ_OriginDescription")
        End Sub

        Private Sub InitClass()
            Me.columnHZ_Id = New Global.System.Data.DataColumn("HZ_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_Id)
            Me.columnHZ_HO_IdRef = New Global.System.Data.DataColumn("HZ_HO_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_HO_IdRef)
            Me.columnHZ_RemBeforeID = New Global.System.Data.DataColumn("HZ_RemBeforeID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_RemBeforeID)
            Me.columnHZ_RemAfterID = New Global.System.Data.DataColumn("HZ_RemAfterID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_RemAfterID)
            Me.columnHZ_CheckMode = New Global.System.Data.DataColumn("HZ_CheckMode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_CheckMode)
            Me.columnHZ_DZ_IdRef = New Global.System.Data.DataColumn("HZ_DZ_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_DZ_IdRef)
            Me.columnHZ_HazardDescription = New Global.System.Data.DataColumn("HZ_HazardDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_HazardDescription)
            Me.columnHZ_OtherHPC = New Global.System.Data.DataColumn("HZ_OtherHPC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_OtherHPC)
            Me.columnHZ_RemAfterAHValue = New Global.System.Data.DataColumn("HZ_RemAfterAHValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_RemAfterAHValue)
            Me.columnHZ_RemAfterDescription = New Global.System.Data.DataColumn("HZ_RemAfterDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_RemAfterDescription)
            Me.columnHZ_RemAfterOHValue = New Global.System.Data.DataColumn("HZ_RemAfterOHValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_RemAfterOHValue)
            Me.columnHZ_RemAfterSHValue = New Global.System.Data.DataColumn("HZ_RemAfterSHValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_RemAfterSHValue)
            Me.columnHZ_RemAfterValue = New Global.System.Data.DataColumn("HZ_RemAfterValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_RemAfterValue)
            Me.columnHZ_RemAfterXPValue = New Global.System.Data.DataColumn("HZ_RemAfterXPValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_RemAfterXPValue)
            Me.columnHZ_RemBeforeAHValue = New Global.System.Data.DataColumn("HZ_RemBeforeAHValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_RemBeforeAHValue)
            Me.columnHZ_RemBeforeDescription = New Global.System.Data.DataColumn("HZ_RemBeforeDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_RemBeforeDescription)
            Me.columnHZ_RemBeforeOHValue = New Global.System.Data.DataColumn("HZ_RemBeforeOHValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_RemBeforeOHValue)
            Me.columnHZ_RemBeforeSHValue = New Global.System.Data.DataColumn("HZ_RemBeforeSHValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_RemBeforeSHValue)
            Me.columnHZ_RemBeforeValue = New Global.System.Data.DataColumn("HZ_RemBeforeValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_RemBeforeValue)
            Me.columnHZ_RemBeforeXPValue = New Global.System.Data.DataColumn("HZ_RemBeforeXPValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_RemBeforeXPValue)
            Me.columnHZ_OriginDescription = New Global.System.Data.DataColumn("HZ_OriginDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_OriginDescription)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnHZ_Id}, true))
            Me.columnHZ_Id.AutoIncrement = true
            Me.columnHZ_Id.AllowDBNull = false
        End Sub

        Public Function NewHazardsRow() As HazardsRow
            Return CType(Me.NewRow,HazardsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HazardsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HazardsRow)
        End Function

        Public Sub RemoveHazardsRow(ByVal row As HazardsRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class DZ_TKDataTable
        Inherits Global.System.Data.TypedTableBase(Of DZ_TKRow)

        Private columnDZ_IdRef As Global.System.Data.DataColumn

        Private columnTK_IdRef As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DZ_TK"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property DZ_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDZ_IdRef
            End Get
        End Property

        Public ReadOnly Property TK_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTK_IdRef
            End Get
        End Property

        Public Overloads Sub AddDZ_TKRow(ByVal row As DZ_TKRow)
            Me.Rows.Add(row)
        End Sub

        Friend Sub InitVars()
            Me.columnDZ_IdRef = MyBase.Columns("DZ_IdRef")
            Me.columnTK_IdRef = MyBase.Columns("TK_IdRef")
        End Sub

        Private Sub InitClass()
            Me.columnDZ_IdRef = New Global.System.Data.DataColumn("DZ_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDZ_IdRef)
            Me.columnTK_IdRef = New Global.System.Data.DataColumn("TK_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTK_IdRef)
        End Sub

        Public Function NewDZ_TKRow() As DZ_TKRow
            Return CType(Me.NewRow,DZ_TKRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DZ_TKRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DZ_TKRow)
        End Function

    End Class

    Partial Public Class HPC_HZDataTable
        Inherits Global.System.Data.TypedTableBase(Of HPC_HZRow)

        Private columnHPC_IdRef As Global.System.Data.DataColumn

        Private columnHZ_IdRef As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "HPC_HZ"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property HPC_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHPC_IdRef
            End Get
        End Property

        Public ReadOnly Property HZ_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_IdRef
            End Get
        End Property

        Public Overloads Sub AddHPC_HZRow(ByVal row As HPC_HZRow)
            Me.Rows.Add(row)
        End Sub

        Friend Sub InitVars()
            Me.columnHPC_IdRef = MyBase.Columns("HPC_IdRef")
            Me.columnHZ_IdRef = MyBase.Columns("HZ_IdRef")
        End Sub

        Private Sub InitClass()
            Me.columnHPC_IdRef = New Global.System.Data.DataColumn("HPC_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHPC_IdRef)
            Me.columnHZ_IdRef = New Global.System.Data.DataColumn("HZ_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_IdRef)
        End Sub

        Public Function NewHPC_HZRow() As HPC_HZRow
            Return CType(Me.NewRow,HPC_HZRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HPC_HZRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HPC_HZRow)
        End Function

    End Class

    Partial Public Class DangerousZonesDataTable
        Inherits Global.System.Data.TypedTableBase(Of DangerousZonesRow)

        Private columnDZ_Id As Global.System.Data.DataColumn

        Private columnDZ_Description As Global.System.Data.DataColumn

        Private columnDZ_DescriptionExt As Global.System.Data.DataColumn

        Private columnDZ_ImageFileName As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DangerousZones"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property DZ_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDZ_Id
            End Get
        End Property

        Public ReadOnly Property DZ_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDZ_Description
            End Get
        End Property

        Public ReadOnly Property DZ_DescriptionExtColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDZ_DescriptionExt
            End Get
        End Property

        Public ReadOnly Property DZ_ImageFileNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDZ_ImageFileName
            End Get
        End Property

        Public Overloads Sub AddDangerousZonesRow(ByVal row As DangerousZonesRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByDZ_Id(ByVal DZ_Id As Integer) As DangerousZonesRow
            Return CType(Me.Rows.Find(New Object() {DZ_Id}),DangerousZonesRow)
        End Function

        Friend Sub InitVars()
            Me.columnDZ_Id = MyBase.Columns("DZ_Id")
            Me.columnDZ_Description = MyBase.Columns("DZ_Description")
            Me.columnDZ_DescriptionExt = MyBase.Columns("DZ_DescriptionExt")
            Me.columnDZ_ImageFileName = MyBase.Columns("DZ_ImageFileName")
        End Sub

        Private Sub InitClass()
            Me.columnDZ_Id = New Global.System.Data.DataColumn("DZ_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDZ_Id)
            Me.columnDZ_Description = New Global.System.Data.DataColumn("DZ_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDZ_Description)
            Me.columnDZ_DescriptionExt = New Global.System.Data.DataColumn("DZ_DescriptionExt", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDZ_DescriptionExt)
            Me.columnDZ_ImageFileName = New Global.System.Data.DataColumn("DZ_ImageFileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDZ_ImageFileName)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDZ_Id}, true))
            Me.columnDZ_Id.AutoIncrement = true
            Me.columnDZ_Id.AllowDBNull = false
        End Sub

        Public Function NewDangerousZonesRow() As DangerousZonesRow
            Return CType(Me.NewRow,DangerousZonesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DangerousZonesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DangerousZonesRow)
        End Function

        Public Sub RemoveDangerousZonesRow(ByVal row As DangerousZonesRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class DocumentChaptersDataTable
        Inherits Global.System.Data.TypedTableBase(Of DocumentChaptersRow)

        Private columnDC_Id As Global.System.Data.DataColumn

        Private columnDC_Content As Global.System.Data.DataColumn

        Private columnDC_Header As Global.System.Data.DataColumn

        Private columnDC_Number As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DocumentChapters"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property DC_ContentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDC_Content
            End Get
        End Property

        Public ReadOnly Property DC_HeaderColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDC_Header
            End Get
        End Property

        Public ReadOnly Property DC_NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDC_Number
            End Get
        End Property

        Public Function FindByDC_Id(ByVal DC_Id As Integer) As DocumentChaptersRow
            Return CType(Me.Rows.Find(New Object() {DC_Id}),DocumentChaptersRow)
        End Function

        Friend Sub InitVars()
            Me.columnDC_Id = MyBase.Columns("DC_Id")
            Me.columnDC_Content = MyBase.Columns("DC_Content")
            Me.columnDC_Header = MyBase.Columns("DC_Header")
            Me.columnDC_Number = MyBase.Columns("DC_Number")
        End Sub

        Private Sub InitClass()
            Me.columnDC_Id = New Global.System.Data.DataColumn("DC_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDC_Id)
            Me.columnDC_Content = New Global.System.Data.DataColumn("DC_Content", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDC_Content)
            Me.columnDC_Header = New Global.System.Data.DataColumn("DC_Header", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDC_Header)
            Me.columnDC_Number = New Global.System.Data.DataColumn("DC_Number", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDC_Number)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDC_Id}, true))
            Me.columnDC_Id.AutoIncrement = true
            Me.columnDC_Id.AllowDBNull = false
        End Sub

        Public Function NewDocumentChaptersRow() As DocumentChaptersRow
            Return CType(Me.NewRow,DocumentChaptersRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DocumentChaptersRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DocumentChaptersRow)
        End Function

        Public Sub RemoveDocumentChaptersRow(ByVal row As DocumentChaptersRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class DocumentHeadersDataTable
        Inherits Global.System.Data.TypedTableBase(Of DocumentHeadersRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "DocumentHeaders"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("DH_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("DH_Content", GetType(String), Nothing, Global.System.Data.MappingType.Element))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DocumentHeadersRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DocumentHeadersRow)
        End Function

    End Class

    Partial Public Class MachineIdentificationDataTable
        Inherits Global.System.Data.TypedTableBase(Of MachineIdentificationRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "MachineIdentification"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("MI_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("MI_Content", GetType(String), Nothing, Global.System.Data.MappingType.Element))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MachineIdentificationRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MachineIdentificationRow)
        End Function

    End Class

    Partial Public Class DocumentTitlesDataTable
        Inherits Global.System.Data.TypedTableBase(Of DocumentTitlesRow)

        Private columnDT_Ref As Global.System.Data.DataColumn

        Private columnDT_Content As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DocumentTitles"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property DT_RefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDT_Ref
            End Get
        End Property

        Public ReadOnly Property DT_ContentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDT_Content
            End Get
        End Property

        Public Overloads Sub AddDocumentTitlesRow(ByVal row As DocumentTitlesRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByDT_Ref(ByVal DT_Ref As String) As DocumentTitlesRow
            Return CType(Me.Rows.Find(New Object() {DT_Ref}),DocumentTitlesRow)
        End Function

        Friend Sub InitVars()
            Me.columnDT_Ref = MyBase.Columns("DT_Ref")
            Me.columnDT_Content = MyBase.Columns("DT_Content")
        End Sub

        Private Sub InitClass()
            Me.columnDT_Ref = New Global.System.Data.DataColumn("DT_Ref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDT_Ref)
            Me.columnDT_Content = New Global.System.Data.DataColumn("DT_Content", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDT_Content)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDT_Ref}, true))
            Me.columnDT_Ref.AllowDBNull = false
        End Sub

        Public Function NewDocumentTitlesRow() As DocumentTitlesRow
            Return CType(Me.NewRow,DocumentTitlesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DocumentTitlesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DocumentTitlesRow)
        End Function

    End Class

    Partial Public Class ConstructorIdentificationDataTable
        Inherits Global.System.Data.TypedTableBase(Of ConstructorIdentificationRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "ConstructorIdentification"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
            MyBase.Columns.Add(New Global.System.Data.DataColumn("CI_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("CI_Content", GetType(String), Nothing, Global.System.Data.MappingType.Element))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ConstructorIdentificationRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ConstructorIdentificationRow)
        End Function

    End Class

    Partial Public Class ESR_ListDataTable
        Inherits Global.System.Data.TypedTableBase(Of ESR_ListRow)

        Private columnESR_Id As Global.System.Data.DataColumn

        Private columnDIR_IdRef As Global.System.Data.DataColumn

        Private columnESR_Parent As Global.System.Data.DataColumn

        Private columnESR_Comment As Global.System.Data.DataColumn

        Private columnESR_Content As Global.System.Data.DataColumn

        Private columnESR_NotPresent As Global.System.Data.DataColumn

        Private columnESR_Number As Global.System.Data.DataColumn

        Private columnESR_Title As Global.System.Data.DataColumn

        Private columnESR_Type As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ESR_List"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property ESR_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESR_Id
            End Get
        End Property

        Public ReadOnly Property DIR_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIR_IdRef
            End Get
        End Property

        Public ReadOnly Property ESR_ParentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESR_Parent
            End Get
        End Property

        Public ReadOnly Property ESR_CommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESR_Comment
            End Get
        End Property

        Public ReadOnly Property ESR_ContentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESR_Content
            End Get
        End Property

        Public ReadOnly Property ESR_NotPresentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESR_NotPresent
            End Get
        End Property

        Public ReadOnly Property ESR_NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESR_Number
            End Get
        End Property

        Public ReadOnly Property ESR_TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESR_Title
            End Get
        End Property

        Public ReadOnly Property ESR_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESR_Type
            End Get
        End Property

        Public Function FindByESR_Id(ByVal ESR_Id As Integer) As ESR_ListRow
            Return CType(Me.Rows.Find(New Object() {ESR_Id}),ESR_ListRow)
        End Function

        Friend Sub InitVars()
            Me.columnESR_Id = MyBase.Columns("ESR_Id")
            Me.columnDIR_IdRef = MyBase.Columns("DIR_IdRef")
            Me.columnESR_Parent = MyBase.Columns("ESR_Parent")
            Me.columnESR_Comment = MyBase.Columns("ESR_Comment")
            Me.columnESR_Content = MyBase.Columns("ESR_Content")
            Me.columnESR_NotPresent = MyBase.Columns("ESR_NotPresent")
            Me.columnESR_Number = MyBase.Columns("ESR_Number")
            Me.columnESR_Title = MyBase.Columns("ESR_Title")
            Me.columnESR_Type = MyBase.Columns("ESR_Type")
        End Sub

        Private Sub InitClass()
            Me.columnESR_Id = New Global.System.Data.DataColumn("ESR_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESR_Id)
            Me.columnDIR_IdRef = New Global.System.Data.DataColumn("DIR_IdRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIR_IdRef)
            Me.columnESR_Parent = New Global.System.Data.DataColumn("ESR_Parent", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESR_Parent)
            Me.columnESR_Comment = New Global.System.Data.DataColumn("ESR_Comment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESR_Comment)
            Me.columnESR_Content = New Global.System.Data.DataColumn("ESR_Content", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESR_Content)
            Me.columnESR_NotPresent = New Global.System.Data.DataColumn("ESR_NotPresent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESR_NotPresent)
            Me.columnESR_Number = New Global.System.Data.DataColumn("ESR_Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESR_Number)
            Me.columnESR_Title = New Global.System.Data.DataColumn("ESR_Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESR_Title)
            Me.columnESR_Type = New Global.System.Data.DataColumn("ESR_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESR_Type)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnESR_Id}, true))
            Me.columnESR_Id.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ESR_ListRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ESR_ListRow)
        End Function

    End Class

    Partial Public Class ReductionRiskSolutionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ReductionRiskSolutionsRow)

        Private columnRRS_Id As Global.System.Data.DataColumn

        Private columnRRS_CheckMethod_Ref As Global.System.Data.DataColumn

        Private columnRRS_CircuitalSolutionTypeId As Global.System.Data.DataColumn

        Private columnRRS_CircuitalSolutionClassificationId As Global.System.Data.DataColumn

        Private columnRRS_CircuitalSolutionTypeFullDescription As Global.System.Data.DataColumn

        Private columnRRS_HZ_IdRef As Global.System.Data.DataColumn

        Private columnRRS_ImageFileName As Global.System.Data.DataColumn

        Private columnRRS_Norms As Global.System.Data.DataColumn

        Private columnRRS_NotCompleted As Global.System.Data.DataColumn

        Private columnRRS_CircuitalSolution As Global.System.Data.DataColumn

        Private columnRRS_Description As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ReductionRiskSolutions"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property RRS_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_Id
            End Get
        End Property

        Public ReadOnly Property RRS_CheckMethod_RefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_CheckMethod_Ref
            End Get
        End Property

        Public ReadOnly Property RRS_CircuitalSolutionTypeIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_CircuitalSolutionTypeId
            End Get
        End Property

        Public ReadOnly Property RRS_CircuitalSolutionClassificationIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_CircuitalSolutionClassificationId
            End Get
        End Property

        Public ReadOnly Property RRS_CircuitalSolutionTypeFullDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_CircuitalSolutionTypeFullDescription
            End Get
        End Property

        Public ReadOnly Property RRS_HZ_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_HZ_IdRef
            End Get
        End Property

        Public ReadOnly Property RRS_ImageFileNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_ImageFileName
            End Get
        End Property

        Public ReadOnly Property RRS_NormsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_Norms
            End Get
        End Property

        Public ReadOnly Property RRS_NotCompletedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_NotCompleted
            End Get
        End Property

        Public ReadOnly Property RRS_CircuitalSolutionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_CircuitalSolution
            End Get
        End Property

        Public ReadOnly Property RRS_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_Description
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Overloads Sub AddReductionRiskSolutionsRow(ByVal row As ReductionRiskSolutionsRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByRRS_Id(ByVal RRS_Id As Integer) As ReductionRiskSolutionsRow
            Return CType(Me.Rows.Find(New Object() {RRS_Id}),ReductionRiskSolutionsRow)
        End Function

        Friend Sub InitVars()
            Me.columnRRS_Id = MyBase.Columns("RRS_Id")
            Me.columnRRS_CheckMethod_Ref = MyBase.Columns("RRS_CheckMethod_Ref")
            Me.columnRRS_CircuitalSolutionTypeId = MyBase.Columns("RRS_CircuitalSolutionTypeId")
            Me.columnRRS_CircuitalSolutionClassificationId = MyBase.Columns("RRS_CircuitalSolutionClassificationId")
            Me.columnRRS_CircuitalSolutionTypeFullDescription = MyBase.Columns("RRS_CircuitalSolutionTypeFullDescription")
            Me.columnRRS_HZ_IdRef = MyBase.Columns("RRS_HZ_IdRef")
            Me.columnRRS_ImageFileName = MyBase.Columns("RRS_ImageFileName")
            Me.columnRRS_Norms = MyBase.Columns("RRS_Norms")
            Me.columnRRS_NotCompleted = MyBase.Columns("RRS_NotCompleted")
            Me.columnRRS_CircuitalSolution = MyBase.Columns("RRS_CircuitalSolution")
            Me.columnRRS_Description = MyBase.Columns("RRS_Description")
        End Sub

        Private Sub InitClass()
            Me.columnRRS_Id = New Global.System.Data.DataColumn("RRS_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_Id)
            Me.columnRRS_CheckMethod_Ref = New Global.System.Data.DataColumn("RRS_CheckMethod_Ref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_CheckMethod_Ref)
            Me.columnRRS_CircuitalSolutionTypeId = New Global.System.Data.DataColumn("RRS_CircuitalSolutionTypeId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_CircuitalSolutionTypeId)
            Me.columnRRS_CircuitalSolutionClassificationId = New Global.System.Data.DataColumn("RRS_CircuitalSolutionClassificationId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_CircuitalSolutionClassificationId)
            Me.columnRRS_CircuitalSolutionTypeFullDescription = New Global.System.Data.DataColumn("RRS_CircuitalSolutionTypeFullDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_CircuitalSolutionTypeFullDescription)
            Me.columnRRS_HZ_IdRef = New Global.System.Data.DataColumn("RRS_HZ_IdRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_HZ_IdRef)
            Me.columnRRS_ImageFileName = New Global.System.Data.DataColumn("RRS_ImageFileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_ImageFileName)
            Me.columnRRS_Norms = New Global.System.Data.DataColumn("RRS_Norms", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_Norms)
            Me.columnRRS_NotCompleted = New Global.System.Data.DataColumn("RRS_NotCompleted", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_NotCompleted)
            Me.columnRRS_CircuitalSolution = New Global.System.Data.DataColumn("RRS_CircuitalSolution", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_CircuitalSolution)
            Me.columnRRS_Description = New Global.System.Data.DataColumn("RRS_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_Description)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRRS_Id}, true))
            Me.columnRRS_Id.AutoIncrement = true
            Me.columnRRS_Id.AllowDBNull = false
            Me.columnRRS_CircuitalSolution.DefaultValue = CType(false,Boolean)
        End Sub

        Public Function NewReductionRiskSolutionsRow() As ReductionRiskSolutionsRow
            Return CType(Me.NewRow,ReductionRiskSolutionsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ReductionRiskSolutionsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ReductionRiskSolutionsRow)
        End Function

        Public Sub RemoveReductionRiskSolutionsRow(ByVal row As ReductionRiskSolutionsRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class ComplementaryProtectiveMeasuresDataTable
        Inherits Global.System.Data.TypedTableBase(Of ComplementaryProtectiveMeasuresRow)

        Private columnCPM_Id As Global.System.Data.DataColumn

        Private columnCPM_CheckMethod_Ref As Global.System.Data.DataColumn

        Private columnCPM_CircuitalSolutionClassificationId As Global.System.Data.DataColumn

        Private columnCPM_CircuitalSolutionTypeId As Global.System.Data.DataColumn

        Private columnCPM_CircuitalSolution As Global.System.Data.DataColumn

        Private columnCPM_CircuitalSolutionTypeFullDescription As Global.System.Data.DataColumn

        Private columnCPM_Description As Global.System.Data.DataColumn

        Private columnCPM_HZ_IdRef As Global.System.Data.DataColumn

        Private columnCPM_ImageFileName As Global.System.Data.DataColumn

        Private columnCPM_Norms As Global.System.Data.DataColumn

        Private columnCPM_NotCompleted As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ComplementaryProtectiveMeasures"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property CPM_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_Id
            End Get
        End Property

        Public ReadOnly Property CPM_CheckMethod_RefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_CheckMethod_Ref
            End Get
        End Property

        Public ReadOnly Property CPM_CircuitalSolutionClassificationIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_CircuitalSolutionClassificationId
            End Get
        End Property

        Public ReadOnly Property CPM_CircuitalSolutionTypeIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_CircuitalSolutionTypeId
            End Get
        End Property

        Public ReadOnly Property CPM_CircuitalSolutionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_CircuitalSolution
            End Get
        End Property

        Public ReadOnly Property CPM_CircuitalSolutionTypeFullDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_CircuitalSolutionTypeFullDescription
            End Get
        End Property

        Public ReadOnly Property CPM_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_Description
            End Get
        End Property

        Public ReadOnly Property CPM_HZ_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_HZ_IdRef
            End Get
        End Property

        Public ReadOnly Property CPM_ImageFileNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_ImageFileName
            End Get
        End Property

        Public ReadOnly Property CPM_NormsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_Norms
            End Get
        End Property

        Public ReadOnly Property CPM_NotCompletedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_NotCompleted
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Overloads Sub AddComplementaryProtectiveMeasuresRow(ByVal row As ComplementaryProtectiveMeasuresRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByCPM_Id(ByVal CPM_Id As Integer) As ComplementaryProtectiveMeasuresRow
            Return CType(Me.Rows.Find(New Object() {CPM_Id}),ComplementaryProtectiveMeasuresRow)
        End Function

        Friend Sub InitVars()
            Me.columnCPM_Id = MyBase.Columns("CPM_Id")
            Me.columnCPM_CheckMethod_Ref = MyBase.Columns("CPM_CheckMethod_Ref")
            Me.columnCPM_CircuitalSolutionClassificationId = MyBase.Columns("CPM_CircuitalSolutionClassificationId")
            Me.columnCPM_CircuitalSolutionTypeId = MyBase.Columns("CPM_CircuitalSolutionTypeId")
            Me.columnCPM_CircuitalSolution = MyBase.Columns("CPM_CircuitalSolution")
            Me.columnCPM_CircuitalSolutionTypeFullDescription = MyBase.Columns("CPM_CircuitalSolutionTypeFullDescription")
            Me.columnCPM_Description = MyBase.Columns("CPM_Description")
            Me.columnCPM_HZ_IdRef = MyBase.Columns("CPM_HZ_IdRef")
            Me.columnCPM_ImageFileName = MyBase.Columns("CPM_ImageFileName")
            Me.columnCPM_Norms = MyBase.Columns("CPM_Norms")
            Me.columnCPM_NotCompleted = MyBase.Columns("CPM_NotCompleted")
        End Sub

        Private Sub InitClass()
            Me.columnCPM_Id = New Global.System.Data.DataColumn("CPM_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_Id)
            Me.columnCPM_CheckMethod_Ref = New Global.System.Data.DataColumn("CPM_CheckMethod_Ref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_CheckMethod_Ref)
            Me.columnCPM_CircuitalSolutionClassificationId = New Global.System.Data.DataColumn("CPM_CircuitalSolutionClassificationId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_CircuitalSolutionClassificationId)
            Me.columnCPM_CircuitalSolutionTypeId = New Global.System.Data.DataColumn("CPM_CircuitalSolutionTypeId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_CircuitalSolutionTypeId)
            Me.columnCPM_CircuitalSolution = New Global.System.Data.DataColumn("CPM_CircuitalSolution", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_CircuitalSolution)
            Me.columnCPM_CircuitalSolutionTypeFullDescription = New Global.System.Data.DataColumn("CPM_CircuitalSolutionTypeFullDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_CircuitalSolutionTypeFullDescription)
            Me.columnCPM_Description = New Global.System.Data.DataColumn("CPM_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_Description)
            Me.columnCPM_HZ_IdRef = New Global.System.Data.DataColumn("CPM_HZ_IdRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_HZ_IdRef)
            Me.columnCPM_ImageFileName = New Global.System.Data.DataColumn("CPM_ImageFileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_ImageFileName)
            Me.columnCPM_Norms = New Global.System.Data.DataColumn("CPM_Norms", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_Norms)
            Me.columnCPM_NotCompleted = New Global.System.Data.DataColumn("CPM_NotCompleted", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_NotCompleted)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCPM_Id}, true))
            Me.columnCPM_Id.AutoIncrement = true
            Me.columnCPM_Id.AllowDBNull = false
            Me.columnCPM_CircuitalSolution.DefaultValue = CType(false,Boolean)
        End Sub

        Public Function NewComplementaryProtectiveMeasuresRow() As ComplementaryProtectiveMeasuresRow
            Return CType(Me.NewRow,ComplementaryProtectiveMeasuresRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ComplementaryProtectiveMeasuresRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ComplementaryProtectiveMeasuresRow)
        End Function

        Public Sub RemoveComplementaryProtectiveMeasuresRow(ByVal row As ComplementaryProtectiveMeasuresRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class ResidualRisksDataTable
        Inherits Global.System.Data.TypedTableBase(Of ResidualRisksRow)

        Private columnRR_Id As Global.System.Data.DataColumn

        Private columnRR_HZ_IdRef As Global.System.Data.DataColumn

        Private columnRR_OtherHPC As Global.System.Data.DataColumn

        Private columnRR_Warnings As Global.System.Data.DataColumn

        Private columnRR_Description As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ResidualRisks"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property RR_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRR_Id
            End Get
        End Property

        Public ReadOnly Property RR_HZ_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRR_HZ_IdRef
            End Get
        End Property

        Public ReadOnly Property RR_OtherHPCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRR_OtherHPC
            End Get
        End Property

        Public ReadOnly Property RR_WarningsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRR_Warnings
            End Get
        End Property

        Public ReadOnly Property RR_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRR_Description
            End Get
        End Property

        Public Overloads Sub AddResidualRisksRow(ByVal row As ResidualRisksRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByRR_Id(ByVal RR_Id As Integer) As ResidualRisksRow
            Return CType(Me.Rows.Find(New Object() {RR_Id}),ResidualRisksRow)
        End Function

        Friend Sub InitVars()
            Me.columnRR_Id = MyBase.Columns("RR_Id")
            Me.columnRR_HZ_IdRef = MyBase.Columns("RR_HZ_IdRef")
            Me.columnRR_OtherHPC = MyBase.Columns("RR_OtherHPC")
            Me.columnRR_Warnings = MyBase.Columns("RR_Warnings")
            Me.columnRR_Description = MyBase.Columns("RR_Description")
        End Sub

        Private Sub InitClass()
            Me.columnRR_Id = New Global.System.Data.DataColumn("RR_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRR_Id)
            Me.columnRR_HZ_IdRef = New Global.System.Data.DataColumn("RR_HZ_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRR_HZ_IdRef)
            Me.columnRR_OtherHPC = New Global.System.Data.DataColumn("RR_OtherHPC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRR_OtherHPC)
            Me.columnRR_Warnings = New Global.System.Data.DataColumn("RR_Warnings", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRR_Warnings)
            Me.columnRR_Description = New Global.System.Data.DataColumn("RR_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRR_Description)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRR_Id}, true))
            Me.columnRR_Id.AutoIncrement = true
            Me.columnRR_Id.AllowDBNull = false
        End Sub

        Public Function NewResidualRisksRow() As ResidualRisksRow
            Return CType(Me.NewRow,ResidualRisksRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ResidualRisksRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ResidualRisksRow)
        End Function

        Public Sub RemoveResidualRisksRow(ByVal row As ResidualRisksRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class RiskEstimationMatrixDataTable
        Inherits Global.System.Data.TypedTableBase(Of RiskEstimationMatrixRow)

        Private columnREM_Id As Global.System.Data.DataColumn

        Private columnREM_SH_Ref As Global.System.Data.DataColumn

        Private columnREM_XP_Ref As Global.System.Data.DataColumn

        Private columnREM_OH_Ref As Global.System.Data.DataColumn

        Private columnREM_AH_Ref As Global.System.Data.DataColumn

        Private columnREM_Description As Global.System.Data.DataColumn

        Private columnREM_EstimationValue As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "RiskEstimationMatrix"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property REM_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREM_Id
            End Get
        End Property

        Public ReadOnly Property REM_SH_RefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREM_SH_Ref
            End Get
        End Property

        Public ReadOnly Property REM_XP_RefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREM_XP_Ref
            End Get
        End Property

        Public ReadOnly Property REM_OH_RefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREM_OH_Ref
            End Get
        End Property

        Public ReadOnly Property REM_AH_RefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREM_AH_Ref
            End Get
        End Property

        Public ReadOnly Property REM_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREM_Description
            End Get
        End Property

        Public ReadOnly Property REM_EstimationValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnREM_EstimationValue
            End Get
        End Property

        Public Function FindByREM_Id(ByVal REM_Id As Integer) As RiskEstimationMatrixRow
            Return CType(Me.Rows.Find(New Object() {REM_Id}),RiskEstimationMatrixRow)
        End Function

        Friend Sub InitVars()
            Me.columnREM_Id = MyBase.Columns("REM_Id")
            Me.columnREM_SH_Ref = MyBase.Columns("REM_SH_Ref")
            Me.columnREM_XP_Ref = MyBase.Columns("REM_XP_Ref")
            Me.columnREM_OH_Ref = MyBase.Columns("REM_OH_Ref")
            Me.columnREM_AH_Ref = MyBase.Columns("REM_AH_Ref")
            Me.columnREM_Description = MyBase.Columns("REM_Description")
            Me.columnREM_EstimationValue = MyBase.Columns("REM_EstimationValue")
        End Sub

        Private Sub InitClass()
            Me.columnREM_Id = New Global.System.Data.DataColumn("REM_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREM_Id)
            Me.columnREM_SH_Ref = New Global.System.Data.DataColumn("REM_SH_Ref", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREM_SH_Ref)
            Me.columnREM_XP_Ref = New Global.System.Data.DataColumn("REM_XP_Ref", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREM_XP_Ref)
            Me.columnREM_OH_Ref = New Global.System.Data.DataColumn("REM_OH_Ref", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREM_OH_Ref)
            Me.columnREM_AH_Ref = New Global.System.Data.DataColumn("REM_AH_Ref", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREM_AH_Ref)
            Me.columnREM_Description = New Global.System.Data.DataColumn("REM_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREM_Description)
            Me.columnREM_EstimationValue = New Global.System.Data.DataColumn("REM_EstimationValue", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnREM_EstimationValue)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnREM_Id}, true))
            Me.columnREM_Id.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RiskEstimationMatrixRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RiskEstimationMatrixRow)
        End Function

    End Class

    Partial Public Class SaverityOfHarmDataTable
        Inherits Global.System.Data.TypedTableBase(Of SaverityOfHarmRow)

        Private columnSH_Id As Global.System.Data.DataColumn

        Private columnSH_Value As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "SaverityOfHarm"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property SH_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSH_Id
            End Get
        End Property

        Public ReadOnly Property SH_ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSH_Value
            End Get
        End Property

        Public Function FindBySH_Id(ByVal SH_Id As Integer) As SaverityOfHarmRow
            Return CType(Me.Rows.Find(New Object() {SH_Id}),SaverityOfHarmRow)
        End Function

        Friend Sub InitVars()
            Me.columnSH_Id = MyBase.Columns("SH_Id")
            Me.columnSH_Value = MyBase.Columns("SH_Value")
        End Sub

        Private Sub InitClass()
            Me.columnSH_Id = New Global.System.Data.DataColumn("SH_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSH_Id)
            Me.columnSH_Value = New Global.System.Data.DataColumn("SH_Value", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSH_Value)
            MyBase.Columns.Add(New Global.System.Data.DataColumn("SH_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSH_Id}, true))
            Me.columnSH_Id.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SaverityOfHarmRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SaverityOfHarmRow)
        End Function

    End Class

    Partial Public Class ExposureOfPersonDataTable
        Inherits Global.System.Data.TypedTableBase(Of ExposureOfPersonRow)

        Private columnXP_Id As Global.System.Data.DataColumn

        Private columnXP_Description As Global.System.Data.DataColumn

        Private columnXP_Value As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ExposureOfPerson"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property XP_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXP_Id
            End Get
        End Property

        Public ReadOnly Property XP_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXP_Description
            End Get
        End Property

        Public ReadOnly Property XP_ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnXP_Value
            End Get
        End Property

        Public Function FindByXP_Id(ByVal XP_Id As Integer) As ExposureOfPersonRow
            Return CType(Me.Rows.Find(New Object() {XP_Id}),ExposureOfPersonRow)
        End Function

        Friend Sub InitVars()
            Me.columnXP_Id = MyBase.Columns("XP_Id")
            Me.columnXP_Description = MyBase.Columns("XP_Description")
            Me.columnXP_Value = MyBase.Columns("XP_Value")
        End Sub

        Private Sub InitClass()
            Me.columnXP_Id = New Global.System.Data.DataColumn("XP_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXP_Id)
            Me.columnXP_Description = New Global.System.Data.DataColumn("XP_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXP_Description)
            Me.columnXP_Value = New Global.System.Data.DataColumn("XP_Value", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnXP_Value)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnXP_Id}, true))
            Me.columnXP_Id.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ExposureOfPersonRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ExposureOfPersonRow)
        End Function

    End Class

    Partial Public Class OccuranceOdHazardousEventDataTable
        Inherits Global.System.Data.TypedTableBase(Of OccuranceOdHazardousEventRow)

        Private columnOH_Id As Global.System.Data.DataColumn

        Private columnOH_Value As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "OccuranceOdHazardousEvent"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property OH_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOH_Id
            End Get
        End Property

        Public ReadOnly Property OH_ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOH_Value
            End Get
        End Property

        Public Function FindByOH_Id(ByVal OH_Id As Integer) As OccuranceOdHazardousEventRow
            Return CType(Me.Rows.Find(New Object() {OH_Id}),OccuranceOdHazardousEventRow)
        End Function

        Friend Sub InitVars()
            Me.columnOH_Id = MyBase.Columns("OH_Id")
            Me.columnOH_Value = MyBase.Columns("OH_Value")
        End Sub

        Private Sub InitClass()
            Me.columnOH_Id = New Global.System.Data.DataColumn("OH_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOH_Id)
            Me.columnOH_Value = New Global.System.Data.DataColumn("OH_Value", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOH_Value)
            MyBase.Columns.Add(New Global.System.Data.DataColumn("OH_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnOH_Id}, true))
            Me.columnOH_Id.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New OccuranceOdHazardousEventRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(OccuranceOdHazardousEventRow)
        End Function

    End Class

    Partial Public Class PossibilityOfAvoidHarmDataTable
        Inherits Global.System.Data.TypedTableBase(Of PossibilityOfAvoidHarmRow)

        Private columnAH_Id As Global.System.Data.DataColumn

        Private columnAH_Value As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "PossibilityOfAvoidHarm"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property AH_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAH_Id
            End Get
        End Property

        Public ReadOnly Property AH_ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAH_Value
            End Get
        End Property

        Public Function FindByAH_Id(ByVal AH_Id As Integer) As PossibilityOfAvoidHarmRow
            Return CType(Me.Rows.Find(New Object() {AH_Id}),PossibilityOfAvoidHarmRow)
        End Function

        Friend Sub InitVars()
            Me.columnAH_Id = MyBase.Columns("AH_Id")
            Me.columnAH_Value = MyBase.Columns("AH_Value")
        End Sub

        Private Sub InitClass()
            Me.columnAH_Id = New Global.System.Data.DataColumn("AH_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAH_Id)
            Me.columnAH_Value = New Global.System.Data.DataColumn("AH_Value", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAH_Value)
            MyBase.Columns.Add(New Global.System.Data.DataColumn("AH_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnAH_Id}, true))
            Me.columnAH_Id.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PossibilityOfAvoidHarmRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PossibilityOfAvoidHarmRow)
        End Function

    End Class

    Partial Public Class LP_TKDataTable
        Inherits Global.System.Data.TypedTableBase(Of LP_TKRow)

        Private columnLP_IdRef As Global.System.Data.DataColumn

        Private columnTK_IdRef As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "LP_TK"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property LP_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLP_IdRef
            End Get
        End Property

        Public ReadOnly Property TK_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTK_IdRef
            End Get
        End Property

        Public Overloads Sub AddLP_TKRow(ByVal row As LP_TKRow)
            Me.Rows.Add(row)
        End Sub

        Friend Sub InitVars()
            Me.columnLP_IdRef = MyBase.Columns("LP_IdRef")
            Me.columnTK_IdRef = MyBase.Columns("TK_IdRef")
        End Sub

        Private Sub InitClass()
            Me.columnLP_IdRef = New Global.System.Data.DataColumn("LP_IdRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLP_IdRef)
            Me.columnTK_IdRef = New Global.System.Data.DataColumn("TK_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTK_IdRef)
        End Sub

        Public Function NewLP_TKRow() As LP_TKRow
            Return CType(Me.NewRow,LP_TKRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LP_TKRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LP_TKRow)
        End Function

    End Class

    Partial Public Class EP_TKDataTable
        Inherits Global.System.Data.TypedTableBase(Of EP_TKRow)

        Private columnEP_IdRef As Global.System.Data.DataColumn

        Private columnTK_IdRef As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "EP_TK"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property EP_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEP_IdRef
            End Get
        End Property

        Public ReadOnly Property TK_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTK_IdRef
            End Get
        End Property

        Public Overloads Sub AddEP_TKRow(ByVal row As EP_TKRow)
            Me.Rows.Add(row)
        End Sub

        Friend Sub InitVars()
            Me.columnEP_IdRef = MyBase.Columns("EP_IdRef")
            Me.columnTK_IdRef = MyBase.Columns("TK_IdRef")
        End Sub

        Private Sub InitClass()
            Me.columnEP_IdRef = New Global.System.Data.DataColumn("EP_IdRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEP_IdRef)
            Me.columnTK_IdRef = New Global.System.Data.DataColumn("TK_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTK_IdRef)
        End Sub

        Public Function NewEP_TKRow() As EP_TKRow
            Return CType(Me.NewRow,EP_TKRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EP_TKRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EP_TKRow)
        End Function

    End Class

    Partial Public Class RRS_ESRDataTable
        Inherits Global.System.Data.TypedTableBase(Of RRS_ESRRow)

        Private columnRRS_IdRef As Global.System.Data.DataColumn

        Private columnESR_IdRef As Global.System.Data.DataColumn

        Private columnRRS_Description As Global.System.Data.DataColumn

        Private columnRRS_CircuitalSolutionTypeFullDescription As Global.System.Data.DataColumn

        Private columnRRS_CheckMethod_Ref As Global.System.Data.DataColumn

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "RRS_ESR"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property RRS_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_IdRef
            End Get
        End Property

        Public ReadOnly Property ESR_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESR_IdRef
            End Get
        End Property

        Public ReadOnly Property RRS_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_Description
            End Get
        End Property

        Public ReadOnly Property RRS_CircuitalSolutionTypeFullDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_CircuitalSolutionTypeFullDescription
            End Get
        End Property

        Public ReadOnly Property RRS_CheckMethod_RefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_CheckMethod_Ref
            End Get
        End Property

        Public Overloads Sub AddRRS_ESRRow(ByVal row As RRS_ESRRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByRRS_IdRefESR_IdRef(ByVal RRS_IdRef As Integer, ByVal ESR_IdRef As Integer) As RRS_ESRRow
            Return CType(Me.Rows.Find(New Object() {RRS_IdRef, ESR_IdRef}),RRS_ESRRow)
        End Function

        Friend Sub InitVars()
            Me.columnRRS_IdRef = MyBase.Columns("RRS_IdRef")
            Me.columnESR_IdRef = MyBase.Columns("ESR_IdRef")
            Me.columnRRS_Description = MyBase.Columns("RRS_Description")
            Me.columnRRS_CircuitalSolutionTypeFullDescription = MyBase.Columns("RRS_CircuitalSolutionTypeFullDescription")
            Me.columnRRS_CheckMethod_Ref = MyBase.Columns("RRS_CheckMethod_Ref")
        End Sub

        Private Sub InitClass()
            Me.columnRRS_IdRef = New Global.System.Data.DataColumn("RRS_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_IdRef)
            Me.columnESR_IdRef = New Global.System.Data.DataColumn("ESR_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESR_IdRef)
            Me.columnRRS_Description = New Global.System.Data.DataColumn("RRS_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_Description)
            Me.columnRRS_CircuitalSolutionTypeFullDescription = New Global.System.Data.DataColumn("RRS_CircuitalSolutionTypeFullDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_CircuitalSolutionTypeFullDescription)
            Me.columnRRS_CheckMethod_Ref = New Global.System.Data.DataColumn("RRS_CheckMethod_Ref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_CheckMethod_Ref)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRRS_IdRef, Me.columnESR_IdRef}, true))
            Me.columnRRS_IdRef.AllowDBNull = false
            Me.columnESR_IdRef.AllowDBNull = false
        End Sub

        Public Function NewRRS_ESRRow() As RRS_ESRRow
            Return CType(Me.NewRow,RRS_ESRRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RRS_ESRRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RRS_ESRRow)
        End Function

        Public Sub RemoveRRS_ESRRow(ByVal row As RRS_ESRRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class HPC_RRDataTable
        Inherits Global.System.Data.TypedTableBase(Of HPC_RRRow)

        Private columnHPC_IdRef As Global.System.Data.DataColumn

        Private columnRR_IdRef As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "HPC_RR"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property HPC_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHPC_IdRef
            End Get
        End Property

        Public ReadOnly Property RR_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRR_IdRef
            End Get
        End Property

        Public Overloads Sub AddHPC_RRRow(ByVal row As HPC_RRRow)
            Me.Rows.Add(row)
        End Sub

        Friend Sub InitVars()
            Me.columnHPC_IdRef = MyBase.Columns("HPC_IdRef")
            Me.columnRR_IdRef = MyBase.Columns("RR_IdRef")
        End Sub

        Private Sub InitClass()
            Me.columnHPC_IdRef = New Global.System.Data.DataColumn("HPC_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHPC_IdRef)
            Me.columnRR_IdRef = New Global.System.Data.DataColumn("RR_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRR_IdRef)
        End Sub

        Public Function NewHPC_RRRow() As HPC_RRRow
            Return CType(Me.NewRow,HPC_RRRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HPC_RRRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HPC_RRRow)
        End Function

        Public Sub RemoveHPC_RRRow(ByVal row As HPC_RRRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class RRS_CheckMethodDataTable
        Inherits Global.System.Data.TypedTableBase(Of RRS_CheckMethodRow)

        Private columnRRS_CK_Description As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "RRS_CheckMethod"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property RRS_CK_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_CK_Description
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As RRS_CheckMethodRow
            Get
                Return CType(Me.Rows(index),RRS_CheckMethodRow)
            End Get
        End Property

        Public Overloads Sub AddRRS_CheckMethodRow(ByVal row As RRS_CheckMethodRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByRRS_CK_Description(ByVal RRS_CK_Description As String) As RRS_CheckMethodRow
            Return CType(Me.Rows.Find(New Object() {RRS_CK_Description}),RRS_CheckMethodRow)
        End Function

        Friend Sub InitVars()
            Me.columnRRS_CK_Description = MyBase.Columns("RRS_CK_Description")
        End Sub

        Private Sub InitClass()
            Me.columnRRS_CK_Description = New Global.System.Data.DataColumn("RRS_CK_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_CK_Description)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnRRS_CK_Description}, true))
            Me.columnRRS_CK_Description.AllowDBNull = false
        End Sub

        Public Function NewRRS_CheckMethodRow() As RRS_CheckMethodRow
            Return CType(Me.NewRow,RRS_CheckMethodRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RRS_CheckMethodRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RRS_CheckMethodRow)
        End Function

        Public Sub RemoveRRS_CheckMethodRow(ByVal row As RRS_CheckMethodRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class CPM_ESRDataTable
        Inherits Global.System.Data.TypedTableBase(Of CPM_ESRRow)

        Private columnCPM_IdRef As Global.System.Data.DataColumn

        Private columnESR_IdRef As Global.System.Data.DataColumn

        Private columnCPM_Description As Global.System.Data.DataColumn

        Private columnCPM_CircuitalSolutionTypeFullDescription As Global.System.Data.DataColumn

        Private columnCPM_CheckMethod_Ref As Global.System.Data.DataColumn

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "CPM_ESR"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property CPM_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_IdRef
            End Get
        End Property

        Public ReadOnly Property ESR_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESR_IdRef
            End Get
        End Property

        Public ReadOnly Property CPM_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_Description
            End Get
        End Property

        Public ReadOnly Property CPM_CircuitalSolutionTypeFullDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_CircuitalSolutionTypeFullDescription
            End Get
        End Property

        Public ReadOnly Property CPM_CheckMethod_RefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_CheckMethod_Ref
            End Get
        End Property

        Public Overloads Sub AddCPM_ESRRow(ByVal row As CPM_ESRRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByCPM_IdRefESR_IdRef(ByVal CPM_IdRef As Integer, ByVal ESR_IdRef As Integer) As CPM_ESRRow
            Return CType(Me.Rows.Find(New Object() {CPM_IdRef, ESR_IdRef}),CPM_ESRRow)
        End Function

        Friend Sub InitVars()
            Me.columnCPM_IdRef = MyBase.Columns("CPM_IdRef")
            Me.columnESR_IdRef = MyBase.Columns("ESR_IdRef")
            Me.columnCPM_Description = MyBase.Columns("CPM_Description")
            Me.columnCPM_CircuitalSolutionTypeFullDescription = MyBase.Columns("CPM_CircuitalSolutionTypeFullDescription")
            Me.columnCPM_CheckMethod_Ref = MyBase.Columns("CPM_CheckMethod_Ref")
        End Sub

        Private Sub InitClass()
            Me.columnCPM_IdRef = New Global.System.Data.DataColumn("CPM_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_IdRef)
            Me.columnESR_IdRef = New Global.System.Data.DataColumn("ESR_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESR_IdRef)
            Me.columnCPM_Description = New Global.System.Data.DataColumn("CPM_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_Description)
            Me.columnCPM_CircuitalSolutionTypeFullDescription = New Global.System.Data.DataColumn("CPM_CircuitalSolutionTypeFullDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_CircuitalSolutionTypeFullDescription)
            Me.columnCPM_CheckMethod_Ref = New Global.System.Data.DataColumn("CPM_CheckMethod_Ref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_CheckMethod_Ref)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCPM_IdRef, Me.columnESR_IdRef}, true))
            Me.columnCPM_IdRef.AllowDBNull = false
            Me.columnESR_IdRef.AllowDBNull = false
        End Sub

        Public Function NewCPM_ESRRow() As CPM_ESRRow
            Return CType(Me.NewRow,CPM_ESRRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CPM_ESRRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CPM_ESRRow)
        End Function

        Public Sub RemoveCPM_ESRRow(ByVal row As CPM_ESRRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class CircuitalSolutionTypesDataTable
        Inherits Global.System.Data.TypedTableBase(Of CircuitalSolutionTypesRow)

        Private columnCST_CSC_IdRef As Global.System.Data.DataColumn

        Private columnCST_Id As Global.System.Data.DataColumn

        Private columnCST_FullDescription As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "CircuitalSolutionTypes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property CST_CSC_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCST_CSC_IdRef
            End Get
        End Property

        Public ReadOnly Property CST_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCST_Id
            End Get
        End Property

        Public ReadOnly Property CST_FullDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCST_FullDescription
            End Get
        End Property

        Friend Sub InitVars()
            Me.columnCST_CSC_IdRef = MyBase.Columns("CST_CSC_IdRef")
            Me.columnCST_Id = MyBase.Columns("CST_Id")
            Me.columnCST_FullDescription = MyBase.Columns("CST_FullDescription")
        End Sub

        Private Sub InitClass()
            Me.columnCST_CSC_IdRef = New Global.System.Data.DataColumn("CST_CSC_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCST_CSC_IdRef)
            Me.columnCST_Id = New Global.System.Data.DataColumn("CST_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCST_Id)
            Me.columnCST_FullDescription = New Global.System.Data.DataColumn("CST_FullDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCST_FullDescription)
            MyBase.Columns.Add(New Global.System.Data.DataColumn("CST_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element))
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CircuitalSolutionTypesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CircuitalSolutionTypesRow)
        End Function

    End Class

    Partial Public Class CircuitalSolutionClassificationsDataTable
        Inherits Global.System.Data.TypedTableBase(Of CircuitalSolutionClassificationsRow)

        Private columnCSC_Id As Global.System.Data.DataColumn

        Private columnCSC_Description As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "CircuitalSolutionClassifications"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property CSC_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCSC_Id
            End Get
        End Property

        Public ReadOnly Property CSC_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCSC_Description
            End Get
        End Property

        Friend Sub InitVars()
            Me.columnCSC_Id = MyBase.Columns("CSC_Id")
            Me.columnCSC_Description = MyBase.Columns("CSC_Description")
        End Sub

        Private Sub InitClass()
            Me.columnCSC_Id = New Global.System.Data.DataColumn("CSC_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCSC_Id)
            Me.columnCSC_Description = New Global.System.Data.DataColumn("CSC_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCSC_Description)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CircuitalSolutionClassificationsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CircuitalSolutionClassificationsRow)
        End Function

    End Class

    Partial Public Class CPM_CheckMethodDataTable
        Inherits Global.System.Data.TypedTableBase(Of CPM_CheckMethodRow)

        Private columnCPM_CK_Description As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "CPM_CheckMethod"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property CPM_CK_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_CK_Description
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As CPM_CheckMethodRow
            Get
                Return CType(Me.Rows(index),CPM_CheckMethodRow)
            End Get
        End Property

        Public Overloads Sub AddCPM_CheckMethodRow(ByVal row As CPM_CheckMethodRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByCPM_CK_Description(ByVal CPM_CK_Description As String) As CPM_CheckMethodRow
            Return CType(Me.Rows.Find(New Object() {CPM_CK_Description}),CPM_CheckMethodRow)
        End Function

        Friend Sub InitVars()
            Me.columnCPM_CK_Description = MyBase.Columns("CPM_CK_Description")
        End Sub

        Private Sub InitClass()
            Me.columnCPM_CK_Description = New Global.System.Data.DataColumn("CPM_CK_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_CK_Description)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCPM_CK_Description}, true))
            Me.columnCPM_CK_Description.AllowDBNull = false
        End Sub

        Public Function NewCPM_CheckMethodRow() As CPM_CheckMethodRow
            Return CType(Me.NewRow,CPM_CheckMethodRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CPM_CheckMethodRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CPM_CheckMethodRow)
        End Function

        Public Sub RemoveCPM_CheckMethodRow(ByVal row As CPM_CheckMethodRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class HO_ESRDataTable
        Inherits Global.System.Data.TypedTableBase(Of HO_ESRRow)

        Public Sub New()
            MyBase.New
            Me.TableName = "HO_ESR"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Friend Sub InitVars()
        End Sub

        Private Sub InitClass()
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HO_ESRRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HO_ESRRow)
        End Function

    End Class

    Partial Public Class DZ_HZDataTable
        Inherits Global.System.Data.TypedTableBase(Of DZ_HZRow)

        Private columnDZ_IdRef As Global.System.Data.DataColumn

        Private columnHZ_IdRef As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DZ_HZ"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property DZ_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDZ_IdRef
            End Get
        End Property

        Public ReadOnly Property HZ_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_IdRef
            End Get
        End Property

        Public Overloads Sub AddDZ_HZRow(ByVal row As DZ_HZRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByDZ_IdRefHZ_IdRef(ByVal DZ_IdRef As Integer, ByVal HZ_IdRef As Integer) As DZ_HZRow
            Return CType(Me.Rows.Find(New Object() {DZ_IdRef, HZ_IdRef}),DZ_HZRow)
        End Function

        Friend Sub InitVars()
            Me.columnDZ_IdRef = MyBase.Columns("DZ_IdRef")
            Me.columnHZ_IdRef = MyBase.Columns("HZ_IdRef")
        End Sub

        Private Sub InitClass()
            Me.columnDZ_IdRef = New Global.System.Data.DataColumn("DZ_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDZ_IdRef)
            Me.columnHZ_IdRef = New Global.System.Data.DataColumn("HZ_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_IdRef)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDZ_IdRef, Me.columnHZ_IdRef}, true))
            Me.columnDZ_IdRef.AllowDBNull = false
            Me.columnHZ_IdRef.AllowDBNull = false
        End Sub

        Public Function NewDZ_HZRow() As DZ_HZRow
            Return CType(Me.NewRow,DZ_HZRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DZ_HZRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DZ_HZRow)
        End Function

        Public Sub RemoveDZ_HZRow(ByVal row As DZ_HZRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class LP_HZDataTable
        Inherits Global.System.Data.TypedTableBase(Of LP_HZRow)

        Private columnHZ_IdRef As Global.System.Data.DataColumn

        Private columnLP_IdRef As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "LP_HZ"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property HZ_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_IdRef
            End Get
        End Property

        Public ReadOnly Property LP_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnLP_IdRef
            End Get
        End Property

        Public Overloads Sub AddLP_HZRow(ByVal row As LP_HZRow)
            Me.Rows.Add(row)
        End Sub

        Friend Sub InitVars()
            Me.columnHZ_IdRef = MyBase.Columns("HZ_IdRef")
            Me.columnLP_IdRef = MyBase.Columns("LP_IdRef")
        End Sub

        Private Sub InitClass()
            Me.columnHZ_IdRef = New Global.System.Data.DataColumn("HZ_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_IdRef)
            Me.columnLP_IdRef = New Global.System.Data.DataColumn("LP_IdRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLP_IdRef)
        End Sub

        Public Function NewLP_HZRow() As LP_HZRow
            Return CType(Me.NewRow,LP_HZRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New LP_HZRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(LP_HZRow)
        End Function

        Public Sub RemoveLP_HZRow(ByVal row As LP_HZRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class EP_HZDataTable
        Inherits Global.System.Data.TypedTableBase(Of EP_HZRow)

        Private columnEP_IdRef As Global.System.Data.DataColumn

        Private columnHZ_IdRef As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "EP_HZ"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property EP_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnEP_IdRef
            End Get
        End Property

        Public ReadOnly Property HZ_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_IdRef
            End Get
        End Property

        Public Overloads Sub AddEP_HZRow(ByVal row As EP_HZRow)
            Me.Rows.Add(row)
        End Sub

        Friend Sub InitVars()
            Me.columnEP_IdRef = MyBase.Columns("EP_IdRef")
            Me.columnHZ_IdRef = MyBase.Columns("HZ_IdRef")
        End Sub

        Private Sub InitClass()
            Me.columnEP_IdRef = New Global.System.Data.DataColumn("EP_IdRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnEP_IdRef)
            Me.columnHZ_IdRef = New Global.System.Data.DataColumn("HZ_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_IdRef)
        End Sub

        Public Function NewEP_HZRow() As EP_HZRow
            Return CType(Me.NewRow,EP_HZRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New EP_HZRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(EP_HZRow)
        End Function

        Public Sub RemoveEP_HZRow(ByVal row As EP_HZRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class TK_HZDataTable
        Inherits Global.System.Data.TypedTableBase(Of TK_HZRow)

        Private columnHZ_IdRef As Global.System.Data.DataColumn

        Private columnTK_IdRef As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "TK_HZ"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property HZ_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_IdRef
            End Get
        End Property

        Public ReadOnly Property TK_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTK_IdRef
            End Get
        End Property

        Public Overloads Sub AddTK_HZRow(ByVal row As TK_HZRow)
            Me.Rows.Add(row)
        End Sub

        Friend Sub InitVars()
            Me.columnHZ_IdRef = MyBase.Columns("HZ_IdRef")
            Me.columnTK_IdRef = MyBase.Columns("TK_IdRef")
        End Sub

        Private Sub InitClass()
            Me.columnHZ_IdRef = New Global.System.Data.DataColumn("HZ_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_IdRef)
            Me.columnTK_IdRef = New Global.System.Data.DataColumn("TK_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTK_IdRef)
        End Sub

        Public Function NewTK_HZRow() As TK_HZRow
            Return CType(Me.NewRow,TK_HZRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New TK_HZRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(TK_HZRow)
        End Function

    End Class

    Partial Public Class DocumentOptionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of DocumentOptionsRow)

        Private columnOPT_Name As Global.System.Data.DataColumn

        Private columnOPT_Value As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DocumentOptions"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property OPT_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPT_Name
            End Get
        End Property

        Public ReadOnly Property OPT_ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOPT_Value
            End Get
        End Property

        Public Overloads Sub AddDocumentOptionsRow(ByVal row As DocumentOptionsRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByOPT_Name(ByVal OPT_Name As String) As DocumentOptionsRow
            Return CType(Me.Rows.Find(New Object() {OPT_Name}),DocumentOptionsRow)
        End Function

        Friend Sub InitVars()
            Me.columnOPT_Name = MyBase.Columns("OPT_Name")
            Me.columnOPT_Value = MyBase.Columns("OPT_Value")
        End Sub

        Private Sub InitClass()
            Me.columnOPT_Name = New Global.System.Data.DataColumn("OPT_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPT_Name)
            Me.columnOPT_Value = New Global.System.Data.DataColumn("OPT_Value", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPT_Value)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnOPT_Name}, true))
            Me.columnOPT_Name.AllowDBNull = false
        End Sub

        Public Function NewDocumentOptionsRow() As DocumentOptionsRow
            Return CType(Me.NewRow,DocumentOptionsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DocumentOptionsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DocumentOptionsRow)
        End Function

    End Class

    Partial Public Class DocVerOptionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of DocVerOptionsRow)

        Private columnDVO_Name As Global.System.Data.DataColumn

        Private columnDVO_Value As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "DocVerOptions"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property DVO_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDVO_Name
            End Get
        End Property

        Public ReadOnly Property DVO_ValueColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDVO_Value
            End Get
        End Property

        Public Overloads Sub AddDocVerOptionsRow(ByVal row As DocVerOptionsRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByDVO_Name(ByVal DVO_Name As String) As DocVerOptionsRow
            Return CType(Me.Rows.Find(New Object() {DVO_Name}),DocVerOptionsRow)
        End Function

        Friend Sub InitVars()
            Me.columnDVO_Name = MyBase.Columns("DVO_Name")
            Me.columnDVO_Value = MyBase.Columns("DVO_Value")
        End Sub

        Private Sub InitClass()
            Me.columnDVO_Name = New Global.System.Data.DataColumn("DVO_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDVO_Name)
            Me.columnDVO_Value = New Global.System.Data.DataColumn("DVO_Value", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDVO_Value)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDVO_Name}, true))
            Me.columnDVO_Name.AllowDBNull = false
        End Sub

        Public Function NewDocVerOptionsRow() As DocVerOptionsRow
            Return CType(Me.NewRow,DocVerOptionsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DocVerOptionsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DocVerOptionsRow)
        End Function

    End Class

    Partial Public Class SafetyProceduresDataTable
        Inherits Global.System.Data.TypedTableBase(Of SafetyProceduresRow)

        Private columnSP_Id As Global.System.Data.DataColumn

        Private columnSP_HZ_IdRef As Global.System.Data.DataColumn

        Private columnSP_ExtDescription As Global.System.Data.DataColumn

        Private columnSP_Title As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "SafetyProcedures"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property SP_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSP_Id
            End Get
        End Property

        Public ReadOnly Property SP_HZ_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSP_HZ_IdRef
            End Get
        End Property

        Public ReadOnly Property SP_ExtDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSP_ExtDescription
            End Get
        End Property

        Public ReadOnly Property SP_TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSP_Title
            End Get
        End Property

        Public Overloads Sub AddSafetyProceduresRow(ByVal row As SafetyProceduresRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindBySP_Id(ByVal SP_Id As Integer) As SafetyProceduresRow
            Return CType(Me.Rows.Find(New Object() {SP_Id}),SafetyProceduresRow)
        End Function

        Friend Sub InitVars()
            Me.columnSP_Id = MyBase.Columns("SP_Id")
            Me.columnSP_HZ_IdRef = MyBase.Columns("SP_HZ_IdRef")
            Me.columnSP_ExtDescription = MyBase.Columns("SP_ExtDescription")
            Me.columnSP_Title = MyBase.Columns("SP_Title")
        End Sub

        Private Sub InitClass()
            Me.columnSP_Id = New Global.System.Data.DataColumn("SP_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSP_Id)
            Me.columnSP_HZ_IdRef = New Global.System.Data.DataColumn("SP_HZ_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSP_HZ_IdRef)
            Me.columnSP_ExtDescription = New Global.System.Data.DataColumn("SP_ExtDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSP_ExtDescription)
            Me.columnSP_Title = New Global.System.Data.DataColumn("SP_Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSP_Title)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSP_Id}, true))
            Me.columnSP_Id.AutoIncrement = true
            Me.columnSP_Id.AllowDBNull = false
        End Sub

        Public Function NewSafetyProceduresRow() As SafetyProceduresRow
            Return CType(Me.NewRow,SafetyProceduresRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SafetyProceduresRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SafetyProceduresRow)
        End Function

    End Class

    Partial Public Class PersonalProtectiveEquipementDataTable
        Inherits Global.System.Data.TypedTableBase(Of PersonalProtectiveEquipementRow)

        Private columnPPE_Id As Global.System.Data.DataColumn

        Private columnPPE_ExtDescription As Global.System.Data.DataColumn

        Private columnPPE_Title As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "PersonalProtectiveEquipement"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property PPE_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPPE_Id
            End Get
        End Property

        Public ReadOnly Property PPE_ExtDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPPE_ExtDescription
            End Get
        End Property

        Public ReadOnly Property PPE_TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPPE_Title
            End Get
        End Property

        Friend Sub InitVars()
            Me.columnPPE_Id = MyBase.Columns("PPE_Id")
            Me.columnPPE_ExtDescription = MyBase.Columns("PPE_ExtDescription")
            Me.columnPPE_Title = MyBase.Columns("PPE_Title")
        End Sub

        Private Sub InitClass()
            Me.columnPPE_Id = New Global.System.Data.DataColumn("PPE_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPPE_Id)
            Me.columnPPE_ExtDescription = New Global.System.Data.DataColumn("PPE_ExtDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPPE_ExtDescription)
            Me.columnPPE_Title = New Global.System.Data.DataColumn("PPE_Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPPE_Title)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New PersonalProtectiveEquipementRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(PersonalProtectiveEquipementRow)
        End Function

    End Class

    Partial Public Class HZ_PPEDataTable
        Inherits Global.System.Data.TypedTableBase(Of HZ_PPERow)

        Private columnHZ_IdRef As Global.System.Data.DataColumn

        Private columnPPE_IdRef As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "HZ_PPE"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property HZ_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_IdRef
            End Get
        End Property

        Public ReadOnly Property PPE_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPPE_IdRef
            End Get
        End Property

        Public Overloads Sub AddHZ_PPERow(ByVal row As HZ_PPERow)
            Me.Rows.Add(row)
        End Sub

        Friend Sub InitVars()
            Me.columnHZ_IdRef = MyBase.Columns("HZ_IdRef")
            Me.columnPPE_IdRef = MyBase.Columns("PPE_IdRef")
        End Sub

        Private Sub InitClass()
            Me.columnHZ_IdRef = New Global.System.Data.DataColumn("HZ_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_IdRef)
            Me.columnPPE_IdRef = New Global.System.Data.DataColumn("PPE_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPPE_IdRef)
        End Sub

        Public Function NewHZ_PPERow() As HZ_PPERow
            Return CType(Me.NewRow,HZ_PPERow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HZ_PPERow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HZ_PPERow)
        End Function

    End Class

    Partial Public Class HZ_CPMDataTable
        Inherits Global.System.Data.TypedTableBase(Of HZ_CPMRow)

        Private columnHZ_IdRef As Global.System.Data.DataColumn

        Private columnCPM_IdRef As Global.System.Data.DataColumn

        Private columnCPM_Description As Global.System.Data.DataColumn

        Private columnCPM_CircuitalSolutionTypeFullDescription As Global.System.Data.DataColumn

        Private columnCPM_CheckMethod_Ref As Global.System.Data.DataColumn

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "HZ_CPM"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property HZ_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_IdRef
            End Get
        End Property

        Public ReadOnly Property CPM_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_IdRef
            End Get
        End Property

        Public ReadOnly Property CPM_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_Description
            End Get
        End Property

        Public ReadOnly Property CPM_CircuitalSolutionTypeFullDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_CircuitalSolutionTypeFullDescription
            End Get
        End Property

        Public ReadOnly Property CPM_CheckMethod_RefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_CheckMethod_Ref
            End Get
        End Property

        Public Overloads Sub AddHZ_CPMRow(ByVal row As HZ_CPMRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByHZ_IdRefCPM_IdRef(ByVal HZ_IdRef As Integer, ByVal CPM_IdRef As Integer) As HZ_CPMRow
            Return CType(Me.Rows.Find(New Object() {HZ_IdRef, CPM_IdRef}),HZ_CPMRow)
        End Function

        Friend Sub InitVars()
            Me.columnHZ_IdRef = MyBase.Columns("HZ_IdRef")
            Me.columnCPM_IdRef = MyBase.Columns("CPM_IdRef")
            Me.columnCPM_Description = MyBase.Columns("CPM_Description")
            Me.columnCPM_CircuitalSolutionTypeFullDescription = MyBase.Columns("CPM_CircuitalSolutionTypeFullDescription")
            Me.columnCPM_CheckMethod_Ref = MyBase.Columns("CPM_CheckMethod_Ref")
        End Sub

        Private Sub InitClass()
            Me.columnHZ_IdRef = New Global.System.Data.DataColumn("HZ_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_IdRef)
            Me.columnCPM_IdRef = New Global.System.Data.DataColumn("CPM_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_IdRef)
            Me.columnCPM_Description = New Global.System.Data.DataColumn("CPM_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_Description)
            Me.columnCPM_CircuitalSolutionTypeFullDescription = New Global.System.Data.DataColumn("CPM_CircuitalSolutionTypeFullDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_CircuitalSolutionTypeFullDescription)
            Me.columnCPM_CheckMethod_Ref = New Global.System.Data.DataColumn("CPM_CheckMethod_Ref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_CheckMethod_Ref)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnHZ_IdRef, Me.columnCPM_IdRef}, true))
            Me.columnHZ_IdRef.AllowDBNull = false
            Me.columnCPM_IdRef.AllowDBNull = false
        End Sub

        Public Function NewHZ_CPMRow() As HZ_CPMRow
            Return CType(Me.NewRow,HZ_CPMRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HZ_CPMRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HZ_CPMRow)
        End Function

        Public Sub RemoveHZ_CPMRow(ByVal row As HZ_CPMRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class HarmonizedStandardsDataTable
        Inherits Global.System.Data.TypedTableBase(Of HarmonizedStandardsRow)

        Private columnHSId As Global.System.Data.DataColumn

        Private columnHSEndValidityDateTime As Global.System.Data.DataColumn

        Private columnHSEso As Global.System.Data.DataColumn

        Private columnHSTitle As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "HarmonizedStandards"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property HSIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSId
            End Get
        End Property

        Public ReadOnly Property HSEndValidityDateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSEndValidityDateTime
            End Get
        End Property

        Public ReadOnly Property HSEsoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSEso
            End Get
        End Property

        Public ReadOnly Property HSTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSTitle
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Function FindByHSId(ByVal HSId As String) As HarmonizedStandardsRow
            Return CType(Me.Rows.Find(New Object() {HSId}),HarmonizedStandardsRow)
        End Function

        Friend Sub InitVars()
            Me.columnHSId = MyBase.Columns("HSId")
            Me.columnHSEndValidityDateTime = MyBase.Columns("HSEndValidityDateTime")
            Me.columnHSEso = MyBase.Columns("HSEso")
            Me.columnHSTitle = MyBase.Columns("HSTitle")
        End Sub

        Private Sub InitClass()
            Me.columnHSId = New Global.System.Data.DataColumn("HSId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSId)
            Me.columnHSEndValidityDateTime = New Global.System.Data.DataColumn("HSEndValidityDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSEndValidityDateTime)
            Me.columnHSEso = New Global.System.Data.DataColumn("HSEso", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSEso)
            Me.columnHSTitle = New Global.System.Data.DataColumn("HSTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSTitle)
            MyBase.Columns.Add(New Global.System.Data.DataColumn("HSFirstPubblicationDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element))
            MyBase.Columns.Add(New Global.System.Data.DataColumn("HSReplacedNorm", GetType(String), Nothing, Global.System.Data.MappingType.Element))
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnHSId}, true))
            Me.columnHSId.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HarmonizedStandardsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HarmonizedStandardsRow)
        End Function

    End Class

    Partial Public Class RRS_HSDataTable
        Inherits Global.System.Data.TypedTableBase(Of RRS_HSRow)

        Private columnHS_IdRef As Global.System.Data.DataColumn

        Private columnRRS_IdRef As Global.System.Data.DataColumn

        Private columnHS_Paragraph As Global.System.Data.DataColumn

        Private columnHS_Title As Global.System.Data.DataColumn

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "RRS_HS"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property HS_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHS_IdRef
            End Get
        End Property

        Public ReadOnly Property RRS_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_IdRef
            End Get
        End Property

        Public ReadOnly Property HS_ParagraphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHS_Paragraph
            End Get
        End Property

        Public ReadOnly Property HS_TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHS_Title
            End Get
        End Property

        Public Overloads Sub AddRRS_HSRow(ByVal row As RRS_HSRow)
            Me.Rows.Add(row)
        End Sub

        Friend Sub InitVars()
            Me.columnHS_IdRef = MyBase.Columns("HS_IdRef")
            Me.columnRRS_IdRef = MyBase.Columns("RRS_IdRef")
            Me.columnHS_Paragraph = MyBase.Columns("HS_Paragraph")
            Me.columnHS_Title = MyBase.Columns("HS_Title")
        End Sub

        Private Sub InitClass()
            Me.columnHS_IdRef = New Global.System.Data.DataColumn("HS_IdRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHS_IdRef)
            Me.columnRRS_IdRef = New Global.System.Data.DataColumn("RRS_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_IdRef)
            Me.columnHS_Paragraph = New Global.System.Data.DataColumn("HS_Paragraph", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHS_Paragraph)
            Me.columnHS_Title = New Global.System.Data.DataColumn("HS_Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHS_Title)
        End Sub

        Public Function NewRRS_HSRow() As RRS_HSRow
            Return CType(Me.NewRow,RRS_HSRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RRS_HSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RRS_HSRow)
        End Function

        Public Sub RemoveRRS_HSRow(ByVal row As RRS_HSRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class CPM_HSDataTable
        Inherits Global.System.Data.TypedTableBase(Of CPM_HSRow)

        Private columnHS_IdRef As Global.System.Data.DataColumn

        Private columnCPM_IdRef As Global.System.Data.DataColumn

        Private columnHS_Paragraph As Global.System.Data.DataColumn

        Private columnHS_Title As Global.System.Data.DataColumn

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "CPM_HS"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property HS_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHS_IdRef
            End Get
        End Property

        Public ReadOnly Property CPM_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_IdRef
            End Get
        End Property

        Public ReadOnly Property HS_ParagraphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHS_Paragraph
            End Get
        End Property

        Public ReadOnly Property HS_TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHS_Title
            End Get
        End Property

        Public Overloads Sub AddCPM_HSRow(ByVal row As CPM_HSRow)
            Me.Rows.Add(row)
        End Sub

        Friend Sub InitVars()
            Me.columnHS_IdRef = MyBase.Columns("HS_IdRef")
            Me.columnCPM_IdRef = MyBase.Columns("CPM_IdRef")
            Me.columnHS_Paragraph = MyBase.Columns("HS_Paragraph")
            Me.columnHS_Title = MyBase.Columns("HS_Title")
        End Sub

        Private Sub InitClass()
            Me.columnHS_IdRef = New Global.System.Data.DataColumn("HS_IdRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHS_IdRef)
            Me.columnCPM_IdRef = New Global.System.Data.DataColumn("CPM_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_IdRef)
            Me.columnHS_Paragraph = New Global.System.Data.DataColumn("HS_Paragraph", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHS_Paragraph)
            Me.columnHS_Title = New Global.System.Data.DataColumn("HS_Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHS_Title)
        End Sub

        Public Function NewCPM_HSRow() As CPM_HSRow
            Return CType(Me.NewRow,CPM_HSRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CPM_HSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CPM_HSRow)
        End Function

        Public Sub RemoveCPM_HSRow(ByVal row As CPM_HSRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class HZ_RRSDataTable
        Inherits Global.System.Data.TypedTableBase(Of HZ_RRSRow)

        Private columnHZ_IdRef As Global.System.Data.DataColumn

        Private columnRRS_IdRef As Global.System.Data.DataColumn

        Private columnRRS_Description As Global.System.Data.DataColumn

        Private columnRRS_CircuitalSolutionTypeFullDescription As Global.System.Data.DataColumn

        Private columnRRS_CheckMethod_Ref As Global.System.Data.DataColumn

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "HZ_RRS"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property HZ_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHZ_IdRef
            End Get
        End Property

        Public ReadOnly Property RRS_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_IdRef
            End Get
        End Property

        Public ReadOnly Property RRS_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_Description
            End Get
        End Property

        Public ReadOnly Property RRS_CircuitalSolutionTypeFullDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_CircuitalSolutionTypeFullDescription
            End Get
        End Property

        Public ReadOnly Property RRS_CheckMethod_RefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_CheckMethod_Ref
            End Get
        End Property

        Public Overloads Sub AddHZ_RRSRow(ByVal row As HZ_RRSRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByHZ_IdRefRRS_IdRef(ByVal HZ_IdRef As Integer, ByVal RRS_IdRef As Integer) As HZ_RRSRow
            Return CType(Me.Rows.Find(New Object() {HZ_IdRef, RRS_IdRef}),HZ_RRSRow)
        End Function

        Friend Sub InitVars()
            Me.columnHZ_IdRef = MyBase.Columns("HZ_IdRef")
            Me.columnRRS_IdRef = MyBase.Columns("RRS_IdRef")
            Me.columnRRS_Description = MyBase.Columns("RRS_Description")
            Me.columnRRS_CircuitalSolutionTypeFullDescription = MyBase.Columns("RRS_CircuitalSolutionTypeFullDescription")
            Me.columnRRS_CheckMethod_Ref = MyBase.Columns("RRS_CheckMethod_Ref")
        End Sub

        Private Sub InitClass()
            Me.columnHZ_IdRef = New Global.System.Data.DataColumn("HZ_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHZ_IdRef)
            Me.columnRRS_IdRef = New Global.System.Data.DataColumn("RRS_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_IdRef)
            Me.columnRRS_Description = New Global.System.Data.DataColumn("RRS_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_Description)
            Me.columnRRS_CircuitalSolutionTypeFullDescription = New Global.System.Data.DataColumn("RRS_CircuitalSolutionTypeFullDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_CircuitalSolutionTypeFullDescription)
            Me.columnRRS_CheckMethod_Ref = New Global.System.Data.DataColumn("RRS_CheckMethod_Ref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_CheckMethod_Ref)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnHZ_IdRef, Me.columnRRS_IdRef}, true))
            Me.columnHZ_IdRef.AllowDBNull = false
            Me.columnRRS_IdRef.AllowDBNull = false
        End Sub

        Public Function NewHZ_RRSRow() As HZ_RRSRow
            Return CType(Me.NewRow,HZ_RRSRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HZ_RRSRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HZ_RRSRow)
        End Function

        Public Sub RemoveHZ_RRSRow(ByVal row As HZ_RRSRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class HS_CustomDataTable
        Inherits Global.System.Data.TypedTableBase(Of HS_CustomRow)

        Private columnHSId As Global.System.Data.DataColumn

        Private columnHSShowInCE As Global.System.Data.DataColumn

        Private columnHSTitle As Global.System.Data.DataColumn

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "HS_Custom"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property HSIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSId
            End Get
        End Property

        Public ReadOnly Property HSShowInCEColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSShowInCE
            End Get
        End Property

        Public ReadOnly Property HSTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSTitle
            End Get
        End Property

        Public Overloads Sub AddHS_CustomRow(ByVal row As HS_CustomRow)
            Me.Rows.Add(row)
        End Sub

        Friend Sub InitVars()
            Me.columnHSId = MyBase.Columns("HSId")
            Me.columnHSShowInCE = MyBase.Columns("HSShowInCE")
            Me.columnHSTitle = MyBase.Columns("HSTitle")
        End Sub

        Private Sub InitClass()
            Me.columnHSId = New Global.System.Data.DataColumn("HSId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSId)
            Me.columnHSShowInCE = New Global.System.Data.DataColumn("HSShowInCE", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSShowInCE)
            Me.columnHSTitle = New Global.System.Data.DataColumn("HSTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSTitle)
        End Sub

        Public Function NewHS_CustomRow() As HS_CustomRow
            Return CType(Me.NewRow,HS_CustomRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HS_CustomRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HS_CustomRow)
        End Function

        Public Sub RemoveHS_CustomRow(ByVal row As HS_CustomRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class HS_FavoritesDataTable
        Inherits Global.System.Data.TypedTableBase(Of HS_FavoritesRow)

        Private columnHSId As Global.System.Data.DataColumn

        Private columnHSEso As Global.System.Data.DataColumn

        Private columnHSTitle As Global.System.Data.DataColumn

        Private columnHSFirstPubblicationDate As Global.System.Data.DataColumn

        Private columnHSEndValidityDateTime As Global.System.Data.DataColumn

        Private columnHSReplacedNorm As Global.System.Data.DataColumn

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "HS_Favorites"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property HSIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSId
            End Get
        End Property

        Public ReadOnly Property HSEsoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSEso
            End Get
        End Property

        Public ReadOnly Property HSTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSTitle
            End Get
        End Property

        Public ReadOnly Property HSFirstPubblicationDateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSFirstPubblicationDate
            End Get
        End Property

        Public ReadOnly Property HSEndValidityDateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSEndValidityDateTime
            End Get
        End Property

        Public ReadOnly Property HSReplacedNormColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSReplacedNorm
            End Get
        End Property

        Public Overloads Sub AddHS_FavoritesRow(ByVal row As HS_FavoritesRow)
            Me.Rows.Add(row)
        End Sub

        Friend Sub InitVars()
            Me.columnHSId = MyBase.Columns("HSId")
            Me.columnHSEso = MyBase.Columns("HSEso")
            Me.columnHSTitle = MyBase.Columns("HSTitle")
            Me.columnHSFirstPubblicationDate = MyBase.Columns("HSFirstPubblicationDate")
            Me.columnHSEndValidityDateTime = MyBase.Columns("HSEndValidityDateTime")
            Me.columnHSReplacedNorm = MyBase.Columns("HSReplacedNorm")
        End Sub

        Private Sub InitClass()
            Me.columnHSId = New Global.System.Data.DataColumn("HSId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSId)
            Me.columnHSEso = New Global.System.Data.DataColumn("HSEso", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSEso)
            Me.columnHSTitle = New Global.System.Data.DataColumn("HSTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSTitle)
            Me.columnHSFirstPubblicationDate = New Global.System.Data.DataColumn("HSFirstPubblicationDate", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSFirstPubblicationDate)
            Me.columnHSEndValidityDateTime = New Global.System.Data.DataColumn("HSEndValidityDateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSEndValidityDateTime)
            Me.columnHSReplacedNorm = New Global.System.Data.DataColumn("HSReplacedNorm", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSReplacedNorm)
        End Sub

        Public Function NewHS_FavoritesRow() As HS_FavoritesRow
            Return CType(Me.NewRow,HS_FavoritesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HS_FavoritesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HS_FavoritesRow)
        End Function

    End Class

    Partial Public Class ESR_StatusDataTable
        Inherits Global.System.Data.TypedTableBase(Of ESR_StatusRow)

        Private columnESRIdRef As Global.System.Data.DataColumn

        Private columnESRComment As Global.System.Data.DataColumn

        Private columnESRStatusForced As Global.System.Data.DataColumn

        Private columnESRStatusId As Global.System.Data.DataColumn

        Private columnESRVisible As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "ESR_Status"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property ESRIdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESRIdRef
            End Get
        End Property

        Public ReadOnly Property ESRCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESRComment
            End Get
        End Property

        Public ReadOnly Property ESRStatusForcedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESRStatusForced
            End Get
        End Property

        Public ReadOnly Property ESRStatusIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESRStatusId
            End Get
        End Property

        Public ReadOnly Property ESRVisibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnESRVisible
            End Get
        End Property

        Public Overloads Sub AddESR_StatusRow(ByVal row As ESR_StatusRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByESRIdRef(ByVal ESRIdRef As Integer) As ESR_StatusRow
            Return CType(Me.Rows.Find(New Object() {ESRIdRef}),ESR_StatusRow)
        End Function

        Friend Sub InitVars()
            Me.columnESRIdRef = MyBase.Columns("ESRIdRef")
            Me.columnESRComment = MyBase.Columns("ESRComment")
            Me.columnESRStatusForced = MyBase.Columns("ESRStatusForced")
            Me.columnESRStatusId = MyBase.Columns("ESRStatusId")
            Me.columnESRVisible = MyBase.Columns("ESRVisible")
        End Sub

        Private Sub InitClass()
            Me.columnESRIdRef = New Global.System.Data.DataColumn("ESRIdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESRIdRef)
            Me.columnESRComment = New Global.System.Data.DataColumn("ESRComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESRComment)
            Me.columnESRStatusForced = New Global.System.Data.DataColumn("ESRStatusForced", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESRStatusForced)
            Me.columnESRStatusId = New Global.System.Data.DataColumn("ESRStatusId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESRStatusId)
            Me.columnESRVisible = New Global.System.Data.DataColumn("ESRVisible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnESRVisible)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnESRIdRef}, true))
            Me.columnESRIdRef.AllowDBNull = false
        End Sub

        Public Function NewESR_StatusRow() As ESR_StatusRow
            Return CType(Me.NewRow,ESR_StatusRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ESR_StatusRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ESR_StatusRow)
        End Function

    End Class

    Partial Public Class CE_DirectivesDataTable
        Inherits Global.System.Data.TypedTableBase(Of CE_DirectivesRow)

        Private columnDIR_Id As Global.System.Data.DataColumn

        Private columnDIR_Description As Global.System.Data.DataColumn

        Private columnDIR_Name As Global.System.Data.DataColumn

        Private columnDIR_Removable As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "CE_Directives"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property DIR_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIR_Id
            End Get
        End Property

        Public ReadOnly Property DIR_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIR_Description
            End Get
        End Property

        Public ReadOnly Property DIR_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIR_Name
            End Get
        End Property

        Public ReadOnly Property DIR_RemovableColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIR_Removable
            End Get
        End Property

        Friend Sub InitVars()
            Me.columnDIR_Id = MyBase.Columns("DIR_Id")
            Me.columnDIR_Description = MyBase.Columns("DIR_Description")
            Me.columnDIR_Name = MyBase.Columns("DIR_Name")
            Me.columnDIR_Removable = MyBase.Columns("DIR_Removable")
        End Sub

        Private Sub InitClass()
            Me.columnDIR_Id = New Global.System.Data.DataColumn("DIR_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIR_Id)
            Me.columnDIR_Description = New Global.System.Data.DataColumn("DIR_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIR_Description)
            Me.columnDIR_Name = New Global.System.Data.DataColumn("DIR_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIR_Name)
            Me.columnDIR_Removable = New Global.System.Data.DataColumn("DIR_Removable", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIR_Removable)
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CE_DirectivesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CE_DirectivesRow)
        End Function

    End Class

    Partial Public Class HS_NormsDataTable
        Inherits Global.System.Data.TypedTableBase(Of HS_NormsRow)

        Private columnSTD_UID As Global.System.Data.DataColumn

        Private columnHSEso As Global.System.Data.DataColumn

        Private columnHSIdRef As Global.System.Data.DataColumn

        Private columnHSTitle As Global.System.Data.DataColumn

        Private columnSTD_LicIDS As Global.System.Data.DataColumn

        Private columnSTD_Lang As Global.System.Data.DataColumn

        Private columnSTD_Name As Global.System.Data.DataColumn

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "HS_Norms"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property STD_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTD_UID
            End Get
        End Property

        Public ReadOnly Property HSEsoColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSEso
            End Get
        End Property

        Public ReadOnly Property HSIdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSIdRef
            End Get
        End Property

        Public ReadOnly Property HSTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSTitle
            End Get
        End Property

        Public ReadOnly Property STD_LicIDSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTD_LicIDS
            End Get
        End Property

        Public ReadOnly Property STD_LangColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTD_Lang
            End Get
        End Property

        Public ReadOnly Property STD_NameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTD_Name
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As HS_NormsRow
            Get
                Return CType(Me.Rows(index),HS_NormsRow)
            End Get
        End Property

        Public Overloads Sub AddHS_NormsRow(ByVal row As HS_NormsRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindBySTD_UID(ByVal STD_UID As String) As HS_NormsRow
            Return CType(Me.Rows.Find(New Object() {STD_UID}),HS_NormsRow)
        End Function

        Friend Sub InitVars()
            Me.columnSTD_UID = MyBase.Columns("STD_UID")
            Me.columnHSEso = MyBase.Columns("HSEso")
            Me.columnHSIdRef = MyBase.Columns("HSIdRef")
            Me.columnHSTitle = MyBase.Columns("HSTitle")
            Me.columnSTD_LicIDS = MyBase.Columns("STD_LicIDS")
            Me.columnSTD_Lang = MyBase.Columns("STD_Lang")
            Me.columnSTD_Name = MyBase.Columns("STD_Name")
        End Sub

        Private Sub InitClass()
            Me.columnSTD_UID = New Global.System.Data.DataColumn("STD_UID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTD_UID)
            Me.columnHSEso = New Global.System.Data.DataColumn("HSEso", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSEso)
            Me.columnHSIdRef = New Global.System.Data.DataColumn("HSIdRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSIdRef)
            Me.columnHSTitle = New Global.System.Data.DataColumn("HSTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSTitle)
            Me.columnSTD_LicIDS = New Global.System.Data.DataColumn("STD_LicIDS", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTD_LicIDS)
            Me.columnSTD_Lang = New Global.System.Data.DataColumn("STD_Lang", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTD_Lang)
            Me.columnSTD_Name = New Global.System.Data.DataColumn("STD_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTD_Name)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSTD_UID}, true))
            Me.columnSTD_UID.AllowDBNull = false
        End Sub

        Public Function NewHS_NormsRow() As HS_NormsRow
            Return CType(Me.NewRow,HS_NormsRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HS_NormsRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HS_NormsRow)
        End Function

        Public Sub RemoveHS_NormsRow(ByVal row As HS_NormsRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class SR_ListDataTable
        Inherits Global.System.Data.TypedTableBase(Of SR_ListRow)

        Private columnSR_UID As Global.System.Data.DataColumn

        Private columnSR_STDUidRef As Global.System.Data.DataColumn

        Private columnSR_Parent As Global.System.Data.DataColumn

        Private columnSR_Type As Global.System.Data.DataColumn

        Private columnSR_Content As Global.System.Data.DataColumn

        Private columnSR_Number As Global.System.Data.DataColumn

        Private columnSR_Title As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "SR_List"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property SR_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSR_UID
            End Get
        End Property

        Public ReadOnly Property SR_STDUidRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSR_STDUidRef
            End Get
        End Property

        Public ReadOnly Property SR_ParentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSR_Parent
            End Get
        End Property

        Public ReadOnly Property SR_TypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSR_Type
            End Get
        End Property

        Public ReadOnly Property SR_ContentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSR_Content
            End Get
        End Property

        Public ReadOnly Property SR_NumberColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSR_Number
            End Get
        End Property

        Public ReadOnly Property SR_TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSR_Title
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Overloads Sub AddSR_ListRow(ByVal row As SR_ListRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindBySR_UID(ByVal SR_UID As String) As SR_ListRow
            Return CType(Me.Rows.Find(New Object() {SR_UID}),SR_ListRow)
        End Function

        Friend Sub InitVars()
            Me.columnSR_UID = MyBase.Columns("SR_UID")
            Me.columnSR_STDUidRef = MyBase.Columns("SR_STDUidRef")
            Me.columnSR_Parent = MyBase.Columns("SR_Parent")
            Me.columnSR_Type = MyBase.Columns("SR_Type")
            Me.columnSR_Content = MyBase.Columns("SR_Content")
            Me.columnSR_Number = MyBase.Columns("SR_Number")
            Me.columnSR_Title = MyBase.Columns("SR_Title")
        End Sub

        Private Sub InitClass()
            Me.columnSR_UID = New Global.System.Data.DataColumn("SR_UID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSR_UID)
            Me.columnSR_STDUidRef = New Global.System.Data.DataColumn("SR_STDUidRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSR_STDUidRef)
            Me.columnSR_Parent = New Global.System.Data.DataColumn("SR_Parent", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSR_Parent)
            Me.columnSR_Type = New Global.System.Data.DataColumn("SR_Type", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSR_Type)
            Me.columnSR_Content = New Global.System.Data.DataColumn("SR_Content", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSR_Content)
            Me.columnSR_Number = New Global.System.Data.DataColumn("SR_Number", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSR_Number)
            Me.columnSR_Title = New Global.System.Data.DataColumn("SR_Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSR_Title)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSR_UID}, true))
            Me.columnSR_UID.AllowDBNull = false
        End Sub

        Public Function NewSR_ListRow() As SR_ListRow
            Return CType(Me.NewRow,SR_ListRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SR_ListRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SR_ListRow)
        End Function

    End Class

    Partial Public Class SR_StatusDataTable
        Inherits Global.System.Data.TypedTableBase(Of SR_StatusRow)

        Private columnSRUidRef As Global.System.Data.DataColumn

        Private columnSRComment As Global.System.Data.DataColumn

        Private columnSRVisible As Global.System.Data.DataColumn

        Private columnSRStatusForced As Global.System.Data.DataColumn

        Private columnSRStatusId As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "SR_Status"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property SRUidRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSRUidRef
            End Get
        End Property

        Public ReadOnly Property SRCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSRComment
            End Get
        End Property

        Public ReadOnly Property SRVisibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSRVisible
            End Get
        End Property

        Public ReadOnly Property SRStatusForcedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSRStatusForced
            End Get
        End Property

        Public ReadOnly Property SRStatusIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSRStatusId
            End Get
        End Property

        Public Overloads Sub AddSR_StatusRow(ByVal row As SR_StatusRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindBySRUidRef(ByVal SRUidRef As String) As SR_StatusRow
            Return CType(Me.Rows.Find(New Object() {SRUidRef}),SR_StatusRow)
        End Function

        Friend Sub InitVars()
            Me.columnSRUidRef = MyBase.Columns("SRUidRef")
            Me.columnSRComment = MyBase.Columns("SRComment")
            Me.columnSRVisible = MyBase.Columns("SRVisible")
            Me.columnSRStatusForced = MyBase.Columns("SRStatusForced")
            Me.columnSRStatusId = MyBase.Columns("SRStatusId")
        End Sub

        Private Sub InitClass()
            Me.columnSRUidRef = New Global.System.Data.DataColumn("SRUidRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSRUidRef)
            Me.columnSRComment = New Global.System.Data.DataColumn("SRComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSRComment)
            Me.columnSRVisible = New Global.System.Data.DataColumn("SRVisible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSRVisible)
            Me.columnSRStatusForced = New Global.System.Data.DataColumn("SRStatusForced", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSRStatusForced)
            Me.columnSRStatusId = New Global.System.Data.DataColumn("SRStatusId", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSRStatusId)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSRUidRef}, true))
            Me.columnSRUidRef.AllowDBNull = false
        End Sub

        Public Function NewSR_StatusRow() As SR_StatusRow
            Return CType(Me.NewRow,SR_StatusRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SR_StatusRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SR_StatusRow)
        End Function

    End Class

    Partial Public Class CE_DirectiveStatusDataTable
        Inherits Global.System.Data.TypedTableBase(Of CE_DirectiveStatusRow)

        Private columnDIRIdRef As Global.System.Data.DataColumn

        Private columnDIRParts As Global.System.Data.DataColumn

        Private columnDIRVisible As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "CE_DirectiveStatus"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property DIRIdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIRIdRef
            End Get
        End Property

        Public ReadOnly Property DIRPartsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIRParts
            End Get
        End Property

        Public ReadOnly Property DIRVisibleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDIRVisible
            End Get
        End Property

        Public Function FindByDIRIdRef(ByVal DIRIdRef As String) As CE_DirectiveStatusRow
            Return CType(Me.Rows.Find(New Object() {DIRIdRef}),CE_DirectiveStatusRow)
        End Function

        Friend Sub InitVars()
            Me.columnDIRIdRef = MyBase.Columns("DIRIdRef")
            Me.columnDIRParts = MyBase.Columns("DIRParts")
            Me.columnDIRVisible = MyBase.Columns("DIRVisible")
        End Sub

        Private Sub InitClass()
            Me.columnDIRIdRef = New Global.System.Data.DataColumn("DIRIdRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIRIdRef)
            Me.columnDIRParts = New Global.System.Data.DataColumn("DIRParts", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIRParts)
            Me.columnDIRVisible = New Global.System.Data.DataColumn("DIRVisible", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDIRVisible)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnDIRIdRef}, true))
            Me.columnDIRIdRef.AllowDBNull = false
        End Sub

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CE_DirectiveStatusRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CE_DirectiveStatusRow)
        End Function

    End Class

    Partial Public Class HS_Norms_StatusDataTable
        Inherits Global.System.Data.TypedTableBase(Of HS_Norms_StatusRow)

        Private columnSTDUidRef As Global.System.Data.DataColumn

        Private columnSTDParts As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "HS_Norms_Status"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property STDUidRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTDUidRef
            End Get
        End Property

        Public ReadOnly Property STDPartsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSTDParts
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As HS_Norms_StatusRow
            Get
                Return CType(Me.Rows(index),HS_Norms_StatusRow)
            End Get
        End Property

        Public Overloads Sub AddHS_Norms_StatusRow(ByVal row As HS_Norms_StatusRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindBySTDUidRef(ByVal STDUidRef As String) As HS_Norms_StatusRow
            Return CType(Me.Rows.Find(New Object() {STDUidRef}),HS_Norms_StatusRow)
        End Function

        Friend Sub InitVars()
            Me.columnSTDUidRef = MyBase.Columns("STDUidRef")
            Me.columnSTDParts = MyBase.Columns("STDParts")
        End Sub

        Private Sub InitClass()
            Me.columnSTDUidRef = New Global.System.Data.DataColumn("STDUidRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTDUidRef)
            Me.columnSTDParts = New Global.System.Data.DataColumn("STDParts", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSTDParts)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnSTDUidRef}, true))
            Me.columnSTDUidRef.AllowDBNull = false
        End Sub

        Public Function NewHS_Norms_StatusRow() As HS_Norms_StatusRow
            Return CType(Me.NewRow,HS_Norms_StatusRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HS_Norms_StatusRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HS_Norms_StatusRow)
        End Function

    End Class

    Partial Public Class HS_CheckTypesDataTable
        Inherits Global.System.Data.TypedTableBase(Of HS_CheckTypesRow)

        Private columnHSCK_UID As Global.System.Data.DataColumn

        Private columnHSCK_STDUidRef As Global.System.Data.DataColumn

        Private columnHSCK_Description As Global.System.Data.DataColumn

        Private columnHSCK_Title As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "HS_CheckTypes"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property HSCK_UIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSCK_UID
            End Get
        End Property

        Public ReadOnly Property HSCK_STDUidRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSCK_STDUidRef
            End Get
        End Property

        Public ReadOnly Property HSCK_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSCK_Description
            End Get
        End Property

        Public ReadOnly Property HSCK_TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSCK_Title
            End Get
        End Property

        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property

        Public Default ReadOnly Property Item(ByVal index As Integer) As HS_CheckTypesRow
            Get
                Return CType(Me.Rows(index),HS_CheckTypesRow)
            End Get
        End Property

        Public Overloads Sub AddHS_CheckTypesRow(ByVal row As HS_CheckTypesRow)
            Me.Rows.Add(row)
        End Sub

        Public Function FindByHSCK_UID(ByVal HSCK_UID As String) As HS_CheckTypesRow
            Return CType(Me.Rows.Find(New Object() {HSCK_UID}),HS_CheckTypesRow)
        End Function

        Friend Sub InitVars()
            Me.columnHSCK_UID = MyBase.Columns("HSCK_UID")
            Me.columnHSCK_STDUidRef = MyBase.Columns("HSCK_STDUidRef")
            Me.columnHSCK_Description = MyBase.Columns("HSCK_Description")
            Me.columnHSCK_Title = MyBase.Columns("HSCK_Title")
        End Sub

        Private Sub InitClass()
            Me.columnHSCK_UID = New Global.System.Data.DataColumn("HSCK_UID", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSCK_UID)
            Me.columnHSCK_STDUidRef = New Global.System.Data.DataColumn("HSCK_STDUidRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSCK_STDUidRef)
            Me.columnHSCK_Description = New Global.System.Data.DataColumn("HSCK_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSCK_Description)
            Me.columnHSCK_Title = New Global.System.Data.DataColumn("HSCK_Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSCK_Title)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnHSCK_UID}, true))
            Me.columnHSCK_UID.AllowDBNull = false
        End Sub

        Public Function NewHS_CheckTypesRow() As HS_CheckTypesRow
            Return CType(Me.NewRow,HS_CheckTypesRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New HS_CheckTypesRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(HS_CheckTypesRow)
        End Function

        Public Sub RemoveHS_CheckTypesRow(ByVal row As HS_CheckTypesRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class SRL_HSCKDataTable
        Inherits Global.System.Data.TypedTableBase(Of SRL_HSCKRow)

        Private columnHSCK_UidRef As Global.System.Data.DataColumn

        Private columnSD_UidRef As Global.System.Data.DataColumn

        Public Sub New()
            MyBase.New
            Me.TableName = "SRL_HSCK"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property HSCK_UidRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHSCK_UidRef
            End Get
        End Property

        Public ReadOnly Property SD_UidRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSD_UidRef
            End Get
        End Property

        Public Overloads Sub AddSRL_HSCKRow(ByVal row As SRL_HSCKRow)
            Me.Rows.Add(row)
        End Sub

        Friend Sub InitVars()
            Me.columnHSCK_UidRef = MyBase.Columns("HSCK_UidRef")
            Me.columnSD_UidRef = MyBase.Columns("SD_UidRef")
        End Sub

        Private Sub InitClass()
            Me.columnHSCK_UidRef = New Global.System.Data.DataColumn("HSCK_UidRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHSCK_UidRef)
            Me.columnSD_UidRef = New Global.System.Data.DataColumn("SD_UidRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSD_UidRef)
        End Sub

        Public Function NewSRL_HSCKRow() As SRL_HSCKRow
            Return CType(Me.NewRow,SRL_HSCKRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SRL_HSCKRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SRL_HSCKRow)
        End Function

    End Class

    Partial Public Class CPM_SRDataTable
        Inherits Global.System.Data.TypedTableBase(Of CPM_SRRow)

        Private columnSR_UidRef As Global.System.Data.DataColumn

        Private columnCPM_IdRef As Global.System.Data.DataColumn

        Private columnCPM_Description As Global.System.Data.DataColumn

        Private columnCPM_CircuitalSolutionTypeFullDescription As Global.System.Data.DataColumn

        Private columnCPM_CheckMethod_Ref As Global.System.Data.DataColumn

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "CPM_SR"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property SR_UidRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSR_UidRef
            End Get
        End Property

        Public ReadOnly Property CPM_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_IdRef
            End Get
        End Property

        Public ReadOnly Property CPM_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_Description
            End Get
        End Property

        Public ReadOnly Property CPM_CircuitalSolutionTypeFullDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_CircuitalSolutionTypeFullDescription
            End Get
        End Property

        Public ReadOnly Property CPM_CheckMethod_RefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCPM_CheckMethod_Ref
            End Get
        End Property

        Public Overloads Sub AddCPM_SRRow(ByVal row As CPM_SRRow)
            Me.Rows.Add(row)
        End Sub

        Friend Sub InitVars()
            Me.columnSR_UidRef = MyBase.Columns("SR_UidRef")
            Me.columnCPM_IdRef = MyBase.Columns("CPM_IdRef")
            Me.columnCPM_Description = MyBase.Columns("CPM_Description")
            Me.columnCPM_CircuitalSolutionTypeFullDescription = MyBase.Columns("CPM_CircuitalSolutionTypeFullDescription")
            Me.columnCPM_CheckMethod_Ref = MyBase.Columns("CPM_CheckMethod_Ref")
        End Sub

        Private Sub InitClass()
            Me.columnSR_UidRef = New Global.System.Data.DataColumn("SR_UidRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSR_UidRef)
            Me.columnCPM_IdRef = New Global.System.Data.DataColumn("CPM_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_IdRef)
            Me.columnCPM_Description = New Global.System.Data.DataColumn("CPM_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_Description)
            Me.columnCPM_CircuitalSolutionTypeFullDescription = New Global.System.Data.DataColumn("CPM_CircuitalSolutionTypeFullDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_CircuitalSolutionTypeFullDescription)
            Me.columnCPM_CheckMethod_Ref = New Global.System.Data.DataColumn("CPM_CheckMethod_Ref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCPM_CheckMethod_Ref)
        End Sub

        Public Function NewCPM_SRRow() As CPM_SRRow
            Return CType(Me.NewRow,CPM_SRRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New CPM_SRRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(CPM_SRRow)
        End Function

        Public Sub RemoveCPM_SRRow(ByVal row As CPM_SRRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

    Partial Public Class RRS_SRDataTable
        Inherits Global.System.Data.TypedTableBase(Of RRS_SRRow)

        Private columnSR_UidRef As Global.System.Data.DataColumn

        Private columnRRS_IdRef As Global.System.Data.DataColumn

        Private columnRRS_Description As Global.System.Data.DataColumn

        Private columnRRS_CircuitalSolutionTypeFullDescription As Global.System.Data.DataColumn

        Private columnRRS_CheckMethod_Ref As Global.System.Data.DataColumn

        Public Sub New(ByVal initExpressions As Boolean)
            MyBase.New
            Me.TableName = "RRS_SR"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub

        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub

        Public ReadOnly Property SR_UidRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnSR_UidRef
            End Get
        End Property

        Public ReadOnly Property RRS_IdRefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_IdRef
            End Get
        End Property

        Public ReadOnly Property RRS_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_Description
            End Get
        End Property

        Public ReadOnly Property RRS_CircuitalSolutionTypeFullDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_CircuitalSolutionTypeFullDescription
            End Get
        End Property

        Public ReadOnly Property RRS_CheckMethod_RefColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRRS_CheckMethod_Ref
            End Get
        End Property

        Public Overloads Sub AddRRS_SRRow(ByVal row As RRS_SRRow)
            Me.Rows.Add(row)
        End Sub

        Friend Sub InitVars()
            Me.columnSR_UidRef = MyBase.Columns("SR_UidRef")
            Me.columnRRS_IdRef = MyBase.Columns("RRS_IdRef")
            Me.columnRRS_Description = MyBase.Columns("RRS_Description")
            Me.columnRRS_CircuitalSolutionTypeFullDescription = MyBase.Columns("RRS_CircuitalSolutionTypeFullDescription")
            Me.columnRRS_CheckMethod_Ref = MyBase.Columns("RRS_CheckMethod_Ref")
        End Sub

        Private Sub InitClass()
            Me.columnSR_UidRef = New Global.System.Data.DataColumn("SR_UidRef", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnSR_UidRef)
            Me.columnRRS_IdRef = New Global.System.Data.DataColumn("RRS_IdRef", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_IdRef)
            Me.columnRRS_Description = New Global.System.Data.DataColumn("RRS_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_Description)
            Me.columnRRS_CircuitalSolutionTypeFullDescription = New Global.System.Data.DataColumn("RRS_CircuitalSolutionTypeFullDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_CircuitalSolutionTypeFullDescription)
            Me.columnRRS_CheckMethod_Ref = New Global.System.Data.DataColumn("RRS_CheckMethod_Ref", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRRS_CheckMethod_Ref)
        End Sub

        Public Function NewRRS_SRRow() As RRS_SRRow
            Return CType(Me.NewRow,RRS_SRRow)
        End Function

        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New RRS_SRRow(builder)
        End Function

        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RRS_SRRow)
        End Function

        Public Sub RemoveRRS_SRRow(ByVal row As RRS_SRRow)
            Me.Rows.Remove(row)
        End Sub

    End Class

End Class
