Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class DocumentOutput
    Inherits Global.System.Data.DataSet
    
    Private tableMainDoc_TK As MainDoc_TKDataTable
    
    Private tableAnnex1 As Annex1DataTable
    
    Private tableAnnex1_RRS_Details As Annex1_RRS_DetailsDataTable
    
    Private tableAnnex1_CPM_Details As Annex1_CPM_DetailsDataTable
    
    Private tableAnnex1_HZR_Details As Annex1_HZR_DetailsDataTable
    
    Private tableAnnex1_Short As Annex1_ShortDataTable
    
    Private tableDkConf_HS As DkConf_HSDataTable
    
    Private tableAnnex2 As Annex2DataTable
    
    Private tableAnnex2_HZ As Annex2_HZDataTable
    
    Private tableAnnex2_HZ_RRS As Annex2_HZ_RRSDataTable
    
    Private tableAnnex2_HZ_CPM As Annex2_HZ_CPMDataTable
    
    Private tableAnnex2_HZ_RR As Annex2_HZ_RRDataTable
    
    Private tableAnnex2_HZ_DZEPLP As Annex2_HZ_DZEPLPDataTable
    
    Private tableAnnex3 As Annex3DataTable
    
    Private tableAnnex4_hz As Annex4_hzDataTable
    
    Private tableAnnex5_hz As Annex5_hzDataTable
    
    Private tableAnnex61 As Annex61DataTable
    
    Private tableAnnex62 As Annex62DataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property MainDoc_TK() As MainDoc_TKDataTable
        Get
            Return Me.tableMainDoc_TK
        End Get
    End Property
    
    Public ReadOnly Property Annex1() As Annex1DataTable
        Get
            Return Me.tableAnnex1
        End Get
    End Property
    
    Public ReadOnly Property Annex1_RRS_Details() As Annex1_RRS_DetailsDataTable
        Get
            Return Me.tableAnnex1_RRS_Details
        End Get
    End Property
    
    Public ReadOnly Property Annex1_CPM_Details() As Annex1_CPM_DetailsDataTable
        Get
            Return Me.tableAnnex1_CPM_Details
        End Get
    End Property
    
    Public ReadOnly Property Annex1_HZR_Details() As Annex1_HZR_DetailsDataTable
        Get
            Return Me.tableAnnex1_HZR_Details
        End Get
    End Property
    
    Public ReadOnly Property Annex1_Short() As Annex1_ShortDataTable
        Get
            Return Me.tableAnnex1_Short
        End Get
    End Property
    
    Public ReadOnly Property DkConf_HS() As DkConf_HSDataTable
        Get
            Return Me.tableDkConf_HS
        End Get
    End Property
    
    Public ReadOnly Property Annex2() As Annex2DataTable
        Get
            Return Me.tableAnnex2
        End Get
    End Property
    
    Public ReadOnly Property Annex2_HZ() As Annex2_HZDataTable
        Get
            Return Me.tableAnnex2_HZ
        End Get
    End Property
    
    Public ReadOnly Property Annex2_HZ_RRS() As Annex2_HZ_RRSDataTable
        Get
            Return Me.tableAnnex2_HZ_RRS
        End Get
    End Property
    
    Public ReadOnly Property Annex2_HZ_CPM() As Annex2_HZ_CPMDataTable
        Get
            Return Me.tableAnnex2_HZ_CPM
        End Get
    End Property
    
    Public ReadOnly Property Annex2_HZ_RR() As Annex2_HZ_RRDataTable
        Get
            Return Me.tableAnnex2_HZ_RR
        End Get
    End Property
    
    Public ReadOnly Property Annex2_HZ_DZEPLP() As Annex2_HZ_DZEPLPDataTable
        Get
            Return Me.tableAnnex2_HZ_DZEPLP
        End Get
    End Property
    
    Public ReadOnly Property Annex3() As Annex3DataTable
        Get
            Return Me.tableAnnex3
        End Get
    End Property
    
    Public ReadOnly Property Annex4_hz() As Annex4_hzDataTable
        Get
            Return Me.tableAnnex4_hz
        End Get
    End Property
    
    Public ReadOnly Property Annex5_hz() As Annex5_hzDataTable
        Get
            Return Me.tableAnnex5_hz
        End Get
    End Property
    
    Public ReadOnly Property Annex61() As Annex61DataTable
        Get
            Return Me.tableAnnex61
        End Get
    End Property
    
    Public ReadOnly Property Annex62() As Annex62DataTable
        Get
            Return Me.tableAnnex62
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "DocumentOutput"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DocumentOutput.xsd"
        Me.EnforceConstraints = true
        Me.tableMainDoc_TK = New MainDoc_TKDataTable()
        MyBase.Tables.Add(Me.tableMainDoc_TK)
        Me.tableAnnex1 = New Annex1DataTable()
        MyBase.Tables.Add(Me.tableAnnex1)
        Me.tableAnnex1_RRS_Details = New Annex1_RRS_DetailsDataTable()
        MyBase.Tables.Add(Me.tableAnnex1_RRS_Details)
        Me.tableAnnex1_CPM_Details = New Annex1_CPM_DetailsDataTable()
        MyBase.Tables.Add(Me.tableAnnex1_CPM_Details)
        Me.tableAnnex1_HZR_Details = New Annex1_HZR_DetailsDataTable()
        MyBase.Tables.Add(Me.tableAnnex1_HZR_Details)
        Me.tableAnnex1_Short = New Annex1_ShortDataTable()
        MyBase.Tables.Add(Me.tableAnnex1_Short)
        Me.tableDkConf_HS = New DkConf_HSDataTable()
        MyBase.Tables.Add(Me.tableDkConf_HS)
        Me.tableAnnex2 = New Annex2DataTable()
        MyBase.Tables.Add(Me.tableAnnex2)
        Me.tableAnnex2_HZ = New Annex2_HZDataTable()
        MyBase.Tables.Add(Me.tableAnnex2_HZ)
        Me.tableAnnex2_HZ_RRS = New Annex2_HZ_RRSDataTable()
        MyBase.Tables.Add(Me.tableAnnex2_HZ_RRS)
        Me.tableAnnex2_HZ_CPM = New Annex2_HZ_CPMDataTable()
        MyBase.Tables.Add(Me.tableAnnex2_HZ_CPM)
        Me.tableAnnex2_HZ_RR = New Annex2_HZ_RRDataTable()
        MyBase.Tables.Add(Me.tableAnnex2_HZ_RR)
        Me.tableAnnex2_HZ_DZEPLP = New Annex2_HZ_DZEPLPDataTable()
        MyBase.Tables.Add(Me.tableAnnex2_HZ_DZEPLP)
        Me.tableAnnex3 = New Annex3DataTable()
        MyBase.Tables.Add(Me.tableAnnex3)
        Me.tableAnnex4_hz = New Annex4_hzDataTable()
        MyBase.Tables.Add(Me.tableAnnex4_hz)
        Me.tableAnnex5_hz = New Annex5_hzDataTable()
        MyBase.Tables.Add(Me.tableAnnex5_hz)
        Me.tableAnnex61 = New Annex61DataTable()
        MyBase.Tables.Add(Me.tableAnnex61)
        Me.tableAnnex62 = New Annex62DataTable()
        MyBase.Tables.Add(Me.tableAnnex62)
    End Sub
    
    Partial Public Class MainDoc_TKDataTable
        Inherits Global.System.Data.TypedTableBase(Of MainDoc_TKRow)
        
        Private columnTK_Description As Global.System.Data.DataColumn
        
        Private columnTK_DangerousZones As Global.System.Data.DataColumn
        
        Private columnTK_ExposedPersons As Global.System.Data.DataColumn
        
        Private columnTK_MLCiclePhases As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "MainDoc_TK"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property TK_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTK_Description
            End Get
        End Property
        
        Public ReadOnly Property TK_DangerousZonesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTK_DangerousZones
            End Get
        End Property
        
        Public ReadOnly Property TK_ExposedPersonsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTK_ExposedPersons
            End Get
        End Property
        
        Public ReadOnly Property TK_MLCiclePhasesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTK_MLCiclePhases
            End Get
        End Property
        
        Public Overloads Sub AddMainDoc_TKRow(ByVal row As MainDoc_TKRow)
            Me.Rows.Add(row)
        End Sub
        
        Private Sub InitClass()
            Me.columnTK_Description = New Global.System.Data.DataColumn("TK_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTK_Description)
            Me.columnTK_DangerousZones = New Global.System.Data.DataColumn("TK_DangerousZones", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTK_DangerousZones)
            Me.columnTK_ExposedPersons = New Global.System.Data.DataColumn("TK_ExposedPersons", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTK_ExposedPersons)
            Me.columnTK_MLCiclePhases = New Global.System.Data.DataColumn("TK_MLCiclePhases", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTK_MLCiclePhases)
        End Sub
        
        Public Function NewMainDoc_TKRow() As MainDoc_TKRow
            Return CType(Me.NewRow,MainDoc_TKRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New MainDoc_TKRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(MainDoc_TKRow)
        End Function
    End Class
        Partial Public Class Annex1DataTable
        Inherits Global.System.Data.TypedTableBase(Of Annex1Row)
        
        Private columnA1_ResId As Global.System.Data.DataColumn
        
        Private columnA1_ResTitle As Global.System.Data.DataColumn
        
        Private columnA1_ResDescription As Global.System.Data.DataColumn
        
        Private columnA1_ResComment As Global.System.Data.DataColumn
        
        Private columnA1_ResType As Global.System.Data.DataColumn
        
        Private columnA1_ResNonPertinente As Global.System.Data.DataColumn
        
        Private columnA1_Hide_HZR As Global.System.Data.DataColumn
        
        Private columnA1_Hide_RRS As Global.System.Data.DataColumn
        
        Private columnA1_Hide_CPM As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Annex1"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property A1_ResIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_ResId
            End Get
        End Property
        
        Public ReadOnly Property A1_ResTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_ResTitle
            End Get
        End Property
        
        Public ReadOnly Property A1_ResDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_ResDescription
            End Get
        End Property
        
        Public ReadOnly Property A1_ResCommentColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_ResComment
            End Get
        End Property
        
        Public ReadOnly Property A1_ResTypeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_ResType
            End Get
        End Property
        
        Public ReadOnly Property A1_ResNonPertinenteColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_ResNonPertinente
            End Get
        End Property
        
        Public ReadOnly Property A1_Hide_HZRColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_Hide_HZR
            End Get
        End Property
        
        Public ReadOnly Property A1_Hide_RRSColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_Hide_RRS
            End Get
        End Property
        
        Public ReadOnly Property A1_Hide_CPMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_Hide_CPM
            End Get
        End Property
        
        Public Overloads Sub AddAnnex1Row(ByVal row As Annex1Row)
            Me.Rows.Add(row)
        End Sub
        
        Private Sub InitClass()
            Me.columnA1_ResId = New Global.System.Data.DataColumn("A1_ResId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_ResId)
            Me.columnA1_ResTitle = New Global.System.Data.DataColumn("A1_ResTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_ResTitle)
            Me.columnA1_ResDescription = New Global.System.Data.DataColumn("A1_ResDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_ResDescription)
            Me.columnA1_ResComment = New Global.System.Data.DataColumn("A1_ResComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_ResComment)
            Me.columnA1_ResType = New Global.System.Data.DataColumn("A1_ResType", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_ResType)
            Me.columnA1_ResNonPertinente = New Global.System.Data.DataColumn("A1_ResNonPertinente", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_ResNonPertinente)
            Me.columnA1_Hide_HZR = New Global.System.Data.DataColumn("A1_Hide_HZR", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_Hide_HZR)
            Me.columnA1_Hide_RRS = New Global.System.Data.DataColumn("A1_Hide_RRS", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_Hide_RRS)
            Me.columnA1_Hide_CPM = New Global.System.Data.DataColumn("A1_Hide_CPM", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_Hide_CPM)
        End Sub
        
        Public Function NewAnnex1Row() As Annex1Row
            Return CType(Me.NewRow,Annex1Row)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Annex1Row(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Annex1Row)
        End Function
    End Class
        Partial Public Class Annex1_RRS_DetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of Annex1_RRS_DetailsRow)
        
        Private columnA1_ResId As Global.System.Data.DataColumn
        
        Private columnA1_RRS_ID As Global.System.Data.DataColumn
        
        Private columnA1_RRS_Description As Global.System.Data.DataColumn
        
        Private columnA1_RRS_SecCat As Global.System.Data.DataColumn
        
        Private columnA1_Check_Description As Global.System.Data.DataColumn
        
        Private columnA1_Norms As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Annex1_RRS_Details"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property A1_ResIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_ResId
            End Get
        End Property
        
        Public ReadOnly Property A1_RRS_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_RRS_ID
            End Get
        End Property
        
        Public ReadOnly Property A1_RRS_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_RRS_Description
            End Get
        End Property
        
        Public ReadOnly Property A1_RRS_SecCatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_RRS_SecCat
            End Get
        End Property
        
        Public ReadOnly Property A1_Check_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_Check_Description
            End Get
        End Property
        
        Public ReadOnly Property A1_NormsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_Norms
            End Get
        End Property
        
        Public Overloads Sub AddAnnex1_RRS_DetailsRow(ByVal row As Annex1_RRS_DetailsRow)
            Me.Rows.Add(row)
        End Sub
        
        Private Sub InitClass()
            Me.columnA1_ResId = New Global.System.Data.DataColumn("A1_ResId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_ResId)
            Me.columnA1_RRS_ID = New Global.System.Data.DataColumn("A1_RRS_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_RRS_ID)
            Me.columnA1_RRS_Description = New Global.System.Data.DataColumn("A1_RRS_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_RRS_Description)
            Me.columnA1_RRS_SecCat = New Global.System.Data.DataColumn("A1_RRS_SecCat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_RRS_SecCat)
            Me.columnA1_Check_Description = New Global.System.Data.DataColumn("A1_Check_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_Check_Description)
            Me.columnA1_Norms = New Global.System.Data.DataColumn("A1_Norms", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_Norms)
        End Sub
        
        Public Function NewAnnex1_RRS_DetailsRow() As Annex1_RRS_DetailsRow
            Return CType(Me.NewRow,Annex1_RRS_DetailsRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Annex1_RRS_DetailsRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Annex1_RRS_DetailsRow)
        End Function
    End Class
        Partial Public Class Annex1_CPM_DetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of Annex1_CPM_DetailsRow)
        
        Private columnA1_ResId As Global.System.Data.DataColumn
        
        Private columnA1_CPM_ID As Global.System.Data.DataColumn
        
        Private columnA1_CPM_Description As Global.System.Data.DataColumn
        
        Private columnA1_CPM_SecCat As Global.System.Data.DataColumn
        
        Private columnA1_Check_Description As Global.System.Data.DataColumn
        
        Private columnA1_Norms As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Annex1_CPM_Details"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property A1_ResIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_ResId
            End Get
        End Property
        
        Public ReadOnly Property A1_CPM_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_CPM_ID
            End Get
        End Property
        
        Public ReadOnly Property A1_CPM_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_CPM_Description
            End Get
        End Property
        
        Public ReadOnly Property A1_CPM_SecCatColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_CPM_SecCat
            End Get
        End Property
        
        Public ReadOnly Property A1_Check_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_Check_Description
            End Get
        End Property
        
        Public ReadOnly Property A1_NormsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_Norms
            End Get
        End Property
        
        Public Overloads Sub AddAnnex1_CPM_DetailsRow(ByVal row As Annex1_CPM_DetailsRow)
            Me.Rows.Add(row)
        End Sub
        
        Private Sub InitClass()
            Me.columnA1_ResId = New Global.System.Data.DataColumn("A1_ResId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_ResId)
            Me.columnA1_CPM_ID = New Global.System.Data.DataColumn("A1_CPM_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_CPM_ID)
            Me.columnA1_CPM_Description = New Global.System.Data.DataColumn("A1_CPM_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_CPM_Description)
            Me.columnA1_CPM_SecCat = New Global.System.Data.DataColumn("A1_CPM_SecCat", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_CPM_SecCat)
            Me.columnA1_Check_Description = New Global.System.Data.DataColumn("A1_Check_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_Check_Description)
            Me.columnA1_Norms = New Global.System.Data.DataColumn("A1_Norms", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_Norms)
        End Sub
        
        Public Function NewAnnex1_CPM_DetailsRow() As Annex1_CPM_DetailsRow
            Return CType(Me.NewRow,Annex1_CPM_DetailsRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Annex1_CPM_DetailsRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Annex1_CPM_DetailsRow)
        End Function
    End Class
        Partial Public Class Annex1_HZR_DetailsDataTable
        Inherits Global.System.Data.TypedTableBase(Of Annex1_HZR_DetailsRow)
        
        Private columnA1_ResId As Global.System.Data.DataColumn
        
        Private columnA1_HZR_ID As Global.System.Data.DataColumn
        
        Private columnA1_HZR_Description As Global.System.Data.DataColumn
        
        Private columnA1_RR_Description As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Annex1_HZR_Details"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property A1_ResIdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_ResId
            End Get
        End Property
        
        Public ReadOnly Property A1_HZR_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_HZR_ID
            End Get
        End Property
        
        Public ReadOnly Property A1_HZR_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_HZR_Description
            End Get
        End Property
        
        Public ReadOnly Property A1_RR_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_RR_Description
            End Get
        End Property
        
        Public Overloads Sub AddAnnex1_HZR_DetailsRow(ByVal row As Annex1_HZR_DetailsRow)
            Me.Rows.Add(row)
        End Sub
        
        Private Sub InitClass()
            Me.columnA1_ResId = New Global.System.Data.DataColumn("A1_ResId", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_ResId)
            Me.columnA1_HZR_ID = New Global.System.Data.DataColumn("A1_HZR_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_HZR_ID)
            Me.columnA1_HZR_Description = New Global.System.Data.DataColumn("A1_HZR_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_HZR_Description)
            Me.columnA1_RR_Description = New Global.System.Data.DataColumn("A1_RR_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_RR_Description)
        End Sub
        
        Public Function NewAnnex1_HZR_DetailsRow() As Annex1_HZR_DetailsRow
            Return CType(Me.NewRow,Annex1_HZR_DetailsRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Annex1_HZR_DetailsRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Annex1_HZR_DetailsRow)
        End Function
    End Class
        Partial Public Class Annex1_ShortDataTable
        Inherits Global.System.Data.TypedTableBase(Of Annex1_ShortRow)
        
        Private columnA1_ResTitle As Global.System.Data.DataColumn
        
        Private columnA1_ResImage As Global.System.Data.DataColumn
        
        Private columnA1_ResCommentShort As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Annex1_Short"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property A1_ResTitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_ResTitle
            End Get
        End Property
        
        Public ReadOnly Property A1_ResImageColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_ResImage
            End Get
        End Property
        
        Public ReadOnly Property A1_ResCommentShortColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA1_ResCommentShort
            End Get
        End Property
        
        Public Overloads Sub AddAnnex1_ShortRow(ByVal row As Annex1_ShortRow)
            Me.Rows.Add(row)
        End Sub
        
        Private Sub InitClass()
            Me.columnA1_ResTitle = New Global.System.Data.DataColumn("A1_ResTitle", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_ResTitle)
            Me.columnA1_ResImage = New Global.System.Data.DataColumn("A1_ResImage", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_ResImage)
            Me.columnA1_ResCommentShort = New Global.System.Data.DataColumn("A1_ResCommentShort", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA1_ResCommentShort)
        End Sub
        
        Public Function NewAnnex1_ShortRow() As Annex1_ShortRow
            Return CType(Me.NewRow,Annex1_ShortRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Annex1_ShortRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Annex1_ShortRow)
        End Function
    End Class
        Partial Public Class DkConf_HSDataTable
        Inherits Global.System.Data.TypedTableBase(Of DkConf_HSRow)
        
        Private columnHS_Id As Global.System.Data.DataColumn
        
        Private columnHS_Title As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "DkConf_HS"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property HS_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHS_Id
            End Get
        End Property
        
        Public ReadOnly Property HS_TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHS_Title
            End Get
        End Property
        
        Public Overloads Sub AddDkConf_HSRow(ByVal row As DkConf_HSRow)
            Me.Rows.Add(row)
        End Sub
        
        Private Sub InitClass()
            Me.columnHS_Id = New Global.System.Data.DataColumn("HS_Id", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHS_Id)
            Me.columnHS_Title = New Global.System.Data.DataColumn("HS_Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHS_Title)
        End Sub
        
        Public Function NewDkConf_HSRow() As DkConf_HSRow
            Return CType(Me.NewRow,DkConf_HSRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New DkConf_HSRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(DkConf_HSRow)
        End Function
    End Class
        Partial Public Class Annex2DataTable
        Inherits Global.System.Data.TypedTableBase(Of Annex2Row)
        
        Private columnA2_HazardGroupID As Global.System.Data.DataColumn
        
        Private columnA2_HazardGroupDescription As Global.System.Data.DataColumn
        
        Private columnA2_HazardID As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Annex2"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property A2_HazardGroupIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_HazardGroupID
            End Get
        End Property
        
        Public ReadOnly Property A2_HazardGroupDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_HazardGroupDescription
            End Get
        End Property
        
        Public ReadOnly Property A2_HazardIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_HazardID
            End Get
        End Property
        
        Public Overloads Sub AddAnnex2Row(ByVal row As Annex2Row)
            Me.Rows.Add(row)
        End Sub
        
        Private Sub InitClass()
            Me.columnA2_HazardGroupID = New Global.System.Data.DataColumn("A2_HazardGroupID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_HazardGroupID)
            Me.columnA2_HazardGroupDescription = New Global.System.Data.DataColumn("A2_HazardGroupDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_HazardGroupDescription)
            Me.columnA2_HazardID = New Global.System.Data.DataColumn("A2_HazardID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_HazardID)
        End Sub
        
        Public Function NewAnnex2Row() As Annex2Row
            Return CType(Me.NewRow,Annex2Row)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Annex2Row(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Annex2Row)
        End Function
    End Class
        Partial Public Class Annex2_HZDataTable
        Inherits Global.System.Data.TypedTableBase(Of Annex2_HZRow)
        
        Private columnA2_Hazard_ID As Global.System.Data.DataColumn
        
        Private columnA2_HazardDescription As Global.System.Data.DataColumn
        
        Private columnA2_HazardG1 As Global.System.Data.DataColumn
        
        Private columnA2_HazardF1 As Global.System.Data.DataColumn
        
        Private columnA2_HazardP1 As Global.System.Data.DataColumn
        
        Private columnA2_HazardE1 As Global.System.Data.DataColumn
        
        Private columnA2_HazardG2 As Global.System.Data.DataColumn
        
        Private columnA2_HazardF2 As Global.System.Data.DataColumn
        
        Private columnA2_HazardP2 As Global.System.Data.DataColumn
        
        Private columnA2_HazardE2 As Global.System.Data.DataColumn
        
        Private columnA2_HazardR1 As Global.System.Data.DataColumn
        
        Private columnA2_HazardR2 As Global.System.Data.DataColumn
        
        Private columnA2_HazardTasks As Global.System.Data.DataColumn
        
        Private columnA2_Hazard_RrsCount As Global.System.Data.DataColumn
        
        Private columnA2_Hazard_CpmCount As Global.System.Data.DataColumn
        
        Private columnA2_Hazard_RrCount As Global.System.Data.DataColumn
        
        Private columnA2_HazardR1_BgColor As Global.System.Data.DataColumn
        
        Private columnA2_HazardR2_BgColor As Global.System.Data.DataColumn
        
        Private columnA2_PPE_Required As Global.System.Data.DataColumn
        
        Private columnA2_SafetyProcedures As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Annex2_HZ"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property A2_Hazard_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_Hazard_ID
            End Get
        End Property
        
        Public ReadOnly Property A2_HazardDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_HazardDescription
            End Get
        End Property
        
        Public ReadOnly Property A2_HazardG1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_HazardG1
            End Get
        End Property
        
        Public ReadOnly Property A2_HazardF1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_HazardF1
            End Get
        End Property
        
        Public ReadOnly Property A2_HazardP1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_HazardP1
            End Get
        End Property
        
        Public ReadOnly Property A2_HazardE1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_HazardE1
            End Get
        End Property
        
        Public ReadOnly Property A2_HazardG2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_HazardG2
            End Get
        End Property
        
        Public ReadOnly Property A2_HazardF2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_HazardF2
            End Get
        End Property
        
        Public ReadOnly Property A2_HazardP2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_HazardP2
            End Get
        End Property
        
        Public ReadOnly Property A2_HazardE2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_HazardE2
            End Get
        End Property
        
        Public ReadOnly Property A2_HazardR1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_HazardR1
            End Get
        End Property
        
        Public ReadOnly Property A2_HazardR2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_HazardR2
            End Get
        End Property
        
        Public ReadOnly Property A2_HazardTasksColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_HazardTasks
            End Get
        End Property
        
        Public ReadOnly Property A2_Hazard_RrsCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_Hazard_RrsCount
            End Get
        End Property
        
        Public ReadOnly Property A2_Hazard_CpmCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_Hazard_CpmCount
            End Get
        End Property
        
        Public ReadOnly Property A2_Hazard_RrCountColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_Hazard_RrCount
            End Get
        End Property
        
        Public ReadOnly Property A2_HazardR1_BgColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_HazardR1_BgColor
            End Get
        End Property
        
        Public ReadOnly Property A2_HazardR2_BgColorColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_HazardR2_BgColor
            End Get
        End Property
        
        Public ReadOnly Property A2_PPE_RequiredColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_PPE_Required
            End Get
        End Property
        
        Public ReadOnly Property A2_SafetyProceduresColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_SafetyProcedures
            End Get
        End Property
        
        Public Overloads Sub AddAnnex2_HZRow(ByVal row As Annex2_HZRow)
            Me.Rows.Add(row)
        End Sub
        
        Private Sub InitClass()
            Me.columnA2_Hazard_ID = New Global.System.Data.DataColumn("A2_Hazard_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_Hazard_ID)
            Me.columnA2_HazardDescription = New Global.System.Data.DataColumn("A2_HazardDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_HazardDescription)
            Me.columnA2_HazardG1 = New Global.System.Data.DataColumn("A2_HazardG1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_HazardG1)
            Me.columnA2_HazardF1 = New Global.System.Data.DataColumn("A2_HazardF1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_HazardF1)
            Me.columnA2_HazardP1 = New Global.System.Data.DataColumn("A2_HazardP1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_HazardP1)
            Me.columnA2_HazardE1 = New Global.System.Data.DataColumn("A2_HazardE1", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_HazardE1)
            Me.columnA2_HazardG2 = New Global.System.Data.DataColumn("A2_HazardG2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_HazardG2)
            Me.columnA2_HazardF2 = New Global.System.Data.DataColumn("A2_HazardF2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_HazardF2)
            Me.columnA2_HazardP2 = New Global.System.Data.DataColumn("A2_HazardP2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_HazardP2)
            Me.columnA2_HazardE2 = New Global.System.Data.DataColumn("A2_HazardE2", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_HazardE2)
            Me.columnA2_HazardR1 = New Global.System.Data.DataColumn("A2_HazardR1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_HazardR1)
            Me.columnA2_HazardR2 = New Global.System.Data.DataColumn("A2_HazardR2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_HazardR2)
            Me.columnA2_HazardTasks = New Global.System.Data.DataColumn("A2_HazardTasks", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_HazardTasks)
            Me.columnA2_Hazard_RrsCount = New Global.System.Data.DataColumn("A2_Hazard_RrsCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_Hazard_RrsCount)
            Me.columnA2_Hazard_CpmCount = New Global.System.Data.DataColumn("A2_Hazard_CpmCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_Hazard_CpmCount)
            Me.columnA2_Hazard_RrCount = New Global.System.Data.DataColumn("A2_Hazard_RrCount", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_Hazard_RrCount)
            Me.columnA2_HazardR1_BgColor = New Global.System.Data.DataColumn("A2_HazardR1_BgColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_HazardR1_BgColor)
            Me.columnA2_HazardR2_BgColor = New Global.System.Data.DataColumn("A2_HazardR2_BgColor", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_HazardR2_BgColor)
            Me.columnA2_PPE_Required = New Global.System.Data.DataColumn("A2_PPE_Required", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_PPE_Required)
            Me.columnA2_SafetyProcedures = New Global.System.Data.DataColumn("A2_SafetyProcedures", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_SafetyProcedures)
        End Sub
        
        Public Function NewAnnex2_HZRow() As Annex2_HZRow
            Return CType(Me.NewRow,Annex2_HZRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Annex2_HZRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Annex2_HZRow)
        End Function
    End Class
        Partial Public Class Annex2_HZ_RRSDataTable
        Inherits Global.System.Data.TypedTableBase(Of Annex2_HZ_RRSRow)
        
        Private columnA2_Hazard_ID As Global.System.Data.DataColumn
        
        Private columnA2_RRS_ID As Global.System.Data.DataColumn
        
        Private columnA2_RRS_Description As Global.System.Data.DataColumn
        
        Private columnA2_RRS_CategoriaSicurezza As Global.System.Data.DataColumn
        
        Private columnA2_RRS_Controllo As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Annex2_HZ_RRS"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property A2_Hazard_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_Hazard_ID
            End Get
        End Property
        
        Public ReadOnly Property A2_RRS_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_RRS_ID
            End Get
        End Property
        
        Public ReadOnly Property A2_RRS_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_RRS_Description
            End Get
        End Property
        
        Public ReadOnly Property A2_RRS_CategoriaSicurezzaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_RRS_CategoriaSicurezza
            End Get
        End Property
        
        Public ReadOnly Property A2_RRS_ControlloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_RRS_Controllo
            End Get
        End Property
        
        Public Overloads Sub AddAnnex2_HZ_RRSRow(ByVal row As Annex2_HZ_RRSRow)
            Me.Rows.Add(row)
        End Sub
        
        Private Sub InitClass()
            Me.columnA2_Hazard_ID = New Global.System.Data.DataColumn("A2_Hazard_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_Hazard_ID)
            Me.columnA2_RRS_ID = New Global.System.Data.DataColumn("A2_RRS_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_RRS_ID)
            Me.columnA2_RRS_Description = New Global.System.Data.DataColumn("A2_RRS_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_RRS_Description)
            Me.columnA2_RRS_CategoriaSicurezza = New Global.System.Data.DataColumn("A2_RRS_CategoriaSicurezza", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_RRS_CategoriaSicurezza)
            Me.columnA2_RRS_Controllo = New Global.System.Data.DataColumn("A2_RRS_Controllo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_RRS_Controllo)
        End Sub
        
        Public Function NewAnnex2_HZ_RRSRow() As Annex2_HZ_RRSRow
            Return CType(Me.NewRow,Annex2_HZ_RRSRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Annex2_HZ_RRSRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Annex2_HZ_RRSRow)
        End Function
    End Class
        Partial Public Class Annex2_HZ_CPMDataTable
        Inherits Global.System.Data.TypedTableBase(Of Annex2_HZ_CPMRow)
        
        Private columnA2_Hazard_ID As Global.System.Data.DataColumn
        
        Private columnA2_CPM_ID As Global.System.Data.DataColumn
        
        Private columnA2_CPM_Description As Global.System.Data.DataColumn
        
        Private columnA2_CPM_CategoriaSicurezza As Global.System.Data.DataColumn
        
        Private columnA2_CPM_Controllo As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Annex2_HZ_CPM"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property A2_Hazard_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_Hazard_ID
            End Get
        End Property
        
        Public ReadOnly Property A2_CPM_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_CPM_ID
            End Get
        End Property
        
        Public ReadOnly Property A2_CPM_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_CPM_Description
            End Get
        End Property
        
        Public ReadOnly Property A2_CPM_CategoriaSicurezzaColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_CPM_CategoriaSicurezza
            End Get
        End Property
        
        Public ReadOnly Property A2_CPM_ControlloColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_CPM_Controllo
            End Get
        End Property
        
        Public Overloads Sub AddAnnex2_HZ_CPMRow(ByVal row As Annex2_HZ_CPMRow)
            Me.Rows.Add(row)
        End Sub
        
        Private Sub InitClass()
            Me.columnA2_Hazard_ID = New Global.System.Data.DataColumn("A2_Hazard_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_Hazard_ID)
            Me.columnA2_CPM_ID = New Global.System.Data.DataColumn("A2_CPM_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_CPM_ID)
            Me.columnA2_CPM_Description = New Global.System.Data.DataColumn("A2_CPM_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_CPM_Description)
            Me.columnA2_CPM_CategoriaSicurezza = New Global.System.Data.DataColumn("A2_CPM_CategoriaSicurezza", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_CPM_CategoriaSicurezza)
            Me.columnA2_CPM_Controllo = New Global.System.Data.DataColumn("A2_CPM_Controllo", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_CPM_Controllo)
        End Sub
        
        Public Function NewAnnex2_HZ_CPMRow() As Annex2_HZ_CPMRow
            Return CType(Me.NewRow,Annex2_HZ_CPMRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Annex2_HZ_CPMRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Annex2_HZ_CPMRow)
        End Function
    End Class
        Partial Public Class Annex2_HZ_RRDataTable
        Inherits Global.System.Data.TypedTableBase(Of Annex2_HZ_RRRow)
        
        Private columnA2_Hazard_ID As Global.System.Data.DataColumn
        
        Private columnA2_RR_ID As Global.System.Data.DataColumn
        
        Private columnA2_RR_Description As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Annex2_HZ_RR"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property A2_Hazard_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_Hazard_ID
            End Get
        End Property
        
        Public ReadOnly Property A2_RR_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_RR_ID
            End Get
        End Property
        
        Public ReadOnly Property A2_RR_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_RR_Description
            End Get
        End Property
        
        Public Overloads Sub AddAnnex2_HZ_RRRow(ByVal row As Annex2_HZ_RRRow)
            Me.Rows.Add(row)
        End Sub
        
        Private Sub InitClass()
            Me.columnA2_Hazard_ID = New Global.System.Data.DataColumn("A2_Hazard_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_Hazard_ID)
            Me.columnA2_RR_ID = New Global.System.Data.DataColumn("A2_RR_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_RR_ID)
            Me.columnA2_RR_Description = New Global.System.Data.DataColumn("A2_RR_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_RR_Description)
        End Sub
        
        Public Function NewAnnex2_HZ_RRRow() As Annex2_HZ_RRRow
            Return CType(Me.NewRow,Annex2_HZ_RRRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Annex2_HZ_RRRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Annex2_HZ_RRRow)
        End Function
    End Class
        Partial Public Class Annex2_HZ_DZEPLPDataTable
        Inherits Global.System.Data.TypedTableBase(Of Annex2_HZ_DZEPLPRow)
        
        Private columnA2_Hazard_ID As Global.System.Data.DataColumn
        
        Private columnA2_DZ_Descriptions As Global.System.Data.DataColumn
        
        Private columnA2_EP_Descriptions As Global.System.Data.DataColumn
        
        Private columnA2_LP_Descriptions As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Annex2_HZ_DZEPLP"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property A2_Hazard_IDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_Hazard_ID
            End Get
        End Property
        
        Public ReadOnly Property A2_DZ_DescriptionsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_DZ_Descriptions
            End Get
        End Property
        
        Public ReadOnly Property A2_EP_DescriptionsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_EP_Descriptions
            End Get
        End Property
        
        Public ReadOnly Property A2_LP_DescriptionsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA2_LP_Descriptions
            End Get
        End Property
        
        Public Overloads Sub AddAnnex2_HZ_DZEPLPRow(ByVal row As Annex2_HZ_DZEPLPRow)
            Me.Rows.Add(row)
        End Sub
        
        Private Sub InitClass()
            Me.columnA2_Hazard_ID = New Global.System.Data.DataColumn("A2_Hazard_ID", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_Hazard_ID)
            Me.columnA2_DZ_Descriptions = New Global.System.Data.DataColumn("A2_DZ_Descriptions", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_DZ_Descriptions)
            Me.columnA2_EP_Descriptions = New Global.System.Data.DataColumn("A2_EP_Descriptions", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_EP_Descriptions)
            Me.columnA2_LP_Descriptions = New Global.System.Data.DataColumn("A2_LP_Descriptions", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA2_LP_Descriptions)
        End Sub
        
        Public Function NewAnnex2_HZ_DZEPLPRow() As Annex2_HZ_DZEPLPRow
            Return CType(Me.NewRow,Annex2_HZ_DZEPLPRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Annex2_HZ_DZEPLPRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Annex2_HZ_DZEPLPRow)
        End Function
    End Class
        Partial Public Class Annex3DataTable
        Inherits Global.System.Data.TypedTableBase(Of Annex3Row)
        
        Private columnA3_IMG_Description As Global.System.Data.DataColumn
        
        Private columnA3_IMG_FileName As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Annex3"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property A3_IMG_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA3_IMG_Description
            End Get
        End Property
        
        Public ReadOnly Property A3_IMG_FileNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA3_IMG_FileName
            End Get
        End Property
        
        Public Overloads Sub AddAnnex3Row(ByVal row As Annex3Row)
            Me.Rows.Add(row)
        End Sub
        
        Private Sub InitClass()
            Me.columnA3_IMG_Description = New Global.System.Data.DataColumn("A3_IMG_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA3_IMG_Description)
            Me.columnA3_IMG_FileName = New Global.System.Data.DataColumn("A3_IMG_FileName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA3_IMG_FileName)
        End Sub
        
        Public Function NewAnnex3Row() As Annex3Row
            Return CType(Me.NewRow,Annex3Row)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Annex3Row(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Annex3Row)
        End Function
    End Class
        Partial Public Class Annex4_hzDataTable
        Inherits Global.System.Data.TypedTableBase(Of Annex4_hzRow)
        
        Private columnA4_HT_Id As Global.System.Data.DataColumn
        
        Private columnA4_HT_Description As Global.System.Data.DataColumn
        
        Private columnA4_HO_Id As Global.System.Data.DataColumn
        
        Private columnA4_HO_Description As Global.System.Data.DataColumn
        
        Private columnA4_HZ_Id As Global.System.Data.DataColumn
        
        Private columnA4_HZ_Description As Global.System.Data.DataColumn
        
        Private columnA4_RR_Id As Global.System.Data.DataColumn
        
        Private columnA4_RR_Description As Global.System.Data.DataColumn
        
        Private columnA4_HPC_Description As Global.System.Data.DataColumn
        
        Private columnA4_RR_Warnings As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Annex4_hz"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property A4_HT_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA4_HT_Id
            End Get
        End Property
        
        Public ReadOnly Property A4_HT_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA4_HT_Description
            End Get
        End Property
        
        Public ReadOnly Property A4_HO_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA4_HO_Id
            End Get
        End Property
        
        Public ReadOnly Property A4_HO_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA4_HO_Description
            End Get
        End Property
        
        Public ReadOnly Property A4_HZ_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA4_HZ_Id
            End Get
        End Property
        
        Public ReadOnly Property A4_HZ_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA4_HZ_Description
            End Get
        End Property
        
        Public ReadOnly Property A4_RR_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA4_RR_Id
            End Get
        End Property
        
        Public ReadOnly Property A4_RR_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA4_RR_Description
            End Get
        End Property
        
        Public ReadOnly Property A4_HPC_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA4_HPC_Description
            End Get
        End Property
        
        Public ReadOnly Property A4_RR_WarningsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA4_RR_Warnings
            End Get
        End Property
        
        Public Overloads Sub AddAnnex4_hzRow(ByVal row As Annex4_hzRow)
            Me.Rows.Add(row)
        End Sub
        
        Private Sub InitClass()
            Me.columnA4_HT_Id = New Global.System.Data.DataColumn("A4_HT_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA4_HT_Id)
            Me.columnA4_HT_Description = New Global.System.Data.DataColumn("A4_HT_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA4_HT_Description)
            Me.columnA4_HO_Id = New Global.System.Data.DataColumn("A4_HO_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA4_HO_Id)
            Me.columnA4_HO_Description = New Global.System.Data.DataColumn("A4_HO_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA4_HO_Description)
            Me.columnA4_HZ_Id = New Global.System.Data.DataColumn("A4_HZ_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA4_HZ_Id)
            Me.columnA4_HZ_Description = New Global.System.Data.DataColumn("A4_HZ_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA4_HZ_Description)
            Me.columnA4_RR_Id = New Global.System.Data.DataColumn("A4_RR_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA4_RR_Id)
            Me.columnA4_RR_Description = New Global.System.Data.DataColumn("A4_RR_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA4_RR_Description)
            Me.columnA4_HPC_Description = New Global.System.Data.DataColumn("A4_HPC_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA4_HPC_Description)
            Me.columnA4_RR_Warnings = New Global.System.Data.DataColumn("A4_RR_Warnings", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA4_RR_Warnings)
        End Sub
        
        Public Function NewAnnex4_hzRow() As Annex4_hzRow
            Return CType(Me.NewRow,Annex4_hzRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Annex4_hzRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Annex4_hzRow)
        End Function
    End Class
        Partial Public Class Annex5_hzDataTable
        Inherits Global.System.Data.TypedTableBase(Of Annex5_hzRow)
        
        Private columnA5_HT_Id As Global.System.Data.DataColumn
        
        Private columnA5_HT_Description As Global.System.Data.DataColumn
        
        Private columnA5_HO_Id As Global.System.Data.DataColumn
        
        Private columnA5_HO_Description As Global.System.Data.DataColumn
        
        Private columnA5_HZ_Id As Global.System.Data.DataColumn
        
        Private columnA5_HZ_Description As Global.System.Data.DataColumn
        
        Private columnA5_SP_Id As Global.System.Data.DataColumn
        
        Private columnA5_SP_Title As Global.System.Data.DataColumn
        
        Private columnA5_SP_Description As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Annex5_hz"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property A5_HT_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA5_HT_Id
            End Get
        End Property
        
        Public ReadOnly Property A5_HT_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA5_HT_Description
            End Get
        End Property
        
        Public ReadOnly Property A5_HO_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA5_HO_Id
            End Get
        End Property
        
        Public ReadOnly Property A5_HO_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA5_HO_Description
            End Get
        End Property
        
        Public ReadOnly Property A5_HZ_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA5_HZ_Id
            End Get
        End Property
        
        Public ReadOnly Property A5_HZ_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA5_HZ_Description
            End Get
        End Property
        
        Public ReadOnly Property A5_SP_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA5_SP_Id
            End Get
        End Property
        
        Public ReadOnly Property A5_SP_TitleColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA5_SP_Title
            End Get
        End Property
        
        Public ReadOnly Property A5_SP_DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA5_SP_Description
            End Get
        End Property
        
        Public Overloads Sub AddAnnex5_hzRow(ByVal row As Annex5_hzRow)
            Me.Rows.Add(row)
        End Sub
        
        Private Sub InitClass()
            Me.columnA5_HT_Id = New Global.System.Data.DataColumn("A5_HT_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA5_HT_Id)
            Me.columnA5_HT_Description = New Global.System.Data.DataColumn("A5_HT_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA5_HT_Description)
            Me.columnA5_HO_Id = New Global.System.Data.DataColumn("A5_HO_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA5_HO_Id)
            Me.columnA5_HO_Description = New Global.System.Data.DataColumn("A5_HO_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA5_HO_Description)
            Me.columnA5_HZ_Id = New Global.System.Data.DataColumn("A5_HZ_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA5_HZ_Id)
            Me.columnA5_HZ_Description = New Global.System.Data.DataColumn("A5_HZ_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA5_HZ_Description)
            Me.columnA5_SP_Id = New Global.System.Data.DataColumn("A5_SP_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA5_SP_Id)
            Me.columnA5_SP_Title = New Global.System.Data.DataColumn("A5_SP_Title", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA5_SP_Title)
            Me.columnA5_SP_Description = New Global.System.Data.DataColumn("A5_SP_Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA5_SP_Description)
        End Sub
        
        Public Function NewAnnex5_hzRow() As Annex5_hzRow
            Return CType(Me.NewRow,Annex5_hzRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Annex5_hzRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Annex5_hzRow)
        End Function
    End Class
        Partial Public Class Annex61DataTable
        Inherits Global.System.Data.TypedTableBase(Of Annex61Row)
        
        Private columnA61_PPE_Identification As Global.System.Data.DataColumn
        
        Private columnA61_MLCP_Identification As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Annex61"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property A61_PPE_IdentificationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA61_PPE_Identification
            End Get
        End Property
        
        Public ReadOnly Property A61_MLCP_IdentificationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA61_MLCP_Identification
            End Get
        End Property
        
        Public Overloads Sub AddAnnex61Row(ByVal row As Annex61Row)
            Me.Rows.Add(row)
        End Sub
        
        Private Sub InitClass()
            Me.columnA61_PPE_Identification = New Global.System.Data.DataColumn("A61_PPE_Identification", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA61_PPE_Identification)
            Me.columnA61_MLCP_Identification = New Global.System.Data.DataColumn("A61_MLCP_Identification", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA61_MLCP_Identification)
        End Sub
        
        Public Function NewAnnex61Row() As Annex61Row
            Return CType(Me.NewRow,Annex61Row)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Annex61Row(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Annex61Row)
        End Function
    End Class
        Partial Public Class Annex62DataTable
        Inherits Global.System.Data.TypedTableBase(Of Annex62Row)
        
        Private columnA62_TK_Identification As Global.System.Data.DataColumn
        
        Private columnA62_PPE_Identification As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "Annex62"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        Public ReadOnly Property A62_TK_IdentificationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA62_TK_Identification
            End Get
        End Property
        
        Public ReadOnly Property A62_PPE_IdentificationColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnA62_PPE_Identification
            End Get
        End Property
        
        Public Overloads Sub AddAnnex62Row(ByVal row As Annex62Row)
            Me.Rows.Add(row)
        End Sub
        
        Private Sub InitClass()
            Me.columnA62_TK_Identification = New Global.System.Data.DataColumn("A62_TK_Identification", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA62_TK_Identification)
            Me.columnA62_PPE_Identification = New Global.System.Data.DataColumn("A62_PPE_Identification", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnA62_PPE_Identification)
        End Sub
        
        Public Function NewAnnex62Row() As Annex62Row
            Return CType(Me.NewRow,Annex62Row)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New Annex62Row(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(Annex62Row)
        End Function
    End Class
    
    Partial Public Class MainDoc_TKRow
        Inherits Global.System.Data.DataRow
        
        Private tableMainDoc_TK As MainDoc_TKDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableMainDoc_TK = CType(Me.Table,MainDoc_TKDataTable)
        End Sub
        
        Public Property TK_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableMainDoc_TK.TK_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TK_Description' in table 'MainDoc_TK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMainDoc_TK.TK_DescriptionColumn) = value
            End Set
        End Property
        
        Public Property TK_DangerousZones() As String
            Get
                Try 
                    Return CType(Me(Me.tableMainDoc_TK.TK_DangerousZonesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TK_DangerousZones' in table 'MainDoc_TK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMainDoc_TK.TK_DangerousZonesColumn) = value
            End Set
        End Property
        
        Public Property TK_ExposedPersons() As String
            Get
                Try 
                    Return CType(Me(Me.tableMainDoc_TK.TK_ExposedPersonsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TK_ExposedPersons' in table 'MainDoc_TK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMainDoc_TK.TK_ExposedPersonsColumn) = value
            End Set
        End Property
        
        Public Property TK_MLCiclePhases() As String
            Get
                Try 
                    Return CType(Me(Me.tableMainDoc_TK.TK_MLCiclePhasesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TK_MLCiclePhases' in table 'MainDoc_TK' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableMainDoc_TK.TK_MLCiclePhasesColumn) = value
            End Set
        End Property
            End Class
    
    Partial Public Class Annex1Row
        Inherits Global.System.Data.DataRow
        
        Private tableAnnex1 As Annex1DataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnnex1 = CType(Me.Table,Annex1DataTable)
        End Sub
        
        Public Property A1_ResId() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1.A1_ResIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_ResId' in table 'Annex1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1.A1_ResIdColumn) = value
            End Set
        End Property
        
        Public Property A1_ResTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1.A1_ResTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_ResTitle' in table 'Annex1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1.A1_ResTitleColumn) = value
            End Set
        End Property
        
        Public Property A1_ResDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1.A1_ResDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_ResDescription' in table 'Annex1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1.A1_ResDescriptionColumn) = value
            End Set
        End Property
        
        Public Property A1_ResComment() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1.A1_ResCommentColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_ResComment' in table 'Annex1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1.A1_ResCommentColumn) = value
            End Set
        End Property
        
        Public Property A1_ResType() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1.A1_ResTypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_ResType' in table 'Annex1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1.A1_ResTypeColumn) = value
            End Set
        End Property
        
        Public Property A1_ResNonPertinente() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1.A1_ResNonPertinenteColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_ResNonPertinente' in table 'Annex1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1.A1_ResNonPertinenteColumn) = value
            End Set
        End Property
        
        Public Property A1_Hide_HZR() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1.A1_Hide_HZRColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_Hide_HZR' in table 'Annex1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1.A1_Hide_HZRColumn) = value
            End Set
        End Property
        
        Public Property A1_Hide_RRS() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1.A1_Hide_RRSColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_Hide_RRS' in table 'Annex1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1.A1_Hide_RRSColumn) = value
            End Set
        End Property
        
        Public Property A1_Hide_CPM() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1.A1_Hide_CPMColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_Hide_CPM' in table 'Annex1' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1.A1_Hide_CPMColumn) = value
            End Set
        End Property
            End Class
    
    Partial Public Class Annex1_RRS_DetailsRow
        Inherits Global.System.Data.DataRow
        
        Private tableAnnex1_RRS_Details As Annex1_RRS_DetailsDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnnex1_RRS_Details = CType(Me.Table,Annex1_RRS_DetailsDataTable)
        End Sub
        
        Public Property A1_ResId() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1_RRS_Details.A1_ResIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_ResId' in table 'Annex1_RRS_Details' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1_RRS_Details.A1_ResIdColumn) = value
            End Set
        End Property
        
        Public Property A1_RRS_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1_RRS_Details.A1_RRS_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_RRS_ID' in table 'Annex1_RRS_Details' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1_RRS_Details.A1_RRS_IDColumn) = value
            End Set
        End Property
        
        Public Property A1_RRS_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1_RRS_Details.A1_RRS_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_RRS_Description' in table 'Annex1_RRS_Details' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1_RRS_Details.A1_RRS_DescriptionColumn) = value
            End Set
        End Property
        
        Public Property A1_RRS_SecCat() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1_RRS_Details.A1_RRS_SecCatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_RRS_SecCat' in table 'Annex1_RRS_Details' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1_RRS_Details.A1_RRS_SecCatColumn) = value
            End Set
        End Property
        
        Public Property A1_Check_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1_RRS_Details.A1_Check_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_Check_Description' in table 'Annex1_RRS_Details' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1_RRS_Details.A1_Check_DescriptionColumn) = value
            End Set
        End Property
        
        Public Property A1_Norms() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1_RRS_Details.A1_NormsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_Norms' in table 'Annex1_RRS_Details' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1_RRS_Details.A1_NormsColumn) = value
            End Set
        End Property
            End Class
    
    Partial Public Class Annex1_CPM_DetailsRow
        Inherits Global.System.Data.DataRow
        
        Private tableAnnex1_CPM_Details As Annex1_CPM_DetailsDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnnex1_CPM_Details = CType(Me.Table,Annex1_CPM_DetailsDataTable)
        End Sub
        
        Public Property A1_ResId() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1_CPM_Details.A1_ResIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_ResId' in table 'Annex1_CPM_Details' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1_CPM_Details.A1_ResIdColumn) = value
            End Set
        End Property
        
        Public Property A1_CPM_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1_CPM_Details.A1_CPM_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_CPM_ID' in table 'Annex1_CPM_Details' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1_CPM_Details.A1_CPM_IDColumn) = value
            End Set
        End Property
        
        Public Property A1_CPM_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1_CPM_Details.A1_CPM_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_CPM_Description' in table 'Annex1_CPM_Details' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1_CPM_Details.A1_CPM_DescriptionColumn) = value
            End Set
        End Property
        
        Public Property A1_CPM_SecCat() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1_CPM_Details.A1_CPM_SecCatColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_CPM_SecCat' in table 'Annex1_CPM_Details' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1_CPM_Details.A1_CPM_SecCatColumn) = value
            End Set
        End Property
        
        Public Property A1_Check_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1_CPM_Details.A1_Check_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_Check_Description' in table 'Annex1_CPM_Details' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1_CPM_Details.A1_Check_DescriptionColumn) = value
            End Set
        End Property
        
        Public Property A1_Norms() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1_CPM_Details.A1_NormsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_Norms' in table 'Annex1_CPM_Details' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1_CPM_Details.A1_NormsColumn) = value
            End Set
        End Property
            End Class
    
    Partial Public Class Annex1_HZR_DetailsRow
        Inherits Global.System.Data.DataRow
        
        Private tableAnnex1_HZR_Details As Annex1_HZR_DetailsDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnnex1_HZR_Details = CType(Me.Table,Annex1_HZR_DetailsDataTable)
        End Sub
        
        Public Property A1_ResId() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1_HZR_Details.A1_ResIdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_ResId' in table 'Annex1_HZR_Details' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1_HZR_Details.A1_ResIdColumn) = value
            End Set
        End Property
        
        Public Property A1_HZR_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1_HZR_Details.A1_HZR_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_HZR_ID' in table 'Annex1_HZR_Details' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1_HZR_Details.A1_HZR_IDColumn) = value
            End Set
        End Property
        
        Public Property A1_HZR_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1_HZR_Details.A1_HZR_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_HZR_Description' in table 'Annex1_HZR_Details' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1_HZR_Details.A1_HZR_DescriptionColumn) = value
            End Set
        End Property
        
        Public Property A1_RR_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1_HZR_Details.A1_RR_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_RR_Description' in table 'Annex1_HZR_Details' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1_HZR_Details.A1_RR_DescriptionColumn) = value
            End Set
        End Property
            End Class
    
    Partial Public Class Annex1_ShortRow
        Inherits Global.System.Data.DataRow
        
        Private tableAnnex1_Short As Annex1_ShortDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnnex1_Short = CType(Me.Table,Annex1_ShortDataTable)
        End Sub
        
        Public Property A1_ResTitle() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1_Short.A1_ResTitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_ResTitle' in table 'Annex1_Short' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1_Short.A1_ResTitleColumn) = value
            End Set
        End Property
        
        Public Property A1_ResImage() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1_Short.A1_ResImageColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_ResImage' in table 'Annex1_Short' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1_Short.A1_ResImageColumn) = value
            End Set
        End Property
        
        Public Property A1_ResCommentShort() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex1_Short.A1_ResCommentShortColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A1_ResCommentShort' in table 'Annex1_Short' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex1_Short.A1_ResCommentShortColumn) = value
            End Set
        End Property
            End Class
    
    Partial Public Class DkConf_HSRow
        Inherits Global.System.Data.DataRow
        
        Private tableDkConf_HS As DkConf_HSDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableDkConf_HS = CType(Me.Table,DkConf_HSDataTable)
        End Sub
        
        Public Property HS_Id() As String
            Get
                Try 
                    Return CType(Me(Me.tableDkConf_HS.HS_IdColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HS_Id' in table 'DkConf_HS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDkConf_HS.HS_IdColumn) = value
            End Set
        End Property
        
        Public Property HS_Title() As String
            Get
                Try 
                    Return CType(Me(Me.tableDkConf_HS.HS_TitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HS_Title' in table 'DkConf_HS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableDkConf_HS.HS_TitleColumn) = value
            End Set
        End Property
            End Class
    
    Partial Public Class Annex2Row
        Inherits Global.System.Data.DataRow
        
        Private tableAnnex2 As Annex2DataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnnex2 = CType(Me.Table,Annex2DataTable)
        End Sub
        
        Public Property A2_HazardGroupID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2.A2_HazardGroupIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_HazardGroupID' in table 'Annex2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2.A2_HazardGroupIDColumn) = value
            End Set
        End Property
        
        Public Property A2_HazardGroupDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2.A2_HazardGroupDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_HazardGroupDescription' in table 'Annex2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2.A2_HazardGroupDescriptionColumn) = value
            End Set
        End Property
        
        Public Property A2_HazardID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2.A2_HazardIDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_HazardID' in table 'Annex2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2.A2_HazardIDColumn) = value
            End Set
        End Property
            End Class
    
    Partial Public Class Annex2_HZRow
        Inherits Global.System.Data.DataRow
        
        Private tableAnnex2_HZ As Annex2_HZDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnnex2_HZ = CType(Me.Table,Annex2_HZDataTable)
        End Sub
        
        Public Property A2_Hazard_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_Hazard_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_Hazard_ID' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_Hazard_IDColumn) = value
            End Set
        End Property
        
        Public Property A2_HazardDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_HazardDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_HazardDescription' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_HazardDescriptionColumn) = value
            End Set
        End Property
        
        Public Property A2_HazardG1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_HazardG1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_HazardG1' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_HazardG1Column) = value
            End Set
        End Property
        
        Public Property A2_HazardF1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_HazardF1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_HazardF1' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_HazardF1Column) = value
            End Set
        End Property
        
        Public Property A2_HazardP1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_HazardP1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_HazardP1' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_HazardP1Column) = value
            End Set
        End Property
        
        Public Property A2_HazardE1() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_HazardE1Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_HazardE1' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_HazardE1Column) = value
            End Set
        End Property
        
        Public Property A2_HazardG2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_HazardG2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_HazardG2' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_HazardG2Column) = value
            End Set
        End Property
        
        Public Property A2_HazardF2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_HazardF2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_HazardF2' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_HazardF2Column) = value
            End Set
        End Property
        
        Public Property A2_HazardP2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_HazardP2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_HazardP2' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_HazardP2Column) = value
            End Set
        End Property
        
        Public Property A2_HazardE2() As Double
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_HazardE2Column),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_HazardE2' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_HazardE2Column) = value
            End Set
        End Property
        
        Public Property A2_HazardR1() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_HazardR1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_HazardR1' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_HazardR1Column) = value
            End Set
        End Property
        
        Public Property A2_HazardR2() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_HazardR2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_HazardR2' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_HazardR2Column) = value
            End Set
        End Property
        
        Public Property A2_HazardTasks() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_HazardTasksColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_HazardTasks' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_HazardTasksColumn) = value
            End Set
        End Property
        
        Public Property A2_Hazard_RrsCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_Hazard_RrsCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_Hazard_RrsCount' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_Hazard_RrsCountColumn) = value
            End Set
        End Property
        
        Public Property A2_Hazard_CpmCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_Hazard_CpmCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_Hazard_CpmCount' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_Hazard_CpmCountColumn) = value
            End Set
        End Property
        
        Public Property A2_Hazard_RrCount() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_Hazard_RrCountColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_Hazard_RrCount' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_Hazard_RrCountColumn) = value
            End Set
        End Property
        
        Public Property A2_HazardR1_BgColor() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_HazardR1_BgColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_HazardR1_BgColor' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_HazardR1_BgColorColumn) = value
            End Set
        End Property
        
        Public Property A2_HazardR2_BgColor() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_HazardR2_BgColorColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_HazardR2_BgColor' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_HazardR2_BgColorColumn) = value
            End Set
        End Property
        
        Public Property A2_PPE_Required() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_PPE_RequiredColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_PPE_Required' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_PPE_RequiredColumn) = value
            End Set
        End Property
        
        Public Property A2_SafetyProcedures() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ.A2_SafetyProceduresColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_SafetyProcedures' in table 'Annex2_HZ' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ.A2_SafetyProceduresColumn) = value
            End Set
        End Property
            End Class
    
    Partial Public Class Annex2_HZ_RRSRow
        Inherits Global.System.Data.DataRow
        
        Private tableAnnex2_HZ_RRS As Annex2_HZ_RRSDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnnex2_HZ_RRS = CType(Me.Table,Annex2_HZ_RRSDataTable)
        End Sub
        
        Public Property A2_Hazard_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ_RRS.A2_Hazard_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_Hazard_ID' in table 'Annex2_HZ_RRS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ_RRS.A2_Hazard_IDColumn) = value
            End Set
        End Property
        
        Public Property A2_RRS_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ_RRS.A2_RRS_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_RRS_ID' in table 'Annex2_HZ_RRS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ_RRS.A2_RRS_IDColumn) = value
            End Set
        End Property
        
        Public Property A2_RRS_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ_RRS.A2_RRS_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_RRS_Description' in table 'Annex2_HZ_RRS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ_RRS.A2_RRS_DescriptionColumn) = value
            End Set
        End Property
        
        Public Property A2_RRS_CategoriaSicurezza() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ_RRS.A2_RRS_CategoriaSicurezzaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_RRS_CategoriaSicurezza' in table 'Annex2_HZ_RRS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ_RRS.A2_RRS_CategoriaSicurezzaColumn) = value
            End Set
        End Property
        
        Public Property A2_RRS_Controllo() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ_RRS.A2_RRS_ControlloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_RRS_Controllo' in table 'Annex2_HZ_RRS' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ_RRS.A2_RRS_ControlloColumn) = value
            End Set
        End Property
            End Class
    
    Partial Public Class Annex2_HZ_CPMRow
        Inherits Global.System.Data.DataRow
        
        Private tableAnnex2_HZ_CPM As Annex2_HZ_CPMDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnnex2_HZ_CPM = CType(Me.Table,Annex2_HZ_CPMDataTable)
        End Sub
        
        Public Property A2_Hazard_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ_CPM.A2_Hazard_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_Hazard_ID' in table 'Annex2_HZ_CPM' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ_CPM.A2_Hazard_IDColumn) = value
            End Set
        End Property
        
        Public Property A2_CPM_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ_CPM.A2_CPM_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_CPM_ID' in table 'Annex2_HZ_CPM' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ_CPM.A2_CPM_IDColumn) = value
            End Set
        End Property
        
        Public Property A2_CPM_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ_CPM.A2_CPM_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_CPM_Description' in table 'Annex2_HZ_CPM' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ_CPM.A2_CPM_DescriptionColumn) = value
            End Set
        End Property
        
        Public Property A2_CPM_CategoriaSicurezza() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ_CPM.A2_CPM_CategoriaSicurezzaColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_CPM_CategoriaSicurezza' in table 'Annex2_HZ_CPM' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ_CPM.A2_CPM_CategoriaSicurezzaColumn) = value
            End Set
        End Property
        
        Public Property A2_CPM_Controllo() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ_CPM.A2_CPM_ControlloColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_CPM_Controllo' in table 'Annex2_HZ_CPM' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ_CPM.A2_CPM_ControlloColumn) = value
            End Set
        End Property
            End Class
    
    Partial Public Class Annex2_HZ_RRRow
        Inherits Global.System.Data.DataRow
        
        Private tableAnnex2_HZ_RR As Annex2_HZ_RRDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnnex2_HZ_RR = CType(Me.Table,Annex2_HZ_RRDataTable)
        End Sub
        
        Public Property A2_Hazard_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ_RR.A2_Hazard_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_Hazard_ID' in table 'Annex2_HZ_RR' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ_RR.A2_Hazard_IDColumn) = value
            End Set
        End Property
        
        Public Property A2_RR_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ_RR.A2_RR_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_RR_ID' in table 'Annex2_HZ_RR' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ_RR.A2_RR_IDColumn) = value
            End Set
        End Property
        
        Public Property A2_RR_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ_RR.A2_RR_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_RR_Description' in table 'Annex2_HZ_RR' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ_RR.A2_RR_DescriptionColumn) = value
            End Set
        End Property
            End Class
    
    Partial Public Class Annex2_HZ_DZEPLPRow
        Inherits Global.System.Data.DataRow
        
        Private tableAnnex2_HZ_DZEPLP As Annex2_HZ_DZEPLPDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnnex2_HZ_DZEPLP = CType(Me.Table,Annex2_HZ_DZEPLPDataTable)
        End Sub
        
        Public Property A2_Hazard_ID() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ_DZEPLP.A2_Hazard_IDColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_Hazard_ID' in table 'Annex2_HZ_DZEPLP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ_DZEPLP.A2_Hazard_IDColumn) = value
            End Set
        End Property
        
        Public Property A2_DZ_Descriptions() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ_DZEPLP.A2_DZ_DescriptionsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_DZ_Descriptions' in table 'Annex2_HZ_DZEPLP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ_DZEPLP.A2_DZ_DescriptionsColumn) = value
            End Set
        End Property
        
        Public Property A2_EP_Descriptions() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ_DZEPLP.A2_EP_DescriptionsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_EP_Descriptions' in table 'Annex2_HZ_DZEPLP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ_DZEPLP.A2_EP_DescriptionsColumn) = value
            End Set
        End Property
        
        Public Property A2_LP_Descriptions() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex2_HZ_DZEPLP.A2_LP_DescriptionsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A2_LP_Descriptions' in table 'Annex2_HZ_DZEPLP' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex2_HZ_DZEPLP.A2_LP_DescriptionsColumn) = value
            End Set
        End Property
            End Class
    
    Partial Public Class Annex3Row
        Inherits Global.System.Data.DataRow
        
        Private tableAnnex3 As Annex3DataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnnex3 = CType(Me.Table,Annex3DataTable)
        End Sub
        
        Public Property A3_IMG_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex3.A3_IMG_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A3_IMG_Description' in table 'Annex3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex3.A3_IMG_DescriptionColumn) = value
            End Set
        End Property
        
        Public Property A3_IMG_FileName() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex3.A3_IMG_FileNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A3_IMG_FileName' in table 'Annex3' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex3.A3_IMG_FileNameColumn) = value
            End Set
        End Property
            End Class
    
    Partial Public Class Annex4_hzRow
        Inherits Global.System.Data.DataRow
        
        Private tableAnnex4_hz As Annex4_hzDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnnex4_hz = CType(Me.Table,Annex4_hzDataTable)
        End Sub
        
        Public Property A4_HT_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex4_hz.A4_HT_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A4_HT_Id' in table 'Annex4_hz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex4_hz.A4_HT_IdColumn) = value
            End Set
        End Property
        
        Public Property A4_HT_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex4_hz.A4_HT_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A4_HT_Description' in table 'Annex4_hz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex4_hz.A4_HT_DescriptionColumn) = value
            End Set
        End Property
        
        Public Property A4_HO_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex4_hz.A4_HO_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A4_HO_Id' in table 'Annex4_hz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex4_hz.A4_HO_IdColumn) = value
            End Set
        End Property
        
        Public Property A4_HO_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex4_hz.A4_HO_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A4_HO_Description' in table 'Annex4_hz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex4_hz.A4_HO_DescriptionColumn) = value
            End Set
        End Property
        
        Public Property A4_HZ_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex4_hz.A4_HZ_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A4_HZ_Id' in table 'Annex4_hz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex4_hz.A4_HZ_IdColumn) = value
            End Set
        End Property
        
        Public Property A4_HZ_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex4_hz.A4_HZ_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A4_HZ_Description' in table 'Annex4_hz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex4_hz.A4_HZ_DescriptionColumn) = value
            End Set
        End Property
        
        Public Property A4_RR_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex4_hz.A4_RR_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A4_RR_Id' in table 'Annex4_hz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex4_hz.A4_RR_IdColumn) = value
            End Set
        End Property
        
        Public Property A4_RR_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex4_hz.A4_RR_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A4_RR_Description' in table 'Annex4_hz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex4_hz.A4_RR_DescriptionColumn) = value
            End Set
        End Property
        
        Public Property A4_HPC_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex4_hz.A4_HPC_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A4_HPC_Description' in table 'Annex4_hz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex4_hz.A4_HPC_DescriptionColumn) = value
            End Set
        End Property
        
        Public Property A4_RR_Warnings() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex4_hz.A4_RR_WarningsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A4_RR_Warnings' in table 'Annex4_hz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex4_hz.A4_RR_WarningsColumn) = value
            End Set
        End Property
            End Class
    
    Partial Public Class Annex5_hzRow
        Inherits Global.System.Data.DataRow
        
        Private tableAnnex5_hz As Annex5_hzDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnnex5_hz = CType(Me.Table,Annex5_hzDataTable)
        End Sub
        
        Public Property A5_HT_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex5_hz.A5_HT_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A5_HT_Id' in table 'Annex5_hz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex5_hz.A5_HT_IdColumn) = value
            End Set
        End Property
        
        Public Property A5_HT_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex5_hz.A5_HT_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A5_HT_Description' in table 'Annex5_hz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex5_hz.A5_HT_DescriptionColumn) = value
            End Set
        End Property
        
        Public Property A5_HO_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex5_hz.A5_HO_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A5_HO_Id' in table 'Annex5_hz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex5_hz.A5_HO_IdColumn) = value
            End Set
        End Property
        
        Public Property A5_HO_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex5_hz.A5_HO_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A5_HO_Description' in table 'Annex5_hz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex5_hz.A5_HO_DescriptionColumn) = value
            End Set
        End Property
        
        Public Property A5_HZ_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex5_hz.A5_HZ_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A5_HZ_Id' in table 'Annex5_hz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex5_hz.A5_HZ_IdColumn) = value
            End Set
        End Property
        
        Public Property A5_HZ_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex5_hz.A5_HZ_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A5_HZ_Description' in table 'Annex5_hz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex5_hz.A5_HZ_DescriptionColumn) = value
            End Set
        End Property
        
        Public Property A5_SP_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableAnnex5_hz.A5_SP_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A5_SP_Id' in table 'Annex5_hz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex5_hz.A5_SP_IdColumn) = value
            End Set
        End Property
        
        Public Property A5_SP_Title() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex5_hz.A5_SP_TitleColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A5_SP_Title' in table 'Annex5_hz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex5_hz.A5_SP_TitleColumn) = value
            End Set
        End Property
        
        Public Property A5_SP_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex5_hz.A5_SP_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A5_SP_Description' in table 'Annex5_hz' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex5_hz.A5_SP_DescriptionColumn) = value
            End Set
        End Property
            End Class
    
    Partial Public Class Annex61Row
        Inherits Global.System.Data.DataRow
        
        Private tableAnnex61 As Annex61DataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnnex61 = CType(Me.Table,Annex61DataTable)
        End Sub
        
        Public Property A61_PPE_Identification() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex61.A61_PPE_IdentificationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A61_PPE_Identification' in table 'Annex61' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex61.A61_PPE_IdentificationColumn) = value
            End Set
        End Property
        
        Public Property A61_MLCP_Identification() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex61.A61_MLCP_IdentificationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A61_MLCP_Identification' in table 'Annex61' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex61.A61_MLCP_IdentificationColumn) = value
            End Set
        End Property
            End Class
    
    Partial Public Class Annex62Row
        Inherits Global.System.Data.DataRow
        
        Private tableAnnex62 As Annex62DataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableAnnex62 = CType(Me.Table,Annex62DataTable)
        End Sub
        
        Public Property A62_TK_Identification() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex62.A62_TK_IdentificationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A62_TK_Identification' in table 'Annex62' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex62.A62_TK_IdentificationColumn) = value
            End Set
        End Property
        
        Public Property A62_PPE_Identification() As String
            Get
                Try 
                    Return CType(Me(Me.tableAnnex62.A62_PPE_IdentificationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'A62_PPE_Identification' in table 'Annex62' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableAnnex62.A62_PPE_IdentificationColumn) = value
            End Set
        End Property
            End Class
    End Class
