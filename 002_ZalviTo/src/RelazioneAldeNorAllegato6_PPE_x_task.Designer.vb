<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RelazioneAldeNorAllegato6_PPE_x_Task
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RelazioneAldeNorAllegato6_PPE_x_Task))
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.DocumentOutput = New ZalviTo.Lib.DocumentOutput()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.Annex62BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.DocumentOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Annex62BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DocumentOutput
        '
        Me.DocumentOutput.DataSetName = "DocumentOutput"
        Me.DocumentOutput.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportViewer1
        '
        resources.ApplyResources(Me.ReportViewer1, "ReportViewer1")
        ReportDataSource1.Name = "DocumentOutput_Annex62"
        ReportDataSource1.Value = Me.Annex62BindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = ""
        Me.ReportViewer1.Name = "ReportViewer1"
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'Annex62BindingSource
        '
        Me.Annex62BindingSource.DataMember = "Annex62"
        Me.Annex62BindingSource.DataSource = Me.DocumentOutput
        '
        'RelazioneAldeNorAllegato6_PPE_x_Task
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "RelazioneAldeNorAllegato6_PPE_x_Task"
        CType(Me.DocumentOutput, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Annex62BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents DocumentOutput As ZalviTo.Lib.DocumentOutput
    Friend WithEvents Annex62BindingSource As BindingSource
End Class
