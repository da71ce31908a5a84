''' <summary>
''' Keeps the shared UI language code and fills a read-only language picker whose items map codes to
''' display names.
''' </summary>
Public Class AppLocalization
    Public Shared Lang As String = "it" ' "it" or "en" default value
    Public Shared Sub FillLanguageSelectionComboBox(ByRef cmbBox As System.Windows.Forms.ComboBox)
        Dim dict As New List(Of KeyValuePair(Of String, String))
        dict.Add(New KeyValuePair(Of String, String)("it", "Italiano"))
        dict.Add(New KeyValuePair(Of String, String)("en", "English"))

        cmbBox.DropDownStyle = ComboBoxStyle.DropDownList
        cmbBox.ValueMember = "key"
        cmbBox.DisplayMember = "value"
        cmbBox.DataSource = dict
        ' Runs after DataSource is set, so the entry whose key equals Lang can be found and
        ' selected.
        cmbBox.SelectedValue = Lang
        ' With one or no languages listed, the picker is disabled.
        cmbBox.Enabled = cmbBox.Items.Count > 1
    End Sub
End Class
