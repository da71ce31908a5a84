<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class DichConformitaDialog
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DichConformitaDialog))
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource3 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.ConstructorIdentificationBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MachineIdentificationBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DkConf_HSDataTableBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.groupDeclarationDetails = New System.Windows.Forms.GroupBox()
        Me.tbxOtherDirectives = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tbxSignatureDetails = New System.Windows.Forms.TextBox()
        Me.tbxLocationAndDate = New System.Windows.Forms.TextBox()
        Me.tbxLotationFTC = New System.Windows.Forms.TextBox()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.Annex1Short_BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.ConstructorIdentificationBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MachineIdentificationBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DkConf_HSDataTableBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupDeclarationDetails.SuspendLayout()
        CType(Me.Annex1Short_BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DkConf_HSDataTableBindingSource
        '
        Me.DkConf_HSDataTableBindingSource.DataSource = GetType([Lib].DocumentOutput.DkConf_HSDataTable)
        '
        'ReportViewer1
        '
        resources.ApplyResources(Me.ReportViewer1, "ReportViewer1")
        ReportDataSource1.Name = "DocumentModel_ConstructorIdentification"
        ReportDataSource1.Value = Me.ConstructorIdentificationBindingSource
        ReportDataSource2.Name = "DocumentModel_MachineIdentification"
        ReportDataSource2.Value = Me.MachineIdentificationBindingSource
        ReportDataSource3.Name = "DocumentOutput_HS"
        ReportDataSource3.Value = Me.DkConf_HSDataTableBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource2)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource3)
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = ""
        Me.ReportViewer1.Name = "ReportViewer1"
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'groupDeclarationDetails
        '
        resources.ApplyResources(Me.groupDeclarationDetails, "groupDeclarationDetails")
        Me.groupDeclarationDetails.Controls.Add(Me.tbxOtherDirectives)
        Me.groupDeclarationDetails.Controls.Add(Me.Label4)
        Me.groupDeclarationDetails.Controls.Add(Me.Label3)
        Me.groupDeclarationDetails.Controls.Add(Me.Label2)
        Me.groupDeclarationDetails.Controls.Add(Me.Label1)
        Me.groupDeclarationDetails.Controls.Add(Me.tbxSignatureDetails)
        Me.groupDeclarationDetails.Controls.Add(Me.tbxLocationAndDate)
        Me.groupDeclarationDetails.Controls.Add(Me.tbxLotationFTC)
        Me.groupDeclarationDetails.Name = "groupDeclarationDetails"
        Me.groupDeclarationDetails.TabStop = False
        '
        'tbxOtherDirectives
        '
        resources.ApplyResources(Me.tbxOtherDirectives, "tbxOtherDirectives")
        Me.tbxOtherDirectives.Name = "tbxOtherDirectives"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'tbxSignatureDetails
        '
        resources.ApplyResources(Me.tbxSignatureDetails, "tbxSignatureDetails")
        Me.tbxSignatureDetails.Name = "tbxSignatureDetails"
        '
        'tbxLocationAndDate
        '
        resources.ApplyResources(Me.tbxLocationAndDate, "tbxLocationAndDate")
        Me.tbxLocationAndDate.Name = "tbxLocationAndDate"
        '
        'tbxLotationFTC
        '
        resources.ApplyResources(Me.tbxLotationFTC, "tbxLotationFTC")
        Me.tbxLotationFTC.Name = "tbxLotationFTC"
        '
        'btnRefresh
        '
        resources.ApplyResources(Me.btnRefresh, "btnRefresh")
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'DichConformitaDialog
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.groupDeclarationDetails)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "DichConformitaDialog"
        CType(Me.ConstructorIdentificationBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MachineIdentificationBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DkConf_HSDataTableBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupDeclarationDetails.ResumeLayout(False)
        Me.groupDeclarationDetails.PerformLayout()
        CType(Me.Annex1Short_BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents ConstructorIdentificationBindingSource As BindingSource
    Friend WithEvents MachineIdentificationBindingSource As BindingSource
    Friend WithEvents DkConf_HSDataTableBindingSource As BindingSource
    Friend WithEvents groupDeclarationDetails As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents tbxSignatureDetails As TextBox
    Friend WithEvents tbxLocationAndDate As TextBox
    Friend WithEvents tbxLotationFTC As TextBox
    Friend WithEvents btnRefresh As Button
    Friend WithEvents Annex1Short_BindingSource As BindingSource
    Friend WithEvents tbxOtherDirectives As TextBox
    Friend WithEvents Label4 As Label
End Class
