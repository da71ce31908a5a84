<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RelazioneAldeNorAllegato1_RES_breve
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RelazioneAldeNorAllegato1_RES_breve))
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.Annex1_ShortBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DocumentOutput = New ZalviTo.Lib.DocumentOutput()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbtDaCompletare = New System.Windows.Forms.RadioButton()
        Me.btnUpdate = New System.Windows.Forms.Button()
        Me.rbtNonPertinenti = New System.Windows.Forms.RadioButton()
        Me.rbtNonOttemperati = New System.Windows.Forms.RadioButton()
        Me.rbtCommentati = New System.Windows.Forms.RadioButton()
        Me.rbtOttemperati = New System.Windows.Forms.RadioButton()
        Me.rbtNessunFiltro = New System.Windows.Forms.RadioButton()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        CType(Me.Annex1_ShortBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DocumentOutput, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Annex1_ShortBindingSource
        '
        Me.Annex1_ShortBindingSource.DataMember = "Annex1_Short"
        Me.Annex1_ShortBindingSource.DataSource = Me.DocumentOutput
        '
        'DocumentOutput
        '
        Me.DocumentOutput.DataSetName = "DocumentOutput"
        Me.DocumentOutput.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'ReportViewer1
        '
        resources.ApplyResources(Me.ReportViewer1, "ReportViewer1")
        ReportDataSource1.Name = "DocumentOutput_Annex1_Short"
        ReportDataSource1.Value = Me.Annex1_ShortBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = ""
        Me.ReportViewer1.Name = "ReportViewer1"
        '
        'GroupBox1
        '
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Controls.Add(Me.rbtDaCompletare)
        Me.GroupBox1.Controls.Add(Me.btnUpdate)
        Me.GroupBox1.Controls.Add(Me.rbtNonPertinenti)
        Me.GroupBox1.Controls.Add(Me.rbtNonOttemperati)
        Me.GroupBox1.Controls.Add(Me.rbtCommentati)
        Me.GroupBox1.Controls.Add(Me.rbtOttemperati)
        Me.GroupBox1.Controls.Add(Me.rbtNessunFiltro)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'rbtDaCompletare
        '
        resources.ApplyResources(Me.rbtDaCompletare, "rbtDaCompletare")
        Me.rbtDaCompletare.Name = "rbtDaCompletare"
        Me.rbtDaCompletare.UseVisualStyleBackColor = True
        '
        'btnUpdate
        '
        resources.ApplyResources(Me.btnUpdate, "btnUpdate")
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.UseVisualStyleBackColor = True
        '
        'rbtNonPertinenti
        '
        resources.ApplyResources(Me.rbtNonPertinenti, "rbtNonPertinenti")
        Me.rbtNonPertinenti.Name = "rbtNonPertinenti"
        Me.rbtNonPertinenti.UseVisualStyleBackColor = True
        '
        'rbtNonOttemperati
        '
        resources.ApplyResources(Me.rbtNonOttemperati, "rbtNonOttemperati")
        Me.rbtNonOttemperati.Name = "rbtNonOttemperati"
        Me.rbtNonOttemperati.UseVisualStyleBackColor = True
        '
        'rbtCommentati
        '
        resources.ApplyResources(Me.rbtCommentati, "rbtCommentati")
        Me.rbtCommentati.Name = "rbtCommentati"
        Me.rbtCommentati.UseVisualStyleBackColor = True
        '
        'rbtOttemperati
        '
        resources.ApplyResources(Me.rbtOttemperati, "rbtOttemperati")
        Me.rbtOttemperati.Name = "rbtOttemperati"
        Me.rbtOttemperati.UseVisualStyleBackColor = True
        '
        'rbtNessunFiltro
        '
        resources.ApplyResources(Me.rbtNessunFiltro, "rbtNessunFiltro")
        Me.rbtNessunFiltro.Checked = True
        Me.rbtNessunFiltro.Name = "rbtNessunFiltro"
        Me.rbtNessunFiltro.TabStop = True
        Me.rbtNessunFiltro.UseVisualStyleBackColor = True
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'RelazioneAldeNorAllegato1_RES_breve
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "RelazioneAldeNorAllegato1_RES_breve"
        CType(Me.Annex1_ShortBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DocumentOutput, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents DocumentOutput As [Lib].DocumentOutput
    Friend WithEvents Annex1_ShortBindingSource As BindingSource
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents rbtCommentati As RadioButton
    Friend WithEvents rbtOttemperati As RadioButton
    Friend WithEvents rbtNessunFiltro As RadioButton
    Friend WithEvents rbtNonPertinenti As RadioButton
    Friend WithEvents rbtNonOttemperati As RadioButton
    Friend WithEvents btnUpdate As Button
    Friend WithEvents rbtDaCompletare As RadioButton
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
End Class
