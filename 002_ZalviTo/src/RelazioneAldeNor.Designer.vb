<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RelazioneAldeNor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RelazioneAldeNor))
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource3 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource4 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource5 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource6 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource7 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource8 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.MachineLifeCiclePhasesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocumentChaptersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ConstructorIdentificationBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocumentHeadersBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MachineIdentificationBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DangerousZonesBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ExposedPersonsBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MainDoc_TKBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocumentOutput = New ZalviTo.Lib.DocumentOutput()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        CType(Me.MachineLifeCiclePhasesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentChaptersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ConstructorIdentificationBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentHeadersBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MachineIdentificationBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DangerousZonesBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ExposedPersonsBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MainDoc_TKBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MainDoc_TKBindingSource
        '
        Me.MainDoc_TKBindingSource.DataMember = "MainDoc_TK"
        Me.MainDoc_TKBindingSource.DataSource = Me.DocumentOutput
        '
        'DocumentOutput
        '
        Me.DocumentOutput.DataSetName = "DocumentOutput"
        Me.DocumentOutput.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportViewer1
        '
        resources.ApplyResources(Me.ReportViewer1, "ReportViewer1")
        ReportDataSource1.Name = "DocumentModel_MachineLifeCiclePhases"
        ReportDataSource1.Value = Me.MachineLifeCiclePhasesBindingSource
        ReportDataSource2.Name = "DocumentModel_DocumentChapters"
        ReportDataSource2.Value = Me.DocumentChaptersBindingSource
        ReportDataSource3.Name = "DocumentModel_ConstructorIdentification"
        ReportDataSource3.Value = Me.ConstructorIdentificationBindingSource
        ReportDataSource4.Name = "DocumentModel_DocumentHeaders"
        ReportDataSource4.Value = Me.DocumentHeadersBindingSource
        ReportDataSource5.Name = "DocumentModel_MachineIdentification"
        ReportDataSource5.Value = Me.MachineIdentificationBindingSource
        ReportDataSource6.Name = "DocumentModel_DangerousZones"
        ReportDataSource6.Value = Me.DangerousZonesBindingSource
        ReportDataSource7.Name = "DocumentModel_ExposedPersons"
        ReportDataSource7.Value = Me.ExposedPersonsBindingSource
        ReportDataSource8.Name = "DocumentOutput_MainDoc_TK"
        ReportDataSource8.Value = Me.MainDoc_TKBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource2)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource3)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource4)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource5)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource6)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource7)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource8)
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = ""
        Me.ReportViewer1.Name = "ReportViewer1"
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'RelazioneAldeNor
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "RelazioneAldeNor"
        CType(Me.MachineLifeCiclePhasesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentChaptersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ConstructorIdentificationBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentHeadersBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MachineIdentificationBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DangerousZonesBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ExposedPersonsBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MainDoc_TKBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents MachineLifeCiclePhasesBindingSource As BindingSource
    Friend WithEvents DocumentChaptersBindingSource As BindingSource
    Friend WithEvents ConstructorIdentificationBindingSource As BindingSource
    Friend WithEvents DocumentHeadersBindingSource As BindingSource
    Friend WithEvents MachineIdentificationBindingSource As BindingSource
    Friend WithEvents DangerousZonesBindingSource As BindingSource
    Friend WithEvents ExposedPersonsBindingSource As BindingSource
    Friend WithEvents MainDoc_TKBindingSource As BindingSource
    Friend WithEvents DocumentOutput As [Lib].DocumentOutput
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents DocumentModel As [Lib].DocumentModel
End Class
