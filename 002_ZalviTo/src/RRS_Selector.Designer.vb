<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RRS_Selector
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RRS_Selector))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.dgvCpmList = New System.Windows.Forms.DataGridView()
        Me.RRS_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocumentModel = New ZalviTo.Lib.DocumentModel()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.CPM_Selected = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.RRSId = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RRSDescriptionDataGridViewTextBoxColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RRSCircuitalSolutionTypeFullDescription = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RRSCheckMethodRef = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.dgvCpmList, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RRS_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'dgvCpmList
        '
        resources.ApplyResources(Me.dgvCpmList, "dgvCpmList")
        Me.dgvCpmList.AllowUserToAddRows = False
        Me.dgvCpmList.AllowUserToDeleteRows = False
        Me.dgvCpmList.AllowUserToResizeColumns = False
        Me.dgvCpmList.AllowUserToResizeRows = False
        Me.dgvCpmList.AutoGenerateColumns = False
        Me.dgvCpmList.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.dgvCpmList.BackgroundColor = System.Drawing.SystemColors.Window
        Me.dgvCpmList.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.SingleHorizontal
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvCpmList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvCpmList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvCpmList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.CPM_Selected, Me.RRSId, Me.RRSDescriptionDataGridViewTextBoxColumn, Me.RRSCircuitalSolutionTypeFullDescription, Me.RRSCheckMethodRef})
        Me.dgvCpmList.DataSource = Me.RRS_BindingSource
        Me.dgvCpmList.Name = "dgvCpmList"
        Me.dgvCpmList.RowHeadersVisible = False
        Me.dgvCpmList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        '
        'RRS_BindingSource
        '
        Me.RRS_BindingSource.DataMember = "ReductionRiskSolutions"
        Me.RRS_BindingSource.DataSource = Me.DocumentModel
        '
        'DocumentModel
        '
        Me.DocumentModel.DataSetName = "DocumentModel"
        Me.DocumentModel.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'CPM_Selected
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        DataGridViewCellStyle2.NullValue = False
        Me.CPM_Selected.DefaultCellStyle = DataGridViewCellStyle2
        resources.ApplyResources(Me.CPM_Selected, "CPM_Selected")
        Me.CPM_Selected.Name = "CPM_Selected"
        '
        'RRSId
        '
        Me.RRSId.DataPropertyName = "RRS_Id"
        resources.ApplyResources(Me.RRSId, "RRSId")
        Me.RRSId.Name = "RRSId"
        '
        'RRSDescriptionDataGridViewTextBoxColumn
        '
        Me.RRSDescriptionDataGridViewTextBoxColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.RRSDescriptionDataGridViewTextBoxColumn.DataPropertyName = "RRS_Description"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopLeft
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RRSDescriptionDataGridViewTextBoxColumn.DefaultCellStyle = DataGridViewCellStyle3
        resources.ApplyResources(Me.RRSDescriptionDataGridViewTextBoxColumn, "RRSDescriptionDataGridViewTextBoxColumn")
        Me.RRSDescriptionDataGridViewTextBoxColumn.Name = "RRSDescriptionDataGridViewTextBoxColumn"
        '
        'RRSCircuitalSolutionTypeFullDescription
        '
        Me.RRSCircuitalSolutionTypeFullDescription.DataPropertyName = "RRS_CircuitalSolutionTypeFullDescription"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.RRSCircuitalSolutionTypeFullDescription.DefaultCellStyle = DataGridViewCellStyle4
        resources.ApplyResources(Me.RRSCircuitalSolutionTypeFullDescription, "RRSCircuitalSolutionTypeFullDescription")
        Me.RRSCircuitalSolutionTypeFullDescription.Name = "RRSCircuitalSolutionTypeFullDescription"
        '
        'RRSCheckMethodRef
        '
        Me.RRSCheckMethodRef.DataPropertyName = "RRS_CheckMethod_Ref"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopCenter
        Me.RRSCheckMethodRef.DefaultCellStyle = DataGridViewCellStyle5
        resources.ApplyResources(Me.RRSCheckMethodRef, "RRSCheckMethodRef")
        Me.RRSCheckMethodRef.Name = "RRSCheckMethodRef"
        '
        'RRS_Selector
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.dgvCpmList)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "RRS_Selector"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.dgvCpmList, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RRS_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentModel, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents dgvCpmList As System.Windows.Forms.DataGridView
    Friend WithEvents RRS_BindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DocumentModel As ZalviTo.Lib.DocumentModel
    Friend WithEvents CPM_Selected As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents RRSId As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RRSDescriptionDataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RRSCircuitalSolutionTypeFullDescription As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RRSCheckMethodRef As System.Windows.Forms.DataGridViewTextBoxColumn

End Class
