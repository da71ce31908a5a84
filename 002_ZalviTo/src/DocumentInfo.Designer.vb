<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentInfo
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentInfo))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DocumentChaptersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocumentModel = New ZalviTo.Lib.DocumentModel()
        Me.ConstructorIdentificationBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MachineIdentificationBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocumentHeadersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.btnDcDown = New System.Windows.Forms.Button()
        Me.btnDcUp = New System.Windows.Forms.Button()
        Me.btnDcRemove = New System.Windows.Forms.Button()
        Me.btnDcEdit = New System.Windows.Forms.Button()
        Me.btnDcNew = New System.Windows.Forms.Button()
        Me.dgvDocumentChapters = New System.Windows.Forms.DataGridView()
        Me.DCId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DCNumber = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DCHeader = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dgvMachineIdentification = New System.Windows.Forms.DataGridView()
        Me.MIType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.MIContent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvConstructorIdentification = New System.Windows.Forms.DataGridView()
        Me.CIType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CIContent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgvDocumentHeaders = New System.Windows.Forms.DataGridView()
        Me.DHType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DHContent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ckbQuasiMacchina = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.tbxSubTitle = New System.Windows.Forms.TextBox()
        Me.tbxTitle = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.DocumentChaptersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConstructorIdentificationBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MachineIdentificationBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentHeadersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.dgvDocumentChapters, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgvMachineIdentification, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvConstructorIdentification, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvDocumentHeaders, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DocumentChaptersBindingSource
        '
        Me.DocumentChaptersBindingSource.DataMember = "DocumentChapters"
        Me.DocumentChaptersBindingSource.DataSource = Me.DocumentModel
        '
        'DocumentModel
        '
        Me.DocumentModel.DataSetName = "DocumentModel"
        Me.DocumentModel.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DocumentModel.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ConstructorIdentificationBindingSource
        '
        Me.ConstructorIdentificationBindingSource.DataMember = "ConstructorIdentification"
        Me.ConstructorIdentificationBindingSource.DataSource = Me.DocumentModel
        '
        'MachineIdentificationBindingSource
        '
        Me.MachineIdentificationBindingSource.DataMember = "MachineIdentification"
        Me.MachineIdentificationBindingSource.DataSource = Me.DocumentModel
        '
        'DocumentHeadersBindingSource
        '
        Me.DocumentHeadersBindingSource.DataMember = "DocumentHeaders"
        Me.DocumentHeadersBindingSource.DataSource = Me.DocumentModel
        '
        'Panel3
        '
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.BackColor = System.Drawing.Color.Snow
        Me.Panel3.Controls.Add(Me.btnDcDown)
        Me.Panel3.Controls.Add(Me.btnDcUp)
        Me.Panel3.Controls.Add(Me.btnDcRemove)
        Me.Panel3.Controls.Add(Me.btnDcEdit)
        Me.Panel3.Controls.Add(Me.btnDcNew)
        Me.Panel3.Controls.Add(Me.dgvDocumentChapters)
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Name = "Panel3"
        '
        'btnDcDown
        '
        resources.ApplyResources(Me.btnDcDown, "btnDcDown")
        Me.btnDcDown.Name = "btnDcDown"
        Me.btnDcDown.UseVisualStyleBackColor = True
        '
        'btnDcUp
        '
        resources.ApplyResources(Me.btnDcUp, "btnDcUp")
        Me.btnDcUp.Name = "btnDcUp"
        Me.btnDcUp.UseVisualStyleBackColor = True
        '
        'btnDcRemove
        '
        resources.ApplyResources(Me.btnDcRemove, "btnDcRemove")
        Me.btnDcRemove.Name = "btnDcRemove"
        Me.btnDcRemove.UseVisualStyleBackColor = True
        '
        'btnDcEdit
        '
        resources.ApplyResources(Me.btnDcEdit, "btnDcEdit")
        Me.btnDcEdit.Name = "btnDcEdit"
        Me.btnDcEdit.UseVisualStyleBackColor = True
        '
        'btnDcNew
        '
        resources.ApplyResources(Me.btnDcNew, "btnDcNew")
        Me.btnDcNew.Name = "btnDcNew"
        Me.btnDcNew.UseVisualStyleBackColor = True
        '
        'dgvDocumentChapters
        '
        Me.dgvDocumentChapters.AllowUserToAddRows = False
        Me.dgvDocumentChapters.AllowUserToDeleteRows = False
        Me.dgvDocumentChapters.AllowUserToResizeColumns = False
        Me.dgvDocumentChapters.AllowUserToResizeRows = False
        resources.ApplyResources(Me.dgvDocumentChapters, "dgvDocumentChapters")
        Me.dgvDocumentChapters.AutoGenerateColumns = False
        Me.dgvDocumentChapters.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.dgvDocumentChapters.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvDocumentChapters.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDocumentChapters.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DCId, Me.DCNumber, Me.DCHeader})
        Me.dgvDocumentChapters.DataSource = Me.DocumentChaptersBindingSource
        Me.dgvDocumentChapters.MultiSelect = False
        Me.dgvDocumentChapters.Name = "dgvDocumentChapters"
        Me.dgvDocumentChapters.ReadOnly = True
        Me.dgvDocumentChapters.RowHeadersVisible = False
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.dgvDocumentChapters.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvDocumentChapters.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvDocumentChapters.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightCyan
        Me.dgvDocumentChapters.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.dgvDocumentChapters.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'DCId
        '
        Me.DCId.DataPropertyName = "DC_Id"
        resources.ApplyResources(Me.DCId, "DCId")
        Me.DCId.Name = "DCId"
        Me.DCId.ReadOnly = True
        '
        'DCNumber
        '
        Me.DCNumber.DataPropertyName = "DC_Number"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DCNumber.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.DCNumber, "DCNumber")
        Me.DCNumber.Name = "DCNumber"
        Me.DCNumber.ReadOnly = True
        '
        'DCHeader
        '
        Me.DCHeader.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DCHeader.DataPropertyName = "DC_Header"
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DCHeader.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.DCHeader, "DCHeader")
        Me.DCHeader.Name = "DCHeader"
        Me.DCHeader.ReadOnly = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        Me.Label3.Tag = "UNI EN 14121-1 (Tab A.1)"
        '
        'Panel2
        '
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.BackColor = System.Drawing.Color.Snow
        Me.Panel2.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel2.Controls.Add(Me.ckbQuasiMacchina)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.tbxSubTitle)
        Me.Panel2.Controls.Add(Me.tbxTitle)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Name = "Panel2"
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.Label6, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvMachineIdentification, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvConstructorIdentification, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvDocumentHeaders, 0, 5)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'dgvMachineIdentification
        '
        Me.dgvMachineIdentification.AllowUserToResizeColumns = False
        Me.dgvMachineIdentification.AllowUserToResizeRows = False
        Me.dgvMachineIdentification.AutoGenerateColumns = False
        Me.dgvMachineIdentification.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.dgvMachineIdentification.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvMachineIdentification.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvMachineIdentification.ColumnHeadersVisible = False
        Me.dgvMachineIdentification.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.MIType, Me.MIContent})
        Me.dgvMachineIdentification.DataSource = Me.MachineIdentificationBindingSource
        resources.ApplyResources(Me.dgvMachineIdentification, "dgvMachineIdentification")
        Me.dgvMachineIdentification.Name = "dgvMachineIdentification"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvMachineIdentification.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvMachineIdentification.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvMachineIdentification.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightCyan
        Me.dgvMachineIdentification.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        '
        'MIType
        '
        Me.MIType.DataPropertyName = "MI_Type"
        resources.ApplyResources(Me.MIType, "MIType")
        Me.MIType.Name = "MIType"
        '
        'MIContent
        '
        Me.MIContent.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.MIContent.DataPropertyName = "MI_Content"
        resources.ApplyResources(Me.MIContent, "MIContent")
        Me.MIContent.Name = "MIContent"
        '
        'dgvConstructorIdentification
        '
        Me.dgvConstructorIdentification.AllowUserToResizeColumns = False
        Me.dgvConstructorIdentification.AllowUserToResizeRows = False
        Me.dgvConstructorIdentification.AutoGenerateColumns = False
        Me.dgvConstructorIdentification.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.dgvConstructorIdentification.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvConstructorIdentification.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvConstructorIdentification.ColumnHeadersVisible = False
        Me.dgvConstructorIdentification.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CIType, Me.CIContent})
        Me.dgvConstructorIdentification.DataSource = Me.ConstructorIdentificationBindingSource
        resources.ApplyResources(Me.dgvConstructorIdentification, "dgvConstructorIdentification")
        Me.dgvConstructorIdentification.Name = "dgvConstructorIdentification"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.LightCyan
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvConstructorIdentification.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.dgvConstructorIdentification.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvConstructorIdentification.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightCyan
        Me.dgvConstructorIdentification.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        '
        'CIType
        '
        Me.CIType.DataPropertyName = "CI_Type"
        resources.ApplyResources(Me.CIType, "CIType")
        Me.CIType.Name = "CIType"
        '
        'CIContent
        '
        Me.CIContent.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.CIContent.DataPropertyName = "CI_Content"
        resources.ApplyResources(Me.CIContent, "CIContent")
        Me.CIContent.Name = "CIContent"
        '
        'dgvDocumentHeaders
        '
        Me.dgvDocumentHeaders.AllowUserToResizeColumns = False
        Me.dgvDocumentHeaders.AllowUserToResizeRows = False
        Me.dgvDocumentHeaders.AutoGenerateColumns = False
        Me.dgvDocumentHeaders.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.dgvDocumentHeaders.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvDocumentHeaders.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDocumentHeaders.ColumnHeadersVisible = False
        Me.dgvDocumentHeaders.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DHType, Me.DHContent})
        Me.dgvDocumentHeaders.DataSource = Me.DocumentHeadersBindingSource
        resources.ApplyResources(Me.dgvDocumentHeaders, "dgvDocumentHeaders")
        Me.dgvDocumentHeaders.Name = "dgvDocumentHeaders"
        Me.dgvDocumentHeaders.RowTemplate.DefaultCellStyle.ForeColor = System.Drawing.Color.Black
        Me.dgvDocumentHeaders.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.LightCyan
        Me.dgvDocumentHeaders.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        '
        'DHType
        '
        Me.DHType.DataPropertyName = "DH_Type"
        resources.ApplyResources(Me.DHType, "DHType")
        Me.DHType.Name = "DHType"
        '
        'DHContent
        '
        Me.DHContent.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DHContent.DataPropertyName = "DH_Content"
        resources.ApplyResources(Me.DHContent, "DHContent")
        Me.DHContent.Name = "DHContent"
        '
        'ckbQuasiMacchina
        '
        resources.ApplyResources(Me.ckbQuasiMacchina, "ckbQuasiMacchina")
        Me.ckbQuasiMacchina.Name = "ckbQuasiMacchina"
        Me.ckbQuasiMacchina.UseVisualStyleBackColor = True
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'tbxSubTitle
        '
        resources.ApplyResources(Me.tbxSubTitle, "tbxSubTitle")
        Me.tbxSubTitle.Name = "tbxSubTitle"
        '
        'tbxTitle
        '
        resources.ApplyResources(Me.tbxTitle, "tbxTitle")
        Me.tbxTitle.Name = "tbxTitle"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        Me.Label2.Tag = "UNI EN 14121-1 (Tabella A.1)"
        '
        'DocumentInfo
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.BackColor = System.Drawing.Color.DarkRed
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Name = "DocumentInfo"
        resources.ApplyResources(Me, "$this")
        CType(Me.DocumentChaptersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConstructorIdentificationBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MachineIdentificationBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentHeadersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.dgvDocumentChapters, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        CType(Me.dgvMachineIdentification, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvConstructorIdentification, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvDocumentHeaders, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents DocumentChaptersBindingSource As BindingSource
    Friend WithEvents ConstructorIdentificationBindingSource As BindingSource
    Friend WithEvents MachineIdentificationBindingSource As BindingSource
    Friend WithEvents DocumentHeadersBindingSource As BindingSource
    Friend WithEvents Panel3 As Panel
    Friend WithEvents btnDcDown As Button
    Friend WithEvents btnDcUp As Button
    Friend WithEvents btnDcRemove As Button
    Friend WithEvents btnDcEdit As Button
    Friend WithEvents btnDcNew As Button
    Friend WithEvents dgvDocumentChapters As DataGridView
    Friend WithEvents Label3 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents dgvConstructorIdentification As DataGridView
    Friend WithEvents dgvMachineIdentification As DataGridView
    Friend WithEvents dgvDocumentHeaders As DataGridView
    Friend WithEvents Label8 As Label
    Friend WithEvents tbxSubTitle As TextBox
    Friend WithEvents tbxTitle As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents ckbQuasiMacchina As CheckBox
    Friend WithEvents DocumentModel As ZalviTo.Lib.DocumentModel
    Friend WithEvents MIType As DataGridViewTextBoxColumn
    Friend WithEvents MIContent As DataGridViewTextBoxColumn
    Friend WithEvents DHType As DataGridViewTextBoxColumn
    Friend WithEvents DHContent As DataGridViewTextBoxColumn
    Friend WithEvents CIType As DataGridViewTextBoxColumn
    Friend WithEvents CIContent As DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents DCId As DataGridViewTextBoxColumn
    Friend WithEvents DCNumber As DataGridViewTextBoxColumn
    Friend WithEvents DCHeader As DataGridViewTextBoxColumn
End Class
