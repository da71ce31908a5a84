<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HS_Selector
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HS_Selector))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.dgvHarmonizedStandards = New System.Windows.Forms.DataGridView()
        Me.HSEso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HSId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HSTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HSFirstPubblicationDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HS_Selected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.HS_Paragraph = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HSEndValidityDateTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HSEndValidity = New System.Windows.Forms.DataGridViewImageColumn()
        Me.HSReplacedNorm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HarmonizedStandards_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocumentModel = New ZalviTo.Lib.DocumentModel()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.groupCercaNorme = New System.Windows.Forms.GroupBox()
        Me.ckbHsFavorites = New System.Windows.Forms.CheckBox()
        Me.tbxSearch = New System.Windows.Forms.TextBox()
        Me.labNumeroNorme = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgvHarmonizedStandards, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HarmonizedStandards_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupCercaNorme.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'Cancel_Button
        '
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'dgvHarmonizedStandards
        '
        Me.dgvHarmonizedStandards.AllowUserToAddRows = False
        Me.dgvHarmonizedStandards.AllowUserToDeleteRows = False
        Me.dgvHarmonizedStandards.AllowUserToOrderColumns = True
        Me.dgvHarmonizedStandards.AllowUserToResizeColumns = False
        Me.dgvHarmonizedStandards.AllowUserToResizeRows = False
        resources.ApplyResources(Me.dgvHarmonizedStandards, "dgvHarmonizedStandards")
        Me.dgvHarmonizedStandards.AutoGenerateColumns = False
        Me.dgvHarmonizedStandards.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvHarmonizedStandards.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvHarmonizedStandards.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHarmonizedStandards.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.dgvHarmonizedStandards.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvHarmonizedStandards.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HSEso, Me.HSId, Me.HSTitle, Me.HSFirstPubblicationDate, Me.HS_Selected, Me.HS_Paragraph, Me.HSEndValidityDateTime, Me.HSEndValidity, Me.HSReplacedNorm})
        Me.dgvHarmonizedStandards.DataSource = Me.HarmonizedStandards_BindingSource
        Me.dgvHarmonizedStandards.Name = "dgvHarmonizedStandards"
        Me.dgvHarmonizedStandards.RowHeadersVisible = False
        Me.dgvHarmonizedStandards.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'HSEso
        '
        Me.HSEso.DataPropertyName = "HSEso"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.HSEso.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.HSEso, "HSEso")
        Me.HSEso.Name = "HSEso"
        Me.HSEso.ReadOnly = True
        '
        'HSId
        '
        Me.HSId.DataPropertyName = "HSId"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HSId.DefaultCellStyle = DataGridViewCellStyle6
        resources.ApplyResources(Me.HSId, "HSId")
        Me.HSId.Name = "HSId"
        Me.HSId.ReadOnly = True
        '
        'HSTitle
        '
        Me.HSTitle.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.HSTitle.DataPropertyName = "HSTitle"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HSTitle.DefaultCellStyle = DataGridViewCellStyle7
        resources.ApplyResources(Me.HSTitle, "HSTitle")
        Me.HSTitle.Name = "HSTitle"
        Me.HSTitle.ReadOnly = True
        '
        'HSFirstPubblicationDate
        '
        Me.HSFirstPubblicationDate.DataPropertyName = "HSFirstPubblicationDate"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle8.Format = "d"
        DataGridViewCellStyle8.NullValue = Nothing
        Me.HSFirstPubblicationDate.DefaultCellStyle = DataGridViewCellStyle8
        resources.ApplyResources(Me.HSFirstPubblicationDate, "HSFirstPubblicationDate")
        Me.HSFirstPubblicationDate.Name = "HSFirstPubblicationDate"
        Me.HSFirstPubblicationDate.ReadOnly = True
        '
        'HS_Selected
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle9.NullValue = False
        Me.HS_Selected.DefaultCellStyle = DataGridViewCellStyle9
        resources.ApplyResources(Me.HS_Selected, "HS_Selected")
        Me.HS_Selected.Name = "HS_Selected"
        '
        'HS_Paragraph
        '
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        Me.HS_Paragraph.DefaultCellStyle = DataGridViewCellStyle10
        resources.ApplyResources(Me.HS_Paragraph, "HS_Paragraph")
        Me.HS_Paragraph.Name = "HS_Paragraph"
        '
        'HSEndValidityDateTime
        '
        Me.HSEndValidityDateTime.DataPropertyName = "HSEndValidityDateTime"
        resources.ApplyResources(Me.HSEndValidityDateTime, "HSEndValidityDateTime")
        Me.HSEndValidityDateTime.Name = "HSEndValidityDateTime"
        '
        'HSEndValidity
        '
        resources.ApplyResources(Me.HSEndValidity, "HSEndValidity")
        Me.HSEndValidity.Image = My.Resources.Resources.OK_Verde
        Me.HSEndValidity.Name = "HSEndValidity"
        '
        'HSReplacedNorm
        '
        Me.HSReplacedNorm.DataPropertyName = "HSReplacedNorm"
        resources.ApplyResources(Me.HSReplacedNorm, "HSReplacedNorm")
        Me.HSReplacedNorm.Name = "HSReplacedNorm"
        '
        'HarmonizedStandards_BindingSource
        '
        Me.HarmonizedStandards_BindingSource.DataMember = "HarmonizedStandards"
        Me.HarmonizedStandards_BindingSource.DataSource = Me.DocumentModel
        '
        'DocumentModel
        '
        Me.DocumentModel.DataSetName = "DocumentModel"
        Me.DocumentModel.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DocumentModel.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'groupCercaNorme
        '
        resources.ApplyResources(Me.groupCercaNorme, "groupCercaNorme")
        Me.groupCercaNorme.Controls.Add(Me.ckbHsFavorites)
        Me.groupCercaNorme.Controls.Add(Me.tbxSearch)
        Me.groupCercaNorme.Name = "groupCercaNorme"
        Me.groupCercaNorme.TabStop = False
        '
        'ckbHsFavorites
        '
        resources.ApplyResources(Me.ckbHsFavorites, "ckbHsFavorites")
        Me.ckbHsFavorites.Checked = My.MySettings.Default.HS_Selector_Favorites
        Me.ckbHsFavorites.DataBindings.Add(New System.Windows.Forms.Binding("Checked", My.MySettings.Default, "HS_Selector_Favorites", True, System.Windows.Forms.DataSourceUpdateMode.OnPropertyChanged))
        Me.ckbHsFavorites.Name = "ckbHsFavorites"
        Me.ckbHsFavorites.UseVisualStyleBackColor = True
        '
        'tbxSearch
        '
        resources.ApplyResources(Me.tbxSearch, "tbxSearch")
        Me.tbxSearch.BackColor = System.Drawing.Color.Azure
        Me.tbxSearch.Name = "tbxSearch"
        '
        'labNumeroNorme
        '
        resources.ApplyResources(Me.labNumeroNorme, "labNumeroNorme")
        Me.labNumeroNorme.Name = "labNumeroNorme"
        '
        'HS_Selector
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.labNumeroNorme)
        Me.Controls.Add(Me.groupCercaNorme)
        Me.Controls.Add(Me.dgvHarmonizedStandards)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HS_Selector"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.dgvHarmonizedStandards, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HarmonizedStandards_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupCercaNorme.ResumeLayout(False)
        Me.groupCercaNorme.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents dgvHarmonizedStandards As DataGridView
    Friend WithEvents HarmonizedStandards_BindingSource As BindingSource
    Friend WithEvents DocumentModel As ZalviTo.Lib.DocumentModel
    Friend WithEvents groupCercaNorme As GroupBox
    Friend WithEvents tbxSearch As TextBox
    Friend WithEvents labNumeroNorme As Label
    Friend WithEvents HSEso As DataGridViewTextBoxColumn
    Friend WithEvents HSId As DataGridViewTextBoxColumn
    Friend WithEvents HSTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HSFirstPubblicationDate As DataGridViewTextBoxColumn
    Friend WithEvents HS_Selected As DataGridViewCheckBoxColumn
    Friend WithEvents HS_Paragraph As DataGridViewTextBoxColumn
    Friend WithEvents HSEndValidityDateTime As DataGridViewTextBoxColumn
    Friend WithEvents HSEndValidity As DataGridViewImageColumn
    Friend WithEvents HSReplacedNorm As DataGridViewTextBoxColumn
    Friend WithEvents ckbHsFavorites As CheckBox
End Class
