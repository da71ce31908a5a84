<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SP_Editor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(SP_Editor))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.labComand = New System.Windows.Forms.Label()
        Me.labSpTitle = New System.Windows.Forms.Label()
        Me.tbxSpTitle = New ZalviTo.NHunspellTextBox()
        Me.tbxSpExtDescription = New ZalviTo.NHunspellTextBox()
        Me.LabSpExtDescription = New System.Windows.Forms.Label()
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
        'labSpTitle
        '
        resources.ApplyResources(Me.labSpTitle, "labSpTitle")
        Me.labSpTitle.Name = "labSpTitle"
        '
        'tbxSpTitle
        '
        resources.ApplyResources(Me.tbxSpTitle, "tbxSpTitle")
        Me.tbxSpTitle.BackColor = System.Drawing.Color.Yellow
        Me.tbxSpTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxSpTitle.ContextMenuBackColor_Sinonimi = System.Drawing.SystemColors.Control
        Me.tbxSpTitle.ContextMenuBackColor_Suggerimenti = System.Drawing.SystemColors.Control
        Me.tbxSpTitle.Name = "tbxSpTitle"
        Me.tbxSpTitle.ReadOnly = False
        Me.tbxSpTitle.WorngWordForeColor = System.Drawing.Color.Red
        '
        'tbxSpExtDescription
        '
        resources.ApplyResources(Me.tbxSpExtDescription, "tbxSpExtDescription")
        Me.tbxSpExtDescription.BackColor = System.Drawing.Color.Yellow
        Me.tbxSpExtDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxSpExtDescription.ContextMenuBackColor_Sinonimi = System.Drawing.SystemColors.Control
        Me.tbxSpExtDescription.ContextMenuBackColor_Suggerimenti = System.Drawing.SystemColors.Control
        Me.tbxSpExtDescription.Name = "tbxSpExtDescription"
        Me.tbxSpExtDescription.ReadOnly = False
        Me.tbxSpExtDescription.WorngWordForeColor = System.Drawing.Color.Red
        '
        'LabSpExtDescription
        '
        resources.ApplyResources(Me.LabSpExtDescription, "LabSpExtDescription")
        Me.LabSpExtDescription.Name = "LabSpExtDescription"
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'SP_Editor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.LabSpExtDescription)
        Me.Controls.Add(Me.tbxSpExtDescription)
        Me.Controls.Add(Me.tbxSpTitle)
        Me.Controls.Add(Me.labSpTitle)
        Me.Controls.Add(Me.labComand)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SP_Editor"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents labComand As Label
    Friend WithEvents labSpTitle As Label
    Friend WithEvents tbxSpTitle As NHunspellTextBox
    Friend WithEvents tbxSpExtDescription As NHunspellTextBox
    Friend WithEvents LabSpExtDescription As Label
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
End Class
