<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CPM_Editor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CPM_Editor))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.tbxCpmDescription = New ZalviTo.NHunspellTextBox()
        Me.cmbCSClassification = New System.Windows.Forms.ComboBox()
        Me.CircuitalSolutionClassificationsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocumentModel = New ZalviTo.Lib.DocumentModel()
        Me.cmbCSType = New System.Windows.Forms.ComboBox()
        Me.CircuitalSolutionClassificationsCircuitalSolutionTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnImgNew = New System.Windows.Forms.Button()
        Me.btnImgRemove = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbTipoDiControllo = New System.Windows.Forms.ComboBox()
        Me.CPM_CheckMethodBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.labDzDescription = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ckbSoluzioneImpiantistica = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.tabCtrlResDirettive = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.TabCtrlRsNorms = New System.Windows.Forms.TabControl()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.btnSelectHarmonizedStandards = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.dgvElencoNorme = New System.Windows.Forms.DataGridView()
        Me.CPMIdRef = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HSIdRef = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HSTitle = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.HSParagraph = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.CPM_HS_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.tbxNorms = New System.Windows.Forms.TextBox()
        Me.ImageListStato = New System.Windows.Forms.ImageList(Me.components)
        Me.labComand = New System.Windows.Forms.Label()
        Me.ckbBozza = New System.Windows.Forms.CheckBox()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.CircuitalSolutionClassificationsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CircuitalSolutionClassificationsCircuitalSolutionTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.CPM_CheckMethodBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.dgvElencoNorme, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CPM_HS_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'TabControl1
        '
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.tbxCpmDescription)
        Me.TabPage1.Controls.Add(Me.cmbCSClassification)
        Me.TabPage1.Controls.Add(Me.cmbCSType)
        Me.TabPage1.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.cmbTipoDiControllo)
        Me.TabPage1.Controls.Add(Me.labDzDescription)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.PictureBox1)
        Me.TabPage1.Controls.Add(Me.ckbSoluzioneImpiantistica)
        Me.TabPage1.Controls.Add(Me.Label1)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'tbxCpmDescription
        '
        resources.ApplyResources(Me.tbxCpmDescription, "tbxCpmDescription")
        Me.tbxCpmDescription.BackColor = System.Drawing.Color.Yellow
        Me.tbxCpmDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxCpmDescription.ContextMenuBackColor_Sinonimi = System.Drawing.SystemColors.Control
        Me.tbxCpmDescription.ContextMenuBackColor_Suggerimenti = System.Drawing.SystemColors.Control
        Me.tbxCpmDescription.Name = "tbxCpmDescription"
        Me.tbxCpmDescription.ReadOnly = False
        Me.tbxCpmDescription.WorngWordForeColor = System.Drawing.Color.Red
        '
        'cmbCSClassification
        '
        resources.ApplyResources(Me.cmbCSClassification, "cmbCSClassification")
        Me.cmbCSClassification.DataSource = Me.CircuitalSolutionClassificationsBindingSource
        Me.cmbCSClassification.DisplayMember = "CSC_Description"
        Me.cmbCSClassification.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCSClassification.FormattingEnabled = True
        Me.cmbCSClassification.Name = "cmbCSClassification"
        Me.cmbCSClassification.ValueMember = "CSC_Id"
        '
        'CircuitalSolutionClassificationsBindingSource
        '
        Me.CircuitalSolutionClassificationsBindingSource.DataMember = "CircuitalSolutionClassifications"
        Me.CircuitalSolutionClassificationsBindingSource.DataSource = Me.DocumentModel
        '
        'DocumentModel
        '
        Me.DocumentModel.DataSetName = "DocumentModel"
        Me.DocumentModel.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DocumentModel.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cmbCSType
        '
        resources.ApplyResources(Me.cmbCSType, "cmbCSType")
        Me.cmbCSType.DataSource = Me.CircuitalSolutionClassificationsCircuitalSolutionTypesBindingSource
        Me.cmbCSType.DisplayMember = "CST_Description"
        Me.cmbCSType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCSType.FormattingEnabled = True
        Me.cmbCSType.Name = "cmbCSType"
        Me.cmbCSType.ValueMember = "CST_Id"
        '
        'CircuitalSolutionClassificationsCircuitalSolutionTypesBindingSource
        '
        Me.CircuitalSolutionClassificationsCircuitalSolutionTypesBindingSource.DataMember = "CircuitalSolutionClassifications_CircuitalSolutionTypes"
        Me.CircuitalSolutionClassificationsCircuitalSolutionTypesBindingSource.DataSource = Me.CircuitalSolutionClassificationsBindingSource
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.btnImgNew, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnImgRemove, 1, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'btnImgNew
        '
        resources.ApplyResources(Me.btnImgNew, "btnImgNew")
        Me.btnImgNew.Image = My.Resources.Resources.pericolo_nuovo
        Me.btnImgNew.Name = "btnImgNew"
        Me.btnImgNew.UseVisualStyleBackColor = True
        '
        'btnImgRemove
        '
        resources.ApplyResources(Me.btnImgRemove, "btnImgRemove")
        Me.btnImgRemove.Image = My.Resources.Resources.pericolo_elimina
        Me.btnImgRemove.Name = "btnImgRemove"
        Me.btnImgRemove.UseVisualStyleBackColor = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'cmbTipoDiControllo
        '
        resources.ApplyResources(Me.cmbTipoDiControllo, "cmbTipoDiControllo")
        Me.cmbTipoDiControllo.DataSource = Me.CPM_CheckMethodBindingSource
        Me.cmbTipoDiControllo.DisplayMember = "CPM_CK_Description"
        Me.cmbTipoDiControllo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTipoDiControllo.FormattingEnabled = True
        Me.cmbTipoDiControllo.Name = "cmbTipoDiControllo"
        Me.cmbTipoDiControllo.ValueMember = "CPM_CK_Description"
        '
        'CPM_CheckMethodBindingSource
        '
        Me.CPM_CheckMethodBindingSource.AllowNew = False
        Me.CPM_CheckMethodBindingSource.DataMember = "CPM_CheckMethod"
        Me.CPM_CheckMethodBindingSource.DataSource = Me.DocumentModel
        '
        'labDzDescription
        '
        resources.ApplyResources(Me.labDzDescription, "labDzDescription")
        Me.labDzDescription.Name = "labDzDescription"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'PictureBox1
        '
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'ckbSoluzioneImpiantistica
        '
        resources.ApplyResources(Me.ckbSoluzioneImpiantistica, "ckbSoluzioneImpiantistica")
        Me.ckbSoluzioneImpiantistica.Name = "ckbSoluzioneImpiantistica"
        Me.ckbSoluzioneImpiantistica.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label1.Name = "Label1"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.tabCtrlResDirettive)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'tabCtrlResDirettive
        '
        resources.ApplyResources(Me.tabCtrlResDirettive, "tabCtrlResDirettive")
        Me.tabCtrlResDirettive.Name = "tabCtrlResDirettive"
        Me.tabCtrlResDirettive.SelectedIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.TabCtrlRsNorms)
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabCtrlRsNorms
        '
        resources.ApplyResources(Me.TabCtrlRsNorms, "TabCtrlRsNorms")
        Me.TabCtrlRsNorms.Name = "TabCtrlRsNorms"
        Me.TabCtrlRsNorms.SelectedIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.btnSelectHarmonizedStandards)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.Label4)
        Me.TabPage3.Controls.Add(Me.dgvElencoNorme)
        Me.TabPage3.Controls.Add(Me.tbxNorms)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'btnSelectHarmonizedStandards
        '
        resources.ApplyResources(Me.btnSelectHarmonizedStandards, "btnSelectHarmonizedStandards")
        Me.btnSelectHarmonizedStandards.Image = My.Resources.Resources.pericolo_collega
        Me.btnSelectHarmonizedStandards.Name = "btnSelectHarmonizedStandards"
        Me.btnSelectHarmonizedStandards.UseVisualStyleBackColor = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'dgvElencoNorme
        '
        Me.dgvElencoNorme.AllowUserToAddRows = False
        Me.dgvElencoNorme.AllowUserToDeleteRows = False
        Me.dgvElencoNorme.AllowUserToResizeColumns = False
        Me.dgvElencoNorme.AllowUserToResizeRows = False
        resources.ApplyResources(Me.dgvElencoNorme, "dgvElencoNorme")
        Me.dgvElencoNorme.AutoGenerateColumns = False
        Me.dgvElencoNorme.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvElencoNorme.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvElencoNorme.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        Me.dgvElencoNorme.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvElencoNorme.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgvElencoNorme.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CPMIdRef, Me.HSIdRef, Me.HSTitle, Me.HSParagraph})
        Me.dgvElencoNorme.DataSource = Me.CPM_HS_BindingSource
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvElencoNorme.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvElencoNorme.Name = "dgvElencoNorme"
        Me.dgvElencoNorme.ReadOnly = True
        Me.dgvElencoNorme.RowHeadersVisible = False
        Me.dgvElencoNorme.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'CPMIdRef
        '
        Me.CPMIdRef.DataPropertyName = "CPM_IdRef"
        resources.ApplyResources(Me.CPMIdRef, "CPMIdRef")
        Me.CPMIdRef.Name = "CPMIdRef"
        Me.CPMIdRef.ReadOnly = True
        '
        'HSIdRef
        '
        Me.HSIdRef.DataPropertyName = "HS_IdRef"
        resources.ApplyResources(Me.HSIdRef, "HSIdRef")
        Me.HSIdRef.Name = "HSIdRef"
        Me.HSIdRef.ReadOnly = True
        '
        'HSTitle
        '
        Me.HSTitle.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.HSTitle.DataPropertyName = "HS_Title"
        resources.ApplyResources(Me.HSTitle, "HSTitle")
        Me.HSTitle.Name = "HSTitle"
        Me.HSTitle.ReadOnly = True
        '
        'HSParagraph
        '
        Me.HSParagraph.DataPropertyName = "HS_Paragraph"
        resources.ApplyResources(Me.HSParagraph, "HSParagraph")
        Me.HSParagraph.Name = "HSParagraph"
        Me.HSParagraph.ReadOnly = True
        '
        'CPM_HS_BindingSource
        '
        Me.CPM_HS_BindingSource.DataMember = "CPM_HS"
        Me.CPM_HS_BindingSource.DataSource = Me.DocumentModel
        '
        'tbxNorms
        '
        resources.ApplyResources(Me.tbxNorms, "tbxNorms")
        Me.tbxNorms.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxNorms.Name = "tbxNorms"
        '
        'ImageListStato
        '
        Me.ImageListStato.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        resources.ApplyResources(Me.ImageListStato, "ImageListStato")
        Me.ImageListStato.TransparentColor = System.Drawing.Color.Transparent
        '
        'labComand
        '
        resources.ApplyResources(Me.labComand, "labComand")
        Me.labComand.Name = "labComand"
        '
        'ckbBozza
        '
        resources.ApplyResources(Me.ckbBozza, "ckbBozza")
        Me.ckbBozza.Name = "ckbBozza"
        Me.ckbBozza.UseVisualStyleBackColor = True
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'CPM_Editor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.ckbBozza)
        Me.Controls.Add(Me.labComand)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CPM_Editor"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.CircuitalSolutionClassificationsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CircuitalSolutionClassificationsCircuitalSolutionTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        CType(Me.CPM_CheckMethodBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.dgvElencoNorme, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CPM_HS_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents ckbSoluzioneImpiantistica As System.Windows.Forms.CheckBox
    Friend WithEvents cmbCSType As System.Windows.Forms.ComboBox
    Friend WithEvents labDzDescription As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnImgRemove As System.Windows.Forms.Button
    Friend WithEvents btnImgNew As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbTipoDiControllo As System.Windows.Forms.ComboBox
    Friend WithEvents labComand As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DocumentModel As [Lib].DocumentModel
    Friend WithEvents cmbCSClassification As System.Windows.Forms.ComboBox
    Friend WithEvents CircuitalSolutionClassificationsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CircuitalSolutionClassificationsCircuitalSolutionTypesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ImageListStato As System.Windows.Forms.ImageList
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents ckbBozza As System.Windows.Forms.CheckBox
    Friend WithEvents tbxCpmDescription As NHunspellTextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents CPM_CheckMethodBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents btnSelectHarmonizedStandards As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dgvElencoNorme As System.Windows.Forms.DataGridView
    Friend WithEvents tbxNorms As System.Windows.Forms.TextBox
    Friend WithEvents CPM_HS_BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents CPMIdRef As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HSIdRef As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HSTitle As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents HSParagraph As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents tabCtrlResDirettive As TabControl
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabCtrlRsNorms As TabControl
End Class
