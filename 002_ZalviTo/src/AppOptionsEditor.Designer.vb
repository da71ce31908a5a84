<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AppOptionsEditor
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

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form. E' possibile modificarla
    'nella finestra di progettazione. Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AppOptionsEditor))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.numAutoSaveInterval = New System.Windows.Forms.NumericUpDown()
        Me.cbxAutoSaveEnabled = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.groupAppFolders = New System.Windows.Forms.GroupBox()
        Me.btnFolderAutosaveDefault = New System.Windows.Forms.Button()
        Me.btnFolderDocumentsDefault = New System.Windows.Forms.Button()
        Me.btnFolderAutosave = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtFolderAutosave = New System.Windows.Forms.TextBox()
        Me.btnFolderDocuments = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFoldersDocuments = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ckbVisualizzaRes = New System.Windows.Forms.CheckBox()
        Me.ckbSpellCheck = New System.Windows.Forms.CheckBox()
        Me.groupCorrettore = New System.Windows.Forms.GroupBox()
        Me.ckbThesaurus = New System.Windows.Forms.CheckBox()
        Me.groupReports = New System.Windows.Forms.GroupBox()
        Me.ckbShowRRMinAnnex1 = New System.Windows.Forms.CheckBox()
        Me.ckbVisualuzzaHSinAllegato1 = New System.Windows.Forms.CheckBox()
        Me.ckbRR_ReducedPrint = New System.Windows.Forms.CheckBox()
        Me.SelectFolderBrowserDialog = New System.Windows.Forms.FolderBrowserDialog()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.numAutoSaveInterval, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupAppFolders.SuspendLayout()
        Me.groupCorrettore.SuspendLayout()
        Me.groupReports.SuspendLayout()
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
        'numAutoSaveInterval
        '
        resources.ApplyResources(Me.numAutoSaveInterval, "numAutoSaveInterval")
        Me.numAutoSaveInterval.Increment = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numAutoSaveInterval.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.numAutoSaveInterval.Minimum = New Decimal(New Integer() {5, 0, 0, 0})
        Me.numAutoSaveInterval.Name = "numAutoSaveInterval"
        Me.numAutoSaveInterval.ReadOnly = True
        Me.numAutoSaveInterval.Value = New Decimal(New Integer() {5, 0, 0, 0})
        '
        'cbxAutoSaveEnabled
        '
        resources.ApplyResources(Me.cbxAutoSaveEnabled, "cbxAutoSaveEnabled")
        Me.cbxAutoSaveEnabled.Name = "cbxAutoSaveEnabled"
        Me.cbxAutoSaveEnabled.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'groupAppFolders
        '
        resources.ApplyResources(Me.groupAppFolders, "groupAppFolders")
        Me.groupAppFolders.Controls.Add(Me.btnFolderAutosaveDefault)
        Me.groupAppFolders.Controls.Add(Me.btnFolderDocumentsDefault)
        Me.groupAppFolders.Controls.Add(Me.btnFolderAutosave)
        Me.groupAppFolders.Controls.Add(Me.Label5)
        Me.groupAppFolders.Controls.Add(Me.txtFolderAutosave)
        Me.groupAppFolders.Controls.Add(Me.btnFolderDocuments)
        Me.groupAppFolders.Controls.Add(Me.Label4)
        Me.groupAppFolders.Controls.Add(Me.Label1)
        Me.groupAppFolders.Controls.Add(Me.txtFoldersDocuments)
        Me.groupAppFolders.Controls.Add(Me.cbxAutoSaveEnabled)
        Me.groupAppFolders.Controls.Add(Me.numAutoSaveInterval)
        Me.groupAppFolders.Name = "groupAppFolders"
        Me.groupAppFolders.TabStop = False
        '
        'btnFolderAutosaveDefault
        '
        resources.ApplyResources(Me.btnFolderAutosaveDefault, "btnFolderAutosaveDefault")
        Me.btnFolderAutosaveDefault.Name = "btnFolderAutosaveDefault"
        Me.btnFolderAutosaveDefault.UseVisualStyleBackColor = True
        '
        'btnFolderDocumentsDefault
        '
        resources.ApplyResources(Me.btnFolderDocumentsDefault, "btnFolderDocumentsDefault")
        Me.btnFolderDocumentsDefault.Name = "btnFolderDocumentsDefault"
        Me.btnFolderDocumentsDefault.UseVisualStyleBackColor = True
        '
        'btnFolderAutosave
        '
        resources.ApplyResources(Me.btnFolderAutosave, "btnFolderAutosave")
        Me.btnFolderAutosave.Name = "btnFolderAutosave"
        Me.btnFolderAutosave.UseVisualStyleBackColor = True
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'txtFolderAutosave
        '
        resources.ApplyResources(Me.txtFolderAutosave, "txtFolderAutosave")
        Me.txtFolderAutosave.Name = "txtFolderAutosave"
        Me.txtFolderAutosave.ReadOnly = True
        '
        'btnFolderDocuments
        '
        resources.ApplyResources(Me.btnFolderDocuments, "btnFolderDocuments")
        Me.btnFolderDocuments.Name = "btnFolderDocuments"
        Me.btnFolderDocuments.UseVisualStyleBackColor = True
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'txtFoldersDocuments
        '
        resources.ApplyResources(Me.txtFoldersDocuments, "txtFoldersDocuments")
        Me.txtFoldersDocuments.Name = "txtFoldersDocuments"
        Me.txtFoldersDocuments.ReadOnly = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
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
        Me.groupReports.Controls.Add(Me.ckbShowRRMinAnnex1)
        Me.groupReports.Controls.Add(Me.ckbVisualuzzaHSinAllegato1)
        Me.groupReports.Controls.Add(Me.ckbRR_ReducedPrint)
        Me.groupReports.Controls.Add(Me.ckbVisualizzaRes)
        Me.groupReports.Name = "groupReports"
        Me.groupReports.TabStop = False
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
        'SelectFolderBrowserDialog
        '
        resources.ApplyResources(Me.SelectFolderBrowserDialog, "SelectFolderBrowserDialog")
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'AppOptionsEditor
        '
        Me.AcceptButton = Me.OK_Button
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.groupReports)
        Me.Controls.Add(Me.groupCorrettore)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.groupAppFolders)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AppOptionsEditor"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.numAutoSaveInterval, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupAppFolders.ResumeLayout(False)
        Me.groupAppFolders.PerformLayout()
        Me.groupCorrettore.ResumeLayout(False)
        Me.groupReports.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents numAutoSaveInterval As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbxAutoSaveEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents groupAppFolders As Windows.Forms.GroupBox
    Friend WithEvents txtFoldersDocuments As Windows.Forms.TextBox
    Friend WithEvents Label2 As Windows.Forms.Label
    Friend WithEvents ckbVisualizzaRes As Windows.Forms.CheckBox
    Friend WithEvents ckbSpellCheck As Windows.Forms.CheckBox
    Friend WithEvents groupCorrettore As Windows.Forms.GroupBox
    Friend WithEvents ckbThesaurus As Windows.Forms.CheckBox
    Friend WithEvents Label4 As Windows.Forms.Label
    Friend WithEvents Label5 As Windows.Forms.Label
    Friend WithEvents txtFolderAutosave As Windows.Forms.TextBox
    Friend WithEvents groupReports As Windows.Forms.GroupBox
    Friend WithEvents SelectFolderBrowserDialog As Windows.Forms.FolderBrowserDialog
    Friend WithEvents btnFolderAutosaveDefault As Windows.Forms.Button
    Friend WithEvents btnFolderDocumentsDefault As Windows.Forms.Button
    Friend WithEvents btnFolderAutosave As Windows.Forms.Button
    Friend WithEvents btnFolderDocuments As Windows.Forms.Button
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents ckbRR_ReducedPrint As Windows.Forms.CheckBox
    Friend WithEvents ckbVisualuzzaHSinAllegato1 As Windows.Forms.CheckBox
    Friend WithEvents ckbShowRRMinAnnex1 As Windows.Forms.CheckBox
End Class
