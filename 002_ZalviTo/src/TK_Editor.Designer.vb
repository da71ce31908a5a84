<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TK_Editor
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TK_Editor))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.labComand = New System.Windows.Forms.Label
        Me.labMlcpTitle = New System.Windows.Forms.Label
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.CheckedListBoxDZ = New System.Windows.Forms.CheckedListBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CheckedListBoxEP = New System.Windows.Forms.CheckedListBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.CheckedListBoxLP = New System.Windows.Forms.CheckedListBox
        Me.tbxTaskDescription = New NHunspellTextBox
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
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
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AccessibleDescription = Nothing
        Me.TableLayoutPanel2.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.BackgroundImage = Nothing
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox2, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.GroupBox3, 2, 0)
        Me.TableLayoutPanel2.Font = Nothing
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'GroupBox1
        '
        Me.GroupBox1.AccessibleDescription = Nothing
        Me.GroupBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.BackgroundImage = Nothing
        Me.GroupBox1.Controls.Add(Me.CheckedListBoxDZ)
        Me.GroupBox1.Font = Nothing
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'CheckedListBoxDZ
        '
        Me.CheckedListBoxDZ.AccessibleDescription = Nothing
        Me.CheckedListBoxDZ.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckedListBoxDZ, "CheckedListBoxDZ")
        Me.CheckedListBoxDZ.BackgroundImage = Nothing
        Me.CheckedListBoxDZ.CheckOnClick = True
        Me.CheckedListBoxDZ.Font = Nothing
        Me.CheckedListBoxDZ.FormattingEnabled = True
        Me.CheckedListBoxDZ.Name = "CheckedListBoxDZ"
        '
        'GroupBox2
        '
        Me.GroupBox2.AccessibleDescription = Nothing
        Me.GroupBox2.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.BackgroundImage = Nothing
        Me.GroupBox2.Controls.Add(Me.CheckedListBoxEP)
        Me.GroupBox2.Font = Nothing
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'CheckedListBoxEP
        '
        Me.CheckedListBoxEP.AccessibleDescription = Nothing
        Me.CheckedListBoxEP.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckedListBoxEP, "CheckedListBoxEP")
        Me.CheckedListBoxEP.BackgroundImage = Nothing
        Me.CheckedListBoxEP.CheckOnClick = True
        Me.CheckedListBoxEP.Font = Nothing
        Me.CheckedListBoxEP.FormattingEnabled = True
        Me.CheckedListBoxEP.Name = "CheckedListBoxEP"
        '
        'GroupBox3
        '
        Me.GroupBox3.AccessibleDescription = Nothing
        Me.GroupBox3.AccessibleName = Nothing
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.BackgroundImage = Nothing
        Me.GroupBox3.Controls.Add(Me.CheckedListBoxLP)
        Me.GroupBox3.Font = Nothing
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'CheckedListBoxLP
        '
        Me.CheckedListBoxLP.AccessibleDescription = Nothing
        Me.CheckedListBoxLP.AccessibleName = Nothing
        resources.ApplyResources(Me.CheckedListBoxLP, "CheckedListBoxLP")
        Me.CheckedListBoxLP.BackgroundImage = Nothing
        Me.CheckedListBoxLP.CheckOnClick = True
        Me.CheckedListBoxLP.Font = Nothing
        Me.CheckedListBoxLP.FormattingEnabled = True
        Me.CheckedListBoxLP.Name = "CheckedListBoxLP"
        '
        'tbxTaskDescription
        '
        Me.tbxTaskDescription.AccessibleDescription = Nothing
        Me.tbxTaskDescription.AccessibleName = Nothing
        resources.ApplyResources(Me.tbxTaskDescription, "tbxTaskDescription")
        Me.tbxTaskDescription.BackColor = System.Drawing.Color.Yellow
        Me.tbxTaskDescription.BackgroundImage = Nothing
        Me.tbxTaskDescription.ContextMenuBackColor_Sinonimi = System.Drawing.SystemColors.Control
        Me.tbxTaskDescription.ContextMenuBackColor_Suggerimenti = System.Drawing.SystemColors.Control
        Me.tbxTaskDescription.Font = Nothing
        Me.tbxTaskDescription.Name = "tbxTaskDescription"
        Me.tbxTaskDescription.ReadOnly = False
        Me.tbxTaskDescription.WorngWordForeColor = System.Drawing.Color.Red
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'TK_Editor
        '
        Me.AccessibleDescription = Nothing
        Me.AccessibleName = Nothing
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Nothing
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.tbxTaskDescription)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.Controls.Add(Me.labMlcpTitle)
        Me.Controls.Add(Me.labComand)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Font = Nothing
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = Nothing
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TK_Editor"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents labComand As System.Windows.Forms.Label
    Friend WithEvents labMlcpTitle As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckedListBoxDZ As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBoxEP As System.Windows.Forms.CheckedListBox
    Friend WithEvents CheckedListBoxLP As System.Windows.Forms.CheckedListBox
    Friend WithEvents tbxTaskDescription As NHunspellTextBox
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
End Class
