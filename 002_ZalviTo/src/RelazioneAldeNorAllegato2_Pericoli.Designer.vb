<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RelazioneAldeNorAllegato2_Pericoli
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RelazioneAldeNorAllegato2_Pericoli))
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.Annex2BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocumentOutput = New ZalviTo.Lib.DocumentOutput()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnRefresh = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.rbtNoDrafts = New System.Windows.Forms.RadioButton()
        Me.rbtOnlyDrafts = New System.Windows.Forms.RadioButton()
        Me.rbtAll = New System.Windows.Forms.RadioButton()
        CType(Me.Annex2BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Annex2BindingSource
        '
        Me.Annex2BindingSource.DataMember = "Annex2"
        Me.Annex2BindingSource.DataSource = Me.DocumentOutput
        '
        'DocumentOutput
        '
        Me.DocumentOutput.DataSetName = "DocumentOutput"
        Me.DocumentOutput.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportViewer1
        '
        resources.ApplyResources(Me.ReportViewer1, "ReportViewer1")
        ReportDataSource1.Name = "DocumentOutput_Annex2"
        ReportDataSource1.Value = Me.Annex2BindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = ""
        Me.ReportViewer1.Name = "ReportViewer1"
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.btnRefresh)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.rbtNoDrafts)
        Me.GroupBox1.Controls.Add(Me.rbtOnlyDrafts)
        Me.GroupBox1.Controls.Add(Me.rbtAll)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'btnRefresh
        '
        resources.ApplyResources(Me.btnRefresh, "btnRefresh")
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'rbtNoDrafts
        '
        resources.ApplyResources(Me.rbtNoDrafts, "rbtNoDrafts")
        Me.rbtNoDrafts.Name = "rbtNoDrafts"
        Me.rbtNoDrafts.UseVisualStyleBackColor = True
        '
        'rbtOnlyDrafts
        '
        resources.ApplyResources(Me.rbtOnlyDrafts, "rbtOnlyDrafts")
        Me.rbtOnlyDrafts.Name = "rbtOnlyDrafts"
        Me.rbtOnlyDrafts.UseVisualStyleBackColor = True
        '
        'rbtAll
        '
        resources.ApplyResources(Me.rbtAll, "rbtAll")
        Me.rbtAll.Checked = True
        Me.rbtAll.Name = "rbtAll"
        Me.rbtAll.TabStop = True
        Me.rbtAll.UseVisualStyleBackColor = True
        '
        'RelazioneAldeNorAllegato2_Pericoli
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.ReportViewer1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "RelazioneAldeNorAllegato2_Pericoli"
        CType(Me.Annex2BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Annex2BindingSource As BindingSource
    Friend WithEvents DocumentOutput As ZalviTo.Lib.DocumentOutput
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rbtNoDrafts As RadioButton
    Friend WithEvents rbtOnlyDrafts As RadioButton
    Friend WithEvents rbtAll As RadioButton
    Friend WithEvents btnRefresh As Button
    Friend WithEvents Label1 As Label
End Class
