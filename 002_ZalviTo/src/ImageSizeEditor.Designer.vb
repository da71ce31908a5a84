<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ImageSizeEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ImageSizeEditor))
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.OK_Button = New System.Windows.Forms.Button()
        Me.Cancel_Button = New System.Windows.Forms.Button()
        Me.pbxOriginalImage = New System.Windows.Forms.PictureBox()
        Me.pbxResizedImage = New System.Windows.Forms.PictureBox()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.SelectionSize = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.labOriginalImgFileName = New System.Windows.Forms.Label()
        Me.btnPaste = New System.Windows.Forms.Button()
        Me.CultureManager = New Infralution.Localization.CultureManager(Me.components)
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.pbxOriginalImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbxResizedImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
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
        'pbxOriginalImage
        '
        resources.ApplyResources(Me.pbxOriginalImage, "pbxOriginalImage")
        Me.pbxOriginalImage.BackColor = System.Drawing.SystemColors.Window
        Me.pbxOriginalImage.Cursor = System.Windows.Forms.Cursors.Cross
        Me.pbxOriginalImage.Name = "pbxOriginalImage"
        Me.pbxOriginalImage.TabStop = False
        '
        'pbxResizedImage
        '
        resources.ApplyResources(Me.pbxResizedImage, "pbxResizedImage")
        Me.pbxResizedImage.BackColor = System.Drawing.SystemColors.Window
        Me.pbxResizedImage.Name = "pbxResizedImage"
        Me.pbxResizedImage.TabStop = False
        '
        'StatusStrip1
        '
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectionSize})
        Me.StatusStrip1.Name = "StatusStrip1"
        '
        'SelectionSize
        '
        resources.ApplyResources(Me.SelectionSize, "SelectionSize")
        Me.SelectionSize.Name = "SelectionSize"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'labOriginalImgFileName
        '
        resources.ApplyResources(Me.labOriginalImgFileName, "labOriginalImgFileName")
        Me.labOriginalImgFileName.Name = "labOriginalImgFileName"
        '
        'btnPaste
        '
        resources.ApplyResources(Me.btnPaste, "btnPaste")
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.UseVisualStyleBackColor = True
        '
        'CultureManager
        '
        Me.CultureManager.ManagedControl = Me
        '
        'btnOpen
        '
        resources.ApplyResources(Me.btnOpen, "btnOpen")
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'ImageSizeEditor
        '
        Me.AcceptButton = Me.OK_Button
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.CancelButton = Me.Cancel_Button
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.btnPaste)
        Me.Controls.Add(Me.labOriginalImgFileName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.pbxResizedImage)
        Me.Controls.Add(Me.pbxOriginalImage)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Name = "ImageSizeEditor"
        Me.ShowInTaskbar = False
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.pbxOriginalImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbxResizedImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents pbxOriginalImage As System.Windows.Forms.PictureBox
    Friend WithEvents pbxResizedImage As System.Windows.Forms.PictureBox
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents SelectionSize As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents labOriginalImgFileName As System.Windows.Forms.Label
    Friend WithEvents btnPaste As System.Windows.Forms.Button
    Friend WithEvents CultureManager As Infralution.Localization.CultureManager
    Friend WithEvents btnOpen As System.Windows.Forms.Button
End Class
