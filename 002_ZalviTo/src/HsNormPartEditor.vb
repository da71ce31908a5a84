' A modal dialog that edits one norm part: its number, title, content, definition flag, the set of
' check-type UIDs and a one-letter editing mode. The caller builds it with the check-type table,
' then calls OpenDialog, which fills the controls from the given part (or resets them when none is
' given) and shows the form. OK writes the controls back into that part, or a new one, exposed
' through Part, while Cancel leaves it untouched. The form size is saved in settings on closing
' and restored on construction.
Option Compare Text

Imports ZalviTo.Lib.DocumentModel

Public Class HsNormPartEditor

    ''' <summary>
    ''' Keeps the form usable by the designer while callers must supply the check-type table.
    ''' </summary>
    Private Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Public Sub New(ByVal verifs As HS_CheckTypesDataTable)

        InitializeComponent()
        Me.Size = My.Settings.HsNormPartEditor_Size

        ' The list items are DataRowView objects, which OpenDialog and CreateNewPart cast back to
        ' HS_CheckTypesRow to read HSCK_UID.
        With Me.cklbVerifications
            .DataSource = verifs
            .DisplayMember = "HSCK_Title"
            .ValueMember = "HSCK_UID"
        End With

    End Sub

    Private Sub HsNormPartEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.txtContent.Focus()

    End Sub

    Private Sub HsNormPartEditor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        My.Settings.HsNormPartEditor_Size = Me.Size

    End Sub

    Public Function OpenDialog(ByVal owner As IWin32Window, ByVal part As HsNormEditingPart) As DialogResult

        Me._Part = part

        ' No part means a new one: fields are cleared, every check is removed and Required is the
        ' default mode.
        If (part Is Nothing) Then
            Me.txtNumber.Text = System.String.Empty
            Me.txtTitle.Text = System.String.Empty
            Me.txtContent.Text = System.String.Empty
            Me.ckbDefinition.Checked = False

            For Each rowView As DataRowView In Me.cklbVerifications.Items
                Dim verif As HS_CheckTypesRow = CType(rowView.Row, HS_CheckTypesRow)
                Dim idx As Integer = Me.cklbVerifications.Items.IndexOf(rowView)
                Me.cklbVerifications.SetItemChecked(idx, False)
            Next

            Me.rbtRequired.Checked = True

        Else
            ' Number must be set before Title, because changing the number rewrites the title and
            ' would overwrite the stored one.
            Me.txtNumber.Text = Me._Part.Number
            Me.txtTitle.Text = Me._Part.Title
            Me.txtContent.Text = Me._Part.Content
            Me.ckbDefinition.Checked = Me._Part.Definition

            For Each rowView As DataRowView In Me.cklbVerifications.Items
                Dim verif As HS_CheckTypesRow = CType(rowView.Row, HS_CheckTypesRow)
                Dim check As Boolean = part.CheckTypes.Contains(verif.HSCK_UID)
                Dim idx As Integer = Me.cklbVerifications.Items.IndexOf(rowView)
                Me.cklbVerifications.SetItemChecked(idx, check)
            Next

            ' A code other than F, V or H leaves the radio buttons as they were from the previous
            ' opening.
            Select Case Me._Part.EditingMode
                Case "F"
                    Me.rbtRequired.Checked = True

                Case "V"
                    Me.rbtVisible.Checked = True

                Case "H"
                    Me.rbtHidden.Checked = True

            End Select
        End If

        Return MyBase.ShowDialog(owner)
    End Function

    Private _Part As HsNormEditingPart
    Public ReadOnly Property Part() As HsNormEditingPart
        Get
            Return _Part
        End Get
    End Property


    ''' <summary>
    ''' The given part is edited in place, so the caller's object changes only on OK. CheckTypes is
    ''' cleared first so unchecked items drop out. Any state other than Required or Visible maps to
    ''' H.
    ''' </summary>
    Private Sub CreateNewPart()
        If (Me._Part Is Nothing) Then
            Me._Part = New HsNormEditingPart(Me.txtNumber.Text, Me.txtTitle.Text, Me.txtContent.Text, Me.ckbDefinition.Checked)
        Else
            Me._Part.Number = Me.txtNumber.Text
            Me._Part.Title = Me.txtTitle.Text
            Me._Part.Content = Me.txtContent.Text
            Me._Part.Definition = ckbDefinition.Checked
        End If

        Me._Part.CheckTypes.Clear()

        For Each rowView As DataRowView In Me.cklbVerifications.CheckedItems
            Dim verif As HS_CheckTypesRow = CType(rowView.Row, HS_CheckTypesRow)
            Me._Part.AddCheckType(verif.HSCK_UID)
        Next

        If (Me.rbtRequired.Checked) Then
            Me._Part.EditingMode = "F"
        ElseIf (rbtVisible.Checked) Then
            Me._Part.EditingMode = "V"
        Else
            Me._Part.EditingMode = "H"
        End If
    End Sub

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        Me.CreateNewPart()

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub txtNumber_TextChanged(sender As Object, e As EventArgs) Handles txtNumber.TextChanged
        ' Each number change replaces the whole title, e.g. typing "3" gives "3. ".
        Me.txtTitle.Text = Me.txtNumber.Text & ". "
    End Sub

    Private Sub txtTitle_GotFocus() Handles txtTitle.GotFocus
        ' Puts the caret after the "N. " prefix so typing continues the title.
        Me.txtTitle.SelectionStart = Me.txtTitle.Text.Length
    End Sub

    Private Sub cklbVerifications_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cklbVerifications.SelectedIndexChanged

    End Sub
End Class
