<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Declaration_HS_Editor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Declaration_HS_Editor))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.DocumentModel = New ZalviTo.Lib.DocumentModel()
        Me.btnSelectHarmonizedStandards = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.HS_Custom_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.btnSaveDefaults = New System.Windows.Forms.Button()
        Me.dgvElencoNorme = New System.Windows.Forms.DataGridView()
        Me.HSId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HSTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HSShowInCE = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.btnIncludeHarmonizedStandards = New System.Windows.Forms.Button()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HS_Custom_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgvElencoNorme, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'OK_Button
        '
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.Name = "OK_Button"
        '
        'DocumentModel
        '
        Me.DocumentModel.DataSetName = "DocumentModel"
        Me.DocumentModel.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DocumentModel.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'btnSelectHarmonizedStandards
        '
        resources.ApplyResources(Me.btnSelectHarmonizedStandards, "btnSelectHarmonizedStandards")
        Me.btnSelectHarmonizedStandards.Image = Global.ZalviTo.My.Resources.Resources.pericolo_collega
        Me.btnSelectHarmonizedStandards.Name = "btnSelectHarmonizedStandards"
        Me.btnSelectHarmonizedStandards.UseVisualStyleBackColor = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'HS_Custom_BindingSource
        '
        Me.HS_Custom_BindingSource.DataMember = "HS_Custom"
        Me.HS_Custom_BindingSource.DataSource = Me.DocumentModel
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'btnSaveDefaults
        '
        resources.ApplyResources(Me.btnSaveDefaults, "btnSaveDefaults")
        Me.btnSaveDefaults.Name = "btnSaveDefaults"
        '
        'dgvElencoNorme
        '
        resources.ApplyResources(Me.dgvElencoNorme, "dgvElencoNorme")
        Me.dgvElencoNorme.AllowUserToAddRows = False
        Me.dgvElencoNorme.AllowUserToDeleteRows = False
        Me.dgvElencoNorme.AllowUserToResizeColumns = False
        Me.dgvElencoNorme.AllowUserToResizeRows = False
        Me.dgvElencoNorme.AutoGenerateColumns = False
        Me.dgvElencoNorme.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvElencoNorme.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvElencoNorme.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.HSId, Me.HSTitle, Me.HSShowInCE})
        Me.dgvElencoNorme.DataSource = Me.HS_Custom_BindingSource
        Me.dgvElencoNorme.Name = "dgvElencoNorme"
        Me.dgvElencoNorme.RowHeadersVisible = False
        '
        'HSId
        '
        Me.HSId.DataPropertyName = "HSId"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HSId.DefaultCellStyle = DataGridViewCellStyle1
        resources.ApplyResources(Me.HSId, "HSId")
        Me.HSId.Name = "HSId"
        Me.HSId.ReadOnly = True
        '
        'HSTitle
        '
        Me.HSTitle.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.HSTitle.DataPropertyName = "HSTitle"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.HSTitle.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.HSTitle, "HSTitle")
        Me.HSTitle.Name = "HSTitle"
        Me.HSTitle.ReadOnly = True
        '
        'HSShowInCE
        '
        Me.HSShowInCE.DataPropertyName = "HSShowInCE"
        resources.ApplyResources(Me.HSShowInCE, "HSShowInCE")
        Me.HSShowInCE.Name = "HSShowInCE"
        '
        'btnIncludeHarmonizedStandards
        '
        resources.ApplyResources(Me.btnIncludeHarmonizedStandards, "btnIncludeHarmonizedStandards")
        Me.btnIncludeHarmonizedStandards.Name = "btnIncludeHarmonizedStandards"
        Me.btnIncludeHarmonizedStandards.UseVisualStyleBackColor = True
        '
        'Declaration_HS_Editor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnIncludeHarmonizedStandards)
        Me.Controls.Add(Me.dgvElencoNorme)
        Me.Controls.Add(Me.btnSaveDefaults)
        Me.Controls.Add(Me.OK_Button)
        Me.Controls.Add(Me.btnSelectHarmonizedStandards)
        Me.Controls.Add(Me.Label5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Declaration_HS_Editor"
        Me.ShowInTaskbar = False
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HS_Custom_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgvElencoNorme, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OK_Button As Button
    Friend WithEvents DocumentModel As ZalviTo.Lib.DocumentModel
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents btnSelectHarmonizedStandards As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents HS_Custom_BindingSource As BindingSource
    Friend WithEvents btnSaveDefaults As Button
    Friend WithEvents dgvElencoNorme As DataGridView
    Friend WithEvents HSId As DataGridViewTextBoxColumn
    Friend WithEvents HSTitle As DataGridViewTextBoxColumn
    Friend WithEvents HSShowInCE As DataGridViewCheckBoxColumn
    Friend WithEvents btnIncludeHarmonizedStandards As Button
End Class
