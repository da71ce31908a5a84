''' <summary>
''' Reads a norm's number, title and issuing body from the form and, on OK, builds a NormRef that
''' callers read via SelectedNormRef once the dialog returns DialogResult.OK; Cancel resets it to
''' Nothing.
''' </summary>
Public Class DlgIdentifyOtherNorm
    Private _SelectedNormRef As NormRef

    Public ReadOnly Property SelectedNormRef As NormRef
        Get
            Return _SelectedNormRef
        End Get
    End Property

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        If Verifiche() Then
            _SelectedNormRef = New NormRef

            With _SelectedNormRef
                .STD_Eso = GetNormEso()
                .STD_FullID = txtNormNumber.Text.Trim
                .STD_Title = txtNormTitle.Text
                ' The name is the ID up to the first "+" or "/", so "EN 1234:2005+A1" gives "EN
                ' 1234:2005" and the UID "EN_1234_2005".
                .STD_Name = .STD_FullID.Split(New Char() {"+"c, "/"c})(0)
                .STD_UID = .STD_Name.Replace(" ", "_").Replace(":", "_")
            End With
            Me.DialogResult = DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Function Verifiche() As Boolean
        Return Not String.IsNullOrEmpty(txtNormNumber.Text) AndAlso
               Not String.IsNullOrEmpty(txtNormTitle.Text)
    End Function

    Private Function GetNormEso() As String
        If rbtEsoCen.Checked Then
            Return "CEN"
        ElseIf rbtEsoCenelec.Checked Then
            Return "Cenelec"
        Else
            ' With neither body selected, the issuing body is empty.
            Return String.Empty
        End If
    End Function

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        _SelectedNormRef = Nothing
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
