Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
Partial Public Class ApplicationConfig
    Inherits Global.System.Data.DataSet
    
    Private tableApplicationOptions As ApplicationOptionsDataTable
    
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    Public ReadOnly Property ApplicationOptions() As ApplicationOptionsDataTable
        Get
            Return Me.tableApplicationOptions
        End Get
    End Property
    
    Private Sub InitClass()
        Me.DataSetName = "ApplicationConfig"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ApplicationConfig.xsd"
        Me.EnforceConstraints = true
        Me.tableApplicationOptions = New ApplicationOptionsDataTable()
        MyBase.Tables.Add(Me.tableApplicationOptions)
    End Sub
    
    Partial Public Class ApplicationOptionsDataTable
        Inherits Global.System.Data.TypedTableBase(Of ApplicationOptionsRow)
        
        Private columnOPT_Name As Global.System.Data.DataColumn
        
        Private columnOPT_Value As Global.System.Data.DataColumn
        
        Public Sub New()
            MyBase.New
            Me.TableName = "ApplicationOptions"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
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
        
        Public Overloads Sub AddApplicationOptionsRow(ByVal row As ApplicationOptionsRow)
            Me.Rows.Add(row)
        End Sub
        
        Private Sub InitClass()
            Me.columnOPT_Name = New Global.System.Data.DataColumn("OPT_Name", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPT_Name)
            Me.columnOPT_Value = New Global.System.Data.DataColumn("OPT_Value", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOPT_Value)
        End Sub
        
        Public Function NewApplicationOptionsRow() As ApplicationOptionsRow
            Return CType(Me.NewRow,ApplicationOptionsRow)
        End Function
        
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New ApplicationOptionsRow(builder)
        End Function
        
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(ApplicationOptionsRow)
        End Function
    End Class
    
    Partial Public Class ApplicationOptionsRow
        Inherits Global.System.Data.DataRow
        
        Private tableApplicationOptions As ApplicationOptionsDataTable
        
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableApplicationOptions = CType(Me.Table,ApplicationOptionsDataTable)
        End Sub
        
        Public Property OPT_Name() As String
            Get
                Try 
                    Return CType(Me(Me.tableApplicationOptions.OPT_NameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OPT_Name' in table 'ApplicationOptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApplicationOptions.OPT_NameColumn) = value
            End Set
        End Property
        
        Public Property OPT_Value() As String
            Get
                Try 
                    Return CType(Me(Me.tableApplicationOptions.OPT_ValueColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OPT_Value' in table 'ApplicationOptions' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableApplicationOptions.OPT_ValueColumn) = value
            End Set
        End Property
            End Class
    End Class
