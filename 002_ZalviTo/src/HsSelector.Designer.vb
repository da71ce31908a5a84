<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class HsSelector
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HsSelector))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.dgvHarmonizedStandards = New System.Windows.Forms.DataGridView()
        Me.HSEso = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HSId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HSTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HSFirstPubblicationDate = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HSEndValidityDateTime = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HSEndValidity = New System.Windows.Forms.DataGridViewImageColumn()
        Me.HSReplacedNorm = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HarmonizedStandards_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocumentModel = New ZalviTo.Lib.DocumentModel()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.groupCercaNorme = New System.Windows.Forms.GroupBox()
        Me.tbxSearch = New System.Windows.Forms.TextBox()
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
        resources.ApplyResources(Me.dgvHarmonizedStandards, "dgvHarmonizedStandards")
        Me.dgvHarmonizedStandards.AllowUserToAddRows = False
        Me.dgvHarmonizedStandards.AllowUserToDeleteRows = False
        Me.dgvHarmonizedStandards.AllowUserToResizeColumns = False
        Me.dgvHarmonizedStandards.AllowUserToResizeRows = False
        Me.dgvHarmonizedStandards.AutoGenerateColumns = False
        Me.dgvHarmonizedStandards.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvHarmonizedStandards.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvHarmonizedStandards.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvHarmonizedStandards.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvHarmonizedStandards.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvHarmonizedStandards.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HSEso, Me.HSId, Me.HSTitle, Me.HSFirstPubblicationDate, Me.HSEndValidityDateTime, Me.HSEndValidity, Me.HSReplacedNorm})
        Me.dgvHarmonizedStandards.DataSource = Me.HarmonizedStandards_BindingSource
        Me.dgvHarmonizedStandards.MultiSelect = False
        Me.dgvHarmonizedStandards.Name = "dgvHarmonizedStandards"
        Me.dgvHarmonizedStandards.ReadOnly = True
        Me.dgvHarmonizedStandards.RowHeadersVisible = False
        Me.dgvHarmonizedStandards.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'HSEso
        '
        Me.HSEso.DataPropertyName = "HSEso"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.HSEso.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.HSEso, "HSEso")
        Me.HSEso.Name = "HSEso"
        Me.HSEso.ReadOnly = True
        '
        'HSId
        '
        Me.HSId.DataPropertyName = "HSId"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HSId.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.HSId, "HSId")
        Me.HSId.Name = "HSId"
        Me.HSId.ReadOnly = True
        '
        'HSTitle
        '
        Me.HSTitle.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.HSTitle.DataPropertyName = "HSTitle"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HSTitle.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.HSTitle, "HSTitle")
        Me.HSTitle.Name = "HSTitle"
        Me.HSTitle.ReadOnly = True
        '
        'HSFirstPubblicationDate
        '
        Me.HSFirstPubblicationDate.DataPropertyName = "HSFirstPubblicationDate"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle5.Format = "d"
        DataGridViewCellStyle5.NullValue = Nothing
        Me.HSFirstPubblicationDate.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.HSFirstPubblicationDate, "HSFirstPubblicationDate")
        Me.HSFirstPubblicationDate.Name = "HSFirstPubblicationDate"
        Me.HSFirstPubblicationDate.ReadOnly = True
        '
        'HSEndValidityDateTime
        '
        Me.HSEndValidityDateTime.DataPropertyName = "HSEndValidityDateTime"
        resources.ApplyResources(Me.HSEndValidityDateTime, "HSEndValidityDateTime")
        Me.HSEndValidityDateTime.Name = "HSEndValidityDateTime"
        Me.HSEndValidityDateTime.ReadOnly = True
        '
        'HSEndValidity
        '
        resources.ApplyResources(Me.HSEndValidity, "HSEndValidity")
        Me.HSEndValidity.Image = My.Resources.Resources.OK_Verde
        Me.HSEndValidity.Name = "HSEndValidity"
        Me.HSEndValidity.ReadOnly = True
        '
        'HSReplacedNorm
        '
        Me.HSReplacedNorm.DataPropertyName = "HSReplacedNorm"
        resources.ApplyResources(Me.HSReplacedNorm, "HSReplacedNorm")
        Me.HSReplacedNorm.Name = "HSReplacedNorm"
        Me.HSReplacedNorm.ReadOnly = True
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
        'HsSelector
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.groupCercaNorme)
        Me.Controls.Add(Me.dgvHarmonizedStandards)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HsSelector"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.dgvHarmonizedStandards, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HarmonizedStandards_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupCercaNorme.ResumeLayout(False)
        Me.groupCercaNorme.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents dgvHarmonizedStandards As System.Windows.Forms.DataGridView
    Friend WithEvents HarmonizedStandards_BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DocumentModel As ZalviTo.Lib.DocumentModel
    Friend WithEvents groupCercaNorme As System.Windows.Forms.GroupBox
    Friend WithEvents tbxSearch As System.Windows.Forms.TextBox
    Friend WithEvents HSEso As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HSId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HSTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HSFirstPubblicationDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HSEndValidityDateTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HSEndValidity As System.Windows.Forms.DataGridViewImageColumn
    Friend WithEvents HSReplacedNorm As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
