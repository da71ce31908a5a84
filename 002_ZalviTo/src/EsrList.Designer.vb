<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EsrList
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EsrList))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.cmbDirective = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.trvEsrList = New System.Windows.Forms.TreeView()
        Me.ImageListStato = New System.Windows.Forms.ImageList(Me.components)
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.btnCPMNew = New System.Windows.Forms.Button()
        Me.btnCPMRemove = New System.Windows.Forms.Button()
        Me.btnCpmLink = New System.Windows.Forms.Button()
        Me.dgvElencoCPM = New System.Windows.Forms.DataGridView()
        Me.CPMIdRef = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPMDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPMCircuitalSolutionType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPMCheckMethod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPM_ESR_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocumentModel = New ZalviTo.Lib.DocumentModel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnRRSNew = New System.Windows.Forms.Button()
        Me.btnRRSRemove = New System.Windows.Forms.Button()
        Me.btnRrsLink = New System.Windows.Forms.Button()
        Me.dgvElencoRRS = New System.Windows.Forms.DataGridView()
        Me.RRSIdRef = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RRSDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RRSCircuitalSolutionType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RRSCheckMethod = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RRS_ESR_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.tbxESRDescr = New System.Windows.Forms.TextBox()
        Me.tbxCommento = New NHunspellTextBox()
        Me.tabPanEsrStatus = New System.Windows.Forms.TableLayoutPanel()
        Me.panIrrelevant = New System.Windows.Forms.Panel()
        Me.panNotComplied = New System.Windows.Forms.Panel()
        Me.panIncomplete = New System.Windows.Forms.Panel()
        Me.panCommented = New System.Windows.Forms.Panel()
        Me.rbtComplied = New System.Windows.Forms.RadioButton()
        Me.rbtCommented = New System.Windows.Forms.RadioButton()
        Me.rbtIncomplete = New System.Windows.Forms.RadioButton()
        Me.rbtNotComplied = New System.Windows.Forms.RadioButton()
        Me.rbtIrrelevant = New System.Windows.Forms.RadioButton()
        Me.panComplied = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ckbStatusForce = New System.Windows.Forms.CheckBox()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgvElencoCPM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CPM_ESR_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.dgvElencoRRS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RRS_ESR_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.tabPanEsrStatus.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.DataBindings.Add(New System.Windows.Forms.Binding("SplitterDistance", My.MySettings.Default, "DOC_RES_SplitContainer1_SplitDistance", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        resources.ApplyResources(Me.SplitContainer1, "SplitContainer1")
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.Panel8)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.Panel4)
        Me.SplitContainer1.SplitterDistance = My.MySettings.Default.DOC_RES_SplitContainer1_SplitDistance
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Panel8.Controls.Add(Me.cmbDirective)
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Controls.Add(Me.trvEsrList)
        Me.Panel8.Controls.Add(Me.Label10)
        resources.ApplyResources(Me.Panel8, "Panel8")
        Me.Panel8.Name = "Panel8"
        '
        'cmbDirective
        '
        resources.ApplyResources(Me.cmbDirective, "cmbDirective")
        Me.cmbDirective.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDirective.FormattingEnabled = True
        Me.cmbDirective.Name = "cmbDirective"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'trvEsrList
        '
        resources.ApplyResources(Me.trvEsrList, "trvEsrList")
        Me.trvEsrList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.trvEsrList.FullRowSelect = True
        Me.trvEsrList.HideSelection = False
        Me.trvEsrList.ImageList = Me.ImageListStato
        Me.trvEsrList.Name = "trvEsrList"
        '
        'ImageListStato
        '
        Me.ImageListStato.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        resources.ApplyResources(Me.ImageListStato, "ImageListStato")
        Me.ImageListStato.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.Name = "Label10"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(216, Byte), Integer))
        Me.Panel4.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel4.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel4.Controls.Add(Me.tabPanEsrStatus)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.ckbStatusForce)
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.Panel2, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Panel1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Controls.Add(Me.btnCPMNew)
        Me.Panel2.Controls.Add(Me.btnCPMRemove)
        Me.Panel2.Controls.Add(Me.btnCpmLink)
        Me.Panel2.Controls.Add(Me.dgvElencoCPM)
        Me.Panel2.Name = "Panel2"
        '
        'btnCPMNew
        '
        resources.ApplyResources(Me.btnCPMNew, "btnCPMNew")
        Me.btnCPMNew.Name = "btnCPMNew"
        Me.btnCPMNew.UseVisualStyleBackColor = True
        '
        'btnCPMRemove
        '
        resources.ApplyResources(Me.btnCPMRemove, "btnCPMRemove")
        Me.btnCPMRemove.Name = "btnCPMRemove"
        Me.btnCPMRemove.UseVisualStyleBackColor = True
        '
        'btnCpmLink
        '
        Me.btnCpmLink.Image = My.Resources.Resources.pericolo_collega
        resources.ApplyResources(Me.btnCpmLink, "btnCpmLink")
        Me.btnCpmLink.Name = "btnCpmLink"
        Me.btnCpmLink.UseVisualStyleBackColor = True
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
        Me.dgvElencoCPM.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvElencoCPM.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CPMIdRef, Me.CPMDescription, Me.CPMCircuitalSolutionType, Me.CPMCheckMethod})
        Me.dgvElencoCPM.DataSource = Me.CPM_ESR_BindingSource
        Me.dgvElencoCPM.Name = "dgvElencoCPM"
        Me.dgvElencoCPM.ReadOnly = True
        Me.dgvElencoCPM.RowHeadersVisible = False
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
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.CPMDescription.DefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.CPMDescription, "CPMDescription")
        Me.CPMDescription.Name = "CPMDescription"
        Me.CPMDescription.ReadOnly = True
        '
        'CPMCircuitalSolutionType
        '
        Me.CPMCircuitalSolutionType.DataPropertyName = "CPM_CircuitalSolutionTypeFullDescription"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.CPMCircuitalSolutionType.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.CPMCircuitalSolutionType, "CPMCircuitalSolutionType")
        Me.CPMCircuitalSolutionType.Name = "CPMCircuitalSolutionType"
        Me.CPMCircuitalSolutionType.ReadOnly = True
        '
        'CPMCheckMethod
        '
        Me.CPMCheckMethod.DataPropertyName = "CPM_CheckMethod_Ref"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.CPMCheckMethod.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.CPMCheckMethod, "CPMCheckMethod")
        Me.CPMCheckMethod.Name = "CPMCheckMethod"
        Me.CPMCheckMethod.ReadOnly = True
        '
        'CPM_ESR_BindingSource
        '
        Me.CPM_ESR_BindingSource.DataMember = "CPM_ESR"
        Me.CPM_ESR_BindingSource.DataSource = Me.DocumentModel
        '
        'DocumentModel
        '
        Me.DocumentModel.DataSetName = "DocumentModel"
        Me.DocumentModel.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DocumentModel.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Panel1
        '
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Controls.Add(Me.btnRRSNew)
        Me.Panel1.Controls.Add(Me.btnRRSRemove)
        Me.Panel1.Controls.Add(Me.btnRrsLink)
        Me.Panel1.Controls.Add(Me.dgvElencoRRS)
        Me.Panel1.Name = "Panel1"
        '
        'btnRRSNew
        '
        resources.ApplyResources(Me.btnRRSNew, "btnRRSNew")
        Me.btnRRSNew.Name = "btnRRSNew"
        Me.btnRRSNew.UseVisualStyleBackColor = True
        '
        'btnRRSRemove
        '
        resources.ApplyResources(Me.btnRRSRemove, "btnRRSRemove")
        Me.btnRRSRemove.Name = "btnRRSRemove"
        Me.btnRRSRemove.UseVisualStyleBackColor = True
        '
        'btnRrsLink
        '
        Me.btnRrsLink.Image = My.Resources.Resources.pericolo_collega
        resources.ApplyResources(Me.btnRrsLink, "btnRrsLink")
        Me.btnRrsLink.Name = "btnRrsLink"
        Me.btnRrsLink.UseVisualStyleBackColor = True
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
        Me.dgvElencoRRS.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvElencoRRS.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.RRSIdRef, Me.RRSDescription, Me.RRSCircuitalSolutionType, Me.RRSCheckMethod})
        Me.dgvElencoRRS.DataSource = Me.RRS_ESR_BindingSource
        Me.dgvElencoRRS.Name = "dgvElencoRRS"
        Me.dgvElencoRRS.ReadOnly = True
        Me.dgvElencoRRS.RowHeadersVisible = False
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
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RRSDescription.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.RRSDescription, "RRSDescription")
        Me.RRSDescription.Name = "RRSDescription"
        Me.RRSDescription.ReadOnly = True
        '
        'RRSCircuitalSolutionType
        '
        Me.RRSCircuitalSolutionType.DataPropertyName = "RRS_CircuitalSolutionTypeFullDescription"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.RRSCircuitalSolutionType.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.RRSCircuitalSolutionType, "RRSCircuitalSolutionType")
        Me.RRSCircuitalSolutionType.Name = "RRSCircuitalSolutionType"
        Me.RRSCircuitalSolutionType.ReadOnly = True
        '
        'RRSCheckMethod
        '
        Me.RRSCheckMethod.DataPropertyName = "RRS_CheckMethod_Ref"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.RRSCheckMethod.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.RRSCheckMethod, "RRSCheckMethod")
        Me.RRSCheckMethod.Name = "RRSCheckMethod"
        Me.RRSCheckMethod.ReadOnly = True
        '
        'RRS_ESR_BindingSource
        '
        Me.RRS_ESR_BindingSource.DataMember = "RRS_ESR"
        Me.RRS_ESR_BindingSource.DataSource = Me.DocumentModel
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label11, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tbxESRDescr, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.tbxCommento, 1, 1)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'tbxESRDescr
        '
        resources.ApplyResources(Me.tbxESRDescr, "tbxESRDescr")
        Me.tbxESRDescr.BackColor = System.Drawing.SystemColors.Info
        Me.tbxESRDescr.Name = "tbxESRDescr"
        Me.tbxESRDescr.ReadOnly = True
        '
        'tbxCommento
        '
        resources.ApplyResources(Me.tbxCommento, "tbxCommento")
        Me.tbxCommento.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.tbxCommento.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxCommento.ContextMenuBackColor_Sinonimi = System.Drawing.SystemColors.Control
        Me.tbxCommento.ContextMenuBackColor_Suggerimenti = System.Drawing.SystemColors.Control
        Me.tbxCommento.Name = "tbxCommento"
        Me.tbxCommento.ReadOnly = False
        Me.tbxCommento.WorngWordForeColor = System.Drawing.Color.Red
        '
        'tabPanEsrStatus
        '
        resources.ApplyResources(Me.tabPanEsrStatus, "tabPanEsrStatus")
        Me.tabPanEsrStatus.Controls.Add(Me.panIrrelevant, 4, 0)
        Me.tabPanEsrStatus.Controls.Add(Me.panNotComplied, 3, 0)
        Me.tabPanEsrStatus.Controls.Add(Me.panIncomplete, 2, 0)
        Me.tabPanEsrStatus.Controls.Add(Me.panCommented, 1, 0)
        Me.tabPanEsrStatus.Controls.Add(Me.rbtComplied, 0, 1)
        Me.tabPanEsrStatus.Controls.Add(Me.rbtCommented, 1, 1)
        Me.tabPanEsrStatus.Controls.Add(Me.rbtIncomplete, 2, 1)
        Me.tabPanEsrStatus.Controls.Add(Me.rbtNotComplied, 3, 1)
        Me.tabPanEsrStatus.Controls.Add(Me.rbtIrrelevant, 4, 1)
        Me.tabPanEsrStatus.Controls.Add(Me.panComplied, 0, 0)
        Me.tabPanEsrStatus.Name = "tabPanEsrStatus"
        '
        'panIrrelevant
        '
        resources.ApplyResources(Me.panIrrelevant, "panIrrelevant")
        Me.panIrrelevant.BackColor = System.Drawing.Color.Khaki
        Me.panIrrelevant.Name = "panIrrelevant"
        '
        'panNotComplied
        '
        resources.ApplyResources(Me.panNotComplied, "panNotComplied")
        Me.panNotComplied.BackColor = System.Drawing.Color.Khaki
        Me.panNotComplied.Name = "panNotComplied"
        '
        'panIncomplete
        '
        resources.ApplyResources(Me.panIncomplete, "panIncomplete")
        Me.panIncomplete.BackColor = System.Drawing.Color.Khaki
        Me.panIncomplete.Name = "panIncomplete"
        '
        'panCommented
        '
        resources.ApplyResources(Me.panCommented, "panCommented")
        Me.panCommented.BackColor = System.Drawing.Color.Khaki
        Me.panCommented.Name = "panCommented"
        '
        'rbtComplied
        '
        resources.ApplyResources(Me.rbtComplied, "rbtComplied")
        Me.rbtComplied.Name = "rbtComplied"
        Me.rbtComplied.TabStop = True
        Me.rbtComplied.UseVisualStyleBackColor = True
        '
        'rbtCommented
        '
        resources.ApplyResources(Me.rbtCommented, "rbtCommented")
        Me.rbtCommented.Name = "rbtCommented"
        Me.rbtCommented.TabStop = True
        Me.rbtCommented.UseVisualStyleBackColor = True
        '
        'rbtIncomplete
        '
        resources.ApplyResources(Me.rbtIncomplete, "rbtIncomplete")
        Me.rbtIncomplete.Name = "rbtIncomplete"
        Me.rbtIncomplete.TabStop = True
        Me.rbtIncomplete.UseVisualStyleBackColor = True
        '
        'rbtNotComplied
        '
        resources.ApplyResources(Me.rbtNotComplied, "rbtNotComplied")
        Me.rbtNotComplied.Name = "rbtNotComplied"
        Me.rbtNotComplied.TabStop = True
        Me.rbtNotComplied.UseVisualStyleBackColor = True
        '
        'rbtIrrelevant
        '
        resources.ApplyResources(Me.rbtIrrelevant, "rbtIrrelevant")
        Me.rbtIrrelevant.Name = "rbtIrrelevant"
        Me.rbtIrrelevant.TabStop = True
        Me.rbtIrrelevant.UseVisualStyleBackColor = True
        '
        'panComplied
        '
        resources.ApplyResources(Me.panComplied, "panComplied")
        Me.panComplied.BackColor = System.Drawing.Color.DarkSeaGreen
        Me.panComplied.Name = "panComplied"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'ckbStatusForce
        '
        resources.ApplyResources(Me.ckbStatusForce, "ckbStatusForce")
        Me.ckbStatusForce.Name = "ckbStatusForce"
        Me.ckbStatusForce.UseVisualStyleBackColor = True
        '
        'EsrList
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.Gray
        Me.Controls.Add(Me.SplitContainer1)
        Me.Name = "EsrList"
        resources.ApplyResources(Me, "$this")
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.dgvElencoCPM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CPM_ESR_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.dgvElencoRRS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RRS_ESR_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.tabPanEsrStatus.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents trvEsrList As System.Windows.Forms.TreeView
    Friend WithEvents dgvElencoRRS As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents tbxESRDescr As System.Windows.Forms.TextBox
    Friend WithEvents tbxCommento As NHunspellTextBox
    Friend WithEvents btnRRSNew As System.Windows.Forms.Button
    Friend WithEvents btnRRSRemove As System.Windows.Forms.Button
    Friend WithEvents btnCPMNew As System.Windows.Forms.Button
    Friend WithEvents btnCPMRemove As System.Windows.Forms.Button
    Friend WithEvents RRS_ESR_BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CPM_ESR_BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents dgvElencoCPM As System.Windows.Forms.DataGridView
    Friend WithEvents ImageListStato As System.Windows.Forms.ImageList
    Friend WithEvents btnCpmLink As System.Windows.Forms.Button
    Friend WithEvents btnRrsLink As System.Windows.Forms.Button
    Friend WithEvents DocumentModel As ZalviTo.Lib.DocumentModel
    Friend WithEvents CPMIdRef As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CPMDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CPMCircuitalSolutionType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CPMCheckMethod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RRSIdRef As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RRSDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RRSCircuitalSolutionType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RRSCheckMethod As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents rbtComplied As System.Windows.Forms.RadioButton
    Friend WithEvents tabPanEsrStatus As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents panIrrelevant As System.Windows.Forms.Panel
    Friend WithEvents panNotComplied As System.Windows.Forms.Panel
    Friend WithEvents panIncomplete As System.Windows.Forms.Panel
    Friend WithEvents panCommented As System.Windows.Forms.Panel
    Friend WithEvents rbtCommented As System.Windows.Forms.RadioButton
    Friend WithEvents rbtIncomplete As System.Windows.Forms.RadioButton
    Friend WithEvents rbtNotComplied As System.Windows.Forms.RadioButton
    Friend WithEvents rbtIrrelevant As System.Windows.Forms.RadioButton
    Friend WithEvents panComplied As System.Windows.Forms.Panel
    Friend WithEvents ckbStatusForce As System.Windows.Forms.CheckBox
    Friend WithEvents cmbDirective As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
End Class
