' A modal dialog for editing one HsNormEditingSr: its number, title, content, definition flag and
' the set of checked verification types. OpenDialog either clears the controls for a new entry or
' loads an existing one, then shows the form. Only the OK button copies the controls back into SR,
' creating a new object or updating the one passed in. The caller reads SR after OK. The window
' size is kept in settings between openings.
Option Compare Text
Option Explicit On

Imports ZalviTo.Lib.DocumentModel

Public Class HsNormSrEditor

    Private Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub
    ''' <summary>
    ''' Each list item is a DataRowView over the bound table. OpenDialog and CreateNewSR rely on
    ''' that to reach HSCK_UID.
    ''' </summary>
    Public Sub New(ByVal verifs As HS_CheckTypesDataTable)
        Me.InitializeComponent()
        Me.Size = My.Settings.HsNormPartEditor_Size
        With Me.cklbVerifications
            .DataSource = verifs
            .DisplayMember = "HSCK_Title"
            .ValueMember = "HSCK_UID"
        End With
    End Sub

    Private Sub HsNormSrEditor_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.txtContent.Focus()
    End Sub

    Private Sub HsNormPartEditor_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saved here and restored in the constructor.
        My.Settings.HsNormPartEditor_Size = Me.Size
    End Sub

    Public Overloads Function OpenDialog(ByVal owner As System.Windows.Forms.IWin32Window, ByVal parentNum As String) As System.Windows.Forms.DialogResult
        ' With no SR, OK builds a new object. After Cancel, SR stays Nothing.
        Me._SR = Nothing
        Me.txtNumber.Text = parentNum
        Me.txtTitle.Text = parentNum & ". "
        Me.txtContent.Text = String.Empty
        Me.ckbDefinition.Checked = False
        For i As Integer = 0 To Me.cklbVerifications.Items.Count - 1
            Me.cklbVerifications.SetItemChecked(i, False)
        Next
        Return MyBase.ShowDialog(owner)
    End Function

    Public Overloads Function OpenDialog(ByVal owner As System.Windows.Forms.IWin32Window, ByVal sr As HsNormEditingSr) As System.Windows.Forms.DialogResult
        ' The caller's object is kept. OK updates it in place, while Cancel leaves it untouched
        ' because only CreateNewSR writes to it.
        Me._SR = sr
        Me.txtNumber.Text = Me._SR.Number
        ' Setting txtNumber above fires TextChanged, which resets the title, so the title must be
        ' assigned after the number.
        Me.txtTitle.Text = Me._SR.Title
        Me.txtContent.Text = Me._SR.Content
        Me.ckbDefinition.Checked = Me._SR.Definition
        For i As Integer = 0 To Me.cklbVerifications.Items.Count - 1
            Dim p As HS_CheckTypesRow = CType(Me.cklbVerifications.Items(i).Row, HS_CheckTypesRow)
            Dim j As Boolean = sr.CheckTypes.Contains(p.HSCK_UID)
            Me.cklbVerifications.SetItemChecked(i, j)
        Next
        Return MyBase.ShowDialog(owner)
    End Function

    Private _SR As HsNormEditingSr

    Public ReadOnly Property SR() As HsNormEditingSr
        Get
            Return _SR
        End Get
    End Property

    Private Sub CreateNewSR()
        If Me.SR Is Nothing Then
            Me._SR = New ZalviTo.HsNormEditingSr(Me.txtNumber.Text, Me.txtTitle.Text, Me.txtContent.Text, Me.ckbDefinition.Checked)
        Else
            Me._SR.Number = Me.txtNumber.Text
            Me._SR.Title = Me.txtTitle.Text
            Me._SR.Content = Me.txtContent.Text
            Me._SR.Definition = Me.ckbDefinition.Checked
        End If
        ' Rebuilt from scratch, so unchecked types are dropped from an existing SR as well.
        Me._SR.CheckTypes.Clear()
        For Each item In Me.cklbVerifications.CheckedItems
            Dim r As HS_CheckTypesRow = CType(CType(item, DataRowView).Row, HS_CheckTypesRow)
            Me._SR.AddCheckType(r.HSCK_UID)
        Next
    End Sub

    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        Me.CreateNewSR()
        MyBase.DialogResult = System.Windows.Forms.DialogResult.OK
        MyBase.Close()
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        MyBase.DialogResult = System.Windows.Forms.DialogResult.Cancel
        MyBase.Close()
    End Sub

    Private Sub txtNumber_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumber.TextChanged
        ' Any edit to the number discards a custom title.
        Me.txtTitle.Text = Me.txtNumber.Text & ". "
    End Sub

    Private Sub txtNumber_GotFocus() Handles txtNumber.GotFocus
        Me.txtNumber.SelectionStart = Me.txtNumber.Text.Length
    End Sub

    Private Sub txtTitle_GotFocus() Handles txtTitle.GotFocus
        Me.txtTitle.SelectionStart = Me.txtTitle.Text.Length
    End Sub

    Private Sub btnTitleGen_Click(sender As Object, e As EventArgs) Handles btnTitleGen.Click
        ' Runs only while the title is still the bare prefix. Option Compare Text makes this
        ' comparison case-insensitive.
        If Me.txtTitle.Text.Trim = Me.txtNumber.Text & "." Then
            Dim rdr As New IO.StringReader(Me.txtContent.Text)
            Dim fl = rdr.ReadLine
            If fl Is Nothing Then fl = String.Empty
            Dim idx = 0
            ' A first line over 50 characters is cut at the first space at or after index 50. For
            ' example, a space at index 53 keeps 53 characters and adds " ...". With no such
            ' space, IndexOf returns -1 and the whole trimmed line is appended.
            If fl.Length > 50 Then
                idx = fl.IndexOf(" "c, 50)
            End If
            If idx > 0 Then
                Me.txtTitle.Text &= fl.Substring(0, idx) & " ..."
            Else
                Me.txtTitle.Text &= fl.Trim
            End If
        End If
    End Sub
End Class
