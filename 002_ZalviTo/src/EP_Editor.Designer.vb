Option Explicit On

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class EP_Editor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EP_Editor))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.tbxEpTitle = New System.Windows.Forms.TextBox()
        Me.labComand = New System.Windows.Forms.Label()
        Me.labEpTitle = New System.Windows.Forms.Label()
        Me.labEpDescription = New System.Windows.Forms.Label()
        Me.tbxEpDescription = New ZalviTo.NHunspellTextBox()
        Me.panelMain = New System.Windows.Forms.Panel()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.panelMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.AccessibleDescription = Nothing
        Me.TableLayoutPanel1.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.BackgroundImage = Nothing
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Font = Nothing
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'OK_Button
        '
        Me.OK_Button.AccessibleDescription = Nothing
        Me.OK_Button.AccessibleName = Nothing
        resources.ApplyResources(Me.OK_Button, "OK_Button")
        Me.OK_Button.BackgroundImage = Nothing
        Me.OK_Button.Font = Nothing
        Me.OK_Button.Name = "OK_Button"
        '
        'Cancel_Button
        '
        Me.Cancel_Button.AccessibleDescription = Nothing
        Me.Cancel_Button.AccessibleName = Nothing
        resources.ApplyResources(Me.Cancel_Button, "Cancel_Button")
        Me.Cancel_Button.BackgroundImage = Nothing
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel_Button.Font = Nothing
        Me.Cancel_Button.Name = "Cancel_Button"
        '
        'tbxEpTitle
        '
        Me.tbxEpTitle.AccessibleDescription = Nothing
        Me.tbxEpTitle.AccessibleName = Nothing
        resources.ApplyResources(Me.tbxEpTitle, "tbxEpTitle")
        Me.tbxEpTitle.BackgroundImage = Nothing
        Me.tbxEpTitle.Font = Nothing
        Me.tbxEpTitle.Name = "tbxEpTitle"
        '
        'labComand
        '
        Me.labComand.AccessibleDescription = Nothing
        Me.labComand.AccessibleName = Nothing
        resources.ApplyResources(Me.labComand, "labComand")
        Me.labComand.Font = Nothing
        Me.labComand.Name = "labComand"
        '
        'labEpTitle
        '
        Me.labEpTitle.AccessibleDescription = Nothing
        Me.labEpTitle.AccessibleName = Nothing
        resources.ApplyResources(Me.labEpTitle, "labEpTitle")
        Me.labEpTitle.Font = Nothing
        Me.labEpTitle.Name = "labEpTitle"
        '
        'labEpDescription
        '
        Me.labEpDescription.AccessibleDescription = Nothing
        Me.labEpDescription.AccessibleName = Nothing
        resources.ApplyResources(Me.labEpDescription, "labEpDescription")
        Me.labEpDescription.Font = Nothing
        Me.labEpDescription.Name = "labEpDescription"
        '
        'tbxEpDescription
        '
        Me.tbxEpDescription.AccessibleDescription = Nothing
        Me.tbxEpDescription.AccessibleName = Nothing
        resources.ApplyResources(Me.tbxEpDescription, "tbxEpDescription")
        Me.tbxEpDescription.BackColor = System.Drawing.Color.Yellow
        Me.tbxEpDescription.BackgroundImage = Nothing
        Me.tbxEpDescription.ContextMenuBackColor_Sinonimi = System.Drawing.SystemColors.Control
        Me.tbxEpDescription.ContextMenuBackColor_Suggerimenti = System.Drawing.SystemColors.Control
        Me.tbxEpDescription.Font = Nothing
        Me.tbxEpDescription.Name = "tbxEpDescription"
        Me.tbxEpDescription.ReadOnly = False
        Me.tbxEpDescription.WorngWordForeColor = System.Drawing.Color.Red
        '
        'panelMain
        '
        Me.panelMain.AccessibleDescription = Nothing
        Me.panelMain.AccessibleName = Nothing
        resources.ApplyResources(Me.panelMain, "panelMain")
        Me.panelMain.BackgroundImage = Nothing
        Me.panelMain.Controls.Add(Me.tbxEpTitle)
        Me.panelMain.Controls.Add(Me.tbxEpDescription)
        Me.panelMain.Controls.Add(Me.labEpTitle)
        Me.panelMain.Controls.Add(Me.labEpDescription)
        Me.panelMain.Font = Nothing
        Me.panelMain.Name = "panelMain"
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'EP_Editor
        '
        Me.AcceptButton = Me.OK_Button
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.panelMain)
        Me.Controls.Add(Me.labComand)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "EP_Editor"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.panelMain.ResumeLayout(False)
        Me.panelMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents tbxEpTitle As TextBox
    Friend WithEvents labComand As Label
    Friend WithEvents labEpTitle As Label
    Friend WithEvents labEpDescription As Label
    Friend WithEvents tbxEpDescription As NHunspellTextBox
    Friend WithEvents panelMain As Panel
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
End Class
