<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PPE_Editor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PPE_Editor))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.labComand = New System.Windows.Forms.Label()
        Me.labEpDescription = New System.Windows.Forms.Label()
        Me.cklbPPEList = New System.Windows.Forms.CheckedListBox()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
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
        'labComand
        '
        resources.ApplyResources(Me.labComand, "labComand")
        Me.labComand.Name = "labComand"
        '
        'labEpDescription
        '
        resources.ApplyResources(Me.labEpDescription, "labEpDescription")
        Me.labEpDescription.Name = "labEpDescription"
        '
        'cklbPPEList
        '
        resources.ApplyResources(Me.cklbPPEList, "cklbPPEList")
        Me.cklbPPEList.CheckOnClick = True
        Me.cklbPPEList.FormattingEnabled = True
        Me.cklbPPEList.Name = "cklbPPEList"
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'PPE_Editor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.cklbPPEList)
        Me.Controls.Add(Me.labEpDescription)
        Me.Controls.Add(Me.labComand)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PPE_Editor"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents labComand As System.Windows.Forms.Label
    Friend WithEvents labEpDescription As System.Windows.Forms.Label
    Friend WithEvents cklbPPEList As System.Windows.Forms.CheckedListBox
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager

End Class
