<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DocOptionsEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DocOptionsEditor))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmbCategoriaSicurezza = New System.Windows.Forms.ComboBox()
        Me.CircuitalSolutionClassificationsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ckbVisualizzaRes = New System.Windows.Forms.CheckBox()
        Me.ckbSpellCheck = New System.Windows.Forms.CheckBox()
        Me.groupCorrettore = New System.Windows.Forms.GroupBox()
        Me.ckbThesaurus = New System.Windows.Forms.CheckBox()
        Me.groupReports = New System.Windows.Forms.GroupBox()
        Me.ckbPrintHZIdsInA2 = New System.Windows.Forms.CheckBox()
        Me.ckbPrintProgressiveHZIdsInA1andA2 = New System.Windows.Forms.CheckBox()
        Me.ckbShowRRMinAnnex1 = New System.Windows.Forms.CheckBox()
        Me.ckbVisualuzzaHSinAllegato1 = New System.Windows.Forms.CheckBox()
        Me.ckbRR_ReducedPrint = New System.Windows.Forms.CheckBox()
        Me.ckbVisualizzaDescrizioneRischio = New System.Windows.Forms.CheckBox()
        Me.ckbPrintBackgroundColors = New System.Windows.Forms.CheckBox()
        Me.SelectFolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.CultureManager1 = New Infralution.Localization.CultureManager(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.num_REM_Limit2 = New System.Windows.Forms.NumericUpDown()
        Me.num_REM_Limit1 = New System.Windows.Forms.NumericUpDown()
        Me.num_REM_Limit0 = New System.Windows.Forms.NumericUpDown()
        Me.txt_REM_MinValue = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txt_REM_MaxValue = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape5 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape4 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape3 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.CircuitalSolutionClassificationsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupCorrettore.SuspendLayout()
        Me.groupReports.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.num_REM_Limit2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_REM_Limit1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.num_REM_Limit0, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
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
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'GroupBox2
        '
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.cmbCategoriaSicurezza)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'cmbCategoriaSicurezza
        '
        resources.ApplyResources(Me.cmbCategoriaSicurezza, "cmbCategoriaSicurezza")
        Me.cmbCategoriaSicurezza.DataSource = Me.CircuitalSolutionClassificationsBindingSource
        Me.cmbCategoriaSicurezza.DisplayMember = "CSC_Description"
        Me.cmbCategoriaSicurezza.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCategoriaSicurezza.FormattingEnabled = True
        Me.cmbCategoriaSicurezza.Name = "cmbCategoriaSicurezza"
        Me.cmbCategoriaSicurezza.ValueMember = "CSC_Id"
        '
        'ckbVisualizzaRes
        '
        resources.ApplyResources(Me.ckbVisualizzaRes, "ckbVisualizzaRes")
        Me.ckbVisualizzaRes.Name = "ckbVisualizzaRes"
        Me.ckbVisualizzaRes.UseVisualStyleBackColor = True
        '
        'ckbSpellCheck
        '
        resources.ApplyResources(Me.ckbSpellCheck, "ckbSpellCheck")
        Me.ckbSpellCheck.Image = My.Resources.Resources.btn_spellcheck
        Me.ckbSpellCheck.Name = "ckbSpellCheck"
        Me.ckbSpellCheck.UseVisualStyleBackColor = True
        '
        'groupCorrettore
        '
        resources.ApplyResources(Me.groupCorrettore, "groupCorrettore")
        Me.groupCorrettore.Controls.Add(Me.ckbThesaurus)
        Me.groupCorrettore.Controls.Add(Me.ckbSpellCheck)
        Me.groupCorrettore.Name = "groupCorrettore"
        Me.groupCorrettore.TabStop = False
        '
        'ckbThesaurus
        '
        resources.ApplyResources(Me.ckbThesaurus, "ckbThesaurus")
        Me.ckbThesaurus.Image = My.Resources.Resources.btn_thesaurus
        Me.ckbThesaurus.Name = "ckbThesaurus"
        Me.ckbThesaurus.UseVisualStyleBackColor = True
        '
        'groupReports
        '
        resources.ApplyResources(Me.groupReports, "groupReports")
        Me.groupReports.Controls.Add(Me.ckbPrintHZIdsInA2)
        Me.groupReports.Controls.Add(Me.ckbPrintProgressiveHZIdsInA1andA2)
        Me.groupReports.Controls.Add(Me.ckbShowRRMinAnnex1)
        Me.groupReports.Controls.Add(Me.ckbVisualuzzaHSinAllegato1)
        Me.groupReports.Controls.Add(Me.ckbRR_ReducedPrint)
        Me.groupReports.Controls.Add(Me.ckbVisualizzaDescrizioneRischio)
        Me.groupReports.Controls.Add(Me.ckbPrintBackgroundColors)
        Me.groupReports.Controls.Add(Me.ckbVisualizzaRes)
        Me.groupReports.Name = "groupReports"
        Me.groupReports.TabStop = False
        '
        'ckbPrintHZIdsInA2
        '
        resources.ApplyResources(Me.ckbPrintHZIdsInA2, "ckbPrintHZIdsInA2")
        Me.ckbPrintHZIdsInA2.Name = "ckbPrintHZIdsInA2"
        Me.ckbPrintHZIdsInA2.UseVisualStyleBackColor = True
        '
        'ckbPrintProgressiveHZIdsInA1andA2
        '
        resources.ApplyResources(Me.ckbPrintProgressiveHZIdsInA1andA2, "ckbPrintProgressiveHZIdsInA1andA2")
        Me.ckbPrintProgressiveHZIdsInA1andA2.Name = "ckbPrintProgressiveHZIdsInA1andA2"
        Me.ckbPrintProgressiveHZIdsInA1andA2.UseVisualStyleBackColor = True
        '
        'ckbShowRRMinAnnex1
        '
        resources.ApplyResources(Me.ckbShowRRMinAnnex1, "ckbShowRRMinAnnex1")
        Me.ckbShowRRMinAnnex1.Name = "ckbShowRRMinAnnex1"
        Me.ckbShowRRMinAnnex1.UseVisualStyleBackColor = True
        '
        'ckbVisualuzzaHSinAllegato1
        '
        resources.ApplyResources(Me.ckbVisualuzzaHSinAllegato1, "ckbVisualuzzaHSinAllegato1")
        Me.ckbVisualuzzaHSinAllegato1.Name = "ckbVisualuzzaHSinAllegato1"
        Me.ckbVisualuzzaHSinAllegato1.UseVisualStyleBackColor = True
        '
        'ckbRR_ReducedPrint
        '
        resources.ApplyResources(Me.ckbRR_ReducedPrint, "ckbRR_ReducedPrint")
        Me.ckbRR_ReducedPrint.Name = "ckbRR_ReducedPrint"
        Me.ckbRR_ReducedPrint.UseVisualStyleBackColor = True
        '
        'ckbVisualizzaDescrizioneRischio
        '
        resources.ApplyResources(Me.ckbVisualizzaDescrizioneRischio, "ckbVisualizzaDescrizioneRischio")
        Me.ckbVisualizzaDescrizioneRischio.Name = "ckbVisualizzaDescrizioneRischio"
        Me.ckbVisualizzaDescrizioneRischio.UseVisualStyleBackColor = True
        '
        'ckbPrintBackgroundColors
        '
        resources.ApplyResources(Me.ckbPrintBackgroundColors, "ckbPrintBackgroundColors")
        Me.ckbPrintBackgroundColors.Name = "ckbPrintBackgroundColors"
        Me.ckbPrintBackgroundColors.UseVisualStyleBackColor = True
        '
        'CultureManager1
        '
        Me.CultureManager1.ManagedControl = Me
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.num_REM_Limit2)
        Me.GroupBox1.Controls.Add(Me.num_REM_Limit1)
        Me.GroupBox1.Controls.Add(Me.num_REM_Limit0)
        Me.GroupBox1.Controls.Add(Me.txt_REM_MinValue)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txt_REM_MaxValue)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.ShapeContainer1)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Controls.Add(Me.Panel2)
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.Panel4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label8.Name = "Label8"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label7.Name = "Label7"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.Name = "Label4"
        '
        'num_REM_Limit2
        '
        Me.num_REM_Limit2.DecimalPlaces = 1
        resources.ApplyResources(Me.num_REM_Limit2, "num_REM_Limit2")
        Me.num_REM_Limit2.Maximum = New Decimal(New Integer() {64, 0, 0, 0})
        Me.num_REM_Limit2.Minimum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.num_REM_Limit2.Name = "num_REM_Limit2"
        Me.num_REM_Limit2.Value = New Decimal(New Integer() {16, 0, 0, 0})
        '
        'num_REM_Limit1
        '
        Me.num_REM_Limit1.DecimalPlaces = 1
        resources.ApplyResources(Me.num_REM_Limit1, "num_REM_Limit1")
        Me.num_REM_Limit1.Maximum = New Decimal(New Integer() {16, 0, 0, 0})
        Me.num_REM_Limit1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_REM_Limit1.Name = "num_REM_Limit1"
        Me.num_REM_Limit1.Value = New Decimal(New Integer() {4, 0, 0, 0})
        '
        'num_REM_Limit0
        '
        Me.num_REM_Limit0.DecimalPlaces = 1
        resources.ApplyResources(Me.num_REM_Limit0, "num_REM_Limit0")
        Me.num_REM_Limit0.Maximum = New Decimal(New Integer() {4, 0, 0, 0})
        Me.num_REM_Limit0.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.num_REM_Limit0.Name = "num_REM_Limit0"
        Me.num_REM_Limit0.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'txt_REM_MinValue
        '
        Me.txt_REM_MinValue.BackColor = System.Drawing.SystemColors.Info
        Me.txt_REM_MinValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.txt_REM_MinValue, "txt_REM_MinValue")
        Me.txt_REM_MinValue.Name = "txt_REM_MinValue"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'txt_REM_MaxValue
        '
        Me.txt_REM_MaxValue.BackColor = System.Drawing.SystemColors.Info
        Me.txt_REM_MaxValue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.txt_REM_MaxValue, "txt_REM_MaxValue")
        Me.txt_REM_MaxValue.Name = "txt_REM_MaxValue"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'ShapeContainer1
        '
        resources.ApplyResources(Me.ShapeContainer1, "ShapeContainer1")
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape5, Me.LineShape4, Me.LineShape3, Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape5
        '
        Me.LineShape5.Name = "LineShape5"
        resources.ApplyResources(Me.LineShape5, "LineShape5")
        '
        'LineShape4
        '
        Me.LineShape4.Name = "LineShape4"
        resources.ApplyResources(Me.LineShape4, "LineShape4")
        '
        'LineShape3
        '
        Me.LineShape3.Name = "LineShape3"
        resources.ApplyResources(Me.LineShape3, "LineShape3")
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        resources.ApplyResources(Me.LineShape2, "LineShape2")
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        resources.ApplyResources(Me.LineShape1, "LineShape1")
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.Panel1, "Panel1")
        Me.Panel1.Name = "Panel1"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.Name = "Panel2"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel3.Controls.Add(Me.Label5)
        resources.ApplyResources(Me.Panel3, "Panel3")
        Me.Panel3.Name = "Panel3"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Panel4, "Panel4")
        Me.Panel4.Name = "Panel4"
        '
        'DocOptionsEditor
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Inherit
        Me.CancelButton = Me.Cancel_Button
        resources.ApplyResources(Me, "$this")
        Me.Controls.Add(Me.groupReports)
        Me.Controls.Add(Me.groupCorrettore)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DocOptionsEditor"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.CircuitalSolutionClassificationsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupCorrettore.ResumeLayout(False)
        Me.groupReports.ResumeLayout(False)
        Me.groupReports.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.num_REM_Limit2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_REM_Limit1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.num_REM_Limit0, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmbCategoriaSicurezza As System.Windows.Forms.ComboBox
    Friend WithEvents CircuitalSolutionClassificationsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents ckbVisualizzaRes As CheckBox
    Friend WithEvents ckbSpellCheck As CheckBox
    Friend WithEvents groupCorrettore As GroupBox
    Friend WithEvents ckbThesaurus As CheckBox
    Friend WithEvents groupReports As System.Windows.Forms.GroupBox
    Friend WithEvents SelectFolderBrowserDialog As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents CultureManager1 As Infralution.Localization.CultureManager
    Friend WithEvents ckbPrintBackgroundColors As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents num_REM_Limit2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_REM_Limit1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents num_REM_Limit0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents txt_REM_MinValue As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txt_REM_MaxValue As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape5 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape4 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape3 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents ckbVisualizzaDescrizioneRischio As CheckBox
    Friend WithEvents ckbRR_ReducedPrint As CheckBox
    Friend WithEvents ckbVisualuzzaHSinAllegato1 As CheckBox
    Friend WithEvents ckbShowRRMinAnnex1 As CheckBox
    Friend WithEvents ckbPrintProgressiveHZIdsInA1andA2 As CheckBox
    Friend WithEvents ckbPrintHZIdsInA2 As CheckBox
End Class
