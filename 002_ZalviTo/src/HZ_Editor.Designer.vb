<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class HZ_Editor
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
    'Può modificarla in Progettazione Windows Form.  
    'Non modificarla nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(HZ_Editor))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmbHazardType = New System.Windows.Forms.ComboBox()
        Me.HazardsTypesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocumentModel = New ZalviTo.Lib.DocumentModel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbHazardOriginType = New System.Windows.Forms.ComboBox()
        Me.HazardsTypesHazardsOriginsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DangerousZoneBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.labComand = New System.Windows.Forms.Label()
        Me.CheckedListBoxHPC = New System.Windows.Forms.CheckedListBox()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.cklbDangerousZones = New System.Windows.Forms.CheckedListBox()
        Me.cklbExposedPersons = New System.Windows.Forms.CheckedListBox()
        Me.cklbMachineLifeciclePhases = New System.Windows.Forms.CheckedListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.rbtSelezionaLibera = New System.Windows.Forms.RadioButton()
        Me.cklbTasks = New System.Windows.Forms.CheckedListBox()
        Me.rbtElencoMansioni = New System.Windows.Forms.RadioButton()
        Me.tbxHazardDescription = New ZalviTo.NHunspellTextBox()
        Me.groupHPC = New System.Windows.Forms.GroupBox()
        Me.tbxOtherHPC = New ZalviTo.NHunspellTextBox()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.groupHZ = New System.Windows.Forms.GroupBox()
        Me.TabTkHzPeLp = New System.Windows.Forms.TabControl()
        Me.TabTk = New System.Windows.Forms.TabPage()
        Me.TabHzPeLp = New System.Windows.Forms.TabPage()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.HazardsTypesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.HazardsTypesHazardsOriginsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DangerousZoneBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.groupHPC.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.groupHZ.SuspendLayout()
        Me.TabTkHzPeLp.SuspendLayout()
        Me.TabTk.SuspendLayout()
        Me.TabHzPeLp.SuspendLayout()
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
        'cmbHazardType
        '
        resources.ApplyResources(Me.cmbHazardType, "cmbHazardType")
        Me.cmbHazardType.DataSource = Me.HazardsTypesBindingSource
        Me.cmbHazardType.DisplayMember = "HT_Description"
        Me.cmbHazardType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHazardType.FormattingEnabled = True
        Me.cmbHazardType.Name = "cmbHazardType"
        Me.cmbHazardType.ValueMember = "HT_Id"
        '
        'HazardsTypesBindingSource
        '
        Me.HazardsTypesBindingSource.DataMember = "HazardsTypes"
        Me.HazardsTypesBindingSource.DataSource = Me.DocumentModel
        '
        'DocumentModel
        '
        Me.DocumentModel.DataSetName = "DocumentModel"
        Me.DocumentModel.Locale = New System.Globalization.CultureInfo("en-US")
        Me.DocumentModel.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'cmbHazardOriginType
        '
        resources.ApplyResources(Me.cmbHazardOriginType, "cmbHazardOriginType")
        Me.cmbHazardOriginType.DataSource = Me.HazardsTypesHazardsOriginsBindingSource
        Me.cmbHazardOriginType.DisplayMember = "HO_Description"
        Me.cmbHazardOriginType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbHazardOriginType.FormattingEnabled = True
        Me.cmbHazardOriginType.Name = "cmbHazardOriginType"
        Me.cmbHazardOriginType.ValueMember = "HO_Id"
        '
        'HazardsTypesHazardsOriginsBindingSource
        '
        Me.HazardsTypesHazardsOriginsBindingSource.DataMember = "HazardsTypes_HazardsOrigins"
        Me.HazardsTypesHazardsOriginsBindingSource.DataSource = Me.HazardsTypesBindingSource
        '
        'DangerousZoneBindingSource
        '
        Me.DangerousZoneBindingSource.DataMember = "DangerousZones"
        Me.DangerousZoneBindingSource.DataSource = Me.DocumentModel
        '
        'labComand
        '
        resources.ApplyResources(Me.labComand, "labComand")
        Me.labComand.Name = "labComand"
        '
        'CheckedListBoxHPC
        '
        resources.ApplyResources(Me.CheckedListBoxHPC, "CheckedListBoxHPC")
        Me.CheckedListBoxHPC.CheckOnClick = True
        Me.CheckedListBoxHPC.FormattingEnabled = True
        Me.CheckedListBoxHPC.Name = "CheckedListBoxHPC"
        Me.CheckedListBoxHPC.UseCompatibleTextRendering = True
        '
        'TableLayoutPanel2
        '
        resources.ApplyResources(Me.TableLayoutPanel2, "TableLayoutPanel2")
        Me.TableLayoutPanel2.Controls.Add(Me.cklbDangerousZones, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.cklbExposedPersons, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.cklbMachineLifeciclePhases, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label7, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label8, 2, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        '
        'cklbDangerousZones
        '
        resources.ApplyResources(Me.cklbDangerousZones, "cklbDangerousZones")
        Me.cklbDangerousZones.CheckOnClick = True
        Me.cklbDangerousZones.FormattingEnabled = True
        Me.cklbDangerousZones.Name = "cklbDangerousZones"
        Me.cklbDangerousZones.ThreeDCheckBoxes = True
        '
        'cklbExposedPersons
        '
        resources.ApplyResources(Me.cklbExposedPersons, "cklbExposedPersons")
        Me.cklbExposedPersons.CheckOnClick = True
        Me.cklbExposedPersons.FormattingEnabled = True
        Me.cklbExposedPersons.Name = "cklbExposedPersons"
        Me.cklbExposedPersons.ThreeDCheckBoxes = True
        '
        'cklbMachineLifeciclePhases
        '
        resources.ApplyResources(Me.cklbMachineLifeciclePhases, "cklbMachineLifeciclePhases")
        Me.cklbMachineLifeciclePhases.CheckOnClick = True
        Me.cklbMachineLifeciclePhases.FormattingEnabled = True
        Me.cklbMachineLifeciclePhases.Name = "cklbMachineLifeciclePhases"
        Me.cklbMachineLifeciclePhases.ThreeDCheckBoxes = True
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'rbtSelezionaLibera
        '
        resources.ApplyResources(Me.rbtSelezionaLibera, "rbtSelezionaLibera")
        Me.rbtSelezionaLibera.Name = "rbtSelezionaLibera"
        Me.rbtSelezionaLibera.UseVisualStyleBackColor = True
        '
        'cklbTasks
        '
        Me.cklbTasks.CheckOnClick = True
        resources.ApplyResources(Me.cklbTasks, "cklbTasks")
        Me.cklbTasks.FormattingEnabled = True
        Me.cklbTasks.Name = "cklbTasks"
        Me.cklbTasks.ThreeDCheckBoxes = True
        '
        'rbtElencoMansioni
        '
        resources.ApplyResources(Me.rbtElencoMansioni, "rbtElencoMansioni")
        Me.rbtElencoMansioni.Checked = True
        Me.rbtElencoMansioni.Name = "rbtElencoMansioni"
        Me.rbtElencoMansioni.TabStop = True
        Me.rbtElencoMansioni.UseVisualStyleBackColor = True
        '
        'tbxHazardDescription
        '
        Me.tbxHazardDescription.BackColor = System.Drawing.Color.Yellow
        Me.tbxHazardDescription.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbxHazardDescription.ContextMenuBackColor_Sinonimi = System.Drawing.SystemColors.Control
        Me.tbxHazardDescription.ContextMenuBackColor_Suggerimenti = System.Drawing.SystemColors.Control
        resources.ApplyResources(Me.tbxHazardDescription, "tbxHazardDescription")
        Me.tbxHazardDescription.Name = "tbxHazardDescription"
        Me.tbxHazardDescription.ReadOnly = False
        Me.tbxHazardDescription.WorngWordForeColor = System.Drawing.Color.Red
        '
        'groupHPC
        '
        resources.ApplyResources(Me.groupHPC, "groupHPC")
        Me.groupHPC.Controls.Add(Me.tbxOtherHPC)
        Me.groupHPC.Controls.Add(Me.CheckedListBoxHPC)
        Me.groupHPC.Name = "groupHPC"
        Me.groupHPC.TabStop = False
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
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'TableLayoutPanel3
        '
        resources.ApplyResources(Me.TableLayoutPanel3, "TableLayoutPanel3")
        Me.TableLayoutPanel3.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label4, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cmbHazardType, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.cmbHazardOriginType, 3, 0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        '
        'TableLayoutPanel4
        '
        resources.ApplyResources(Me.TableLayoutPanel4, "TableLayoutPanel4")
        Me.TableLayoutPanel4.Controls.Add(Me.groupHZ, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.groupHPC, 1, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        '
        'groupHZ
        '
        resources.ApplyResources(Me.groupHZ, "groupHZ")
        Me.groupHZ.Controls.Add(Me.tbxHazardDescription)
        Me.groupHZ.Name = "groupHZ"
        Me.groupHZ.TabStop = False
        '
        'TabTkHzPeLp
        '
        resources.ApplyResources(Me.TabTkHzPeLp, "TabTkHzPeLp")
        Me.TabTkHzPeLp.Controls.Add(Me.TabTk)
        Me.TabTkHzPeLp.Controls.Add(Me.TabHzPeLp)
        Me.TabTkHzPeLp.Name = "TabTkHzPeLp"
        Me.TabTkHzPeLp.SelectedIndex = 0
        '
        'TabTk
        '
        Me.TabTk.Controls.Add(Me.cklbTasks)
        resources.ApplyResources(Me.TabTk, "TabTk")
        Me.TabTk.Name = "TabTk"
        Me.TabTk.UseVisualStyleBackColor = True
        '
        'TabHzPeLp
        '
        Me.TabHzPeLp.Controls.Add(Me.TableLayoutPanel2)
        resources.ApplyResources(Me.TabHzPeLp, "TabHzPeLp")
        Me.TabHzPeLp.Name = "TabHzPeLp"
        Me.TabHzPeLp.UseVisualStyleBackColor = True
        '
        'HZ_Editor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.rbtSelezionaLibera)
        Me.Controls.Add(Me.rbtElencoMansioni)
        Me.Controls.Add(Me.TabTkHzPeLp)
        Me.Controls.Add(Me.TableLayoutPanel4)
        Me.Controls.Add(Me.TableLayoutPanel3)
        Me.Controls.Add(Me.labComand)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HZ_Editor"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.HazardsTypesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.HazardsTypesHazardsOriginsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DangerousZoneBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.groupHPC.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.groupHZ.ResumeLayout(False)
        Me.TabTkHzPeLp.ResumeLayout(False)
        Me.TabTk.ResumeLayout(False)
        Me.TabHzPeLp.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbHazardType As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbHazardOriginType As System.Windows.Forms.ComboBox
    Friend WithEvents HazardsTypesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DocumentModel As ZalviTo.Lib.DocumentModel
    Friend WithEvents HazardsTypesHazardsOriginsBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DangerousZoneBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents labComand As System.Windows.Forms.Label
    Friend WithEvents CheckedListBoxHPC As System.Windows.Forms.CheckedListBox
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents rbtSelezionaLibera As System.Windows.Forms.RadioButton
    Friend WithEvents rbtElencoMansioni As System.Windows.Forms.RadioButton
    Friend WithEvents cklbMachineLifeciclePhases As System.Windows.Forms.CheckedListBox
    Friend WithEvents cklbExposedPersons As System.Windows.Forms.CheckedListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cklbDangerousZones As System.Windows.Forms.CheckedListBox
    Friend WithEvents cklbTasks As System.Windows.Forms.CheckedListBox
    Friend WithEvents tbxHazardDescription As NHunspellTextBox
    Friend WithEvents groupHPC As System.Windows.Forms.GroupBox
    Friend WithEvents tbxOtherHPC As NHunspellTextBox
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents groupHZ As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TabTkHzPeLp As TabControl
    Friend WithEvents TabTk As TabPage
    Friend WithEvents TabHzPeLp As TabPage
End Class
