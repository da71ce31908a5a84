<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentLists
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentLists))
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TaskBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocumentModel = New ZalviTo.Lib.DocumentModel()
        Me.MachineLifeCiclePhasesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ExposedPersonsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DangerousZonesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.dgvTasks = New System.Windows.Forms.DataGridView()
        Me.TKId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TKDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.btnTaskRemove = New System.Windows.Forms.Button()
        Me.btnTaskEdit = New System.Windows.Forms.Button()
        Me.btnTaskNew = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.dgvMachineLifeCiclePhases = New System.Windows.Forms.DataGridView()
        Me.MLCPId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MLCPTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.btnLPRemove = New System.Windows.Forms.Button()
        Me.btnLPNew = New System.Windows.Forms.Button()
        Me.btnLPEdit = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.dgvExposedPersons = New System.Windows.Forms.DataGridView()
        Me.EPId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.EPTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnEPRemove = New System.Windows.Forms.Button()
        Me.btnEPNew = New System.Windows.Forms.Button()
        Me.btnEPEdit = New System.Windows.Forms.Button()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.dgvDangerousZones = New System.Windows.Forms.DataGridView()
        Me.DZId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DZDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.btnDZRemove = New System.Windows.Forms.Button()
        Me.btnDZNew = New System.Windows.Forms.Button()
        Me.btnDZEdit = New System.Windows.Forms.Button()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dgvComplementaryMeasuresChecks = New System.Windows.Forms.DataGridView()
        Me.CPMCKDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPM_CheckMethodBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dgvDesignMeasuresChecks = New System.Windows.Forms.DataGridView()
        Me.RRSCKDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RRS_CheckMethodBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.TaskBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MachineLifeCiclePhasesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExposedPersonsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DangerousZonesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel7.SuspendLayout()
        CType(Me.dgvTasks, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.Panel5.SuspendLayout()
        CType(Me.dgvMachineLifeCiclePhases, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        CType(Me.dgvExposedPersons, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel8.SuspendLayout()
        CType(Me.dgvDangerousZones, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgvComplementaryMeasuresChecks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CPM_CheckMethodBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvDesignMeasuresChecks, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RRS_CheckMethodBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TaskBindingSource
        '
        Me.TaskBindingSource.DataMember = "Task"
        Me.TaskBindingSource.DataSource = Me.DocumentModel
        '
        'DocumentModel
        '
        Me.DocumentModel.DataSetName = "DocumentModel"
        Me.DocumentModel.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DocumentModel.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MachineLifeCiclePhasesBindingSource
        '
        Me.MachineLifeCiclePhasesBindingSource.DataMember = "MachineLifeCiclePhases"
        Me.MachineLifeCiclePhasesBindingSource.DataSource = Me.DocumentModel
        '
        'ExposedPersonsBindingSource
        '
        Me.ExposedPersonsBindingSource.DataMember = "ExposedPersons"
        Me.ExposedPersonsBindingSource.DataSource = Me.DocumentModel
        '
        'DangerousZonesBindingSource
        '
        Me.DangerousZonesBindingSource.DataMember = "DangerousZones"
        Me.DangerousZonesBindingSource.DataSource = Me.DocumentModel
        '
        'Panel7
        '
        resources.ApplyResources(Me.Panel7, "Panel7")
        Me.Panel7.BackColor = System.Drawing.Color.Honeydew
        Me.Panel7.Controls.Add(Me.dgvTasks)
        Me.Panel7.Controls.Add(Me.Label13)
        Me.Panel7.Controls.Add(Me.btnTaskRemove)
        Me.Panel7.Controls.Add(Me.btnTaskEdit)
        Me.Panel7.Controls.Add(Me.btnTaskNew)
        Me.Panel7.Name = "Panel7"
        '
        'dgvTasks
        '
        Me.dgvTasks.AllowUserToAddRows = False
        Me.dgvTasks.AllowUserToDeleteRows = False
        Me.dgvTasks.AllowUserToResizeColumns = False
        Me.dgvTasks.AllowUserToResizeRows = False
        resources.ApplyResources(Me.dgvTasks, "dgvTasks")
        Me.dgvTasks.AutoGenerateColumns = False
        Me.dgvTasks.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.dgvTasks.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvTasks.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvTasks.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TKId, Me.TKDescription})
        Me.dgvTasks.DataSource = Me.TaskBindingSource
        Me.dgvTasks.MultiSelect = False
        Me.dgvTasks.Name = "dgvTasks"
        Me.dgvTasks.ReadOnly = True
        Me.dgvTasks.RowHeadersVisible = False
        DataGridViewCellStyle49.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle49.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle49.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvTasks.RowsDefaultCellStyle = DataGridViewCellStyle49
        Me.dgvTasks.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'TKId
        '
        Me.TKId.DataPropertyName = "TK_Id"
        resources.ApplyResources(Me.TKId, "TKId")
        Me.TKId.Name = "TKId"
        Me.TKId.ReadOnly = True
        '
        'TKDescription
        '
        Me.TKDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.TKDescription.DataPropertyName = "TK_Description"
        DataGridViewCellStyle50.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TKDescription.DefaultCellStyle = DataGridViewCellStyle50
        resources.ApplyResources(Me.TKDescription, "TKDescription")
        Me.TKDescription.Name = "TKDescription"
        Me.TKDescription.ReadOnly = True
        '
        'Label13
        '
        resources.ApplyResources(Me.Label13, "Label13")
        Me.Label13.Name = "Label13"
        '
        'btnTaskRemove
        '
        resources.ApplyResources(Me.btnTaskRemove, "btnTaskRemove")
        Me.btnTaskRemove.Name = "btnTaskRemove"
        Me.btnTaskRemove.UseVisualStyleBackColor = True
        '
        'btnTaskEdit
        '
        resources.ApplyResources(Me.btnTaskEdit, "btnTaskEdit")
        Me.btnTaskEdit.Name = "btnTaskEdit"
        Me.btnTaskEdit.UseVisualStyleBackColor = True
        '
        'btnTaskNew
        '
        resources.ApplyResources(Me.btnTaskNew, "btnTaskNew")
        Me.btnTaskNew.Name = "btnTaskNew"
        Me.btnTaskNew.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.TableLayoutPanel1.Controls.Add(Me.Panel5, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel4, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Panel8, 0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'Panel5
        '
        resources.ApplyResources(Me.Panel5, "Panel5")
        Me.Panel5.BackColor = System.Drawing.Color.Honeydew
        Me.Panel5.Controls.Add(Me.dgvMachineLifeCiclePhases)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.btnLPRemove)
        Me.Panel5.Controls.Add(Me.btnLPNew)
        Me.Panel5.Controls.Add(Me.btnLPEdit)
        Me.Panel5.Name = "Panel5"
        '
        'dgvMachineLifeCiclePhases
        '
        Me.dgvMachineLifeCiclePhases.AllowUserToAddRows = False
        Me.dgvMachineLifeCiclePhases.AllowUserToDeleteRows = False
        Me.dgvMachineLifeCiclePhases.AllowUserToResizeColumns = False
        Me.dgvMachineLifeCiclePhases.AllowUserToResizeRows = False
        resources.ApplyResources(Me.dgvMachineLifeCiclePhases, "dgvMachineLifeCiclePhases")
        Me.dgvMachineLifeCiclePhases.AutoGenerateColumns = False
        Me.dgvMachineLifeCiclePhases.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.dgvMachineLifeCiclePhases.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvMachineLifeCiclePhases.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMachineLifeCiclePhases.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MLCPId, Me.MLCPTitle})
        Me.dgvMachineLifeCiclePhases.DataSource = Me.MachineLifeCiclePhasesBindingSource
        Me.dgvMachineLifeCiclePhases.MultiSelect = False
        Me.dgvMachineLifeCiclePhases.Name = "dgvMachineLifeCiclePhases"
        Me.dgvMachineLifeCiclePhases.ReadOnly = True
        Me.dgvMachineLifeCiclePhases.RowHeadersVisible = False
        DataGridViewCellStyle51.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle51.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle51.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvMachineLifeCiclePhases.RowsDefaultCellStyle = DataGridViewCellStyle51
        Me.dgvMachineLifeCiclePhases.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'MLCPId
        '
        Me.MLCPId.DataPropertyName = "MLCP_Id"
        resources.ApplyResources(Me.MLCPId, "MLCPId")
        Me.MLCPId.Name = "MLCPId"
        Me.MLCPId.ReadOnly = True
        '
        'MLCPTitle
        '
        Me.MLCPTitle.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.MLCPTitle.DataPropertyName = "MLCP_Title"
        DataGridViewCellStyle52.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.MLCPTitle.DefaultCellStyle = DataGridViewCellStyle52
        resources.ApplyResources(Me.MLCPTitle, "MLCPTitle")
        Me.MLCPTitle.Name = "MLCPTitle"
        Me.MLCPTitle.ReadOnly = True
        '
        'Label12
        '
        resources.ApplyResources(Me.Label12, "Label12")
        Me.Label12.Name = "Label12"
        '
        'btnLPRemove
        '
        resources.ApplyResources(Me.btnLPRemove, "btnLPRemove")
        Me.btnLPRemove.Name = "btnLPRemove"
        Me.btnLPRemove.UseVisualStyleBackColor = True
        '
        'btnLPNew
        '
        resources.ApplyResources(Me.btnLPNew, "btnLPNew")
        Me.btnLPNew.Name = "btnLPNew"
        Me.btnLPNew.UseVisualStyleBackColor = True
        '
        'btnLPEdit
        '
        resources.ApplyResources(Me.btnLPEdit, "btnLPEdit")
        Me.btnLPEdit.Name = "btnLPEdit"
        Me.btnLPEdit.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.BackColor = System.Drawing.Color.Honeydew
        Me.Panel4.Controls.Add(Me.dgvExposedPersons)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.btnEPRemove)
        Me.Panel4.Controls.Add(Me.btnEPNew)
        Me.Panel4.Controls.Add(Me.btnEPEdit)
        Me.Panel4.Name = "Panel4"
        '
        'dgvExposedPersons
        '
        Me.dgvExposedPersons.AllowUserToAddRows = False
        Me.dgvExposedPersons.AllowUserToDeleteRows = False
        Me.dgvExposedPersons.AllowUserToResizeColumns = False
        Me.dgvExposedPersons.AllowUserToResizeRows = False
        resources.ApplyResources(Me.dgvExposedPersons, "dgvExposedPersons")
        Me.dgvExposedPersons.AutoGenerateColumns = False
        Me.dgvExposedPersons.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.dgvExposedPersons.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvExposedPersons.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvExposedPersons.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.EPId, Me.EPTitle})
        Me.dgvExposedPersons.DataSource = Me.ExposedPersonsBindingSource
        Me.dgvExposedPersons.MultiSelect = False
        Me.dgvExposedPersons.Name = "dgvExposedPersons"
        Me.dgvExposedPersons.ReadOnly = True
        Me.dgvExposedPersons.RowHeadersVisible = False
        DataGridViewCellStyle53.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle53.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle53.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvExposedPersons.RowsDefaultCellStyle = DataGridViewCellStyle53
        Me.dgvExposedPersons.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'EPId
        '
        Me.EPId.DataPropertyName = "EP_Id"
        resources.ApplyResources(Me.EPId, "EPId")
        Me.EPId.Name = "EPId"
        Me.EPId.ReadOnly = True
        '
        'EPTitle
        '
        Me.EPTitle.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.EPTitle.DataPropertyName = "EP_Title"
        DataGridViewCellStyle54.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.EPTitle.DefaultCellStyle = DataGridViewCellStyle54
        resources.ApplyResources(Me.EPTitle, "EPTitle")
        Me.EPTitle.Name = "EPTitle"
        Me.EPTitle.ReadOnly = True
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'btnEPRemove
        '
        resources.ApplyResources(Me.btnEPRemove, "btnEPRemove")
        Me.btnEPRemove.Name = "btnEPRemove"
        Me.btnEPRemove.UseVisualStyleBackColor = True
        '
        'btnEPNew
        '
        resources.ApplyResources(Me.btnEPNew, "btnEPNew")
        Me.btnEPNew.Name = "btnEPNew"
        Me.btnEPNew.UseVisualStyleBackColor = True
        '
        'btnEPEdit
        '
        resources.ApplyResources(Me.btnEPEdit, "btnEPEdit")
        Me.btnEPEdit.Name = "btnEPEdit"
        Me.btnEPEdit.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.BackColor = System.Drawing.Color.Honeydew
        Me.Panel8.Controls.Add(Me.dgvDangerousZones)
        Me.Panel8.Controls.Add(Me.Label10)
        Me.Panel8.Controls.Add(Me.btnDZRemove)
        Me.Panel8.Controls.Add(Me.btnDZNew)
        Me.Panel8.Controls.Add(Me.btnDZEdit)
        Me.Panel8.Name = "Panel8"
        '
        'dgvDangerousZones
        '
        Me.dgvDangerousZones.AllowUserToAddRows = False
        Me.dgvDangerousZones.AllowUserToDeleteRows = False
        Me.dgvDangerousZones.AllowUserToResizeColumns = False
        Me.dgvDangerousZones.AllowUserToResizeRows = False
        resources.ApplyResources(Me.dgvDangerousZones, "dgvDangerousZones")
        Me.dgvDangerousZones.AutoGenerateColumns = False
        Me.dgvDangerousZones.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.dgvDangerousZones.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvDangerousZones.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDangerousZones.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DZId, Me.DZDescription})
        Me.dgvDangerousZones.DataSource = Me.DangerousZonesBindingSource
        Me.dgvDangerousZones.MultiSelect = False
        Me.dgvDangerousZones.Name = "dgvDangerousZones"
        Me.dgvDangerousZones.ReadOnly = True
        Me.dgvDangerousZones.RowHeadersVisible = False
        DataGridViewCellStyle55.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle55.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle55.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvDangerousZones.RowsDefaultCellStyle = DataGridViewCellStyle55
        Me.dgvDangerousZones.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'DZId
        '
        Me.DZId.DataPropertyName = "DZ_Id"
        resources.ApplyResources(Me.DZId, "DZId")
        Me.DZId.Name = "DZId"
        Me.DZId.ReadOnly = True
        '
        'DZDescription
        '
        Me.DZDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DZDescription.DataPropertyName = "DZ_Description"
        DataGridViewCellStyle56.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DZDescription.DefaultCellStyle = DataGridViewCellStyle56
        resources.ApplyResources(Me.DZDescription, "DZDescription")
        Me.DZDescription.Name = "DZDescription"
        Me.DZDescription.ReadOnly = True
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'btnDZRemove
        '
        resources.ApplyResources(Me.btnDZRemove, "btnDZRemove")
        Me.btnDZRemove.Name = "btnDZRemove"
        Me.btnDZRemove.UseVisualStyleBackColor = True
        '
        'btnDZNew
        '
        resources.ApplyResources(Me.btnDZNew, "btnDZNew")
        Me.btnDZNew.Name = "btnDZNew"
        Me.btnDZNew.UseVisualStyleBackColor = True
        '
        'btnDZEdit
        '
        resources.ApplyResources(Me.btnDZEdit, "btnDZEdit")
        Me.btnDZEdit.Name = "btnDZEdit"
        Me.btnDZEdit.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel7, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 1, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.BackColor = System.Drawing.Color.Honeydew
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.dgvComplementaryMeasuresChecks)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Name = "Panel2"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'dgvComplementaryMeasuresChecks
        '
        Me.dgvComplementaryMeasuresChecks.AllowUserToResizeColumns = False
        Me.dgvComplementaryMeasuresChecks.AllowUserToResizeRows = False
        resources.ApplyResources(Me.dgvComplementaryMeasuresChecks, "dgvComplementaryMeasuresChecks")
        Me.dgvComplementaryMeasuresChecks.AutoGenerateColumns = False
        Me.dgvComplementaryMeasuresChecks.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.dgvComplementaryMeasuresChecks.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvComplementaryMeasuresChecks.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvComplementaryMeasuresChecks.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CPMCKDescription})
        Me.dgvComplementaryMeasuresChecks.DataSource = Me.CPM_CheckMethodBindingSource
        Me.dgvComplementaryMeasuresChecks.MultiSelect = False
        Me.dgvComplementaryMeasuresChecks.Name = "dgvComplementaryMeasuresChecks"
        DataGridViewCellStyle57.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle57.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle57.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvComplementaryMeasuresChecks.RowsDefaultCellStyle = DataGridViewCellStyle57
        '
        'CPMCKDescription
        '
        Me.CPMCKDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CPMCKDescription.DataPropertyName = "CPM_CK_Description"
        DataGridViewCellStyle58.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CPMCKDescription.DefaultCellStyle = DataGridViewCellStyle58
        resources.ApplyResources(Me.CPMCKDescription, "CPMCKDescription")
        Me.CPMCKDescription.Name = "CPMCKDescription"
        '
        'CPM_CheckMethodBindingSource
        '
        Me.CPM_CheckMethodBindingSource.DataMember = "CPM_CheckMethod"
        Me.CPM_CheckMethodBindingSource.DataSource = Me.DocumentModel
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.BackColor = System.Drawing.Color.Honeydew
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.dgvDesignMeasuresChecks)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Name = "Panel1"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'dgvDesignMeasuresChecks
        '
        Me.dgvDesignMeasuresChecks.AllowUserToResizeColumns = False
        Me.dgvDesignMeasuresChecks.AllowUserToResizeRows = False
        resources.ApplyResources(Me.dgvDesignMeasuresChecks, "dgvDesignMeasuresChecks")
        Me.dgvDesignMeasuresChecks.AutoGenerateColumns = False
        Me.dgvDesignMeasuresChecks.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.dgvDesignMeasuresChecks.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvDesignMeasuresChecks.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDesignMeasuresChecks.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RRSCKDescription})
        Me.dgvDesignMeasuresChecks.DataSource = Me.RRS_CheckMethodBindingSource
        Me.dgvDesignMeasuresChecks.MultiSelect = False
        Me.dgvDesignMeasuresChecks.Name = "dgvDesignMeasuresChecks"
        DataGridViewCellStyle59.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle59.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        DataGridViewCellStyle59.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvDesignMeasuresChecks.RowsDefaultCellStyle = DataGridViewCellStyle59
        '
        'RRSCKDescription
        '
        Me.RRSCKDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.RRSCKDescription.DataPropertyName = "RRS_CK_Description"
        DataGridViewCellStyle60.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RRSCKDescription.DefaultCellStyle = DataGridViewCellStyle60
        resources.ApplyResources(Me.RRSCKDescription, "RRSCKDescription")
        Me.RRSCKDescription.Name = "RRSCKDescription"
        '
        'RRS_CheckMethodBindingSource
        '
        Me.RRS_CheckMethodBindingSource.DataMember = "RRS_CheckMethod"
        Me.RRS_CheckMethodBindingSource.DataSource = Me.DocumentModel
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'DocumentLists
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.SeaGreen
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "DocumentLists"
        resources.ApplyResources(Me, "$this")
        CType(Me.TaskBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MachineLifeCiclePhasesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExposedPersonsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DangerousZonesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        CType(Me.dgvTasks, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        CType(Me.dgvMachineLifeCiclePhases, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        CType(Me.dgvExposedPersons, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        CType(Me.dgvDangerousZones, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dgvComplementaryMeasuresChecks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CPM_CheckMethodBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.dgvDesignMeasuresChecks, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RRS_CheckMethodBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TaskBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents MachineLifeCiclePhasesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ExposedPersonsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DangerousZonesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents dgvTasks As System.Windows.Forms.DataGridView
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents btnTaskRemove As System.Windows.Forms.Button
    Friend WithEvents btnTaskEdit As System.Windows.Forms.Button
    Friend WithEvents btnTaskNew As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents dgvMachineLifeCiclePhases As System.Windows.Forms.DataGridView
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents btnLPRemove As System.Windows.Forms.Button
    Friend WithEvents btnLPNew As System.Windows.Forms.Button
    Friend WithEvents btnLPEdit As System.Windows.Forms.Button
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents dgvExposedPersons As System.Windows.Forms.DataGridView
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnEPRemove As System.Windows.Forms.Button
    Friend WithEvents btnEPNew As System.Windows.Forms.Button
    Friend WithEvents btnEPEdit As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents dgvDangerousZones As System.Windows.Forms.DataGridView
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents btnDZRemove As System.Windows.Forms.Button
    Friend WithEvents btnDZNew As System.Windows.Forms.Button
    Friend WithEvents btnDZEdit As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgvDesignMeasuresChecks As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgvComplementaryMeasuresChecks As System.Windows.Forms.DataGridView
    Friend WithEvents RRS_CheckMethodBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CPM_CheckMethodBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents DocumentModel As [Lib].DocumentModel
    Friend WithEvents TKId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TKDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MLCPId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents MLCPTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EPId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents EPTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DZId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DZDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CPMCKDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RRSCKDescription As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
