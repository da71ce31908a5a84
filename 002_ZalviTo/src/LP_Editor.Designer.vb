<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LP_Editor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LP_Editor))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.tbxMlcpTitle = New System.Windows.Forms.TextBox()
        Me.labComand = New System.Windows.Forms.Label()
        Me.labMlcpTitle = New System.Windows.Forms.Label()
        Me.labMlcpDescription = New System.Windows.Forms.Label()
        Me.tbxMlcpDescription = New ZalviTo.NHunspellTextBox()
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
        'tbxMlcpTitle
        '
        Me.tbxMlcpTitle.AccessibleDescription = Nothing
        Me.tbxMlcpTitle.AccessibleName = Nothing
        resources.ApplyResources(Me.tbxMlcpTitle, "tbxMlcpTitle")
        Me.tbxMlcpTitle.BackgroundImage = Nothing
        Me.tbxMlcpTitle.Font = Nothing
        Me.tbxMlcpTitle.Name = "tbxMlcpTitle"
        '
        'labComand
        '
        Me.labComand.AccessibleDescription = Nothing
        Me.labComand.AccessibleName = Nothing
        resources.ApplyResources(Me.labComand, "labComand")
        Me.labComand.Font = Nothing
        Me.labComand.Name = "labComand"
        '
        'labMlcpTitle
        '
        Me.labMlcpTitle.AccessibleDescription = Nothing
        Me.labMlcpTitle.AccessibleName = Nothing
        resources.ApplyResources(Me.labMlcpTitle, "labMlcpTitle")
        Me.labMlcpTitle.Font = Nothing
        Me.labMlcpTitle.Name = "labMlcpTitle"
        '
        'labMlcpDescription
        '
        Me.labMlcpDescription.AccessibleDescription = Nothing
        Me.labMlcpDescription.AccessibleName = Nothing
        resources.ApplyResources(Me.labMlcpDescription, "labMlcpDescription")
        Me.labMlcpDescription.Font = Nothing
        Me.labMlcpDescription.Name = "labMlcpDescription"
        '
        'tbxMlcpDescription
        '
        Me.tbxMlcpDescription.AccessibleDescription = Nothing
        Me.tbxMlcpDescription.AccessibleName = Nothing
        resources.ApplyResources(Me.tbxMlcpDescription, "tbxMlcpDescription")
        Me.tbxMlcpDescription.BackColor = System.Drawing.Color.Yellow
        Me.tbxMlcpDescription.BackgroundImage = Nothing
        Me.tbxMlcpDescription.ContextMenuBackColor_Sinonimi = System.Drawing.SystemColors.Control
        Me.tbxMlcpDescription.ContextMenuBackColor_Suggerimenti = System.Drawing.SystemColors.Control
        Me.tbxMlcpDescription.Font = Nothing
        Me.tbxMlcpDescription.Name = "tbxMlcpDescription"
        Me.tbxMlcpDescription.ReadOnly = False
        Me.tbxMlcpDescription.WorngWordForeColor = System.Drawing.Color.Red
        '
        'panelMain
        '
        Me.panelMain.AccessibleDescription = Nothing
        Me.panelMain.AccessibleName = Nothing
        resources.ApplyResources(Me.panelMain, "panelMain")
        Me.panelMain.BackgroundImage = Nothing
        Me.panelMain.Controls.Add(Me.tbxMlcpTitle)
        Me.panelMain.Controls.Add(Me.tbxMlcpDescription)
        Me.panelMain.Controls.Add(Me.labMlcpTitle)
        Me.panelMain.Controls.Add(Me.labMlcpDescription)
        Me.panelMain.Font = Nothing
        Me.panelMain.Name = "panelMain"
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'LP_Editor
        '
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
        Me.Name = "LP_Editor"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.panelMain.ResumeLayout(False)
        Me.panelMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents tbxMlcpTitle As System.Windows.Forms.TextBox
    Friend WithEvents labComand As System.Windows.Forms.Label
    Friend WithEvents labMlcpTitle As System.Windows.Forms.Label
    Friend WithEvents labMlcpDescription As System.Windows.Forms.Label
    Friend WithEvents tbxMlcpDescription As ZalviTo.NHunspellTextBox
    Friend WithEvents panelMain As System.Windows.Forms.Panel
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager

End Class
