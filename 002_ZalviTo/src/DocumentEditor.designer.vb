<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocumentEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocumentEditor))
        Me.DocumentTabControl = New System.Windows.Forms.TabControl()
        Me.TabPage0 = New System.Windows.Forms.TabPage()
        Me.currentDocInfo = New ZalviTo.DocumentInfo()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.currentDocLists = New ZalviTo.DocumentLists()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.currentRiskAssesment = New ZalviTo.RiskAssesment()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.currentEsrList = New ZalviTo.EsrList()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.currentNormsSrManager = New ZalviTo.NormsSrListManager()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SaveToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintPreviewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.PrintPreviewToolStripButtonAllegato1 = New System.Windows.Forms.ToolStripButton()
        Me.PrintPreviewToolStripButtonAllegato2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.SaveFileToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.MergeToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ReportA6_ToolStripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ReportA6_PPEForEachPhaseOfLifeCycleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportA6_PPEForEachTaskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportA5_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ReportA4_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ReportA3_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ReportA2_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ReportA1_StripDropDownButton = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ReportA1_CompleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportA1_ShortVersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportDkConf_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ReportAldenor_ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.DocumentTabControl.SuspendLayout()
        Me.TabPage0.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'DocumentTabControl
        '
        resources.ApplyResources(Me.DocumentTabControl, "DocumentTabControl")
        Me.DocumentTabControl.Controls.Add(Me.TabPage0)
        Me.DocumentTabControl.Controls.Add(Me.TabPage1)
        Me.DocumentTabControl.Controls.Add(Me.TabPage4)
        Me.DocumentTabControl.Controls.Add(Me.TabPage2)
        Me.DocumentTabControl.Controls.Add(Me.TabPage3)
        Me.DocumentTabControl.Multiline = True
        Me.DocumentTabControl.Name = "DocumentTabControl"
        Me.DocumentTabControl.SelectedIndex = 0
        '
        'TabPage0
        '
        resources.ApplyResources(Me.TabPage0, "TabPage0")
        Me.TabPage0.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage0.Controls.Add(Me.currentDocInfo)
        Me.TabPage0.Name = "TabPage0"
        Me.TabPage0.UseVisualStyleBackColor = True
        '
        'currentDocInfo
        '
        Me.currentDocInfo.BackColor = System.Drawing.Color.DarkRed
        resources.ApplyResources(Me.currentDocInfo, "currentDocInfo")
        Me.currentDocInfo.Name = "currentDocInfo"
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.currentDocLists)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'currentDocLists
        '
        Me.currentDocLists.BackColor = System.Drawing.Color.SeaGreen
        resources.ApplyResources(Me.currentDocLists, "currentDocLists")
        Me.currentDocLists.Name = "currentDocLists"
        '
        'TabPage4
        '
        Me.TabPage4.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage4.Controls.Add(Me.currentRiskAssesment)
        resources.ApplyResources(Me.TabPage4, "TabPage4")
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'currentRiskAssesment
        '
        Me.currentRiskAssesment.BackColor = System.Drawing.Color.DarkBlue
        resources.ApplyResources(Me.currentRiskAssesment, "currentRiskAssesment")
        Me.currentRiskAssesment.Name = "currentRiskAssesment"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.currentEsrList)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'currentEsrList
        '
        Me.currentEsrList.BackColor = System.Drawing.Color.Gray
        resources.ApplyResources(Me.currentEsrList, "currentEsrList")
        Me.currentEsrList.Name = "currentEsrList"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.currentNormsSrManager)
        resources.ApplyResources(Me.TabPage3, "TabPage3")
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'currentNormsSrManager
        '
        Me.currentNormsSrManager.BackColor = System.Drawing.Color.Teal
        resources.ApplyResources(Me.currentNormsSrManager, "currentNormsSrManager")
        Me.currentNormsSrManager.Name = "currentNormsSrManager"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        resources.ApplyResources(Me.ToolStripSeparator2, "ToolStripSeparator2")
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.NewToolStripButton, "NewToolStripButton")
        Me.NewToolStripButton.Name = "NewToolStripButton"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.OpenToolStripButton, "OpenToolStripButton")
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        '
        'SaveToolStripButton
        '
        Me.SaveToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.SaveToolStripButton, "SaveToolStripButton")
        Me.SaveToolStripButton.Name = "SaveToolStripButton"
        '
        'PrintToolStripButton
        '
        Me.PrintToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.PrintToolStripButton, "PrintToolStripButton")
        Me.PrintToolStripButton.Name = "PrintToolStripButton"
        '
        'PrintPreviewToolStripButton
        '
        Me.PrintPreviewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.PrintPreviewToolStripButton, "PrintPreviewToolStripButton")
        Me.PrintPreviewToolStripButton.Name = "PrintPreviewToolStripButton"
        '
        'PrintPreviewToolStripButtonAllegato1
        '
        Me.PrintPreviewToolStripButtonAllegato1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.PrintPreviewToolStripButtonAllegato1, "PrintPreviewToolStripButtonAllegato1")
        Me.PrintPreviewToolStripButtonAllegato1.Name = "PrintPreviewToolStripButtonAllegato1"
        '
        'PrintPreviewToolStripButtonAllegato2
        '
        Me.PrintPreviewToolStripButtonAllegato2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.PrintPreviewToolStripButtonAllegato2, "PrintPreviewToolStripButtonAllegato2")
        Me.PrintPreviewToolStripButtonAllegato2.Name = "PrintPreviewToolStripButtonAllegato2"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton1, "ToolStripButton1")
        Me.ToolStripButton1.Name = "ToolStripButton1"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.ToolStripButton2, "ToolStripButton2")
        Me.ToolStripButton2.Name = "ToolStripButton2"
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.HelpToolStripButton, "HelpToolStripButton")
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'ToolStrip
        '
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaveFileToolStripButton, Me.MergeToolStripButton, Me.ReportA6_ToolStripDropDownButton, Me.ReportA5_ToolStripButton, Me.ReportA4_ToolStripButton, Me.ReportA3_ToolStripButton, Me.ReportA2_ToolStripButton, Me.ReportA1_StripDropDownButton, Me.ReportDkConf_ToolStripButton, Me.ReportAldenor_ToolStripButton, Me.ToolStripLabel1})
        resources.ApplyResources(Me.ToolStrip, "ToolStrip")
        Me.ToolStrip.Name = "ToolStrip"
        '
        'SaveFileToolStripButton
        '
        Me.SaveFileToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SaveFileToolStripButton.Image = Global.ZalviTo.My.Resources.Resources.btn_save
        resources.ApplyResources(Me.SaveFileToolStripButton, "SaveFileToolStripButton")
        Me.SaveFileToolStripButton.Name = "SaveFileToolStripButton"
        '
        'MergeToolStripButton
        '
        Me.MergeToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.MergeToolStripButton.Image = Global.ZalviTo.My.Resources.Resources.btn_mergeVm3_doc
        resources.ApplyResources(Me.MergeToolStripButton, "MergeToolStripButton")
        Me.MergeToolStripButton.Name = "MergeToolStripButton"
        '
        'ReportA6_ToolStripDropDownButton
        '
        Me.ReportA6_ToolStripDropDownButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ReportA6_ToolStripDropDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ReportA6_ToolStripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReportA6_PPEForEachPhaseOfLifeCycleToolStripMenuItem, Me.ReportA6_PPEForEachTaskToolStripMenuItem})
        Me.ReportA6_ToolStripDropDownButton.Image = Global.ZalviTo.My.Resources.Resources.btn_rep_06_dpi
        resources.ApplyResources(Me.ReportA6_ToolStripDropDownButton, "ReportA6_ToolStripDropDownButton")
        Me.ReportA6_ToolStripDropDownButton.Name = "ReportA6_ToolStripDropDownButton"
        '
        'ReportA6_PPEForEachPhaseOfLifeCycleToolStripMenuItem
        '
        Me.ReportA6_PPEForEachPhaseOfLifeCycleToolStripMenuItem.Image = Global.ZalviTo.My.Resources.Resources.btn_rep_06_dpi
        Me.ReportA6_PPEForEachPhaseOfLifeCycleToolStripMenuItem.Name = "ReportA6_PPEForEachPhaseOfLifeCycleToolStripMenuItem"
        resources.ApplyResources(Me.ReportA6_PPEForEachPhaseOfLifeCycleToolStripMenuItem, "ReportA6_PPEForEachPhaseOfLifeCycleToolStripMenuItem")
        '
        'ReportA6_PPEForEachTaskToolStripMenuItem
        '
        Me.ReportA6_PPEForEachTaskToolStripMenuItem.Image = Global.ZalviTo.My.Resources.Resources.btn_rep_06_dpi
        Me.ReportA6_PPEForEachTaskToolStripMenuItem.Name = "ReportA6_PPEForEachTaskToolStripMenuItem"
        resources.ApplyResources(Me.ReportA6_PPEForEachTaskToolStripMenuItem, "ReportA6_PPEForEachTaskToolStripMenuItem")
        '
        'ReportA5_ToolStripButton
        '
        Me.ReportA5_ToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ReportA5_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ReportA5_ToolStripButton.Image = Global.ZalviTo.My.Resources.Resources.btn_rep_05_procedure
        resources.ApplyResources(Me.ReportA5_ToolStripButton, "ReportA5_ToolStripButton")
        Me.ReportA5_ToolStripButton.Name = "ReportA5_ToolStripButton"
        '
        'ReportA4_ToolStripButton
        '
        Me.ReportA4_ToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ReportA4_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ReportA4_ToolStripButton.Image = Global.ZalviTo.My.Resources.Resources.btn_rep_04_rischiresidui
        resources.ApplyResources(Me.ReportA4_ToolStripButton, "ReportA4_ToolStripButton")
        Me.ReportA4_ToolStripButton.Name = "ReportA4_ToolStripButton"
        '
        'ReportA3_ToolStripButton
        '
        Me.ReportA3_ToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ReportA3_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ReportA3_ToolStripButton.Image = Global.ZalviTo.My.Resources.Resources.btn_rep_03_immagini
        resources.ApplyResources(Me.ReportA3_ToolStripButton, "ReportA3_ToolStripButton")
        Me.ReportA3_ToolStripButton.Name = "ReportA3_ToolStripButton"
        '
        'ReportA2_ToolStripButton
        '
        Me.ReportA2_ToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ReportA2_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ReportA2_ToolStripButton.Image = Global.ZalviTo.My.Resources.Resources.btn_rep_02_pericoli
        resources.ApplyResources(Me.ReportA2_ToolStripButton, "ReportA2_ToolStripButton")
        Me.ReportA2_ToolStripButton.Name = "ReportA2_ToolStripButton"
        '
        'ReportA1_StripDropDownButton
        '
        Me.ReportA1_StripDropDownButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ReportA1_StripDropDownButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ReportA1_StripDropDownButton.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReportA1_CompleteToolStripMenuItem, Me.ReportA1_ShortVersionToolStripMenuItem})
        Me.ReportA1_StripDropDownButton.Image = Global.ZalviTo.My.Resources.Resources.btn_rep_01_res
        resources.ApplyResources(Me.ReportA1_StripDropDownButton, "ReportA1_StripDropDownButton")
        Me.ReportA1_StripDropDownButton.Name = "ReportA1_StripDropDownButton"
        '
        'ReportA1_CompleteToolStripMenuItem
        '
        Me.ReportA1_CompleteToolStripMenuItem.Image = Global.ZalviTo.My.Resources.Resources.btn_rep_01_res
        Me.ReportA1_CompleteToolStripMenuItem.Name = "ReportA1_CompleteToolStripMenuItem"
        resources.ApplyResources(Me.ReportA1_CompleteToolStripMenuItem, "ReportA1_CompleteToolStripMenuItem")
        '
        'ReportA1_ShortVersionToolStripMenuItem
        '
        Me.ReportA1_ShortVersionToolStripMenuItem.Image = Global.ZalviTo.My.Resources.Resources.btn_rep_01_res
        Me.ReportA1_ShortVersionToolStripMenuItem.Name = "ReportA1_ShortVersionToolStripMenuItem"
        resources.ApplyResources(Me.ReportA1_ShortVersionToolStripMenuItem, "ReportA1_ShortVersionToolStripMenuItem")
        '
        'ReportDkConf_ToolStripButton
        '
        Me.ReportDkConf_ToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ReportDkConf_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ReportDkConf_ToolStripButton.Image = Global.ZalviTo.My.Resources.Resources.btn_rep_00_ce
        resources.ApplyResources(Me.ReportDkConf_ToolStripButton, "ReportDkConf_ToolStripButton")
        Me.ReportDkConf_ToolStripButton.Name = "ReportDkConf_ToolStripButton"
        '
        'ReportAldenor_ToolStripButton
        '
        Me.ReportAldenor_ToolStripButton.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ReportAldenor_ToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ReportAldenor_ToolStripButton.Image = Global.ZalviTo.My.Resources.Resources.btn_rep_00_aldenor
        resources.ApplyResources(Me.ReportAldenor_ToolStripButton, "ReportAldenor_ToolStripButton")
        Me.ReportAldenor_ToolStripButton.Name = "ReportAldenor_ToolStripButton"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        resources.ApplyResources(Me.ToolStripLabel1, "ToolStripLabel1")
        '
        'DocumentEditor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.DocumentTabControl)
        Me.Controls.Add(Me.ToolStrip)
        Me.Name = "DocumentEditor"
        Me.ShowInTaskbar = False
        Me.DocumentTabControl.ResumeLayout(False)
        Me.TabPage0.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DocumentTabControl As TabControl
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents TabPage0 As TabPage
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TKMLCPRef As DataGridViewTextBoxColumn
    Friend WithEvents TKEPRef As DataGridViewTextBoxColumn
    Friend WithEvents currentDocInfo As DocumentInfo
    Friend WithEvents currentDocLists As DocumentLists
    Friend WithEvents currentRiskAssesment As RiskAssesment
    Friend WithEvents NewToolStripButton As ToolStripButton
    Friend WithEvents OpenToolStripButton As ToolStripButton
    Friend WithEvents SaveToolStripButton As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents PrintToolStripButton As ToolStripButton
    Friend WithEvents PrintPreviewToolStripButton As ToolStripButton
    Friend WithEvents PrintPreviewToolStripButtonAllegato1 As ToolStripButton
    Friend WithEvents PrintPreviewToolStripButtonAllegato2 As ToolStripButton
    Friend WithEvents ToolStripButton1 As ToolStripButton
    Friend WithEvents ToolStripButton2 As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents HelpToolStripButton As ToolStripButton
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents currentEsrList As EsrList
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents currentNormsSrManager As NormsSrListManager
    Friend WithEvents ToolStrip As ToolStrip
    Friend WithEvents SaveFileToolStripButton As ToolStripButton
    Friend WithEvents MergeToolStripButton As ToolStripButton
    Friend WithEvents ReportA6_ToolStripDropDownButton As ToolStripDropDownButton
    Friend WithEvents ReportA6_PPEForEachPhaseOfLifeCycleToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReportA6_PPEForEachTaskToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReportA5_ToolStripButton As ToolStripButton
    Friend WithEvents ReportA4_ToolStripButton As ToolStripButton
    Friend WithEvents ReportA3_ToolStripButton As ToolStripButton
    Friend WithEvents ReportA2_ToolStripButton As ToolStripButton
    Friend WithEvents ReportA1_StripDropDownButton As ToolStripDropDownButton
    Friend WithEvents ReportA1_CompleteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReportA1_ShortVersionToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReportDkConf_ToolStripButton As ToolStripButton
    Friend WithEvents ReportAldenor_ToolStripButton As ToolStripButton
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
End Class
