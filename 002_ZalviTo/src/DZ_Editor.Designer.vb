<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DZ_Editor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DZ_Editor))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.tbxDZDescription = New System.Windows.Forms.TextBox()
        Me.labComand = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnImgRemove = New System.Windows.Forms.Button()
        Me.btnImgNew = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.labDzDescription = New System.Windows.Forms.Label()
        Me.labDzExtendedDescription = New System.Windows.Forms.Label()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.tbxDZExtendedDescription = New ZalviTo.NHunspellTextBox()
        Me.panelMain = New System.Windows.Forms.Panel()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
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
        'tbxDZDescription
        '
        Me.tbxDZDescription.AccessibleDescription = Nothing
        Me.tbxDZDescription.AccessibleName = Nothing
        resources.ApplyResources(Me.tbxDZDescription, "tbxDZDescription")
        Me.tbxDZDescription.BackgroundImage = Nothing
        Me.tbxDZDescription.Font = Nothing
        Me.tbxDZDescription.Name = "tbxDZDescription"
        '
        'labComand
        '
        Me.labComand.AccessibleDescription = Nothing
        Me.labComand.AccessibleName = Nothing
        resources.ApplyResources(Me.labComand, "labComand")
        Me.labComand.Font = Nothing
        Me.labComand.Name = "labComand"
        '
        'PictureBox1
        '
        Me.PictureBox1.AccessibleDescription = Nothing
        Me.PictureBox1.AccessibleName = Nothing
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.BackColor = System.Drawing.SystemColors.Control
        Me.PictureBox1.BackgroundImage = Nothing
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Font = Nothing
        Me.PictureBox1.ImageLocation = Nothing
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'btnImgRemove
        '
        Me.btnImgRemove.AccessibleDescription = Nothing
        Me.btnImgRemove.AccessibleName = Nothing
        resources.ApplyResources(Me.btnImgRemove, "btnImgRemove")
        Me.btnImgRemove.BackgroundImage = Nothing
        Me.btnImgRemove.Font = Nothing
        Me.btnImgRemove.Image = My.Resources.Resources.pericolo_elimina
        Me.btnImgRemove.Name = "btnImgRemove"
        Me.btnImgRemove.UseVisualStyleBackColor = True
        '
        'btnImgNew
        '
        Me.btnImgNew.AccessibleDescription = Nothing
        Me.btnImgNew.AccessibleName = Nothing
        resources.ApplyResources(Me.btnImgNew, "btnImgNew")
        Me.btnImgNew.BackgroundImage = Nothing
        Me.btnImgNew.Font = Nothing
        Me.btnImgNew.Image = My.Resources.Resources.pericolo_nuovo
        Me.btnImgNew.Name = "btnImgNew"
        Me.btnImgNew.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = Nothing
        Me.Label2.AccessibleName = Nothing
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Font = Nothing
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = Nothing
        Me.Label1.AccessibleName = Nothing
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label1.Font = Nothing
        Me.Label1.ForeColor = System.Drawing.SystemColors.InactiveCaptionText
        Me.Label1.Name = "Label1"
        '
        'labDzDescription
        '
        Me.labDzDescription.AccessibleDescription = Nothing
        Me.labDzDescription.AccessibleName = Nothing
        resources.ApplyResources(Me.labDzDescription, "labDzDescription")
        Me.labDzDescription.Font = Nothing
        Me.labDzDescription.Name = "labDzDescription"
        '
        'labDzExtendedDescription
        '
        Me.labDzExtendedDescription.AccessibleDescription = Nothing
        Me.labDzExtendedDescription.AccessibleName = Nothing
        resources.ApplyResources(Me.labDzExtendedDescription, "labDzExtendedDescription")
        Me.labDzExtendedDescription.Font = Nothing
        Me.labDzExtendedDescription.Name = "labDzExtendedDescription"
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.AccessibleDescription = Nothing
        Me.TableLayoutPanel2.AccessibleName = Nothing
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.BackgroundImage = Nothing
        Me.TableLayoutPanel2.Controls.Add(Me.btnImgNew, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnImgRemove, 1, 0)
        Me.TableLayoutPanel2.Font = Nothing
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'tbxDZExtendedDescription
        '
        Me.tbxDZExtendedDescription.AccessibleDescription = Nothing
        Me.tbxDZExtendedDescription.AccessibleName = Nothing
        resources.ApplyResources(Me.tbxDZExtendedDescription, "tbxDZExtendedDescription")
        Me.tbxDZExtendedDescription.BackColor = System.Drawing.Color.Yellow
        Me.tbxDZExtendedDescription.BackgroundImage = Nothing
        Me.tbxDZExtendedDescription.ContextMenuBackColor_Sinonimi = System.Drawing.SystemColors.Control
        Me.tbxDZExtendedDescription.ContextMenuBackColor_Suggerimenti = System.Drawing.SystemColors.Control
        Me.tbxDZExtendedDescription.Font = Nothing
        Me.tbxDZExtendedDescription.Name = "tbxDZExtendedDescription"
        Me.tbxDZExtendedDescription.ReadOnly = False
        Me.tbxDZExtendedDescription.WorngWordForeColor = System.Drawing.Color.Red
        '
        'panelMain
        '
        Me.panelMain.AccessibleDescription = Nothing
        Me.panelMain.AccessibleName = Nothing
        resources.ApplyResources(Me.panelMain, "panelMain")
        Me.panelMain.BackgroundImage = Nothing
        Me.panelMain.Controls.Add(Me.tbxDZDescription)
        Me.panelMain.Controls.Add(Me.tbxDZExtendedDescription)
        Me.panelMain.Controls.Add(Me.PictureBox1)
        Me.panelMain.Controls.Add(Me.Label1)
        Me.panelMain.Controls.Add(Me.TableLayoutPanel2)
        Me.panelMain.Controls.Add(Me.Label2)
        Me.panelMain.Controls.Add(Me.labDzExtendedDescription)
        Me.panelMain.Controls.Add(Me.labDzDescription)
        Me.panelMain.Font = Nothing
        Me.panelMain.Name = "panelMain"
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'DZ_Editor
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
        Me.Name = "DZ_Editor"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.panelMain.ResumeLayout(False)
        Me.panelMain.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents tbxDZDescription As System.Windows.Forms.TextBox
    Friend WithEvents labComand As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnImgRemove As System.Windows.Forms.Button
    Friend WithEvents btnImgNew As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents labDzDescription As System.Windows.Forms.Label
    Friend WithEvents labDzExtendedDescription As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents tbxDZExtendedDescription As ZalviTo.NHunspellTextBox
    Friend WithEvents panelMain As System.Windows.Forms.Panel
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager

End Class
