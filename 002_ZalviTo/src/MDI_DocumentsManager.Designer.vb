<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDI_DocumentsManager
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDI_DocumentsManager))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RecentFilesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaveAsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MergeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.PrintToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintPreviewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintSetupToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.UndoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RedoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.CutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PasteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelazioneAldeNorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeclarationOfConformityMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Annex1EHSRToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Annex1EHSRCompleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Annex1EHSRShortVersionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Allegato2ElencoDeiPericoliToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Allegato3ElencoDelleFigureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Allegato4ElencoDeiRischiResiduiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Annex5SPToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Annex6SafetyProceduresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Annex6PPEForEachPhaseOfLifeCycleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Annex6PPEForEachTaskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReportPagesOptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HarmonisedStandardsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusBarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpzioniDocumentoCorrenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EHSRManagementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NormsHealthAndSecurityRequiremenstToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckStandardsExpirationDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HarmonizedStandardsEditorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditHarmonisedStandaredToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvaElenchiPersonalizzatiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewWindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ArrangeIconsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsCmbLanguageSelection = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStrip = New System.Windows.Forms.ToolStrip()
        Me.NewToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.CorrettoreToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.SinonimiToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel0 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel_SIZE = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.MainHelpProvider = New System.Windows.Forms.HelpProvider()
        Me.AutoSaveTimer = New System.Windows.Forms.Timer(Me.components)
        Me.CultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.MenuStrip.SuspendLayout()
        Me.ToolStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.EditMenu, Me.ReportsToolStripMenuItem, Me.ViewMenu, Me.ToolsMenu, Me.WindowsMenu, Me.HelpMenu, Me.tsCmbLanguageSelection})
        resources.ApplyResources(Me.MenuStrip, "MenuStrip")
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MainHelpProvider.SetShowHelp(Me.MenuStrip, CType(resources.GetObject("MenuStrip.ShowHelp"), Boolean))
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.OpenToolStripMenuItem, Me.RecentFilesToolStripMenuItem, Me.ToolStripSeparator3, Me.SaveToolStripMenuItem, Me.SaveAsToolStripMenuItem, Me.ToolStripSeparator4, Me.MergeToolStripMenuItem, Me.ToolStripSeparator10, Me.PrintToolStripMenuItem, Me.PrintPreviewToolStripMenuItem, Me.PrintSetupToolStripMenuItem, Me.ToolStripSeparator5, Me.ExitToolStripMenuItem})
        resources.ApplyResources(Me.FileMenu, "FileMenu")
        Me.FileMenu.Name = "FileMenu"
        '
        'NewToolStripMenuItem
        '
        resources.ApplyResources(Me.NewToolStripMenuItem, "NewToolStripMenuItem")
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        '
        'OpenToolStripMenuItem
        '
        resources.ApplyResources(Me.OpenToolStripMenuItem, "OpenToolStripMenuItem")
        Me.OpenToolStripMenuItem.Name = "OpenToolStripMenuItem"
        '
        'RecentFilesToolStripMenuItem
        '
        Me.RecentFilesToolStripMenuItem.Name = "RecentFilesToolStripMenuItem"
        resources.ApplyResources(Me.RecentFilesToolStripMenuItem, "RecentFilesToolStripMenuItem")
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        resources.ApplyResources(Me.ToolStripSeparator3, "ToolStripSeparator3")
        '
        'SaveToolStripMenuItem
        '
        resources.ApplyResources(Me.SaveToolStripMenuItem, "SaveToolStripMenuItem")
        Me.SaveToolStripMenuItem.Name = "SaveToolStripMenuItem"
        '
        'SaveAsToolStripMenuItem
        '
        Me.SaveAsToolStripMenuItem.Name = "SaveAsToolStripMenuItem"
        resources.ApplyResources(Me.SaveAsToolStripMenuItem, "SaveAsToolStripMenuItem")
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        resources.ApplyResources(Me.ToolStripSeparator4, "ToolStripSeparator4")
        '
        'MergeToolStripMenuItem
        '
        Me.MergeToolStripMenuItem.Image = My.Resources.btn_mergeVm3_doc
        Me.MergeToolStripMenuItem.Name = "MergeToolStripMenuItem"
        resources.ApplyResources(Me.MergeToolStripMenuItem, "MergeToolStripMenuItem")
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        resources.ApplyResources(Me.ToolStripSeparator10, "ToolStripSeparator10")
        '
        'PrintToolStripMenuItem
        '
        resources.ApplyResources(Me.PrintToolStripMenuItem, "PrintToolStripMenuItem")
        Me.PrintToolStripMenuItem.Name = "PrintToolStripMenuItem"
        '
        'PrintPreviewToolStripMenuItem
        '
        resources.ApplyResources(Me.PrintPreviewToolStripMenuItem, "PrintPreviewToolStripMenuItem")
        Me.PrintPreviewToolStripMenuItem.Name = "PrintPreviewToolStripMenuItem"
        '
        'PrintSetupToolStripMenuItem
        '
        resources.ApplyResources(Me.PrintSetupToolStripMenuItem, "PrintSetupToolStripMenuItem")
        Me.PrintSetupToolStripMenuItem.Name = "PrintSetupToolStripMenuItem"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        resources.ApplyResources(Me.ToolStripSeparator5, "ToolStripSeparator5")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'EditMenu
        '
        Me.EditMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.UndoToolStripMenuItem, Me.RedoToolStripMenuItem, Me.ToolStripSeparator6, Me.CutToolStripMenuItem, Me.CopyToolStripMenuItem, Me.PasteToolStripMenuItem, Me.ToolStripSeparator7, Me.SelectAllToolStripMenuItem})
        Me.EditMenu.Name = "EditMenu"
        resources.ApplyResources(Me.EditMenu, "EditMenu")
        '
        'UndoToolStripMenuItem
        '
        resources.ApplyResources(Me.UndoToolStripMenuItem, "UndoToolStripMenuItem")
        Me.UndoToolStripMenuItem.Name = "UndoToolStripMenuItem"
        '
        'RedoToolStripMenuItem
        '
        resources.ApplyResources(Me.RedoToolStripMenuItem, "RedoToolStripMenuItem")
        Me.RedoToolStripMenuItem.Name = "RedoToolStripMenuItem"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        resources.ApplyResources(Me.ToolStripSeparator6, "ToolStripSeparator6")
        '
        'CutToolStripMenuItem
        '
        resources.ApplyResources(Me.CutToolStripMenuItem, "CutToolStripMenuItem")
        Me.CutToolStripMenuItem.Name = "CutToolStripMenuItem"
        '
        'CopyToolStripMenuItem
        '
        resources.ApplyResources(Me.CopyToolStripMenuItem, "CopyToolStripMenuItem")
        Me.CopyToolStripMenuItem.Name = "CopyToolStripMenuItem"
        '
        'PasteToolStripMenuItem
        '
        resources.ApplyResources(Me.PasteToolStripMenuItem, "PasteToolStripMenuItem")
        Me.PasteToolStripMenuItem.Name = "PasteToolStripMenuItem"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        resources.ApplyResources(Me.ToolStripSeparator7, "ToolStripSeparator7")
        '
        'SelectAllToolStripMenuItem
        '
        resources.ApplyResources(Me.SelectAllToolStripMenuItem, "SelectAllToolStripMenuItem")
        Me.SelectAllToolStripMenuItem.Name = "SelectAllToolStripMenuItem"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RelazioneAldeNorToolStripMenuItem, Me.DeclarationOfConformityMenuItem, Me.Annex1EHSRToolStripMenuItem, Me.Allegato2ElencoDeiPericoliToolStripMenuItem, Me.Allegato3ElencoDelleFigureToolStripMenuItem, Me.Allegato4ElencoDeiRischiResiduiToolStripMenuItem, Me.Annex5SPToolStripMenuItem, Me.Annex6SafetyProceduresToolStripMenuItem, Me.ToolStripSeparator1, Me.ReportPagesOptionsToolStripMenuItem, Me.HarmonisedStandardsToolStripMenuItem})
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        resources.ApplyResources(Me.ReportsToolStripMenuItem, "ReportsToolStripMenuItem")
        '
        'RelazioneAldeNorToolStripMenuItem
        '
        Me.RelazioneAldeNorToolStripMenuItem.Name = "RelazioneAldeNorToolStripMenuItem"
        resources.ApplyResources(Me.RelazioneAldeNorToolStripMenuItem, "RelazioneAldeNorToolStripMenuItem")
        '
        'DeclarationOfConformityMenuItem
        '
        Me.DeclarationOfConformityMenuItem.Name = "DeclarationOfConformityMenuItem"
        resources.ApplyResources(Me.DeclarationOfConformityMenuItem, "DeclarationOfConformityMenuItem")
        '
        'Annex1EHSRToolStripMenuItem
        '
        Me.Annex1EHSRToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Annex1EHSRCompleteToolStripMenuItem, Me.Annex1EHSRShortVersionToolStripMenuItem})
        Me.Annex1EHSRToolStripMenuItem.Name = "Annex1EHSRToolStripMenuItem"
        resources.ApplyResources(Me.Annex1EHSRToolStripMenuItem, "Annex1EHSRToolStripMenuItem")
        '
        'Annex1EHSRCompleteToolStripMenuItem
        '
        Me.Annex1EHSRCompleteToolStripMenuItem.Name = "Annex1EHSRCompleteToolStripMenuItem"
        resources.ApplyResources(Me.Annex1EHSRCompleteToolStripMenuItem, "Annex1EHSRCompleteToolStripMenuItem")
        '
        'Annex1EHSRShortVersionToolStripMenuItem
        '
        Me.Annex1EHSRShortVersionToolStripMenuItem.Name = "Annex1EHSRShortVersionToolStripMenuItem"
        resources.ApplyResources(Me.Annex1EHSRShortVersionToolStripMenuItem, "Annex1EHSRShortVersionToolStripMenuItem")
        '
        'Allegato2ElencoDeiPericoliToolStripMenuItem
        '
        Me.Allegato2ElencoDeiPericoliToolStripMenuItem.Name = "Allegato2ElencoDeiPericoliToolStripMenuItem"
        resources.ApplyResources(Me.Allegato2ElencoDeiPericoliToolStripMenuItem, "Allegato2ElencoDeiPericoliToolStripMenuItem")
        '
        'Allegato3ElencoDelleFigureToolStripMenuItem
        '
        Me.Allegato3ElencoDelleFigureToolStripMenuItem.Name = "Allegato3ElencoDelleFigureToolStripMenuItem"
        resources.ApplyResources(Me.Allegato3ElencoDelleFigureToolStripMenuItem, "Allegato3ElencoDelleFigureToolStripMenuItem")
        '
        'Allegato4ElencoDeiRischiResiduiToolStripMenuItem
        '
        Me.Allegato4ElencoDeiRischiResiduiToolStripMenuItem.Name = "Allegato4ElencoDeiRischiResiduiToolStripMenuItem"
        resources.ApplyResources(Me.Allegato4ElencoDeiRischiResiduiToolStripMenuItem, "Allegato4ElencoDeiRischiResiduiToolStripMenuItem")
        '
        'Annex5SPToolStripMenuItem
        '
        Me.Annex5SPToolStripMenuItem.Name = "Annex5SPToolStripMenuItem"
        resources.ApplyResources(Me.Annex5SPToolStripMenuItem, "Annex5SPToolStripMenuItem")
        '
        'Annex6SafetyProceduresToolStripMenuItem
        '
        Me.Annex6SafetyProceduresToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Annex6PPEForEachPhaseOfLifeCycleToolStripMenuItem, Me.Annex6PPEForEachTaskToolStripMenuItem})
        Me.Annex6SafetyProceduresToolStripMenuItem.Name = "Annex6SafetyProceduresToolStripMenuItem"
        resources.ApplyResources(Me.Annex6SafetyProceduresToolStripMenuItem, "Annex6SafetyProceduresToolStripMenuItem")
        '
        'Annex6PPEForEachPhaseOfLifeCycleToolStripMenuItem
        '
        Me.Annex6PPEForEachPhaseOfLifeCycleToolStripMenuItem.Name = "Annex6PPEForEachPhaseOfLifeCycleToolStripMenuItem"
        resources.ApplyResources(Me.Annex6PPEForEachPhaseOfLifeCycleToolStripMenuItem, "Annex6PPEForEachPhaseOfLifeCycleToolStripMenuItem")
        '
        'Annex6PPEForEachTaskToolStripMenuItem
        '
        Me.Annex6PPEForEachTaskToolStripMenuItem.Name = "Annex6PPEForEachTaskToolStripMenuItem"
        resources.ApplyResources(Me.Annex6PPEForEachTaskToolStripMenuItem, "Annex6PPEForEachTaskToolStripMenuItem")
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'ReportPagesOptionsToolStripMenuItem
        '
        Me.ReportPagesOptionsToolStripMenuItem.Name = "ReportPagesOptionsToolStripMenuItem"
        resources.ApplyResources(Me.ReportPagesOptionsToolStripMenuItem, "ReportPagesOptionsToolStripMenuItem")
        '
        'HarmonisedStandardsToolStripMenuItem
        '
        Me.HarmonisedStandardsToolStripMenuItem.Name = "HarmonisedStandardsToolStripMenuItem"
        resources.ApplyResources(Me.HarmonisedStandardsToolStripMenuItem, "HarmonisedStandardsToolStripMenuItem")
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolBarToolStripMenuItem, Me.StatusBarToolStripMenuItem})
        Me.ViewMenu.Name = "ViewMenu"
        resources.ApplyResources(Me.ViewMenu, "ViewMenu")
        '
        'ToolBarToolStripMenuItem
        '
        Me.ToolBarToolStripMenuItem.Checked = True
        Me.ToolBarToolStripMenuItem.CheckOnClick = True
        Me.ToolBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ToolBarToolStripMenuItem.Name = "ToolBarToolStripMenuItem"
        resources.ApplyResources(Me.ToolBarToolStripMenuItem, "ToolBarToolStripMenuItem")
        '
        'StatusBarToolStripMenuItem
        '
        Me.StatusBarToolStripMenuItem.Checked = True
        Me.StatusBarToolStripMenuItem.CheckOnClick = True
        Me.StatusBarToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.StatusBarToolStripMenuItem.Name = "StatusBarToolStripMenuItem"
        resources.ApplyResources(Me.StatusBarToolStripMenuItem, "StatusBarToolStripMenuItem")
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsToolStripMenuItem, Me.OpzioniDocumentoCorrenteToolStripMenuItem, Me.EHSRManagementToolStripMenuItem, Me.NormsHealthAndSecurityRequiremenstToolStripMenuItem, Me.CheckStandardsExpirationDateToolStripMenuItem, Me.HarmonizedStandardsEditorToolStripMenuItem, Me.EditHarmonisedStandaredToolStripMenuItem, Me.SalvaElenchiPersonalizzatiToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        resources.ApplyResources(Me.ToolsMenu, "ToolsMenu")
        '
        'OptionsToolStripMenuItem
        '
        resources.ApplyResources(Me.OptionsToolStripMenuItem, "OptionsToolStripMenuItem")
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        '
        'OpzioniDocumentoCorrenteToolStripMenuItem
        '
        resources.ApplyResources(Me.OpzioniDocumentoCorrenteToolStripMenuItem, "OpzioniDocumentoCorrenteToolStripMenuItem")
        Me.OpzioniDocumentoCorrenteToolStripMenuItem.Name = "OpzioniDocumentoCorrenteToolStripMenuItem"
        '
        'EHSRManagementToolStripMenuItem
        '
        Me.EHSRManagementToolStripMenuItem.Name = "EHSRManagementToolStripMenuItem"
        resources.ApplyResources(Me.EHSRManagementToolStripMenuItem, "EHSRManagementToolStripMenuItem")
        '
        'NormsHealthAndSecurityRequiremenstToolStripMenuItem
        '
        Me.NormsHealthAndSecurityRequiremenstToolStripMenuItem.Name = "NormsHealthAndSecurityRequiremenstToolStripMenuItem"
        resources.ApplyResources(Me.NormsHealthAndSecurityRequiremenstToolStripMenuItem, "NormsHealthAndSecurityRequiremenstToolStripMenuItem")
        '
        'CheckStandardsExpirationDateToolStripMenuItem
        '
        resources.ApplyResources(Me.CheckStandardsExpirationDateToolStripMenuItem, "CheckStandardsExpirationDateToolStripMenuItem")
        Me.CheckStandardsExpirationDateToolStripMenuItem.Name = "CheckStandardsExpirationDateToolStripMenuItem"
        '
        'HarmonizedStandardsEditorToolStripMenuItem
        '
        resources.ApplyResources(Me.HarmonizedStandardsEditorToolStripMenuItem, "HarmonizedStandardsEditorToolStripMenuItem")
        Me.HarmonizedStandardsEditorToolStripMenuItem.Name = "HarmonizedStandardsEditorToolStripMenuItem"
        '
        'EditHarmonisedStandaredToolStripMenuItem
        '
        Me.EditHarmonisedStandaredToolStripMenuItem.Name = "EditHarmonisedStandaredToolStripMenuItem"
        resources.ApplyResources(Me.EditHarmonisedStandaredToolStripMenuItem, "EditHarmonisedStandaredToolStripMenuItem")
        '
        'SalvaElenchiPersonalizzatiToolStripMenuItem
        '
        resources.ApplyResources(Me.SalvaElenchiPersonalizzatiToolStripMenuItem, "SalvaElenchiPersonalizzatiToolStripMenuItem")
        Me.SalvaElenchiPersonalizzatiToolStripMenuItem.Name = "SalvaElenchiPersonalizzatiToolStripMenuItem"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewWindowToolStripMenuItem, Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.CloseAllToolStripMenuItem, Me.ArrangeIconsToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        resources.ApplyResources(Me.WindowsMenu, "WindowsMenu")
        '
        'NewWindowToolStripMenuItem
        '
        Me.NewWindowToolStripMenuItem.Name = "NewWindowToolStripMenuItem"
        resources.ApplyResources(Me.NewWindowToolStripMenuItem, "NewWindowToolStripMenuItem")
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        resources.ApplyResources(Me.CascadeToolStripMenuItem, "CascadeToolStripMenuItem")
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        resources.ApplyResources(Me.TileVerticalToolStripMenuItem, "TileVerticalToolStripMenuItem")
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        resources.ApplyResources(Me.TileHorizontalToolStripMenuItem, "TileHorizontalToolStripMenuItem")
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        resources.ApplyResources(Me.CloseAllToolStripMenuItem, "CloseAllToolStripMenuItem")
        '
        'ArrangeIconsToolStripMenuItem
        '
        Me.ArrangeIconsToolStripMenuItem.Name = "ArrangeIconsToolStripMenuItem"
        resources.ApplyResources(Me.ArrangeIconsToolStripMenuItem, "ArrangeIconsToolStripMenuItem")
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.IndexToolStripMenuItem, Me.SearchToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        resources.ApplyResources(Me.HelpMenu, "HelpMenu")
        '
        'ContentsToolStripMenuItem
        '
        resources.ApplyResources(Me.ContentsToolStripMenuItem, "ContentsToolStripMenuItem")
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        '
        'IndexToolStripMenuItem
        '
        resources.ApplyResources(Me.IndexToolStripMenuItem, "IndexToolStripMenuItem")
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        '
        'SearchToolStripMenuItem
        '
        resources.ApplyResources(Me.SearchToolStripMenuItem, "SearchToolStripMenuItem")
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        resources.ApplyResources(Me.ToolStripSeparator8, "ToolStripSeparator8")
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        resources.ApplyResources(Me.AboutToolStripMenuItem, "AboutToolStripMenuItem")
        '
        'tsCmbLanguageSelection
        '
        Me.tsCmbLanguageSelection.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsCmbLanguageSelection.BackColor = System.Drawing.SystemColors.Info
        Me.tsCmbLanguageSelection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.tsCmbLanguageSelection.Name = "tsCmbLanguageSelection"
        resources.ApplyResources(Me.tsCmbLanguageSelection, "tsCmbLanguageSelection")
        '
        'ToolStrip
        '
        Me.ToolStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripButton, Me.OpenToolStripButton, Me.ToolStripSeparator9, Me.CorrettoreToolStripButton, Me.SinonimiToolStripButton})
        resources.ApplyResources(Me.ToolStrip, "ToolStrip")
        Me.ToolStrip.Name = "ToolStrip"
        Me.MainHelpProvider.SetShowHelp(Me.ToolStrip, CType(resources.GetObject("ToolStrip.ShowHelp"), Boolean))
        '
        'NewToolStripButton
        '
        Me.NewToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.NewToolStripButton.Image = My.Resources.btn_newVm3_doc
        resources.ApplyResources(Me.NewToolStripButton, "NewToolStripButton")
        Me.NewToolStripButton.Name = "NewToolStripButton"
        '
        'OpenToolStripButton
        '
        Me.OpenToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.OpenToolStripButton.Image = My.Resources.btn_open
        resources.ApplyResources(Me.OpenToolStripButton, "OpenToolStripButton")
        Me.OpenToolStripButton.Name = "OpenToolStripButton"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        resources.ApplyResources(Me.ToolStripSeparator9, "ToolStripSeparator9")
        '
        'CorrettoreToolStripButton
        '
        Me.CorrettoreToolStripButton.CheckOnClick = True
        Me.CorrettoreToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.CorrettoreToolStripButton.Image = My.Resources.btn_spellcheck
        resources.ApplyResources(Me.CorrettoreToolStripButton, "CorrettoreToolStripButton")
        Me.CorrettoreToolStripButton.Name = "CorrettoreToolStripButton"
        '
        'SinonimiToolStripButton
        '
        Me.SinonimiToolStripButton.CheckOnClick = True
        Me.SinonimiToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.SinonimiToolStripButton.Image = My.Resources.btn_thesaurus
        resources.ApplyResources(Me.SinonimiToolStripButton, "SinonimiToolStripButton")
        Me.SinonimiToolStripButton.Name = "SinonimiToolStripButton"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel0, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel_SIZE})
        resources.ApplyResources(Me.StatusStrip, "StatusStrip")
        Me.StatusStrip.Name = "StatusStrip"
        Me.MainHelpProvider.SetShowHelp(Me.StatusStrip, CType(resources.GetObject("StatusStrip.ShowHelp"), Boolean))
        '
        'ToolStripStatusLabel0
        '
        Me.ToolStripStatusLabel0.Name = "ToolStripStatusLabel0"
        resources.ApplyResources(Me.ToolStripStatusLabel0, "ToolStripStatusLabel0")
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        resources.ApplyResources(Me.ToolStripStatusLabel1, "ToolStripStatusLabel1")
        '
        'ToolStripStatusLabel_SIZE
        '
        Me.ToolStripStatusLabel_SIZE.Name = "ToolStripStatusLabel_SIZE"
        resources.ApplyResources(Me.ToolStripStatusLabel_SIZE, "ToolStripStatusLabel_SIZE")
        Me.ToolStripStatusLabel_SIZE.Tag = ""
        '
        'MainHelpProvider
        '
        resources.ApplyResources(Me.MainHelpProvider, "MainHelpProvider")
        '
        'AutoSaveTimer
        '
        Me.AutoSaveTimer.Interval = 1000
        '
        'CultureManager
        '
        Me.CultureManager.ManagedControl = Me
        '
        'MDI_DocumentsManager
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackgroundImage = My.Resources.logo_solrenix_solutions
        Me.Controls.Add(Me.ToolStrip)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.DoubleBuffered = True
        Me.HelpButton = True
        Me.MainHelpProvider.SetHelpNavigator(Me, CType(resources.GetObject("$this.HelpNavigator"), System.Windows.Forms.HelpNavigator))
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDI_DocumentsManager"
        Me.MainHelpProvider.SetShowHelp(Me, CType(resources.GetObject("$this.ShowHelp"), Boolean))
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ToolStrip.ResumeLayout(False)
        Me.ToolStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContentsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IndexToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SearchToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArrangeIconsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CloseAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewWindowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WindowsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CascadeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileVerticalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TileHorizontalToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel0 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents NewToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents OpenToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents PrintPreviewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PrintSetupToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveAsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FileMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip As System.Windows.Forms.MenuStrip
    Friend WithEvents EditMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UndoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RedoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PasteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SelectAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ViewMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusBarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolsMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MainHelpProvider As System.Windows.Forms.HelpProvider
    Friend WithEvents AutoSaveTimer As System.Windows.Forms.Timer
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents SalvaElenchiPersonalizzatiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CorrettoreToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SinonimiToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents OpzioniDocumentoCorrenteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelazioneAldeNorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Allegato2ElencoDeiPericoliToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Allegato3ElencoDelleFigureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Allegato4ElencoDeiRischiResiduiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsCmbLanguageSelection As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents CultureManager As Infralution.Localization.CultureManager
    Friend WithEvents Annex5SPToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Annex6SafetyProceduresToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EHSRManagementToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReportPagesOptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Annex1EHSRToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Annex1EHSRCompleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Annex1EHSRShortVersionToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Annex6PPEForEachPhaseOfLifeCycleToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Annex6PPEForEachTaskToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeclarationOfConformityMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MergeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CheckStandardsExpirationDateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel_SIZE As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents HarmonisedStandardsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents NormsHealthAndSecurityRequiremenstToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditHarmonisedStandaredToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RecentFilesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HarmonizedStandardsEditorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
