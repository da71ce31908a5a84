<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DC_Editor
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
        Dim Label1 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DC_Editor))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.tbxDcHeader = New System.Windows.Forms.TextBox()
        Me.labDcTitle = New System.Windows.Forms.Label()
        Me.labDcContent = New System.Windows.Forms.Label()
        Me.panelMain = New System.Windows.Forms.Panel()
        Me.numDcNumber = New System.Windows.Forms.NumericUpDown()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.labComand = New System.Windows.Forms.Label()
        Me.tbxDcContent = New ZalviTo.NHunspellTextBox()
        Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.panelMain.SuspendLayout()
        CType(Me.numDcNumber, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Label1, "Label1")
        Label1.Name = "Label1"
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
        'tbxDcHeader
        '
        resources.ApplyResources(Me.tbxDcHeader, "tbxDcHeader")
        Me.tbxDcHeader.Name = "tbxDcHeader"
        '
        'labDcTitle
        '
        resources.ApplyResources(Me.labDcTitle, "labDcTitle")
        Me.labDcTitle.Name = "labDcTitle"
        '
        'labDcContent
        '
        resources.ApplyResources(Me.labDcContent, "labDcContent")
        Me.labDcContent.Name = "labDcContent"
        '
        'panelMain
        '
        resources.ApplyResources(Me.panelMain, "panelMain")
        Me.panelMain.Controls.Add(Me.tbxDcContent)
        Me.panelMain.Controls.Add(Me.tbxDcHeader)
        Me.panelMain.Controls.Add(Me.labDcContent)
        Me.panelMain.Controls.Add(Me.numDcNumber)
        Me.panelMain.Controls.Add(Label1)
        Me.panelMain.Controls.Add(Me.labDcTitle)
        Me.panelMain.Name = "panelMain"
        '
        'numDcNumber
        '
        resources.ApplyResources(Me.numDcNumber, "numDcNumber")
        Me.numDcNumber.Enabled = False
        Me.numDcNumber.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.numDcNumber.Name = "numDcNumber"
        Me.numDcNumber.ReadOnly = True
        Me.numDcNumber.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'labComand
        '
        resources.ApplyResources(Me.labComand, "labComand")
        Me.labComand.Name = "labComand"
        '
        'tbxDcContent
        '
        resources.ApplyResources(Me.tbxDcContent, "tbxDcContent")
        Me.tbxDcContent.BackColor = System.Drawing.Color.Yellow
        Me.tbxDcContent.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxDcContent.ContextMenuBackColor_Sinonimi = System.Drawing.SystemColors.Control
        Me.tbxDcContent.ContextMenuBackColor_Suggerimenti = System.Drawing.SystemColors.Control
        Me.tbxDcContent.Name = "tbxDcContent"
        Me.tbxDcContent.ReadOnly = False
        Me.tbxDcContent.WorngWordForeColor = System.Drawing.Color.Red
        '
        'DC_Editor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.panelMain)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.labComand)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DC_Editor"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.panelMain.ResumeLayout(False)
        Me.panelMain.PerformLayout()
        CType(Me.numDcNumber, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents tbxDcHeader As System.Windows.Forms.TextBox
    Friend WithEvents labDcTitle As System.Windows.Forms.Label
    Friend WithEvents labDcContent As System.Windows.Forms.Label
    Friend WithEvents panelMain As System.Windows.Forms.Panel
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents labComand As System.Windows.Forms.Label
    Friend WithEvents numDcNumber As System.Windows.Forms.NumericUpDown
    Friend WithEvents tbxDcContent As ZalviTo.NHunspellTextBox
End Class
