''' <summary>
''' Shows a requirement's title and text in a read-only dialog.
''' </summary>
Public Class FormTitleInfo
    Inherits Form

    ''' <summary>
    ''' Private, so windows are only made through OpenDialog.
    ''' </summary>
    Private Sub New(title As String, content As String)
        Dim tbx As New TextBox With {.Dock = DockStyle.Fill, .Multiline = True, .ReadOnly = True,
            .ScrollBars = ScrollBars.Vertical, .Text = content}
        Dim btnOk As New Button With {.Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
        Controls.Add(tbx)
        ' Added after the text box, so it docks first at the bottom and the text box fills the
        ' rest.
        Controls.Add(btnOk)
        AcceptButton = btnOk
        Text = title
        ClientSize = New Size(480, 300)
        StartPosition = FormStartPosition.CenterParent
    End Sub

    Public Shared Sub OpenDialog(title As String, content As String)
        ' Modal; the Using block disposes the form once it is closed.
        Using frm As New FormTitleInfo(title, content)
            frm.ShowDialog()
        End Using
    End Sub
End Class
