<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RiskAssesment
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
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RiskAssesment))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.dgvHazardTypes = New System.Windows.Forms.DataGridView()
        Me.HTId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HTDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HTNotPresent = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.HTStatus = New System.Windows.Forms.DataGridViewImageColumn()
        Me.HazardsTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocumentModel = New ZalviTo.Lib.DocumentModel()
        Me.dgvHazardOrigins = New System.Windows.Forms.DataGridView()
        Me.HOId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HOHTIdRef = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HODescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HONotPresent = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.HOStatus = New System.Windows.Forms.DataGridViewImageColumn()
        Me.HazardsTypesHazardsOriginsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.pnlHasardousSituationsList = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.pnlHazardsList = New System.Windows.Forms.Panel()
        Me.btnHzSuggestion = New System.Windows.Forms.Button()
        Me.btnNzNone = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.btnHzRemove = New System.Windows.Forms.Button()
        Me.dgvHazardsList = New System.Windows.Forms.DataGridView()
        Me.HZId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HZHOIdRef = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HZDZIdRef = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HZHazardDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HZRemBeforeValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HZRemAfterValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HZStatus = New System.Windows.Forms.DataGridViewImageColumn()
        Me.HazardsOriginsHazardsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.btnHzNew = New System.Windows.Forms.Button()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.currentHzEevaluation = New ZalviTo.HazardEvaluation()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        CType(Me.dgvHazardTypes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HazardsTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvHazardOrigins, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HazardsTypesHazardsOriginsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlHasardousSituationsList.SuspendLayout()
        Me.pnlHazardsList.SuspendLayout()
        CType(Me.dgvHazardsList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HazardsOriginsHazardsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.DataBindings.Add(New System.Windows.Forms.Binding("SplitterDistance", My.MySettings.Default, "DOC_RA_SplitContainer1_SplitDistance", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgvHazardTypes)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgvHazardOrigins)
        Me.SplitContainer1.SplitterDistance = My.MySettings.Default.DOC_RA_SplitContainer1_SplitDistance
        '
        'dgvHazardTypes
        '
        Me.dgvHazardTypes.AllowUserToAddRows = False
        Me.dgvHazardTypes.AllowUserToDeleteRows = False
        Me.dgvHazardTypes.AllowUserToResizeColumns = False
        Me.dgvHazardTypes.AllowUserToResizeRows = False
        Me.dgvHazardTypes.AutoGenerateColumns = False
        Me.dgvHazardTypes.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.dgvHazardTypes.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvHazardTypes.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvHazardTypes.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvHazardTypes.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HTId, Me.HTDescription, Me.HTNotPresent, Me.HTStatus})
        Me.dgvHazardTypes.DataSource = Me.HazardsTypesBindingSource
        resources.ApplyResources(Me.dgvHazardTypes, "dgvHazardTypes")
        Me.dgvHazardTypes.MultiSelect = False
        Me.dgvHazardTypes.Name = "dgvHazardTypes"
        Me.dgvHazardTypes.ReadOnly = True
        Me.dgvHazardTypes.RowHeadersVisible = False
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvHazardTypes.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvHazardTypes.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvHazardTypes.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvHazardTypes.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvHazardTypes.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvHazardTypes.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'HTId
        '
        Me.HTId.DataPropertyName = "HT_Id"
        resources.ApplyResources(Me.HTId, "HTId")
        Me.HTId.Name = "HTId"
        Me.HTId.ReadOnly = True
        '
        'HTDescription
        '
        Me.HTDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.HTDescription.DataPropertyName = "HT_Description"
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HTDescription.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.HTDescription, "HTDescription")
        Me.HTDescription.Name = "HTDescription"
        Me.HTDescription.ReadOnly = True
        Me.HTDescription.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'HTNotPresent
        '
        Me.HTNotPresent.DataPropertyName = "HT_NotPresent"
        resources.ApplyResources(Me.HTNotPresent, "HTNotPresent")
        Me.HTNotPresent.Name = "HTNotPresent"
        Me.HTNotPresent.ReadOnly = True
        '
        'HTStatus
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle6.NullValue = CType(resources.GetObject("DataGridViewCellStyle2.NullValue"), Object)
        Me.HTStatus.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.HTStatus, "HTStatus")
        Me.HTStatus.Name = "HTStatus"
        Me.HTStatus.ReadOnly = True
        Me.HTStatus.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'HazardsTypesBindingSource
        '
        Me.HazardsTypesBindingSource.DataMember = "HazardsTypes"
        Me.HazardsTypesBindingSource.DataSource = Me.DocumentModel
        '
        'DocumentModel
        '
        Me.DocumentModel.DataSetName = "DocumentModel"
        Me.DocumentModel.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DocumentModel.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'dgvHazardOrigins
        '
        Me.dgvHazardOrigins.AllowUserToAddRows = False
        Me.dgvHazardOrigins.AllowUserToDeleteRows = False
        Me.dgvHazardOrigins.AllowUserToResizeColumns = False
        Me.dgvHazardOrigins.AllowUserToResizeRows = False
        Me.dgvHazardOrigins.AutoGenerateColumns = False
        Me.dgvHazardOrigins.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.dgvHazardOrigins.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvHazardOrigins.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvHazardOrigins.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvHazardOrigins.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HOId, Me.HOHTIdRef, Me.HODescription, Me.HONotPresent, Me.HOStatus})
        Me.dgvHazardOrigins.DataSource = Me.HazardsTypesHazardsOriginsBindingSource
        resources.ApplyResources(Me.dgvHazardOrigins, "dgvHazardOrigins")
        Me.dgvHazardOrigins.MultiSelect = False
        Me.dgvHazardOrigins.Name = "dgvHazardOrigins"
        Me.dgvHazardOrigins.ReadOnly = True
        Me.dgvHazardOrigins.RowHeadersVisible = False
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvHazardOrigins.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgvHazardOrigins.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvHazardOrigins.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvHazardOrigins.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvHazardOrigins.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'HOId
        '
        Me.HOId.DataPropertyName = "HO_Id"
        resources.ApplyResources(Me.HOId, "HOId")
        Me.HOId.Name = "HOId"
        Me.HOId.ReadOnly = True
        '
        'HOHTIdRef
        '
        Me.HOHTIdRef.DataPropertyName = "HO_HT_IdRef"
        resources.ApplyResources(Me.HOHTIdRef, "HOHTIdRef")
        Me.HOHTIdRef.Name = "HOHTIdRef"
        Me.HOHTIdRef.ReadOnly = True
        '
        'HODescription
        '
        Me.HODescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.HODescription.DataPropertyName = "HO_Description"
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HODescription.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.HODescription, "HODescription")
        Me.HODescription.Name = "HODescription"
        Me.HODescription.ReadOnly = True
        Me.HODescription.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'HONotPresent
        '
        Me.HONotPresent.DataPropertyName = "HO_NotPresent"
        resources.ApplyResources(Me.HONotPresent, "HONotPresent")
        Me.HONotPresent.Name = "HONotPresent"
        Me.HONotPresent.ReadOnly = True
        '
        'HOStatus
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle9.NullValue = CType(resources.GetObject("DataGridViewCellStyle5.NullValue"), Object)
        Me.HOStatus.DefaultCellStyle = DataGridViewCellStyle9
        resources.ApplyResources(Me.HOStatus, "HOStatus")
        Me.HOStatus.Name = "HOStatus"
        Me.HOStatus.ReadOnly = True
        Me.HOStatus.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.HOStatus.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Automatic
        '
        'HazardsTypesHazardsOriginsBindingSource
        '
        Me.HazardsTypesHazardsOriginsBindingSource.DataMember = "HazardsTypes_HazardsOrigins"
        Me.HazardsTypesHazardsOriginsBindingSource.DataSource = Me.HazardsTypesBindingSource
        '
        'pnlHasardousSituationsList
        '
        Me.pnlHasardousSituationsList.BackColor = System.Drawing.Color.LightSteelBlue
        Me.pnlHasardousSituationsList.Controls.Add(Me.SplitContainer1)
        Me.pnlHasardousSituationsList.Controls.Add(Me.Label9)
        resources.ApplyResources(Me.pnlHasardousSituationsList, "pnlHasardousSituationsList")
        Me.pnlHasardousSituationsList.Name = "pnlHasardousSituationsList"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.Name = "Label9"
        Me.Label9.Tag = "UNI EN 14121-1 (Tab. A.1)"
        '
        'pnlHazardsList
        '
        Me.pnlHazardsList.BackColor = System.Drawing.Color.PowderBlue
        Me.pnlHazardsList.Controls.Add(Me.btnHzSuggestion)
        Me.pnlHazardsList.Controls.Add(Me.btnNzNone)
        Me.pnlHazardsList.Controls.Add(Me.Label1)
        Me.pnlHazardsList.Controls.Add(Me.btnHzRemove)
        Me.pnlHazardsList.Controls.Add(Me.dgvHazardsList)
        Me.pnlHazardsList.Controls.Add(Me.btnHzNew)
        resources.ApplyResources(Me.pnlHazardsList, "pnlHazardsList")
        Me.pnlHazardsList.Name = "pnlHazardsList"
        '
        'btnHzSuggestion
        '
        resources.ApplyResources(Me.btnHzSuggestion, "btnHzSuggestion")
        Me.btnHzSuggestion.Image = My.Resources.Resources.pericolo_collega
        Me.btnHzSuggestion.Name = "btnHzSuggestion"
        Me.btnHzSuggestion.UseVisualStyleBackColor = True
        '
        'btnNzNone
        '
        resources.ApplyResources(Me.btnNzNone, "btnNzNone")
        Me.btnNzNone.BackColor = System.Drawing.Color.Transparent
        Me.btnNzNone.Image = My.Resources.Resources.OK_Grigio
        Me.btnNzNone.Name = "btnNzNone"
        Me.btnNzNone.UseVisualStyleBackColor = False
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'btnHzRemove
        '
        resources.ApplyResources(Me.btnHzRemove, "btnHzRemove")
        Me.btnHzRemove.Name = "btnHzRemove"
        Me.btnHzRemove.UseVisualStyleBackColor = True
        '
        'dgvHazardsList
        '
        Me.dgvHazardsList.AllowUserToAddRows = False
        Me.dgvHazardsList.AllowUserToDeleteRows = False
        Me.dgvHazardsList.AllowUserToResizeColumns = False
        Me.dgvHazardsList.AllowUserToResizeRows = False
        resources.ApplyResources(Me.dgvHazardsList, "dgvHazardsList")
        Me.dgvHazardsList.AutoGenerateColumns = False
        Me.dgvHazardsList.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvHazardsList.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvHazardsList.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvHazardsList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvHazardsList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HZId, Me.HZHOIdRef, Me.HZDZIdRef, Me.HZHazardDescription, Me.HZRemBeforeValue, Me.HZRemAfterValue, Me.HZStatus})
        Me.dgvHazardsList.DataSource = Me.HazardsOriginsHazardsBindingSource
        Me.dgvHazardsList.MultiSelect = False
        Me.dgvHazardsList.Name = "dgvHazardsList"
        Me.dgvHazardsList.ReadOnly = True
        Me.dgvHazardsList.RowHeadersVisible = False
        Me.dgvHazardsList.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvHazardsList.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvHazardsList.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvHazardsList.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgvHazardsList.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvHazardsList.RowTemplate.Height = 18
        Me.dgvHazardsList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'HZId
        '
        Me.HZId.DataPropertyName = "HZ_Id"
        resources.ApplyResources(Me.HZId, "HZId")
        Me.HZId.Name = "HZId"
        Me.HZId.ReadOnly = True
        '
        'HZHOIdRef
        '
        Me.HZHOIdRef.DataPropertyName = "HZ_HO_IdRef"
        resources.ApplyResources(Me.HZHOIdRef, "HZHOIdRef")
        Me.HZHOIdRef.Name = "HZHOIdRef"
        Me.HZHOIdRef.ReadOnly = True
        '
        'HZDZIdRef
        '
        Me.HZDZIdRef.DataPropertyName = "HZ_DZ_IdRef"
        resources.ApplyResources(Me.HZDZIdRef, "HZDZIdRef")
        Me.HZDZIdRef.Name = "HZDZIdRef"
        Me.HZDZIdRef.ReadOnly = True
        '
        'HZHazardDescription
        '
        Me.HZHazardDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.HZHazardDescription.DataPropertyName = "HZ_HazardDescription"
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HZHazardDescription.DefaultCellStyle = DataGridViewCellStyle11
        resources.ApplyResources(Me.HZHazardDescription, "HZHazardDescription")
        Me.HZHazardDescription.Name = "HZHazardDescription"
        Me.HZHazardDescription.ReadOnly = True
        '
        'HZRemBeforeValue
        '
        Me.HZRemBeforeValue.DataPropertyName = "HZ_RemBeforeValue"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.HZRemBeforeValue.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.HZRemBeforeValue, "HZRemBeforeValue")
        Me.HZRemBeforeValue.Name = "HZRemBeforeValue"
        Me.HZRemBeforeValue.ReadOnly = True
        '
        'HZRemAfterValue
        '
        Me.HZRemAfterValue.DataPropertyName = "HZ_RemAfterValue"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.HZRemAfterValue.DefaultCellStyle = DataGridViewCellStyle12
        resources.ApplyResources(Me.HZRemAfterValue, "HZRemAfterValue")
        Me.HZRemAfterValue.Name = "HZRemAfterValue"
        Me.HZRemAfterValue.ReadOnly = True
        Me.HZRemAfterValue.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'HZStatus
        '
        Me.HZStatus.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle3.NullValue = CType(resources.GetObject("DataGridViewCellStyle10.NullValue"), Object)
        Me.HZStatus.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.HZStatus, "HZStatus")
        Me.HZStatus.Name = "HZStatus"
        Me.HZStatus.ReadOnly = True
        Me.HZStatus.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        '
        'HazardsOriginsHazardsBindingSource
        '
        Me.HazardsOriginsHazardsBindingSource.DataMember = "HazardsOrigins_Hazards"
        Me.HazardsOriginsHazardsBindingSource.DataSource = Me.HazardsTypesHazardsOriginsBindingSource
        '
        'btnHzNew
        '
        resources.ApplyResources(Me.btnHzNew, "btnHzNew")
        Me.btnHzNew.Name = "btnHzNew"
        Me.btnHzNew.UseVisualStyleBackColor = True
        '
        'SplitContainer2
        '
        Me.SplitContainer2.DataBindings.Add(New System.Windows.Forms.Binding("SplitterDistance", My.MySettings.Default, "DOC_RA_SplitContainer2_SplitDistance", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.SplitContainer2, "SplitContainer2")
        Me.SplitContainer2.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer2.Name = "SplitContainer2"
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.pnlHasardousSituationsList)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.SplitContainer2.SplitterDistance = My.MySettings.Default.DOC_RA_SplitContainer2_SplitDistance
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.pnlHazardsList, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.currentHzEevaluation, 0, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'currentHzEevaluation
        '
        Me.currentHzEevaluation.BackColor = System.Drawing.Color.LightBlue
        resources.ApplyResources(Me.currentHzEevaluation, "currentHzEevaluation")
        Me.currentHzEevaluation.MinimumSize = New System.Drawing.Size(520, 308)
        Me.currentHzEevaluation.Name = "currentHzEevaluation"
        '
        'RiskAssesment
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.DarkBlue
        Me.Controls.Add(Me.SplitContainer2)
        Me.Name = "RiskAssesment"
        resources.ApplyResources(Me, "$this")
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        CType(Me.dgvHazardTypes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HazardsTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvHazardOrigins, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HazardsTypesHazardsOriginsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlHasardousSituationsList.ResumeLayout(False)
        Me.pnlHasardousSituationsList.PerformLayout()
        Me.pnlHazardsList.ResumeLayout(False)
        Me.pnlHazardsList.PerformLayout()
        CType(Me.dgvHazardsList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HazardsOriginsHazardsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        Me.SplitContainer2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents HazardsTypesBindingSource As BindingSource
    Friend WithEvents DocumentModel As ZalviTo.Lib.DocumentModel
    Friend WithEvents HazardsTypesHazardsOriginsBindingSource As BindingSource
    Friend WithEvents HazardsOriginsHazardsBindingSource As BindingSource
    Friend WithEvents currentHzEevaluation As HazardEvaluation
    Friend WithEvents pnlHasardousSituationsList As Panel
    Friend WithEvents Label9 As Label
    Friend WithEvents dgvHazardTypes As DataGridView
    Friend WithEvents dgvHazardOrigins As DataGridView
    Friend WithEvents pnlHazardsList As Panel
    Friend WithEvents Label1 As Label
    Friend WithEvents btnHzRemove As Button
    Friend WithEvents dgvHazardsList As DataGridView
    Friend WithEvents btnHzNew As Button
    Friend WithEvents btnNzNone As Button
    Friend WithEvents btnHzSuggestion As Button
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents HZId As DataGridViewTextBoxColumn
    Friend WithEvents HZHOIdRef As DataGridViewTextBoxColumn
    Friend WithEvents HZDZIdRef As DataGridViewTextBoxColumn
    Friend WithEvents HZHazardDescription As DataGridViewTextBoxColumn
    Friend WithEvents HZRemBeforeValue As DataGridViewTextBoxColumn
    Friend WithEvents HZRemAfterValue As DataGridViewTextBoxColumn
    Friend WithEvents HZStatus As DataGridViewImageColumn
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents HTId As DataGridViewTextBoxColumn
    Friend WithEvents HTDescription As DataGridViewTextBoxColumn
    Friend WithEvents HTNotPresent As DataGridViewCheckBoxColumn
    Friend WithEvents HTStatus As DataGridViewImageColumn
    Friend WithEvents HOId As DataGridViewTextBoxColumn
    Friend WithEvents HOHTIdRef As DataGridViewTextBoxColumn
    Friend WithEvents HODescription As DataGridViewTextBoxColumn
    Friend WithEvents HONotPresent As DataGridViewCheckBoxColumn
    Friend WithEvents HOStatus As DataGridViewImageColumn
End Class
