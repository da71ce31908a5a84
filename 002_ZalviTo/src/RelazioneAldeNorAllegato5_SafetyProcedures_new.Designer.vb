<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RelazioneAldeNorAllegato5_SafetyProcedures_new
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RelazioneAldeNorAllegato5_SafetyProcedures_new))
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.Annex5_hzDataTableBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        CType(Me.Annex5_hzDataTableBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        resources.ApplyResources(Me.ReportViewer1, "ReportViewer1")
        ReportDataSource1.Name = "DocumentOutput_Annex5_HZ"
        ReportDataSource1.Value = Me.Annex5_hzDataTableBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = ""
        Me.ReportViewer1.Name = "ReportViewer1"
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'Annex5_hzDataTableBindingSource
        '
        Me.Annex5_hzDataTableBindingSource.DataSource = GetType(ZalviTo.Lib.DocumentOutput.Annex5_hzDataTable)
        '
        'RelazioneAldeNorAllegato5_SafetyProcedures_new
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "RelazioneAldeNorAllegato5_SafetyProcedures_new"
        CType(Me.Annex5_hzDataTableBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents Annex5_hzDataTableBindingSource As BindingSource
End Class
