<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NHunspellTextBox
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ThisRichTextBox = New System.Windows.Forms.RichTextBox()
        Me.myContextMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SuspendLayout()
        '
        'ThisRichTextBox
        '
        Me.ThisRichTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.ThisRichTextBox.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.ThisRichTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ThisRichTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ThisRichTextBox.Location = New System.Drawing.Point(3, 3)
        Me.ThisRichTextBox.Name = "ThisRichTextBox"
        Me.ThisRichTextBox.Size = New System.Drawing.Size(475, 279)
        Me.ThisRichTextBox.TabIndex = 0
        Me.ThisRichTextBox.Text = ""
        '
        'myContextMenu
        '
        Me.myContextMenu.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.myContextMenu.Name = "cmsCorrettoreOrtografico"
        Me.myContextMenu.ShowImageMargin = False
        Me.myContextMenu.Size = New System.Drawing.Size(36, 4)
        '
        'NHunspellTextBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Red
        Me.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Controls.Add(Me.ThisRichTextBox)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "NHunspellTextBox"
        Me.Padding = New System.Windows.Forms.Padding(3)
        Me.Size = New System.Drawing.Size(481, 285)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ThisRichTextBox As System.Windows.Forms.RichTextBox
    Friend WithEvents myContextMenu As System.Windows.Forms.ContextMenuStrip

End Class
