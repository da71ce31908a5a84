<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DlgIdentifyOtherNorm
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DlgIdentifyOtherNorm))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.groupESO = New System.Windows.Forms.GroupBox()
        Me.rbtEsoNone = New System.Windows.Forms.RadioButton()
        Me.rbtEsoCenelec = New System.Windows.Forms.RadioButton()
        Me.rbtEsoCen = New System.Windows.Forms.RadioButton()
        Me.groupNorm = New System.Windows.Forms.GroupBox()
        Me.txtNormTitle = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNormNumber = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        Me.groupESO.SuspendLayout()
        Me.groupNorm.SuspendLayout()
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
        'groupESO
        '
        resources.ApplyResources(Me.groupESO, "groupESO")
        Me.groupESO.Controls.Add(Me.rbtEsoNone)
        Me.groupESO.Controls.Add(Me.rbtEsoCenelec)
        Me.groupESO.Controls.Add(Me.rbtEsoCen)
        Me.groupESO.Name = "groupESO"
        Me.groupESO.TabStop = False
        '
        'rbtEsoNone
        '
        resources.ApplyResources(Me.rbtEsoNone, "rbtEsoNone")
        Me.rbtEsoNone.Name = "rbtEsoNone"
        Me.rbtEsoNone.TabStop = True
        Me.rbtEsoNone.UseVisualStyleBackColor = True
        '
        'rbtEsoCenelec
        '
        resources.ApplyResources(Me.rbtEsoCenelec, "rbtEsoCenelec")
        Me.rbtEsoCenelec.Name = "rbtEsoCenelec"
        Me.rbtEsoCenelec.TabStop = True
        Me.rbtEsoCenelec.UseVisualStyleBackColor = True
        '
        'rbtEsoCen
        '
        resources.ApplyResources(Me.rbtEsoCen, "rbtEsoCen")
        Me.rbtEsoCen.Checked = True
        Me.rbtEsoCen.Name = "rbtEsoCen"
        Me.rbtEsoCen.TabStop = True
        Me.rbtEsoCen.UseVisualStyleBackColor = True
        '
        'groupNorm
        '
        resources.ApplyResources(Me.groupNorm, "groupNorm")
        Me.groupNorm.Controls.Add(Me.txtNormTitle)
        Me.groupNorm.Controls.Add(Me.Label2)
        Me.groupNorm.Controls.Add(Me.txtNormNumber)
        Me.groupNorm.Controls.Add(Me.Label1)
        Me.groupNorm.Name = "groupNorm"
        Me.groupNorm.TabStop = False
        '
        'txtNormTitle
        '
        resources.ApplyResources(Me.txtNormTitle, "txtNormTitle")
        Me.txtNormTitle.Name = "txtNormTitle"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'txtNormNumber
        '
        resources.ApplyResources(Me.txtNormNumber, "txtNormNumber")
        Me.txtNormNumber.Name = "txtNormNumber"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'CultureManager
        '
        Me.CultureManager.ManagedControl = Me
        '
        'DlgIdentifyOtherNorm
        '
        Me.AcceptButton = Me.OK_Button
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.groupNorm)
        Me.Controls.Add(Me.groupESO)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DlgIdentifyOtherNorm"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.groupESO.ResumeLayout(False)
        Me.groupESO.PerformLayout()
        Me.groupNorm.ResumeLayout(False)
        Me.groupNorm.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents OK_Button As Button
    Friend WithEvents Cancel_Button As Button
    Friend WithEvents groupESO As GroupBox
    Friend WithEvents rbtEsoNone As RadioButton
    Friend WithEvents rbtEsoCenelec As RadioButton
    Friend WithEvents rbtEsoCen As RadioButton
    Friend WithEvents groupNorm As GroupBox
    Friend WithEvents txtNormNumber As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents txtNormTitle As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents CultureManager As Infralution.Localization.CultureManager
End Class
