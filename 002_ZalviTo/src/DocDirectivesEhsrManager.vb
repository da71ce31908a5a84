''' <summary>
''' Builds one tab per CE directive taken from the document's directive controller, each holding a
''' checkbox for the directive and a scrolling panel of checkboxes for its parts. Each checkbox
''' keeps the object it edits in its Tag. OpenDialog must be the entry point: it stores the
''' document, builds the tabs and shows the form modally. Once the form is shown, checkbox heights
''' are fitted to their wrapped text. OK writes every check state back into the directives and
''' parts, then asks the document to raise its ESR list reload; Cancel closes without writing
''' anything back.
''' </summary>
Public Class DocDirectivesEhsrManager
    ''' <summary>
    ''' OpenDialog replaces this instance, and both the loading code and the OK handler work on
    ''' whatever document is held here.
    ''' </summary>
    Dim vm3Doc As New Vm3_Document
    Private CkbListCeDirectives As List(Of CheckBox)
    Private CkbListCeDirParts As List(Of CheckBox)

    Sub New()
        ' This call is required by the designer.
        Try
            InitializeComponent()
            CkbListCeDirectives = New List(Of CheckBox)
            CkbListCeDirParts = New List(Of CheckBox)
        Catch ex As Exception
            Call BugsController.ShowNotification(ex)
        End Try
    End Sub


    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        For Each ckb In CkbListCeDirectives
            ' LoadCeDirective put the directive itself in Tag, so the check state lands directly
            ' on that directive's Status.
            Dim CurDir As CeDirective = ckb.Tag
            CurDir.Status.Visible = ckb.Checked
        Next
        For Each ckb In CkbListCeDirParts
            Dim CurPart As CeDirectivePart = ckb.Tag
            CurPart.Visible = ckb.Checked
        Next

        ' The reload is raised only after every visibility flag has been written, so listeners see
        ' the new values.
        Call vm3Doc.RaiseEvent_ReloadEsrList()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Public Function OpenDialog(ByRef vm3Doc As Vm3_Document) As DialogResult
        ' A missing document returns Abort without building tabs or showing the form.
        If vm3Doc Is Nothing Then Return DialogResult.Abort

        Me.vm3Doc = vm3Doc
        Call LoadCeDirectives()
        Call LoadHarmonisedStandards()

        ' ShowDialog blocks until the OK or Cancel handler sets DialogResult and closes the form.
        Me.ShowDialog()
        Return Me.DialogResult
    End Function
    Private Sub DocRequirementsManager_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Resizing waits until Shown, when Top docking has given each checkbox its final width,
        ' which is the wrap width used for measuring.
        Call ResizeCheckBoxes()
    End Sub


    Private Sub LoadCeDirectives()
        CkbListCeDirectives.Clear()
        CkbListCeDirParts.Clear()

        For Each CeDir As CeDirective In vm3Doc.CeDirController.GetCeDirectivesList
            Call LoadCeDirective(CeDir)
        Next

    End Sub
    Private Sub LoadCeDirective(ByVal ceDir As CeDirective)
        Dim NewTabPage As New TabPage(ceDir.Name)
        NewTabPage.Padding = New Padding(10)
        tabCtrlCeDirectives.TabPages.Add(NewTabPage)

        Dim NewCkb As New CheckBox
        NewTabPage.Controls.Add(NewCkb)
        With NewCkb
            .AutoSize = False
            .Dock = DockStyle.Top
            .CheckAlign = ContentAlignment.TopLeft
            .TextAlign = ContentAlignment.TopLeft
            .Text = ceDir.Description
            ' A directive that is not removable shows a greyed checkbox, so its visibility cannot
            ' change here.
            .Enabled = CBool(ceDir.IsRemovable)
            .Checked = ceDir.Status.Visible
            .Tag = ceDir
        End With
        CkbListCeDirectives.Add(NewCkb)


        Dim PnlForParts As New Panel
        NewTabPage.Controls.Add(PnlForParts)
        With PnlForParts
            ' WinForms docks controls from the back of the z-order first, so bringing the Fill
            ' panel to the front makes it take the space left below the Top-docked directive
            ' checkbox.
            .BringToFront()
            .AutoScroll = True
            .Margin = New Padding(10)
            .Padding = New Padding(10)
            .Dock = DockStyle.Fill
        End With

        For Each part As CeDirectivePart In ceDir.Status.Parts
            NewCkb = New CheckBox
            PnlForParts.Controls.Add(NewCkb)
            With NewCkb
                ' Moving each new part checkbox to the front docks it after the earlier ones, so
                ' parts appear top to bottom in list order.
                .BringToFront()
                .AutoSize = False
                .Dock = DockStyle.Top
                .CheckAlign = ContentAlignment.TopLeft
                .TextAlign = ContentAlignment.TopLeft
                .Text = part.Title
                .Enabled = part.IsRemovable
                .Checked = part.Visible
                .Tag = part
            End With
            CkbListCeDirParts.Add(NewCkb)
        Next

    End Sub


    Private Sub ResizeCheckBoxes()
        For Each ckb In CkbListCeDirectives
            Call ResizeCheckBoxToFitTheText(ckb)
        Next
        For Each ckb In CkbListCeDirParts
            Call ResizeCheckBoxToFitTheText(ckb)
        Next
    End Sub
    Private Sub ResizeCheckBoxToFitTheText(ByVal ckb As CheckBox)
        Dim CurSize As Size = ckb.Size
        Dim MySize As SizeF
        Using g As Graphics = ckb.CreateGraphics()
            ' Passing the width makes MeasureString wrap the text to the checkbox width, so long
            ' descriptions measure as several lines.
            MySize = g.MeasureString(ckb.Text, ckb.Font, CurSize.Width)
        End Using
        ' The width is kept and only the height changes. For example, a measured height of 33.2
        ' gives Ceiling 34, plus 10 = 44 pixels.
        ckb.Size = New Size(CurSize.Width, Math.Ceiling(MySize.Height) + 10)
    End Sub


    Private Sub LoadHarmonisedStandards()

    End Sub
End Class
