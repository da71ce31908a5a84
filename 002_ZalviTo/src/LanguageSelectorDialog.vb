''' <summary>
''' Modal dialog offering a combo box of languages; on OK, the chosen value is kept for the caller
''' through SelectedLanguage.
''' </summary>
Public Class LanguageSelectorDialog

    Private _SelectedLanguage As String
    Public ReadOnly Property SelectedLanguage As String
        Get
            Return _SelectedLanguage
        End Get
    End Property

    Public Sub New()
        Me.InitializeComponent()
        ' Runs after InitializeComponent, because the combo box exists only then.
        AppLocalization.FillLanguageSelectionComboBox(Me.cmbLanguage)
    End Sub

    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ' Only OK sets this, so after Cancel SelectedLanguage stays Nothing.
        Me._SelectedLanguage = CStr(Me.cmbLanguage.SelectedValue)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
