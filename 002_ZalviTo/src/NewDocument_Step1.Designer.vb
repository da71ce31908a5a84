<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NewDocument_Step1
    Inherits System.Windows.Forms.UserControl

    'UserControl esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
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
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NewDocument_Step1))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmbNormaTipoC = New System.Windows.Forms.ComboBox()
        Me.rbtEnFile = New System.Windows.Forms.RadioButton()
        Me.rbtEn14121 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.txtReHybrid = New System.Windows.Forms.Label()
        Me.txtReCustom = New System.Windows.Forms.Label()
        Me.rbtReQuantification = New System.Windows.Forms.RadioButton()
        Me.rbtReGraph = New System.Windows.Forms.RadioButton()
        Me.rbtReCustom = New System.Windows.Forms.RadioButton()
        Me.rbtReHybrid = New System.Windows.Forms.RadioButton()
        Me.txtReNumericalScoring = New System.Windows.Forms.Label()
        Me.rbtReNumericalScoring = New System.Windows.Forms.RadioButton()
        Me.rbtReMatrix = New System.Windows.Forms.RadioButton()
        Me.txtReMatrix = New System.Windows.Forms.Label()
        Me.txtReGraph = New System.Windows.Forms.Label()
        Me.txtReQuantification = New System.Windows.Forms.Label()
        Me.LabHeader = New System.Windows.Forms.Label()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbLanguage = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.cmbNormaTipoC)
        Me.GroupBox1.Controls.Add(Me.rbtEnFile)
        Me.GroupBox1.Controls.Add(Me.rbtEn14121)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Tag = ""
        '
        'cmbNormaTipoC
        '
        resources.ApplyResources(Me.cmbNormaTipoC, "cmbNormaTipoC")
        Me.cmbNormaTipoC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbNormaTipoC.FormattingEnabled = True
        Me.cmbNormaTipoC.Name = "cmbNormaTipoC"
        '
        'rbtEnFile
        '
        resources.ApplyResources(Me.rbtEnFile, "rbtEnFile")
        Me.rbtEnFile.Name = "rbtEnFile"
        Me.rbtEnFile.UseVisualStyleBackColor = True
        '
        'rbtEn14121
        '
        resources.ApplyResources(Me.rbtEn14121, "rbtEn14121")
        Me.rbtEn14121.Checked = True
        Me.rbtEn14121.Name = "rbtEn14121"
        Me.rbtEn14121.TabStop = True
        Me.rbtEn14121.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Tag = ""
        '
        'TableLayoutPanel1
        '
        resources.ApplyResources(Me.TableLayoutPanel1, "TableLayoutPanel1")
        Me.TableLayoutPanel1.Controls.Add(Me.txtReHybrid, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.txtReCustom, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.rbtReQuantification, 1, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.rbtReGraph, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.rbtReCustom, 1, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.rbtReHybrid, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.txtReNumericalScoring, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.rbtReNumericalScoring, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.rbtReMatrix, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.txtReMatrix, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtReGraph, 1, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.txtReQuantification, 1, 3)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        '
        'txtReHybrid
        '
        resources.ApplyResources(Me.txtReHybrid, "txtReHybrid")
        Me.txtReHybrid.BackColor = System.Drawing.SystemColors.Info
        Me.txtReHybrid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtReHybrid.Name = "txtReHybrid"
        '
        'txtReCustom
        '
        resources.ApplyResources(Me.txtReCustom, "txtReCustom")
        Me.txtReCustom.BackColor = System.Drawing.SystemColors.Info
        Me.txtReCustom.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtReCustom.Name = "txtReCustom"
        '
        'rbtReQuantification
        '
        resources.ApplyResources(Me.rbtReQuantification, "rbtReQuantification")
        Me.rbtReQuantification.Name = "rbtReQuantification"
        Me.rbtReQuantification.UseVisualStyleBackColor = True
        '
        'rbtReGraph
        '
        resources.ApplyResources(Me.rbtReGraph, "rbtReGraph")
        Me.rbtReGraph.Name = "rbtReGraph"
        Me.rbtReGraph.UseVisualStyleBackColor = True
        '
        'rbtReCustom
        '
        resources.ApplyResources(Me.rbtReCustom, "rbtReCustom")
        Me.rbtReCustom.Name = "rbtReCustom"
        Me.rbtReCustom.UseVisualStyleBackColor = True
        '
        'rbtReHybrid
        '
        resources.ApplyResources(Me.rbtReHybrid, "rbtReHybrid")
        Me.rbtReHybrid.Name = "rbtReHybrid"
        Me.rbtReHybrid.UseVisualStyleBackColor = True
        '
        'txtReNumericalScoring
        '
        resources.ApplyResources(Me.txtReNumericalScoring, "txtReNumericalScoring")
        Me.txtReNumericalScoring.BackColor = System.Drawing.SystemColors.Info
        Me.txtReNumericalScoring.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtReNumericalScoring.Name = "txtReNumericalScoring"
        '
        'rbtReNumericalScoring
        '
        resources.ApplyResources(Me.rbtReNumericalScoring, "rbtReNumericalScoring")
        Me.rbtReNumericalScoring.Checked = True
        Me.rbtReNumericalScoring.Name = "rbtReNumericalScoring"
        Me.rbtReNumericalScoring.TabStop = True
        Me.rbtReNumericalScoring.UseVisualStyleBackColor = True
        '
        'rbtReMatrix
        '
        resources.ApplyResources(Me.rbtReMatrix, "rbtReMatrix")
        Me.rbtReMatrix.Name = "rbtReMatrix"
        Me.rbtReMatrix.UseVisualStyleBackColor = True
        '
        'txtReMatrix
        '
        resources.ApplyResources(Me.txtReMatrix, "txtReMatrix")
        Me.txtReMatrix.BackColor = System.Drawing.SystemColors.Info
        Me.txtReMatrix.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtReMatrix.Name = "txtReMatrix"
        '
        'txtReGraph
        '
        resources.ApplyResources(Me.txtReGraph, "txtReGraph")
        Me.txtReGraph.BackColor = System.Drawing.SystemColors.Info
        Me.txtReGraph.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtReGraph.Name = "txtReGraph"
        '
        'txtReQuantification
        '
        resources.ApplyResources(Me.txtReQuantification, "txtReQuantification")
        Me.txtReQuantification.BackColor = System.Drawing.SystemColors.Info
        Me.txtReQuantification.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtReQuantification.Name = "txtReQuantification"
        '
        'LabHeader
        '
        Me.LabHeader.BackColor = System.Drawing.SystemColors.Info
        Me.LabHeader.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.LabHeader, "LabHeader")
        Me.LabHeader.Name = "LabHeader"
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'cmbLanguage
        '
        Me.cmbLanguage.FormattingEnabled = True
        resources.ApplyResources(Me.cmbLanguage, "cmbLanguage")
        Me.cmbLanguage.Name = "cmbLanguage"
        '
        'NewDocument_Step1
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbLanguage)
        Me.Controls.Add(Me.LabHeader)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "NewDocument_Step1"
        Me.Tag = ""
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtEn14121 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbtReGraph As System.Windows.Forms.RadioButton
    Friend WithEvents rbtReNumericalScoring As System.Windows.Forms.RadioButton
    Friend WithEvents rbtReMatrix As System.Windows.Forms.RadioButton
    Friend WithEvents txtReNumericalScoring As System.Windows.Forms.Label
    Friend WithEvents rbtReCustom As System.Windows.Forms.RadioButton
    Friend WithEvents rbtReQuantification As System.Windows.Forms.RadioButton
    Friend WithEvents cmbNormaTipoC As System.Windows.Forms.ComboBox
    Friend WithEvents rbtEnFile As System.Windows.Forms.RadioButton
    Friend WithEvents LabHeader As System.Windows.Forms.Label
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents rbtReHybrid As System.Windows.Forms.RadioButton
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents txtReHybrid As System.Windows.Forms.Label
    Friend WithEvents txtReCustom As System.Windows.Forms.Label
    Friend WithEvents txtReMatrix As System.Windows.Forms.Label
    Friend WithEvents txtReGraph As System.Windows.Forms.Label
    Friend WithEvents txtReQuantification As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbLanguage As System.Windows.Forms.ComboBox

End Class
