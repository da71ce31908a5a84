<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormsSrListManager
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormsSrListManager))
        Me.tabHsNorms = New System.Windows.Forms.TabControl()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbHsNormRemove = New System.Windows.Forms.ToolStripButton()
        Me.tsbHsNormLoad = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbSrReports = New System.Windows.Forms.ToolStripDropDownButton()
        Me.CompleteReportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChecklistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtCurrentStatus = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabHsNorms
        '
        resources.ApplyResources(Me.tabHsNorms, "tabHsNorms")
        Me.tabHsNorms.Name = "tabHsNorms"
        Me.tabHsNorms.SelectedIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "vm3n"
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        Me.OpenFileDialog1.RestoreDirectory = True
        '
        'ToolStrip1
        '
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbHsNormRemove, Me.tsbHsNormLoad, Me.ToolStripSeparator1, Me.tsbSrReports, Me.txtCurrentStatus})
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'tsbHsNormRemove
        '
        Me.tsbHsNormRemove.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbHsNormRemove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbHsNormRemove.Image = My.Resources.Resources.pericolo_elimina
        resources.ApplyResources(Me.tsbHsNormRemove, "tsbHsNormRemove")
        Me.tsbHsNormRemove.Name = "tsbHsNormRemove"
        Me.tsbHsNormRemove.Padding = New System.Windows.Forms.Padding(5)
        '
        'tsbHsNormLoad
        '
        Me.tsbHsNormLoad.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbHsNormLoad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbHsNormLoad.Image = My.Resources.Resources.btn_open
        resources.ApplyResources(Me.tsbHsNormLoad, "tsbHsNormLoad")
        Me.tsbHsNormLoad.Name = "tsbHsNormLoad"
        Me.tsbHsNormLoad.Padding = New System.Windows.Forms.Padding(5)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        '
        'tsbSrReports
        '
        Me.tsbSrReports.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbSrReports.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSrReports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CompleteReportToolStripMenuItem, Me.ChecklistToolStripMenuItem})
        Me.tsbSrReports.Image = My.Resources.Resources.btn_rep_01_rs
        resources.ApplyResources(Me.tsbSrReports, "tsbSrReports")
        Me.tsbSrReports.Name = "tsbSrReports"
        Me.tsbSrReports.Padding = New System.Windows.Forms.Padding(5)
        '
        'CompleteReportToolStripMenuItem
        '
        Me.CompleteReportToolStripMenuItem.Image = My.Resources.Resources.btn_rep_01_rs
        Me.CompleteReportToolStripMenuItem.Name = "CompleteReportToolStripMenuItem"
        resources.ApplyResources(Me.CompleteReportToolStripMenuItem, "CompleteReportToolStripMenuItem")
        '
        'ChecklistToolStripMenuItem
        '
        Me.ChecklistToolStripMenuItem.Image = My.Resources.Resources.btn_rep_01_rs
        Me.ChecklistToolStripMenuItem.Name = "ChecklistToolStripMenuItem"
        resources.ApplyResources(Me.ChecklistToolStripMenuItem, "ChecklistToolStripMenuItem")
        '
        'txtCurrentStatus
        '
        Me.txtCurrentStatus.Name = "txtCurrentStatus"
        Me.txtCurrentStatus.Padding = New System.Windows.Forms.Padding(5)
        resources.ApplyResources(Me.txtCurrentStatus, "txtCurrentStatus")
        '
        'NormsSrListManager
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Teal
        Me.Controls.Add(Me.tabHsNorms)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "NormsSrListManager"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents tabHsNorms As TabControl
    Friend WithEvents OpenFileDialog1 As OpenFileDialog
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents tsbHsNormRemove As ToolStripButton
    Friend WithEvents tsbHsNormLoad As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents tsbSrReports As ToolStripDropDownButton
    Friend WithEvents txtCurrentStatus As ToolStripLabel
    Friend WithEvents CompleteReportToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ChecklistToolStripMenuItem As ToolStripMenuItem
End Class
