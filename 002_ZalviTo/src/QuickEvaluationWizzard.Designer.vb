<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class QuickEvaluationWizzard
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(QuickEvaluationWizzard))
        Me.PanelFooter = New System.Windows.Forms.Panel()
        Me.btnNessuno = New System.Windows.Forms.Button()
        Me.btnIndietro = New System.Windows.Forms.Button()
        Me.btnTutti = New System.Windows.Forms.Button()
        Me.btnAvanti = New System.Windows.Forms.Button()
        Me.btnAnnulla = New System.Windows.Forms.Button()
        Me.LabHeader = New System.Windows.Forms.Label()
        Me.CheckedListBoxHOList = New System.Windows.Forms.CheckedListBox()
        Me.cultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.PanelFooter.SuspendLayout()
        Me.SuspendLayout()
        '
        'PanelFooter
        '
        Me.PanelFooter.BackColor = System.Drawing.SystemColors.ControlLight
        Me.PanelFooter.Controls.Add(Me.btnNessuno)
        Me.PanelFooter.Controls.Add(Me.btnIndietro)
        Me.PanelFooter.Controls.Add(Me.btnTutti)
        Me.PanelFooter.Controls.Add(Me.btnAvanti)
        Me.PanelFooter.Controls.Add(Me.btnAnnulla)
        resources.ApplyResources(Me.PanelFooter, "PanelFooter")
        Me.PanelFooter.Name = "PanelFooter"
        '
        'btnNessuno
        '
        resources.ApplyResources(Me.btnNessuno, "btnNessuno")
        Me.btnNessuno.Name = "btnNessuno"
        Me.btnNessuno.UseVisualStyleBackColor = True
        '
        'btnIndietro
        '
        resources.ApplyResources(Me.btnIndietro, "btnIndietro")
        Me.btnIndietro.Name = "btnIndietro"
        Me.btnIndietro.UseVisualStyleBackColor = True
        '
        'btnTutti
        '
        resources.ApplyResources(Me.btnTutti, "btnTutti")
        Me.btnTutti.Name = "btnTutti"
        Me.btnTutti.UseVisualStyleBackColor = True
        '
        'btnAvanti
        '
        resources.ApplyResources(Me.btnAvanti, "btnAvanti")
        Me.btnAvanti.Name = "btnAvanti"
        Me.btnAvanti.UseVisualStyleBackColor = True
        '
        'btnAnnulla
        '
        resources.ApplyResources(Me.btnAnnulla, "btnAnnulla")
        Me.btnAnnulla.Name = "btnAnnulla"
        Me.btnAnnulla.UseVisualStyleBackColor = True
        '
        'LabHeader
        '
        Me.LabHeader.BackColor = System.Drawing.SystemColors.Info
        Me.LabHeader.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        resources.ApplyResources(Me.LabHeader, "LabHeader")
        Me.LabHeader.Name = "LabHeader"
        '
        'CheckedListBoxHOList
        '
        resources.ApplyResources(Me.CheckedListBoxHOList, "CheckedListBoxHOList")
        Me.CheckedListBoxHOList.CheckOnClick = True
        Me.CheckedListBoxHOList.FormattingEnabled = True
        Me.CheckedListBoxHOList.Name = "CheckedListBoxHOList"
        '
        'cultureManager
        '
        Me.cultureManager.ManagedControl = Me
        '
        'QuickEvaluationWizzard
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.LabHeader)
        Me.Controls.Add(Me.PanelFooter)
        Me.Controls.Add(Me.CheckedListBoxHOList)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "QuickEvaluationWizzard"
        Me.PanelFooter.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PanelFooter As System.Windows.Forms.Panel
    Friend WithEvents btnAnnulla As System.Windows.Forms.Button
    Friend WithEvents btnIndietro As System.Windows.Forms.Button
    Friend WithEvents btnAvanti As System.Windows.Forms.Button
    Friend WithEvents LabHeader As System.Windows.Forms.Label
    Friend WithEvents CheckedListBoxHOList As System.Windows.Forms.CheckedListBox
    Friend WithEvents btnTutti As System.Windows.Forms.Button
    Friend WithEvents btnNessuno As System.Windows.Forms.Button
    Friend WithEvents cultureManager As Infralution.Localization.CultureManager
End Class
