' Shows an exception report in a modal dialog and lets the user send it by e-mail, save it as a
' text file, or cancel. OpenDialog stores the title and body, puts the body in the details box and
' blocks until the form closes. Send and Save only raise events carrying the stored text;
' BugsController handles them and does the actual mailing or writing.
Partial Friend Class BugsNotificationView

    Private MsgTitle As String
    Private MsgBody As String

    Public Event SendExTrackByEmail(title As String, body As String)
    Public Event SaveExTrackToFile(fineName As String, fileContent As String)

    Public Sub New()
        Me.InitializeComponent()
    End Sub

#Region "FUNZIONI PUBBLICHE"
    ''' <summary>
    ''' Returns OK after a send or a completed save. It returns Cancel after Annulla or the window's
    ''' close box.
    ''' </summary>
    Public Function OpenDialog(ByRef title As String, body As String) As DialogResult
        MsgTitle = title
        Text = title
        MsgBody = body
        Me.tbxDettagli.Text = body
        Return ShowDialog()
    End Function
#End Region

#Region "PMODULI PROTETTI"
    Private Sub btnInvia_Click(sender As Object, e As EventArgs) Handles btnInvia.Click
        RaiseEvent SendExTrackByEmail(MsgTitle, MsgBody)
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub btnSalva_Click(sender As Object, e As EventArgs) Handles btnSalva.Click
        Dim FN = GetFileName()
        ' An empty name means the save dialog was cancelled or overwriting was declined; the
        ' report dialog then stays open and nothing is raised.
        If String.IsNullOrEmpty(FN) Then Exit Sub
        RaiseEvent SaveExTrackToFile(FN, MsgBody)
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns the chosen path, or an empty string.
    ''' </summary>
    Private Function GetFileName() As String
        Dim res As String = String.Empty
        Using SFD As New SaveFileDialog
        SFD.Filter = "Testo semplice|*.txt"
        SFD.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        ' A title such as "Error in X" becomes "Error_in_X", and characters that are invalid in
        ' file names are then removed.
        SFD.FileName = MsgTitle.Replace(" "c, "_"c)

        For Each c In System.IO.Path.GetInvalidFileNameChars
            SFD.FileName = SFD.FileName.Replace(c.ToString, "")
        Next
        If SFD.ShowDialog = DialogResult.OK Then
            res = SFD.FileName
            If IO.File.Exists(SFD.FileName) Then
                ' An existing file is overwritten only after an explicit Yes. The default button
                ' is No, so pressing Enter keeps the file.
                If MessageBox.Show(MyDict.GetString("AskOverWriteExistingFile"), res,
                    MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2) <> Windows.Forms.DialogResult.Yes Then
                    res = String.Empty
                End If
            End If
        End If
        End Using
        Return res
    End Function


#End Region

End Class
