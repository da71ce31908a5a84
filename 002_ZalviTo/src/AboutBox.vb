''' <summary>
''' The About window: title, version, copyright and description of the application.
''' </summary>
Public Class AboutBox
    Inherits Form

    Public Sub New()
        Dim info = My.Application.Info
        Dim lbl As New Label With {.Dock = DockStyle.Fill, .Padding = New Padding(12), .TextAlign = ContentAlignment.MiddleCenter,
            .Text = String.Join(vbCrLf & vbCrLf, info.Title, info.Version.ToString, info.Copyright, info.Description)}
        Dim btnOk As New Button With {.Text = "OK", .Dock = DockStyle.Bottom, .DialogResult = DialogResult.OK}
        Controls.Add(lbl)
        ' The button is added last, so it docks first and takes the bottom edge; the label then
        ' fills what is left.
        Controls.Add(btnOk)
        AcceptButton = btnOk
        Text = info.Title
        ClientSize = New Size(360, 220)
        FormBorderStyle = FormBorderStyle.FixedDialog
        MaximizeBox = False
        MinimizeBox = False
        StartPosition = FormStartPosition.CenterParent
    End Sub
End Class
