<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Declaration_HS_Selector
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
  'Non modificarla mediante l'editor del codice.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Declaration_HS_Selector))
    Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
    Me.OK_Button = New System.Windows.Forms.Button()
    Me.Cancel_Button = New System.Windows.Forms.Button()
    Me.dgvHarmonizedStandards = New System.Windows.Forms.DataGridView()
    Me.HarmonizedStandards_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
    Me.DocumentModel = New ZalviTo.Lib.DocumentModel()
    Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
    Me.groupCercaNorme = New System.Windows.Forms.GroupBox()
    Me.tbxSearch = New System.Windows.Forms.TextBox()
    Me.labNumeroNorme = New System.Windows.Forms.Label()
    Me.HSEso = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.HSId = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.HSTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.HSFirstPubblicationDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.HS_Selected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
    Me.HSEndValidityDateTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
    Me.HSEndValidity = New System.Windows.Forms.DataGridViewImageColumn()
    Me.HSReplacedNorm = New System.Windows.Forms.DataGridViewTextBoxColumn()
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
    DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
    DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
    DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
    DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.dgvHarmonizedStandards.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
    Me.dgvHarmonizedStandards.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
    Me.dgvHarmonizedStandards.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HSEso, Me.HSId, Me.HSTitle, Me.HSFirstPubblicationDate, Me.HS_Selected, Me.HSEndValidityDateTime, Me.HSEndValidity, Me.HSReplacedNorm})
    Me.dgvHarmonizedStandards.DataSource = Me.HarmonizedStandards_BindingSource
    Me.dgvHarmonizedStandards.Name = "dgvHarmonizedStandards"
    Me.dgvHarmonizedStandards.RowHeadersVisible = False
    Me.dgvHarmonizedStandards.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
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
    Me.groupCercaNorme.Controls.Add(Me.tbxSearch)
    Me.groupCercaNorme.Name = "groupCercaNorme"
    Me.groupCercaNorme.TabStop = False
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
    'HSEso
    '
    Me.HSEso.DataPropertyName = "HSEso"
    DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
    Me.HSEso.DefaultCellStyle = DataGridViewCellStyle3
    resources.ApplyResources(Me.HSEso, "HSEso")
    Me.HSEso.Name = "HSEso"
    Me.HSEso.ReadOnly = True
    '
    'HSId
    '
    Me.HSId.DataPropertyName = "HSId"
    DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.HSId.DefaultCellStyle = DataGridViewCellStyle4
    resources.ApplyResources(Me.HSId, "HSId")
    Me.HSId.Name = "HSId"
    Me.HSId.ReadOnly = True
    '
    'HSTitle
    '
    Me.HSTitle.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
    Me.HSTitle.DataPropertyName = "HSTitle"
    DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
    DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
    Me.HSTitle.DefaultCellStyle = DataGridViewCellStyle5
    resources.ApplyResources(Me.HSTitle, "HSTitle")
    Me.HSTitle.Name = "HSTitle"
    Me.HSTitle.ReadOnly = True
    '
    'HSFirstPubblicationDate
    '
    Me.HSFirstPubblicationDate.DataPropertyName = "HSFirstPubblicationDate"
    DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
    DataGridViewCellStyle6.Format = "d"
    DataGridViewCellStyle6.NullValue = Nothing
    Me.HSFirstPubblicationDate.DefaultCellStyle = DataGridViewCellStyle6
    resources.ApplyResources(Me.HSFirstPubblicationDate, "HSFirstPubblicationDate")
    Me.HSFirstPubblicationDate.Name = "HSFirstPubblicationDate"
    Me.HSFirstPubblicationDate.ReadOnly = True
    '
    'HS_Selected
    '
    DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
    DataGridViewCellStyle1.NullValue = False
    Me.HS_Selected.DefaultCellStyle = DataGridViewCellStyle1
    resources.ApplyResources(Me.HS_Selected, "HS_Selected")
    Me.HS_Selected.Name = "HS_Selected"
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
    Me.HSEndValidity.Image = My.Resources.OK_Verde
    Me.HSEndValidity.Name = "HSEndValidity"
    '
    'HSReplacedNorm
    '
    Me.HSReplacedNorm.DataPropertyName = "HSReplacedNorm"
    resources.ApplyResources(Me.HSReplacedNorm, "HSReplacedNorm")
    Me.HSReplacedNorm.Name = "HSReplacedNorm"
    '
    'Declaration_HS_Selector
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
    Me.Name = "Declaration_HS_Selector"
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
  Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents OK_Button As System.Windows.Forms.Button
  Friend WithEvents Cancel_Button As System.Windows.Forms.Button
  Friend WithEvents cultureManager As Infralution.Localization.CultureManager
  Friend WithEvents dgvHarmonizedStandards As System.Windows.Forms.DataGridView
  Friend WithEvents HarmonizedStandards_BindingSource As System.Windows.Forms.BindingSource
  Friend WithEvents DocumentModel As ZalviTo.Lib.DocumentModel
  Friend WithEvents groupCercaNorme As System.Windows.Forms.GroupBox
  Friend WithEvents tbxSearch As System.Windows.Forms.TextBox
  Friend WithEvents labNumeroNorme As System.Windows.Forms.Label
  Friend WithEvents HSEso As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents HSId As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents HSTitle As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents HSFirstPubblicationDate As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents HS_Selected As System.Windows.Forms.DataGridViewCheckBoxColumn
  Friend WithEvents HSEndValidityDateTime As System.Windows.Forms.DataGridViewTextBoxColumn
  Friend WithEvents HSEndValidity As System.Windows.Forms.DataGridViewImageColumn
  Friend WithEvents HSReplacedNorm As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
