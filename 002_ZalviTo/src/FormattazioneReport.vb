' Edits the header, title and footer settings of ten report sections (RL, A1, S1, A1b, S1b, A2 to
' A6) that a Vm3_Document holds as string items, through a modal tabbed dialog. The constructor
' fills every alignment combo box once. OpenDialog stores the document, copies its items into the
' controls and shows the form. OK copies every control back into the same document, and Cancel
' writes nothing. Booleans travel as the strings "True"/"False", and alignment travels as one of
' the codes "Left", "Center" or "Right".
Option Compare Text

Public Class FormattazioneReport

    ''' <summary>
    ''' Set by OpenDialog and used by both copy methods, so DocToControls and ControlsToDoc need
    ''' OpenDialog to run first; before that it is Nothing.
    ''' </summary>
    Private currentDoc As Vm3_Document

    Public Sub New()

        ' Any failure here is reported through BugsController and swallowed, so the form still
        ' gets created, but it may have empty or unbound combo boxes.
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.
            SetUpComboBoxes()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try

    End Sub

    ''' <summary>
    ''' A Nothing document makes DocToControls throw; the catch reports it and ShowDialog is
    ''' skipped. The dialog result is not returned, so callers see the outcome only through the
    ''' edited document.
    ''' </summary>
    Public Sub OpenDialog(doc As Vm3_Document)
        Try
            currentDoc = doc

            ' Filling the controls before ShowDialog means they already show the document's values
            ' when the form appears.
            DocToControls()

            ' The first tab is forced on every call because a form closed after ShowDialog is only
            ' hidden, and a reused instance would otherwise reopen on the last tab viewed.
            TabControl1.SelectedIndex = 0

            ShowDialog()
        Catch ex As Exception
            ' Exceptions raised while the dialog is open and handled by this call, as well as
            ' setup errors, end up here, and nothing is rethrown to the caller.
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    Private Sub SetUpComboBoxes()

        ' The first argument is the code that is stored in the document, and the second is the
        ' localized text the user sees. The order matters, because index 0 ("Left") becomes the
        ' default selection.
        Dim itemsAlign As New List(Of TellerioItem)
        itemsAlign.Add(New TellerioItem("Left", MyDict.GetString("ALIGN_SX")))
        itemsAlign.Add(New TellerioItem("Center", MyDict.GetString("ALIGN_CENTER")))
        itemsAlign.Add(New TellerioItem("Right", MyDict.GetString("ALIGN_DX")))

        ' ValueMember and DisplayMember name properties of TellerioItem, so renaming "codice" or
        ' "descrizione" there breaks every combo box here. Each box gets its own copy of the list,
        ' because boxes bound to one list share one selection.
        cmbRL_HeaderAlign.DataSource = itemsAlign.ToList()
        cmbRL_HeaderAlign.ValueMember = "codice"
        cmbRL_HeaderAlign.DisplayMember = "descrizione"
        ' Selecting index 0 makes "Left" the alignment for any section whose document item is
        ' empty on the first open.
        cmbRL_HeaderAlign.SelectedIndex = 0

        cmbA1_HeaderAlign.DataSource = itemsAlign.ToList()
        cmbA1_HeaderAlign.ValueMember = "codice"
        cmbA1_HeaderAlign.DisplayMember = "descrizione"
        cmbA1_HeaderAlign.SelectedIndex = 0

        cmbS1_HeaderAlign.DataSource = itemsAlign.ToList()
        cmbS1_HeaderAlign.ValueMember = "codice"
        cmbS1_HeaderAlign.DisplayMember = "descrizione"
        cmbS1_HeaderAlign.SelectedIndex = 0

        cmbA1b_HeaderAlign.DataSource = itemsAlign.ToList()
        cmbA1b_HeaderAlign.ValueMember = "codice"
        cmbA1b_HeaderAlign.DisplayMember = "descrizione"
        cmbA1b_HeaderAlign.SelectedIndex = 0

        cmbS1b_HeaderAlign.DataSource = itemsAlign.ToList()
        cmbS1b_HeaderAlign.ValueMember = "codice"
        cmbS1b_HeaderAlign.DisplayMember = "descrizione"
        cmbS1b_HeaderAlign.SelectedIndex = 0

        cmbA2_HeaderAlign.DataSource = itemsAlign.ToList()
        cmbA2_HeaderAlign.ValueMember = "codice"
        cmbA2_HeaderAlign.DisplayMember = "descrizione"
        cmbA2_HeaderAlign.SelectedIndex = 0

        cmbA3_HeaderAlign.DataSource = itemsAlign.ToList()
        cmbA3_HeaderAlign.ValueMember = "codice"
        cmbA3_HeaderAlign.DisplayMember = "descrizione"
        cmbA3_HeaderAlign.SelectedIndex = 0

        cmbA4_HeaderAlign.DataSource = itemsAlign.ToList()
        cmbA4_HeaderAlign.ValueMember = "codice"
        cmbA4_HeaderAlign.DisplayMember = "descrizione"
        cmbA4_HeaderAlign.SelectedIndex = 0

        cmbA5_HeaderAlign.DataSource = itemsAlign.ToList()
        cmbA5_HeaderAlign.ValueMember = "codice"
        cmbA5_HeaderAlign.DisplayMember = "descrizione"
        cmbA5_HeaderAlign.SelectedIndex = 0

        cmbA6_HeaderAlign.DataSource = itemsAlign.ToList()
        cmbA6_HeaderAlign.ValueMember = "codice"
        cmbA6_HeaderAlign.DisplayMember = "descrizione"
        cmbA6_HeaderAlign.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Each section reads the same six keys, named by a section prefix and a suffix, so adding a
    ''' section means adding its controls plus matching blocks here, in ControlsToDoc and in
    ''' SetUpComboBoxes.
    ''' </summary>
    Private Sub DocToControls()

        tbxRL_HeaderText.Text = currentDoc.Item("RL_HeaderText")
        ' An empty alignment leaves the combo's current selection unchanged. That is "Left" on the
        ' first open, but on a reused form it is whatever the previous document set.
        If Not String.IsNullOrEmpty(currentDoc.Item("RL_HeaderAlign")) Then cmbRL_HeaderAlign.SelectedValue = currentDoc.Item("RL_HeaderAlign")
        ' Option Compare Text makes this test case-insensitive, so "true" or "TRUE" checks the
        ' box, while "False", an empty string or any other text leaves it unchecked.
        ckbRL_HeaderBold.Checked = (currentDoc.Item("RL_HeaderBold") = "True")
        tbxRL_Title.Text = currentDoc.Item("RL_Title")
        tbxRL_FooterText.Text = currentDoc.Item("RL_FooterText")
        ckbRL_FooterShowPages.Checked = (currentDoc.Item("RL_FooterShowPages") = "True")

        tbxA1_HeaderText.Text = currentDoc.Item("A1_HeaderText")
        If Not String.IsNullOrEmpty(currentDoc.Item("A1_HeaderAlign")) Then cmbA1_HeaderAlign.SelectedValue = currentDoc.Item("A1_HeaderAlign")
        ckbA1_HeaderBold.Checked = (currentDoc.Item("A1_HeaderBold") = "True")
        tbxA1_Title.Text = currentDoc.Item("A1_Title")
        tbxA1_FooterText.Text = currentDoc.Item("A1_FooterText")
        ckbA1_FooterShowPages.Checked = (currentDoc.Item("A1_FooterShowPages") = "True")

        tbxS1_HeaderText.Text = currentDoc.Item("S1_HeaderText")
        If Not String.IsNullOrEmpty(currentDoc.Item("S1_HeaderAlign")) Then cmbS1_HeaderAlign.SelectedValue = currentDoc.Item("S1_HeaderAlign")
        ckbS1_HeaderBold.Checked = (currentDoc.Item("S1_HeaderBold") = "True")
        tbxS1_Title.Text = currentDoc.Item("S1_Title")
        tbxS1_FooterText.Text = currentDoc.Item("S1_FooterText")
        ckbS1_FooterShowPages.Checked = (currentDoc.Item("S1_FooterShowPages") = "True")

        tbxA1b_HeaderText.Text = currentDoc.Item("A1b_HeaderText")
        If Not String.IsNullOrEmpty(currentDoc.Item("A1b_HeaderAlign")) Then cmbA1b_HeaderAlign.SelectedValue = currentDoc.Item("A1b_HeaderAlign")
        ckbA1b_HeaderBold.Checked = (currentDoc.Item("A1b_HeaderBold") = "True")
        tbxA1b_Title.Text = currentDoc.Item("A1b_Title")
        tbxA1b_FooterText.Text = currentDoc.Item("A1b_FooterText")
        ckbA1b_FooterShowPages.Checked = (currentDoc.Item("A1b_FooterShowPages") = "True")

        tbxS1b_HeaderText.Text = currentDoc.Item("S1b_HeaderText")
        If Not String.IsNullOrEmpty(currentDoc.Item("S1b_HeaderAlign")) Then cmbS1b_HeaderAlign.SelectedValue = currentDoc.Item("S1b_HeaderAlign")
        ckbS1b_HeaderBold.Checked = (currentDoc.Item("S1b_HeaderBold") = "True")
        tbxS1b_Title.Text = currentDoc.Item("S1b_Title")
        tbxS1b_FooterText.Text = currentDoc.Item("S1b_FooterText")
        ckbS1b_FooterShowPages.Checked = (currentDoc.Item("S1b_FooterShowPages") = "True")

        tbxA2_HeaderText.Text = currentDoc.Item("A2_HeaderText")
        If Not String.IsNullOrEmpty(currentDoc.Item("A2_HeaderAlign")) Then cmbA2_HeaderAlign.SelectedValue = currentDoc.Item("A2_HeaderAlign")
        ckbA2_HeaderBold.Checked = (currentDoc.Item("A2_HeaderBold") = "True")
        tbxA2_Title.Text = currentDoc.Item("A2_Title")
        tbxA2_FooterText.Text = currentDoc.Item("A2_FooterText")
        ckbA2_FooterShowPages.Checked = (currentDoc.Item("A2_FooterShowPages") = "True")

        tbxA3_HeaderText.Text = currentDoc.Item("A3_HeaderText")
        If Not String.IsNullOrEmpty(currentDoc.Item("A3_HeaderAlign")) Then cmbA3_HeaderAlign.SelectedValue = currentDoc.Item("A3_HeaderAlign")
        ckbA3_HeaderBold.Checked = (currentDoc.Item("A3_HeaderBold") = "True")
        tbxA3_Title.Text = currentDoc.Item("A3_Title")
        tbxA3_FooterText.Text = currentDoc.Item("A3_FooterText")
        ckbA3_FooterShowPages.Checked = (currentDoc.Item("A3_FooterShowPages") = "True")

        tbxA4_HeaderText.Text = currentDoc.Item("A4_HeaderText")
        If Not String.IsNullOrEmpty(currentDoc.Item("A4_HeaderAlign")) Then cmbA4_HeaderAlign.SelectedValue = currentDoc.Item("A4_HeaderAlign")
        ckbA4_HeaderBold.Checked = (currentDoc.Item("A4_HeaderBold") = "True")
        tbxA4_Title.Text = currentDoc.Item("A4_Title")
        tbxA4_FooterText.Text = currentDoc.Item("A4_FooterText")
        ckbA4_FooterShowPages.Checked = (currentDoc.Item("A4_FooterShowPages") = "True")

        tbxA5_HeaderText.Text = currentDoc.Item("A5_HeaderText")
        If Not String.IsNullOrEmpty(currentDoc.Item("A5_HeaderAlign")) Then cmbA5_HeaderAlign.SelectedValue = currentDoc.Item("A5_HeaderAlign")
        ckbA5_HeaderBold.Checked = (currentDoc.Item("A5_HeaderBold") = "True")
        tbxA5_Title.Text = currentDoc.Item("A5_Title")
        tbxA5_FooterText.Text = currentDoc.Item("A5_FooterText")
        ckbA5_FooterShowPages.Checked = (currentDoc.Item("A5_FooterShowPages") = "True")

        tbxA6_HeaderText.Text = currentDoc.Item("A6_HeaderText")
        If Not String.IsNullOrEmpty(currentDoc.Item("A6_HeaderAlign")) Then cmbA6_HeaderAlign.SelectedValue = currentDoc.Item("A6_HeaderAlign")
        ckbA6_HeaderBold.Checked = (currentDoc.Item("A6_HeaderBold") = "True")
        tbxA6_Title.Text = currentDoc.Item("A6_Title")
        tbxA6_FooterText.Text = currentDoc.Item("A6_FooterText")
        ckbA6_FooterShowPages.Checked = (currentDoc.Item("A6_FooterShowPages") = "True")

    End Sub

    ''' <summary>
    ''' Writes all six keys of every section without checking whether anything changed, so after OK
    ''' each key exists in the document even if it was absent before.
    ''' </summary>
    Private Sub ControlsToDoc()

        currentDoc.Item("RL_HeaderText") = tbxRL_HeaderText.Text
        ' SelectedValue is the ValueMember code, such as "Center", and not the displayed text, so
        ' the stored value does not depend on the language of MyDict.
        currentDoc.Item("RL_HeaderAlign") = cmbRL_HeaderAlign.SelectedValue
        ' Boolean.ToString yields "True" or "False", which DocToControls reads back. A stored
        ' "true" therefore becomes "True" after one pass through OK.
        currentDoc.Item("RL_HeaderBold") = ckbRL_HeaderBold.Checked.ToString
        currentDoc.Item("RL_Title") = tbxRL_Title.Text
        currentDoc.Item("RL_FooterText") = tbxRL_FooterText.Text
        currentDoc.Item("RL_FooterShowPages") = ckbRL_FooterShowPages.Checked.ToString

        currentDoc.Item("A1_HeaderText") = tbxA1_HeaderText.Text
        ' Same pattern as the RL block: the combo's code, the checkbox as "True"/"False", and the
        ' text boxes copied verbatim.
        currentDoc.Item("A1_HeaderAlign") = cmbA1_HeaderAlign.SelectedValue
        currentDoc.Item("A1_HeaderBold") = ckbA1_HeaderBold.Checked.ToString
        currentDoc.Item("A1_Title") = tbxA1_Title.Text
        currentDoc.Item("A1_FooterText") = tbxA1_FooterText.Text
        currentDoc.Item("A1_FooterShowPages") = ckbA1_FooterShowPages.Checked.ToString

        currentDoc.Item("S1_HeaderText") = tbxS1_HeaderText.Text
        currentDoc.Item("S1_HeaderAlign") = cmbS1_HeaderAlign.SelectedValue
        currentDoc.Item("S1_HeaderBold") = ckbS1_HeaderBold.Checked.ToString
        currentDoc.Item("S1_Title") = tbxS1_Title.Text
        currentDoc.Item("S1_FooterText") = tbxS1_FooterText.Text
        currentDoc.Item("S1_FooterShowPages") = ckbS1_FooterShowPages.Checked.ToString

        currentDoc.Item("A1b_HeaderText") = tbxA1b_HeaderText.Text
        currentDoc.Item("A1b_HeaderAlign") = cmbA1b_HeaderAlign.SelectedValue
        currentDoc.Item("A1b_HeaderBold") = ckbA1b_HeaderBold.Checked.ToString
        currentDoc.Item("A1b_Title") = tbxA1b_Title.Text
        currentDoc.Item("A1b_FooterText") = tbxA1b_FooterText.Text
        currentDoc.Item("A1b_FooterShowPages") = ckbA1b_FooterShowPages.Checked.ToString

        currentDoc.Item("S1b_HeaderText") = tbxS1b_HeaderText.Text
        currentDoc.Item("S1b_HeaderAlign") = cmbS1b_HeaderAlign.SelectedValue
        currentDoc.Item("S1b_HeaderBold") = ckbS1b_HeaderBold.Checked.ToString
        currentDoc.Item("S1b_Title") = tbxS1b_Title.Text
        currentDoc.Item("S1b_FooterText") = tbxS1b_FooterText.Text
        currentDoc.Item("S1b_FooterShowPages") = ckbS1b_FooterShowPages.Checked.ToString

        ' The A2 to A6 blocks repeat the same key suffixes, so a misspelled prefix would silently
        ' write to a different key than the one DocToControls reads.
        currentDoc.Item("A2_HeaderText") = tbxA2_HeaderText.Text
        currentDoc.Item("A2_HeaderAlign") = cmbA2_HeaderAlign.SelectedValue
        currentDoc.Item("A2_HeaderBold") = ckbA2_HeaderBold.Checked.ToString
        currentDoc.Item("A2_Title") = tbxA2_Title.Text
        currentDoc.Item("A2_FooterText") = tbxA2_FooterText.Text
        currentDoc.Item("A2_FooterShowPages") = ckbA2_FooterShowPages.Checked.ToString

        currentDoc.Item("A3_HeaderText") = tbxA3_HeaderText.Text
        currentDoc.Item("A3_HeaderAlign") = cmbA3_HeaderAlign.SelectedValue
        currentDoc.Item("A3_HeaderBold") = ckbA3_HeaderBold.Checked.ToString
        currentDoc.Item("A3_Title") = tbxA3_Title.Text
        currentDoc.Item("A3_FooterText") = tbxA3_FooterText.Text
        currentDoc.Item("A3_FooterShowPages") = ckbA3_FooterShowPages.Checked.ToString

        currentDoc.Item("A4_HeaderText") = tbxA4_HeaderText.Text
        currentDoc.Item("A4_HeaderAlign") = cmbA4_HeaderAlign.SelectedValue
        currentDoc.Item("A4_HeaderBold") = ckbA4_HeaderBold.Checked.ToString
        currentDoc.Item("A4_Title") = tbxA4_Title.Text
        currentDoc.Item("A4_FooterText") = tbxA4_FooterText.Text
        currentDoc.Item("A4_FooterShowPages") = ckbA4_FooterShowPages.Checked.ToString

        currentDoc.Item("A5_HeaderText") = tbxA5_HeaderText.Text
        currentDoc.Item("A5_HeaderAlign") = cmbA5_HeaderAlign.SelectedValue
        currentDoc.Item("A5_HeaderBold") = ckbA5_HeaderBold.Checked.ToString
        currentDoc.Item("A5_Title") = tbxA5_Title.Text
        currentDoc.Item("A5_FooterText") = tbxA5_FooterText.Text
        currentDoc.Item("A5_FooterShowPages") = ckbA5_FooterShowPages.Checked.ToString

        currentDoc.Item("A6_HeaderText") = tbxA6_HeaderText.Text
        currentDoc.Item("A6_HeaderAlign") = cmbA6_HeaderAlign.SelectedValue
        currentDoc.Item("A6_HeaderBold") = ckbA6_HeaderBold.Checked.ToString
        currentDoc.Item("A6_Title") = tbxA6_Title.Text
        currentDoc.Item("A6_FooterText") = tbxA6_FooterText.Text
        currentDoc.Item("A6_FooterShowPages") = ckbA6_FooterShowPages.Checked.ToString

    End Sub

    ''' <summary>
    ''' ControlsToDoc runs before the dialog closes, so the document is already updated when
    ''' ShowDialog returns to OpenDialog.
    ''' </summary>
    Private Sub OK_Button_Click(sender As Object, e As EventArgs) Handles OK_Button.Click
        ControlsToDoc()
        ' Setting DialogResult on a modal form ends ShowDialog by itself, so the Close call that
        ' follows only finishes the same hide.
        DialogResult = System.Windows.Forms.DialogResult.OK
        Close()
    End Sub

    ''' <summary>
    ''' ControlsToDoc is never called on this path, so every edit made in the dialog is discarded
    ''' and the document keeps the values it had when OpenDialog ran.
    ''' </summary>
    Private Sub Cancel_Button_Click(sender As Object, e As EventArgs) Handles Cancel_Button.Click
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub
End Class
