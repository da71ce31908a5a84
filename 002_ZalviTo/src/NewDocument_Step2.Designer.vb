<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class NewDocument_Step2
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NewDocument_Step2))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbtDatiDocCustom = New System.Windows.Forms.RadioButton()
        Me.rbtDatiDocEmpty = New System.Windows.Forms.RadioButton()
        Me.rbtDatiDocStandard = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.rbtDocChaptersCustom = New System.Windows.Forms.RadioButton()
        Me.rbtDocChaptersEmpty = New System.Windows.Forms.RadioButton()
        Me.rbtDocChaptersStandard = New System.Windows.Forms.RadioButton()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.rbtEvalListsCustom = New System.Windows.Forms.RadioButton()
        Me.rbtEvalListsEmpty = New System.Windows.Forms.RadioButton()
        Me.rbtEvalListsStandard = New System.Windows.Forms.RadioButton()
        Me.LabHeader = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rbtChecksListCustom = New System.Windows.Forms.RadioButton()
        Me.rbtChecksListEmpty = New System.Windows.Forms.RadioButton()
        Me.rbtChecksListStandard = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout
        Me.GroupBox2.SuspendLayout
        Me.GroupBox3.SuspendLayout
        Me.GroupBox4.SuspendLayout
        Me.SuspendLayout
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.rbtDatiDocCustom)
        Me.GroupBox1.Controls.Add(Me.rbtDatiDocEmpty)
        Me.GroupBox1.Controls.Add(Me.rbtDatiDocStandard)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = false
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label1.Name = "Label1"
        '
        'rbtDatiDocCustom
        '
        resources.ApplyResources(Me.rbtDatiDocCustom, "rbtDatiDocCustom")
        Me.rbtDatiDocCustom.Name = "rbtDatiDocCustom"
        Me.rbtDatiDocCustom.TabStop = true
        Me.rbtDatiDocCustom.UseVisualStyleBackColor = true
        '
        'rbtDatiDocEmpty
        '
        resources.ApplyResources(Me.rbtDatiDocEmpty, "rbtDatiDocEmpty")
        Me.rbtDatiDocEmpty.Name = "rbtDatiDocEmpty"
        Me.rbtDatiDocEmpty.TabStop = true
        Me.rbtDatiDocEmpty.UseVisualStyleBackColor = true
        '
        'rbtDatiDocStandard
        '
        resources.ApplyResources(Me.rbtDatiDocStandard, "rbtDatiDocStandard")
        Me.rbtDatiDocStandard.Name = "rbtDatiDocStandard"
        Me.rbtDatiDocStandard.TabStop = true
        Me.rbtDatiDocStandard.UseVisualStyleBackColor = true
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.rbtDocChaptersCustom)
        Me.GroupBox2.Controls.Add(Me.rbtDocChaptersEmpty)
        Me.GroupBox2.Controls.Add(Me.rbtDocChaptersStandard)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = false
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label2.Name = "Label2"
        '
        'rbtDocChaptersCustom
        '
        resources.ApplyResources(Me.rbtDocChaptersCustom, "rbtDocChaptersCustom")
        Me.rbtDocChaptersCustom.Name = "rbtDocChaptersCustom"
        Me.rbtDocChaptersCustom.TabStop = true
        Me.rbtDocChaptersCustom.UseVisualStyleBackColor = true
        '
        'rbtDocChaptersEmpty
        '
        resources.ApplyResources(Me.rbtDocChaptersEmpty, "rbtDocChaptersEmpty")
        Me.rbtDocChaptersEmpty.Name = "rbtDocChaptersEmpty"
        Me.rbtDocChaptersEmpty.TabStop = true
        Me.rbtDocChaptersEmpty.UseVisualStyleBackColor = true
        '
        'rbtDocChaptersStandard
        '
        resources.ApplyResources(Me.rbtDocChaptersStandard, "rbtDocChaptersStandard")
        Me.rbtDocChaptersStandard.Name = "rbtDocChaptersStandard"
        Me.rbtDocChaptersStandard.TabStop = true
        Me.rbtDocChaptersStandard.UseVisualStyleBackColor = true
        '
        'GroupBox3
        '
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.rbtEvalListsCustom)
        Me.GroupBox3.Controls.Add(Me.rbtEvalListsEmpty)
        Me.GroupBox3.Controls.Add(Me.rbtEvalListsStandard)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = false
        Me.GroupBox3.UseCompatibleTextRendering = true
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label3.Name = "Label3"
        '
        'rbtEvalListsCustom
        '
        resources.ApplyResources(Me.rbtEvalListsCustom, "rbtEvalListsCustom")
        Me.rbtEvalListsCustom.Name = "rbtEvalListsCustom"
        Me.rbtEvalListsCustom.TabStop = true
        Me.rbtEvalListsCustom.UseVisualStyleBackColor = true
        '
        'rbtEvalListsEmpty
        '
        resources.ApplyResources(Me.rbtEvalListsEmpty, "rbtEvalListsEmpty")
        Me.rbtEvalListsEmpty.Name = "rbtEvalListsEmpty"
        Me.rbtEvalListsEmpty.TabStop = true
        Me.rbtEvalListsEmpty.UseVisualStyleBackColor = true
        '
        'rbtEvalListsStandard
        '
        resources.ApplyResources(Me.rbtEvalListsStandard, "rbtEvalListsStandard")
        Me.rbtEvalListsStandard.Name = "rbtEvalListsStandard"
        Me.rbtEvalListsStandard.TabStop = true
        Me.rbtEvalListsStandard.UseVisualStyleBackColor = true
        '
        'LabHeader
        '
        Me.LabHeader.BackColor = System.Drawing.SystemColors.Info
        Me.LabHeader.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.LabHeader, "LabHeader")
        Me.LabHeader.Name = "LabHeader"
        '
        'GroupBox4
        '
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.rbtChecksListCustom)
        Me.GroupBox4.Controls.Add(Me.rbtChecksListEmpty)
        Me.GroupBox4.Controls.Add(Me.rbtChecksListStandard)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = false
        Me.GroupBox4.UseCompatibleTextRendering = true
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Label4.Name = "Label4"
        '
        'rbtChecksListCustom
        '
        resources.ApplyResources(Me.rbtChecksListCustom, "rbtChecksListCustom")
        Me.rbtChecksListCustom.Name = "rbtChecksListCustom"
        Me.rbtChecksListCustom.TabStop = true
        Me.rbtChecksListCustom.UseVisualStyleBackColor = true
        '
        'rbtChecksListEmpty
        '
        resources.ApplyResources(Me.rbtChecksListEmpty, "rbtChecksListEmpty")
        Me.rbtChecksListEmpty.Name = "rbtChecksListEmpty"
        Me.rbtChecksListEmpty.TabStop = true
        Me.rbtChecksListEmpty.UseVisualStyleBackColor = true
        '
        'rbtChecksListStandard
        '
        resources.ApplyResources(Me.rbtChecksListStandard, "rbtChecksListStandard")
        Me.rbtChecksListStandard.Name = "rbtChecksListStandard"
        Me.rbtChecksListStandard.TabStop = true
        Me.rbtChecksListStandard.UseVisualStyleBackColor = true
        '
        'NewDocument_Step2
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.LabHeader)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "NewDocument_Step2"
        Me.Tag = ""
        Me.GroupBox1.ResumeLayout(false)
        Me.GroupBox1.PerformLayout
        Me.GroupBox2.ResumeLayout(false)
        Me.GroupBox2.PerformLayout
        Me.GroupBox3.ResumeLayout(false)
        Me.GroupBox3.PerformLayout
        Me.GroupBox4.ResumeLayout(false)
        Me.GroupBox4.PerformLayout
        Me.ResumeLayout(false)

End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rbtDatiDocCustom As RadioButton
    Friend WithEvents rbtDatiDocEmpty As RadioButton
    Friend WithEvents rbtDatiDocStandard As RadioButton
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents rbtDocChaptersCustom As RadioButton
    Friend WithEvents rbtDocChaptersEmpty As RadioButton
    Friend WithEvents rbtDocChaptersStandard As RadioButton
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents rbtEvalListsCustom As RadioButton
    Friend WithEvents rbtEvalListsEmpty As RadioButton
    Friend WithEvents rbtEvalListsStandard As RadioButton
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents LabHeader As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents rbtChecksListCustom As RadioButton
    Friend WithEvents rbtChecksListEmpty As RadioButton
    Friend WithEvents rbtChecksListStandard As RadioButton
End Class
