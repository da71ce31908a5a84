<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HazardEvaluation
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HazardEvaluation))
    Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.LabelHazardDescription = New System.Windows.Forms.Label()
    Me.Label15 = New System.Windows.Forms.Label()
    Me.btnRRRemove = New System.Windows.Forms.Button()
    Me.btnRRSuggestion = New System.Windows.Forms.Button()
    Me.btnRRNew = New System.Windows.Forms.Button()
    Me.btnRRSRemove = New System.Windows.Forms.Button()
    Me.btnLinkRRS = New System.Windows.Forms.Button()
    Me.btnRRSNew = New System.Windows.Forms.Button()
    Me.dgvElencoRR = New System.Windows.Forms.DataGridView()
    Me.RRId = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.RRDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Hazards_ResidualRisksBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.DocumentModel = New ZalviTo.Lib.DocumentModel()
    Me.dgvElencoRRS = New System.Windows.Forms.DataGridView()
    Me.RRSIdRef = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.RRSDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.RRSCircuitalSolutionTypeFullDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.RRSCheckMethodRef = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.HZ_RRS_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.Label1 = New System.Windows.Forms.Label()
    Me.Label2 = New System.Windows.Forms.Label()
    Me.TabControl1 = New System.Windows.Forms.TabControl()
    Me.TabPage1 = New System.Windows.Forms.TabPage()
    Me.dgvElencoCPM = New System.Windows.Forms.DataGridView()
    Me.CPMIdRef = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.CPMDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.CPMCircuitalSolutionTypeFullDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.CPMCheckMethodRef = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.HZ_CPM_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.btnCPMNew = New System.Windows.Forms.Button()
    Me.btnLinkCPM = New System.Windows.Forms.Button()
    Me.btnCPMRemove = New System.Windows.Forms.Button()
    Me.TabPage3 = New System.Windows.Forms.TabPage()
    Me.dgvElencoSP = New System.Windows.Forms.DataGridView()
    Me.SPId = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.SPTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.Hazards_SafetyProceduresBindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.btnSpNew = New System.Windows.Forms.Button()
    Me.btnSpSuggestion = New System.Windows.Forms.Button()
    Me.btnSpRemove = New System.Windows.Forms.Button()
    Me.TabPage5 = New System.Windows.Forms.TabPage()
    Me.btnPpeListEdit = New System.Windows.Forms.Button()
    Me.cklbPPEList = New System.Windows.Forms.CheckedListBox()
    Me.RiskEstimationAfter = New ZalviTo.RiskEstimatorView()
    Me.RiskEstimationBefore = New ZalviTo.RiskEstimatorView()
    CType(Me.dgvElencoRR, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Hazards_ResidualRisksBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.dgvElencoRRS, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.HZ_RRS_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabControl1.SuspendLayout()
    Me.TabPage1.SuspendLayout()
    CType(Me.dgvElencoCPM, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.HZ_CPM_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabPage3.SuspendLayout()
    CType(Me.dgvElencoSP, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Hazards_SafetyProceduresBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.TabPage5.SuspendLayout()
    Me.SuspendLayout()
    '
    'LabelHazardDescription
    '
    resources.ApplyResources(Me.LabelHazardDescription, "LabelHazardDescription")
    Me.LabelHazardDescription.BackColor = System.Drawing.Color.Ivory
    Me.LabelHazardDescription.Name = "LabelHazardDescription"
    '
    'Label15
    '
    resources.ApplyResources(Me.Label15, "Label15")
    Me.Label15.BackColor = System.Drawing.Color.Ivory
    Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
    Me.Label15.Name = "Label15"
    '
    'btnRRRemove
    '
    resources.ApplyResources(Me.btnRRRemove, "btnRRRemove")
    Me.btnRRRemove.Name = "btnRRRemove"
    Me.btnRRRemove.UseVisualStyleBackColor = True
    '
    'btnRRSuggestion
    '
    resources.ApplyResources(Me.btnRRSuggestion, "btnRRSuggestion")
    Me.btnRRSuggestion.Name = "btnRRSuggestion"
    Me.btnRRSuggestion.UseVisualStyleBackColor = True
    '
    'btnRRNew
    '
    resources.ApplyResources(Me.btnRRNew, "btnRRNew")
    Me.btnRRNew.Name = "btnRRNew"
    Me.btnRRNew.UseVisualStyleBackColor = True
    '
    'btnRRSRemove
    '
    resources.ApplyResources(Me.btnRRSRemove, "btnRRSRemove")
    Me.btnRRSRemove.Image = My.Resources.Resources.pericolo_elimina
    Me.btnRRSRemove.Name = "btnRRSRemove"
    Me.btnRRSRemove.UseVisualStyleBackColor = True
    '
    'btnLinkRRS
    '
    resources.ApplyResources(Me.btnLinkRRS, "btnLinkRRS")
    Me.btnLinkRRS.Image = My.Resources.Resources.pericolo_collega
    Me.btnLinkRRS.Name = "btnLinkRRS"
    Me.btnLinkRRS.UseVisualStyleBackColor = True
    '
    'btnRRSNew
    '
    resources.ApplyResources(Me.btnRRSNew, "btnRRSNew")
    Me.btnRRSNew.Image = My.Resources.Resources.pericolo_nuovo
    Me.btnRRSNew.Name = "btnRRSNew"
    Me.btnRRSNew.UseVisualStyleBackColor = True
    '
    'dgvElencoRR
    '
    Me.dgvElencoRR.AllowUserToAddRows = False
    Me.dgvElencoRR.AllowUserToDeleteRows = False
    Me.dgvElencoRR.AllowUserToResizeColumns = False
    Me.dgvElencoRR.AllowUserToResizeRows = False
    resources.ApplyResources(Me.dgvElencoRR, "dgvElencoRR")
    Me.dgvElencoRR.AutoGenerateColumns = False
    Me.dgvElencoRR.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
    Me.dgvElencoRR.BackgroundColor = System.Drawing.SystemColors.Window
    Me.dgvElencoRR.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
    Me.dgvElencoRR.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgvElencoRR.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RRId, Me.RRDescription})
    Me.dgvElencoRR.DataSource = Me.Hazards_ResidualRisksBindingSource
    Me.dgvElencoRR.Name = "dgvElencoRR"
    Me.dgvElencoRR.ReadOnly = True
    Me.dgvElencoRR.RowHeadersVisible = False
    Me.dgvElencoRR.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
    Me.dgvElencoRR.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.dgvElencoRR.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
    Me.dgvElencoRR.RowTemplate.Height = 18
    Me.dgvElencoRR.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    '
    'RRId
    '
    Me.RRId.DataPropertyName = "RR_Id"
    resources.ApplyResources(Me.RRId, "RRId")
    Me.RRId.Name = "RRId"
    Me.RRId.ReadOnly = True
    '
    'RRDescription
    '
    Me.RRDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
    Me.RRDescription.DataPropertyName = "RR_Description"
    DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.RRDescription.DefaultCellStyle = DataGridViewCellStyle13
    resources.ApplyResources(Me.RRDescription, "RRDescription")
    Me.RRDescription.Name = "RRDescription"
    Me.RRDescription.ReadOnly = True
    '
    'Hazards_ResidualRisksBindingSource
    '
    Me.Hazards_ResidualRisksBindingSource.DataMember = "ResidualRisks"
    Me.Hazards_ResidualRisksBindingSource.DataSource = Me.DocumentModel
    '
    'DocumentModel
    '
    Me.DocumentModel.DataSetName = "DocumentModel"
    Me.DocumentModel.Locale = New System.Globalization.CultureInfo("en-US")
    Me.DocumentModel.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
    '
    'dgvElencoRRS
    '
    Me.dgvElencoRRS.AllowUserToAddRows = False
    Me.dgvElencoRRS.AllowUserToDeleteRows = False
    Me.dgvElencoRRS.AllowUserToResizeColumns = False
    Me.dgvElencoRRS.AllowUserToResizeRows = False
    resources.ApplyResources(Me.dgvElencoRRS, "dgvElencoRRS")
    Me.dgvElencoRRS.AutoGenerateColumns = False
    Me.dgvElencoRRS.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
    Me.dgvElencoRRS.BackgroundColor = System.Drawing.SystemColors.Window
    Me.dgvElencoRRS.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
    Me.dgvElencoRRS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
    Me.dgvElencoRRS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RRSIdRef, Me.RRSDescription, Me.RRSCircuitalSolutionTypeFullDescription, Me.RRSCheckMethodRef})
    Me.dgvElencoRRS.DataSource = Me.HZ_RRS_BindingSource
    Me.dgvElencoRRS.Name = "dgvElencoRRS"
    Me.dgvElencoRRS.ReadOnly = True
    Me.dgvElencoRRS.RowHeadersVisible = False
    Me.dgvElencoRRS.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.dgvElencoRRS.RowsDefaultCellStyle = DataGridViewCellStyle14
    Me.dgvElencoRRS.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
    Me.dgvElencoRRS.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.dgvElencoRRS.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
    Me.dgvElencoRRS.RowTemplate.Height = 18
    Me.dgvElencoRRS.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    '
    'RRSIdRef
    '
    Me.RRSIdRef.DataPropertyName = "RRS_IdRef"
    resources.ApplyResources(Me.RRSIdRef, "RRSIdRef")
    Me.RRSIdRef.Name = "RRSIdRef"
    Me.RRSIdRef.ReadOnly = True
    '
    'RRSDescription
    '
    Me.RRSDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
    Me.RRSDescription.DataPropertyName = "RRS_Description"
    DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.RRSDescription.DefaultCellStyle = DataGridViewCellStyle15
    resources.ApplyResources(Me.RRSDescription, "RRSDescription")
    Me.RRSDescription.Name = "RRSDescription"
    Me.RRSDescription.ReadOnly = True
    '
    'RRSCircuitalSolutionTypeFullDescription
    '
    Me.RRSCircuitalSolutionTypeFullDescription.DataPropertyName = "RRS_CircuitalSolutionTypeFullDescription"
    DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
    Me.RRSCircuitalSolutionTypeFullDescription.DefaultCellStyle = DataGridViewCellStyle16
    resources.ApplyResources(Me.RRSCircuitalSolutionTypeFullDescription, "RRSCircuitalSolutionTypeFullDescription")
    Me.RRSCircuitalSolutionTypeFullDescription.Name = "RRSCircuitalSolutionTypeFullDescription"
    Me.RRSCircuitalSolutionTypeFullDescription.ReadOnly = True
    '
    'RRSCheckMethodRef
    '
    Me.RRSCheckMethodRef.DataPropertyName = "RRS_CheckMethod_Ref"
    DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
    Me.RRSCheckMethodRef.DefaultCellStyle = DataGridViewCellStyle17
    resources.ApplyResources(Me.RRSCheckMethodRef, "RRSCheckMethodRef")
    Me.RRSCheckMethodRef.Name = "RRSCheckMethodRef"
    Me.RRSCheckMethodRef.ReadOnly = True
    '
    'HZ_RRS_BindingSource
    '
    Me.HZ_RRS_BindingSource.DataMember = "HZ_RRS"
    Me.HZ_RRS_BindingSource.DataSource = Me.DocumentModel
    '
    'Label1
    '
    resources.ApplyResources(Me.Label1, "Label1")
    Me.Label1.BackColor = System.Drawing.Color.MistyRose
    Me.Label1.Name = "Label1"
    '
    'Label2
    '
    resources.ApplyResources(Me.Label2, "Label2")
    Me.Label2.BackColor = System.Drawing.Color.Honeydew
    Me.Label2.Name = "Label2"
    '
    'TabControl1
    '
    resources.ApplyResources(Me.TabControl1, "TabControl1")
    Me.TabControl1.Controls.Add(Me.TabPage1)
    Me.TabControl1.Controls.Add(Me.TabPage3)
    Me.TabControl1.Controls.Add(Me.TabPage5)
    Me.TabControl1.Name = "TabControl1"
    Me.TabControl1.SelectedIndex = 0
    '
    'TabPage1
    '
    Me.TabPage1.Controls.Add(Me.dgvElencoCPM)
    Me.TabPage1.Controls.Add(Me.btnCPMNew)
    Me.TabPage1.Controls.Add(Me.btnLinkCPM)
    Me.TabPage1.Controls.Add(Me.btnCPMRemove)
    Me.TabPage1.Controls.Add(Me.dgvElencoRRS)
    Me.TabPage1.Controls.Add(Me.btnRRSNew)
    Me.TabPage1.Controls.Add(Me.btnLinkRRS)
    Me.TabPage1.Controls.Add(Me.btnRRSRemove)
    resources.ApplyResources(Me.TabPage1, "TabPage1")
    Me.TabPage1.Name = "TabPage1"
    Me.TabPage1.UseVisualStyleBackColor = True
    '
    'dgvElencoCPM
    '
    Me.dgvElencoCPM.AllowUserToAddRows = False
    Me.dgvElencoCPM.AllowUserToDeleteRows = False
    Me.dgvElencoCPM.AllowUserToResizeColumns = False
    Me.dgvElencoCPM.AllowUserToResizeRows = False
    resources.ApplyResources(Me.dgvElencoCPM, "dgvElencoCPM")
    Me.dgvElencoCPM.AutoGenerateColumns = False
    Me.dgvElencoCPM.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
    Me.dgvElencoCPM.BackgroundColor = System.Drawing.SystemColors.Window
    Me.dgvElencoCPM.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
    Me.dgvElencoCPM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
    Me.dgvElencoCPM.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CPMIdRef, Me.CPMDescription, Me.CPMCircuitalSolutionTypeFullDescription, Me.CPMCheckMethodRef})
    Me.dgvElencoCPM.DataSource = Me.HZ_CPM_BindingSource
    Me.dgvElencoCPM.Name = "dgvElencoCPM"
    Me.dgvElencoCPM.ReadOnly = True
    Me.dgvElencoCPM.RowHeadersVisible = False
    Me.dgvElencoCPM.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
    DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.dgvElencoCPM.RowsDefaultCellStyle = DataGridViewCellStyle18
    Me.dgvElencoCPM.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
    Me.dgvElencoCPM.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.dgvElencoCPM.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
    Me.dgvElencoCPM.RowTemplate.Height = 18
    Me.dgvElencoCPM.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    '
    'CPMIdRef
    '
    Me.CPMIdRef.DataPropertyName = "CPM_IdRef"
    resources.ApplyResources(Me.CPMIdRef, "CPMIdRef")
    Me.CPMIdRef.Name = "CPMIdRef"
    Me.CPMIdRef.ReadOnly = True
    '
    'CPMDescription
    '
    Me.CPMDescription.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
    Me.CPMDescription.DataPropertyName = "CPM_Description"
    DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.CPMDescription.DefaultCellStyle = DataGridViewCellStyle19
    resources.ApplyResources(Me.CPMDescription, "CPMDescription")
    Me.CPMDescription.Name = "CPMDescription"
    Me.CPMDescription.ReadOnly = True
    '
    'CPMCircuitalSolutionTypeFullDescription
    '
    Me.CPMCircuitalSolutionTypeFullDescription.DataPropertyName = "CPM_CircuitalSolutionTypeFullDescription"
    DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
    Me.CPMCircuitalSolutionTypeFullDescription.DefaultCellStyle = DataGridViewCellStyle20
    resources.ApplyResources(Me.CPMCircuitalSolutionTypeFullDescription, "CPMCircuitalSolutionTypeFullDescription")
    Me.CPMCircuitalSolutionTypeFullDescription.Name = "CPMCircuitalSolutionTypeFullDescription"
    Me.CPMCircuitalSolutionTypeFullDescription.ReadOnly = True
    '
    'CPMCheckMethodRef
    '
    Me.CPMCheckMethodRef.DataPropertyName = "CPM_CheckMethod_Ref"
    DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
    Me.CPMCheckMethodRef.DefaultCellStyle = DataGridViewCellStyle21
    resources.ApplyResources(Me.CPMCheckMethodRef, "CPMCheckMethodRef")
    Me.CPMCheckMethodRef.Name = "CPMCheckMethodRef"
    Me.CPMCheckMethodRef.ReadOnly = True
    '
    'HZ_CPM_BindingSource
    '
    Me.HZ_CPM_BindingSource.DataMember = "HZ_CPM"
    Me.HZ_CPM_BindingSource.DataSource = Me.DocumentModel
    '
    'btnCPMNew
    '
    resources.ApplyResources(Me.btnCPMNew, "btnCPMNew")
    Me.btnCPMNew.Image = My.Resources.Resources.pericolo_nuovo
    Me.btnCPMNew.Name = "btnCPMNew"
    Me.btnCPMNew.UseVisualStyleBackColor = True
    '
    'btnLinkCPM
    '
    resources.ApplyResources(Me.btnLinkCPM, "btnLinkCPM")
    Me.btnLinkCPM.Image = My.Resources.Resources.pericolo_collega
    Me.btnLinkCPM.Name = "btnLinkCPM"
    Me.btnLinkCPM.UseVisualStyleBackColor = True
    '
    'btnCPMRemove
    '
    resources.ApplyResources(Me.btnCPMRemove, "btnCPMRemove")
    Me.btnCPMRemove.Image = My.Resources.Resources.pericolo_elimina
    Me.btnCPMRemove.Name = "btnCPMRemove"
    Me.btnCPMRemove.UseVisualStyleBackColor = True
    '
    'TabPage3
    '
    Me.TabPage3.Controls.Add(Me.dgvElencoSP)
    Me.TabPage3.Controls.Add(Me.btnSpNew)
    Me.TabPage3.Controls.Add(Me.btnSpSuggestion)
    Me.TabPage3.Controls.Add(Me.btnSpRemove)
    Me.TabPage3.Controls.Add(Me.dgvElencoRR)
    Me.TabPage3.Controls.Add(Me.btnRRNew)
    Me.TabPage3.Controls.Add(Me.btnRRSuggestion)
    Me.TabPage3.Controls.Add(Me.btnRRRemove)
    resources.ApplyResources(Me.TabPage3, "TabPage3")
    Me.TabPage3.Name = "TabPage3"
    Me.TabPage3.UseVisualStyleBackColor = True
    '
    'dgvElencoSP
    '
    Me.dgvElencoSP.AllowUserToAddRows = False
    Me.dgvElencoSP.AllowUserToDeleteRows = False
    Me.dgvElencoSP.AllowUserToResizeColumns = False
    Me.dgvElencoSP.AllowUserToResizeRows = False
    resources.ApplyResources(Me.dgvElencoSP, "dgvElencoSP")
    Me.dgvElencoSP.AutoGenerateColumns = False
    Me.dgvElencoSP.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
    Me.dgvElencoSP.BackgroundColor = System.Drawing.SystemColors.Window
    Me.dgvElencoSP.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
    Me.dgvElencoSP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgvElencoSP.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.SPId, Me.SPTitle})
    Me.dgvElencoSP.DataSource = Me.Hazards_SafetyProceduresBindingSource
    Me.dgvElencoSP.Name = "dgvElencoSP"
    Me.dgvElencoSP.ReadOnly = True
    Me.dgvElencoSP.RowHeadersVisible = False
    Me.dgvElencoSP.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
    Me.dgvElencoSP.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
    Me.dgvElencoSP.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
    Me.dgvElencoSP.RowTemplate.Height = 18
    Me.dgvElencoSP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
    '
    'SPId
    '
    Me.SPId.DataPropertyName = "SP_Id"
    resources.ApplyResources(Me.SPId, "SPId")
    Me.SPId.Name = "SPId"
    Me.SPId.ReadOnly = True
    '
    'SPTitle
    '
    Me.SPTitle.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
    Me.SPTitle.DataPropertyName = "SP_Title"
    DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.SPTitle.DefaultCellStyle = DataGridViewCellStyle22
    resources.ApplyResources(Me.SPTitle, "SPTitle")
    Me.SPTitle.Name = "SPTitle"
    Me.SPTitle.ReadOnly = True
    '
    'Hazards_SafetyProceduresBindingSource
    '
    Me.Hazards_SafetyProceduresBindingSource.AllowNew = True
    Me.Hazards_SafetyProceduresBindingSource.DataMember = "SafetyProcedures"
    Me.Hazards_SafetyProceduresBindingSource.DataSource = Me.DocumentModel
    '
    'btnSpNew
    '
    resources.ApplyResources(Me.btnSpNew, "btnSpNew")
    Me.btnSpNew.Name = "btnSpNew"
    Me.btnSpNew.UseVisualStyleBackColor = True
    '
    'btnSpSuggestion
    '
    resources.ApplyResources(Me.btnSpSuggestion, "btnSpSuggestion")
    Me.btnSpSuggestion.Name = "btnSpSuggestion"
    Me.btnSpSuggestion.UseVisualStyleBackColor = True
    '
    'btnSpRemove
    '
    resources.ApplyResources(Me.btnSpRemove, "btnSpRemove")
    Me.btnSpRemove.Name = "btnSpRemove"
    Me.btnSpRemove.UseVisualStyleBackColor = True
    '
    'TabPage5
    '
    Me.TabPage5.Controls.Add(Me.btnPpeListEdit)
    Me.TabPage5.Controls.Add(Me.cklbPPEList)
    resources.ApplyResources(Me.TabPage5, "TabPage5")
    Me.TabPage5.Name = "TabPage5"
    Me.TabPage5.UseVisualStyleBackColor = True
    '
    'btnPpeListEdit
    '
    resources.ApplyResources(Me.btnPpeListEdit, "btnPpeListEdit")
    Me.btnPpeListEdit.Name = "btnPpeListEdit"
    Me.btnPpeListEdit.UseVisualStyleBackColor = True
    '
    'cklbPPEList
    '
    resources.ApplyResources(Me.cklbPPEList, "cklbPPEList")
    Me.cklbPPEList.FormattingEnabled = True
    Me.cklbPPEList.Name = "cklbPPEList"
    '
    'RiskEstimationAfter
    '
    resources.ApplyResources(Me.RiskEstimationAfter, "RiskEstimationAfter")
    Me.RiskEstimationAfter.BackColor = System.Drawing.Color.Honeydew
    Me.RiskEstimationAfter.MaximumSize = New System.Drawing.Size(157, 113)
    Me.RiskEstimationAfter.MinimumSize = New System.Drawing.Size(157, 113)
    Me.RiskEstimationAfter.Name = "RiskEstimationAfter"
    '
    'RiskEstimationBefore
    '
    resources.ApplyResources(Me.RiskEstimationBefore, "RiskEstimationBefore")
    Me.RiskEstimationBefore.BackColor = System.Drawing.Color.MistyRose
    Me.RiskEstimationBefore.MaximumSize = New System.Drawing.Size(157, 113)
    Me.RiskEstimationBefore.MinimumSize = New System.Drawing.Size(157, 113)
    Me.RiskEstimationBefore.Name = "RiskEstimationBefore"
    '
    'HazardEvaluation
    '
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
    Me.BackColor = System.Drawing.Color.LightBlue
    Me.Controls.Add(Me.TabControl1)
    Me.Controls.Add(Me.Label2)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.LabelHazardDescription)
    Me.Controls.Add(Me.Label15)
    Me.Controls.Add(Me.RiskEstimationAfter)
    Me.Controls.Add(Me.RiskEstimationBefore)
    Me.MinimumSize = New System.Drawing.Size(520, 308)
    Me.Name = "HazardEvaluation"
    resources.ApplyResources(Me, "$this")
    CType(Me.dgvElencoRR, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Hazards_ResidualRisksBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.dgvElencoRRS, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.HZ_RRS_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TabControl1.ResumeLayout(False)
    Me.TabPage1.ResumeLayout(False)
    CType(Me.dgvElencoCPM, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.HZ_CPM_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TabPage3.ResumeLayout(False)
    CType(Me.dgvElencoSP, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Hazards_SafetyProceduresBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
    Me.TabPage5.ResumeLayout(False)
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents LabelHazardDescription As System.Windows.Forms.Label
  Friend WithEvents Label15 As System.Windows.Forms.Label
  Friend WithEvents RiskEstimationAfter As ZalviTo.RiskEstimatorView
  Friend WithEvents RiskEstimationBefore As ZalviTo.RiskEstimatorView
  Friend WithEvents btnRRRemove As System.Windows.Forms.Button
  Friend WithEvents btnRRSuggestion As System.Windows.Forms.Button
  Friend WithEvents btnRRNew As System.Windows.Forms.Button
  Friend WithEvents btnRRSRemove As System.Windows.Forms.Button
  Friend WithEvents btnLinkRRS As System.Windows.Forms.Button
  Friend WithEvents btnRRSNew As System.Windows.Forms.Button
  Friend WithEvents Hazards_ResidualRisksBindingSource As System.Windows.Forms.BindingSource
  Friend WithEvents HZ_RRS_BindingSource As System.Windows.Forms.BindingSource
  Friend WithEvents CRMHZIdRefDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents CRMDescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents RRSCircuitSolutionDataGridViewCheckBoxColumn As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents RRSCircuitTypeDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents RRSSCMRef As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents dgvElencoRR As DataGridView
  Friend WithEvents dgvElencoRRS As DataGridView
  Friend WithEvents Label2 As Label
  Friend WithEvents Label1 As Label
  Friend WithEvents TabControl1 As TabControl
  Friend WithEvents TabPage1 As TabPage
  Friend WithEvents TabPage3 As TabPage
  Friend WithEvents TabPage5 As TabPage
  Friend WithEvents btnCPMNew As Button
  Friend WithEvents btnLinkCPM As Button
  Friend WithEvents btnCPMRemove As Button
  Friend WithEvents dgvElencoSP As DataGridView
  Friend WithEvents btnSpNew As Button
  Friend WithEvents btnSpSuggestion As Button
  Friend WithEvents btnSpRemove As Button
  Friend WithEvents cklbPPEList As CheckedListBox
  Friend WithEvents Hazards_SafetyProceduresBindingSource As BindingSource
  Friend WithEvents btnPpeListEdit As Button
  Friend WithEvents dgvElencoCPM As DataGridView
  Friend WithEvents HZ_CPM_BindingSource As BindingSource
  Friend WithEvents DocumentModel As [Lib].DocumentModel
  Friend WithEvents RRSIdRef As DataGridViewTextBoxColumn
  Friend WithEvents RRSDescription As DataGridViewTextBoxColumn
  Friend WithEvents RRSCircuitalSolutionTypeFullDescription As DataGridViewTextBoxColumn
  Friend WithEvents RRSCheckMethodRef As DataGridViewTextBoxColumn
  Friend WithEvents CPMIdRef As DataGridViewTextBoxColumn
  Friend WithEvents CPMDescription As DataGridViewTextBoxColumn
  Friend WithEvents CPMCircuitalSolutionTypeFullDescription As DataGridViewTextBoxColumn
  Friend WithEvents CPMCheckMethodRef As DataGridViewTextBoxColumn
  Friend WithEvents RRId As DataGridViewTextBoxColumn
  Friend WithEvents RRDescription As DataGridViewTextBoxColumn
  Friend WithEvents SPId As DataGridViewTextBoxColumn
  Friend WithEvents SPTitle As DataGridViewTextBoxColumn
End Class
