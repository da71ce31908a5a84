<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RelazioneAldeNorAllegato3_Figure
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RelazioneAldeNorAllegato3_Figure))
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.Annex3BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocumentOutput = New ZalviTo.Lib.DocumentOutput()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        CType(Me.Annex3BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Annex3BindingSource
        '
        Me.Annex3BindingSource.DataMember = "Annex3"
        Me.Annex3BindingSource.DataSource = Me.DocumentOutput
        '
        'DocumentOutput
        '
        Me.DocumentOutput.DataSetName = "DocumentOutput"
        Me.DocumentOutput.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportViewer1
        '
        resources.ApplyResources(Me.ReportViewer1, "ReportViewer1")
        ReportDataSource1.Name = "DocumentOutput_Annex3"
        ReportDataSource1.Value = Me.Annex3BindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = ""
        Me.ReportViewer1.Name = "ReportViewer1"
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'RelazioneAldeNorAllegato3_Figure
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "RelazioneAldeNorAllegato3_Figure"
        CType(Me.Annex3BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents Annex3BindingSource As BindingSource
    Friend WithEvents DocumentOutput As [Lib].DocumentOutput
End Class
