<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RelazioneAldeNorAllegato1_RES
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RelazioneAldeNorAllegato1_RES))
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.Annex1DataTableBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me._DocOut = New ZalviTo.Lib.DocumentOutput()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        CType(Me.Annex1DataTableBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me._DocOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Annex1DataTableBindingSource
        '
        Me.Annex1DataTableBindingSource.DataMember = "Annex1"
        Me.Annex1DataTableBindingSource.DataSource = Me._DocOut
        '
        '_DocOut
        '
        Me._DocOut.DataSetName = "DocumentOutput"
        Me._DocOut.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportViewer1
        '
        resources.ApplyResources(Me.ReportViewer1, "ReportViewer1")
        ReportDataSource1.Name = "DocumentOutput_Annex1"
        ReportDataSource1.Value = Me.Annex1DataTableBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.EnableExternalImages = True
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = ""
        Me.ReportViewer1.Name = "ReportViewer1"
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'RelazioneAldeNorAllegato1_RES
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "RelazioneAldeNorAllegato1_RES"
        CType(Me.Annex1DataTableBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me._DocOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents _DocOut As ZalviTo.Lib.DocumentOutput
    Friend WithEvents Annex1DataTableBindingSource As System.Windows.Forms.BindingSource
End Class
