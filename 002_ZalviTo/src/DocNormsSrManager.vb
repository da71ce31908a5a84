''' <summary>
''' Shows one tab per harmonised norm taken from the document's norms controller, each holding a
''' norm checkbox and a scrolling panel of checkboxes for the norm's parts. Each checkbox keeps the
''' object it edits in its Tag. OpenDialog stores the document, builds the tabs and shows the form
''' modally. Checkbox heights are fitted to their wrapped text once the form is shown. OK writes
''' only the part check states back, then asks the document to raise its SR list reload; Cancel
''' closes without writing anything back.
''' </summary>
Public Class DocNormsSrManager
    ''' <summary>
    ''' OpenDialog replaces this instance, and both the loading code and the OK handler work on the
    ''' document held here.
    ''' </summary>
    Dim vm3Doc As New Vm3_Document
    Private CkbListNorms As List(Of CheckBox)
    Private CkbListNormsParts As List(Of CheckBox)

    Sub New()
        ' This call is required by the designer.
        Try
            InitializeComponent()
            CkbListNorms = New List(Of CheckBox)
            CkbListNormsParts = New List(Of CheckBox)
        Catch ex As Exception
            Call BugsController.ShowNotification(ex)
        End Try
    End Sub


    Private Sub OK_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK_Button.Click
        ' Only parts are written back, because the norm checkboxes are always disabled and
        ' checked.
        For Each ckb In CkbListNormsParts
            Dim CurPart As HsNormPart = ckb.Tag
            CurPart.Visible = ckb.Checked
        Next

        ' The reload is raised after all part flags are set, so listeners see the new visibility.
        Call vm3Doc.RaiseEvent_ReloadSrList()

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub Cancel_Button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Public Function OpenDialog(ByRef vm3Doc As Vm3_Document) As DialogResult
        ' A missing document returns Abort without showing the form.
        If vm3Doc Is Nothing Then Return DialogResult.Abort

        Me.vm3Doc = vm3Doc
        Call LoadNorms()
        Call LoadHarmonisedStandards()

        Me.ShowDialog()
        Return Me.DialogResult
    End Function
    Private Sub DocRequirementsManager_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Measuring waits until Shown, when docking has fixed each checkbox's width.
        Call ResizeCheckBoxes()
    End Sub


    Private Sub LoadNorms()
        CkbListNorms.Clear()
        CkbListNormsParts.Clear()

        For Each Std As HsNorm In vm3Doc.HsNormsController.GetHsNormList
            Call LoadNorm(Std)
        Next

    End Sub
    Private Sub LoadNorm(ByVal std As HsNorm)
        Dim NewTabPage As New TabPage(std.Name)
        NewTabPage.Padding = New Padding(10)
        ' Norm tabs go into the control named tabCtrlCeDirectives, the only tab control this class
        ' uses.
        tabCtrlCeDirectives.TabPages.Add(NewTabPage)

        Dim NewCkb As New CheckBox
        NewTabPage.Controls.Add(NewCkb)
        With NewCkb
            .AutoSize = False
            .Dock = DockStyle.Top
            .CheckAlign = ContentAlignment.TopLeft
            .TextAlign = ContentAlignment.TopLeft
            .Text = std.Title
            ' The norm checkbox is display only: disabled and checked, with no write-back.
            .Enabled = False
            .Checked = True
            .Tag = std
        End With
        CkbListNorms.Add(NewCkb)


        Dim PnlForParts As New Panel
        NewTabPage.Controls.Add(PnlForParts)
        With PnlForParts
            ' Bringing the Fill panel to the front makes it dock last, so it fills the space below
            ' the Top-docked norm checkbox.
            .BringToFront()
            .AutoScroll = True
            .Margin = New Padding(10)
            .Padding = New Padding(10)
            .Dock = DockStyle.Fill
        End With

        For Each part As HsNormPart In std.Status.Parts
            NewCkb = New CheckBox
            PnlForParts.Controls.Add(NewCkb)
            With NewCkb
                ' Each part checkbox docks after the earlier ones, so parts keep list order from
                ' the top down.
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
            CkbListNormsParts.Add(NewCkb)
        Next

    End Sub


    Private Sub ResizeCheckBoxes()
        For Each ckb In CkbListNorms
            Call ResizeCheckBoxToFitTheText(ckb)
        Next
        For Each ckb In CkbListNormsParts
            Call ResizeCheckBoxToFitTheText(ckb)
        Next
    End Sub
    Private Sub ResizeCheckBoxToFitTheText(ByVal ckb As CheckBox)
        Dim CurSize As Size = ckb.Size
        Dim MySize As SizeF
        Using g As Graphics = ckb.CreateGraphics
            MySize = g.MeasureString(ckb.Text, ckb.Font, CurSize.Width)
        End Using
        ' The height becomes the wrapped text height rounded up plus 10. For example, 18.4 gives
        ' 19 + 10 = 29 pixels.
        ckb.Size = New Size(CurSize.Width, Math.Ceiling(MySize.Height) + 10)
    End Sub


    Private Sub LoadHarmonisedStandards()

    End Sub
End Class
