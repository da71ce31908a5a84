''' <summary>
''' Modal dialog that opens with blank title and description boxes and reports the user's choice as
''' DialogResult OK or Cancel before closing.
''' </summary>
Public Class HsVerification

    Private Sub HsVerification_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Both boxes are cleared on every load, so earlier text never shows.
        txtTitle.Text = String.Empty
        txtDescription.Text = String.Empty
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
