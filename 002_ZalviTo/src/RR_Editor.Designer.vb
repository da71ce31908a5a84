<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RR_Editor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RR_Editor))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.labComand = New System.Windows.Forms.Label()
        Me.labEpTitle = New System.Windows.Forms.Label()
        Me.labEpDescription = New System.Windows.Forms.Label()
        Me.CheckedListBoxHPC = New System.Windows.Forms.CheckedListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.tbxWarnings = New ZalviTo.NHunspellTextBox()
        Me.tbxOtherHPC = New ZalviTo.NHunspellTextBox()
        Me.tbxRrDescription = New ZalviTo.NHunspellTextBox()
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
        'labEpTitle
        '
        resources.ApplyResources(Me.labEpTitle, "labEpTitle")
        Me.labEpTitle.Name = "labEpTitle"
        '
        'labEpDescription
        '
        resources.ApplyResources(Me.labEpDescription, "labEpDescription")
        Me.labEpDescription.Name = "labEpDescription"
        '
        'CheckedListBoxHPC
        '
        resources.ApplyResources(Me.CheckedListBoxHPC, "CheckedListBoxHPC")
        Me.CheckedListBoxHPC.CheckOnClick = True
        Me.CheckedListBoxHPC.Name = "CheckedListBoxHPC"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'tbxWarnings
        '
        resources.ApplyResources(Me.tbxWarnings, "tbxWarnings")
        Me.tbxWarnings.BackColor = System.Drawing.Color.Yellow
        Me.tbxWarnings.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxWarnings.ContextMenuBackColor_Sinonimi = System.Drawing.SystemColors.Control
        Me.tbxWarnings.ContextMenuBackColor_Suggerimenti = System.Drawing.SystemColors.Control
        Me.tbxWarnings.Name = "tbxWarnings"
        Me.tbxWarnings.ReadOnly = False
        Me.tbxWarnings.WorngWordForeColor = System.Drawing.Color.Red
        '
        'tbxOtherHPC
        '
        resources.ApplyResources(Me.tbxOtherHPC, "tbxOtherHPC")
        Me.tbxOtherHPC.BackColor = System.Drawing.Color.Yellow
        Me.tbxOtherHPC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxOtherHPC.ContextMenuBackColor_Sinonimi = System.Drawing.SystemColors.Control
        Me.tbxOtherHPC.ContextMenuBackColor_Suggerimenti = System.Drawing.SystemColors.Control
        Me.tbxOtherHPC.Name = "tbxOtherHPC"
        Me.tbxOtherHPC.ReadOnly = False
        Me.tbxOtherHPC.WorngWordForeColor = System.Drawing.Color.Red
        '
        'tbxRrDescription
        '
        resources.ApplyResources(Me.tbxRrDescription, "tbxRrDescription")
        Me.tbxRrDescription.BackColor = System.Drawing.Color.Yellow
        Me.tbxRrDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxRrDescription.ContextMenuBackColor_Sinonimi = System.Drawing.SystemColors.Control
        Me.tbxRrDescription.ContextMenuBackColor_Suggerimenti = System.Drawing.SystemColors.Control
        Me.tbxRrDescription.Name = "tbxRrDescription"
        Me.tbxRrDescription.ReadOnly = False
        Me.tbxRrDescription.WorngWordForeColor = System.Drawing.Color.Red
        '
        'RR_Editor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tbxWarnings)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.tbxOtherHPC)
        Me.Controls.Add(Me.tbxRrDescription)
        Me.Controls.Add(Me.CheckedListBoxHPC)
        Me.Controls.Add(Me.labEpDescription)
        Me.Controls.Add(Me.labEpTitle)
        Me.Controls.Add(Me.labComand)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RR_Editor"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents labComand As Label
    Friend WithEvents labEpTitle As Label
    Friend WithEvents labEpDescription As Label
    Friend WithEvents CheckedListBoxHPC As CheckedListBox
    Friend WithEvents tbxRrDescription As NHunspellTextBox
    Friend WithEvents tbxOtherHPC As NHunspellTextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents Label2 As Label
    Friend WithEvents tbxWarnings As NHunspellTextBox
End Class
