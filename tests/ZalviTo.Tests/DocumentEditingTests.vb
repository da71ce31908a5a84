Imports System.Drawing
Imports System.Reflection
Imports ZalviTo

''' <summary>
''' The editing jobs of the document window: each tab control is set up with Setup(doc) before it
''' is shown, as DocumentEditor does; its buttons open the editors, whose controls are filled and
''' whose OK button is pressed; then the document's rows are checked.
''' </summary>
Public Class DocumentEditingTests
    Implements IDisposable

    ''' <summary>
    ''' A new document for each test, since xUnit makes a new instance per test; dm is the dataset
    ''' whose rows the tests check.
    ''' </summary>
    Friend ReadOnly doc As Vm3_Document = TestSupport.NewDocument()
    Friend ReadOnly dm As DocumentModel = doc.WorkingDataSet
    ''' <summary>
    ''' Stands in for the document window; disposing it in Dispose also disposes every tab control
    ''' added to it.
    ''' </summary>
    Private ReadOnly host As New Form With {.Size = New Size(1280, 900)}

    ''' <summary>
    ''' As in DocumentEditor: the control sits in its window, is set up, and then shown.
    ''' </summary>
    Friend Function Shown(Of T As Control)(c As T, setup As Action(Of T)) As T
        c.Dock = DockStyle.Fill
        host.Controls.Add(c)
        ' Setup runs before the first Show, the order the tabs meet in DocumentEditor.
        setup(c)
        host.Show()
        ' Lets pending layout and binding work run so the grids are filled before the test reads
        ' them.
        Application.DoEvents()
        Return c
    End Function

    ''' <summary>
    ''' Runs a job and answers the dialogs it opens in turn. Each answer is posted, so a dialog that
    ''' an answer opens is answered too. A dialog beyond the answers, or an answer that throws,
    ''' fails the test with the dialog's text, and from then on every dialog is closed.
    ''' </summary>
    Friend Shared Sub Run(job As Action, ParamArray answers As Action(Of Form)())
        ' i counts the answers used; unexpected gathers one line for each dialog that could not be
        ' answered.
        Dim i = 0, unexpected As New List(Of String)
        ' Started only after a failure: every 200 ms it closes all modal forms, so the job's
        ' ShowDialog calls return and Run reaches its asserts instead of hanging.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    For Each o In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal).ToList()
                                        o.Close()
                                    Next
                                End Sub
        ' TestSupport.Answering runs the job and calls this handler for each dialog the job opens;
        ' BeginInvoke queues the answer to run inside that dialog's own message loop, so a dialog
        ' opened from within an answer is queued its own answer the same way.
        TestSupport.Answering(job, Sub(f) f.BeginInvoke(New Action(
            Sub()
                Try
                    ' More dialogs than answers is handled like an answer that throws.
                    If i >= answers.Length Then Throw New InvalidOperationException("unexpected dialog")
                    ' Counted before the answer runs, so a nested dialog that the answer opens
                    ' takes the next answer.
                    i += 1
                    answers(i - 1)(f)
                Catch ex As Exception
                    ' A private field named msgbox_text, when the form's type has one, adds its
                    ' value to the failure text; other forms add nothing.
                    Dim msg = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                    unexpected.Add(f.Text & " " & If(msg?.GetValue(f), "") & " " & ex.Message)
                    closer.Start()
                End Try
            End Sub)))
        closer.Dispose()
        ' Every failed dialog is reported together; then all answers must have been used, so a
        ' dialog that never opened also fails the test.
        Assert.True(unexpected.Count = 0, String.Join(" | ", unexpected))
        Assert.Equal(answers.Length, i)
    End Sub

    ''' <summary>
    ''' Find also searches nested controls; when there is no OK_Button the (0) index throws, which
    ''' Run reports as a failed dialog.
    ''' </summary>
    Friend Shared Function Ok(Of T As Form)(fill As Action(Of T)) As Action(Of Form)
        Return Sub(f)
                   fill(DirectCast(f, T))
                   DirectCast(f.Controls.Find("OK_Button", True)(0), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>
    ''' Setting DialogResult closes a modal form with that result without pressing any of its
    ''' buttons.
    ''' </summary>
    Friend Shared ReadOnly Yes As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.Yes
    Friend Shared ReadOnly No As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.No
    Friend Shared ReadOnly Okay As Action(Of Form) = Sub(f) f.DialogResult = DialogResult.OK

    Friend Shared Sub SelectRow(g As DataGridView, row As Integer)
        ' The first visible cell is used because DataGridView refuses an invisible cell as current
        ' cell.
        g.CurrentCell = g.Rows(row).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
    End Sub

    ''' <summary>
    ''' Presses a button as the user would: the tab pages holding it are brought to the front first.
    ''' </summary>
    Friend Shared Sub Press(b As Button)
        ' Each TabPage on the way up is selected on its TabControl, so nested tabs are all brought
        ' forward; PerformClick ignores a button that cannot be selected, as one on a hidden page
        ' is.
        Dim c As Control = b
        While c IsNot Nothing
            If TypeOf c Is TabPage Then DirectCast(c.Parent, TabControl).SelectedTab = DirectCast(c, TabPage)
            c = c.Parent
        End While
        b.PerformClick()
    End Sub

    Friend Shared Sub DoubleClick(g As DataGridView, row As Integer)
        SelectRow(g, row)
        ' OnCellDoubleClick is protected, so it is called through reflection, raising
        ' CellDoubleClick on the current cell's column as a real double click would.
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(g.CurrentCell.ColumnIndex, row)})
    End Sub

    ''' <summary>
    ''' Answers ImageSizeEditor: a 400x300 picture is opened through its file dialog (answered by
    ''' OpenFile), a strip of its left half is selected with the mouse, and OK is pressed.
    ''' </summary>
    Friend Shared ReadOnly Crop As Action(Of Form) =
        Sub(f)
            Dim ise = DirectCast(f, ImageSizeEditor), pbx = ise.pbxOriginalImage
            ' btnOpen brings up the file dialog, which Run hands the next answer, OpenFile; the
            ' drag starts only after it returns with the picture loaded.
            ise.btnOpen.PerformClick()
            ' Calls the picture box's protected mouse handlers through reflection with a single
            ' left-button event at the given point.
            Dim mouse = Sub(name As String, x As Integer, y As Integer) GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(pbx, {New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)})
            ' The drag runs from x 1 at mid-height to half the box width 20 pixels lower; for a
            ' 400-wide box that is x 1 to x 200.
            mouse("OnMouseDown", 1, pbx.Height \ 2)
            mouse("OnMouseUp", pbx.Width \ 2, pbx.Height \ 2 + 20)
            ise.OK_Button.PerformClick()
        End Sub

    ''' <summary>
    ''' Shared by all tests and removed by Dispose.
    ''' </summary>
    Private Shared ReadOnly PictureFolder As String = Path.Combine(Path.GetTempPath(), "zalvito-editing-tests")

    Friend Shared ReadOnly OpenFile As Action(Of Form) =
        Sub(f)
            ' Gathers the dialog's children and their children; controls deeper than that are not
            ' searched.
            Dim all = Function(c As Control) c.Controls.Cast(Of Control)
            Dim controls = all(f).Concat(all(f).SelectMany(all)).ToList()
            ' CreateDirectory also returns the folder when it already exists; a blank 400x300 JPEG
            ' is written there each time, overwriting the last one.
            Dim jpg = Path.Combine(Directory.CreateDirectory(PictureFolder).FullName, "pressa.jpg")
            Using b As New Bitmap(400, 300)
                b.Save(jpg, Imaging.ImageFormat.Jpeg)
            End Using
            ' Relies on the dialog's layout: the path goes into its second combo box and the
            ' button captioned Open is pressed.
            controls.OfType(Of ComboBox)()(1).Text = jpg
            controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
        End Sub

    ''' <summary>
    ''' The risk assessment tab, refreshed as DocumentEditor does when the tab is selected.
    ''' </summary>
    Friend Function Assessment() As RiskAssesment
        Dim ra = Shown(New RiskAssesment, Sub(c) c.Setup(doc))
        ra.RefreshLayout()
        Return ra
    End Function

    ''' <summary>
    ''' A hazard made with the new-hazard button under the selected type and origin.
    ''' </summary>
    Friend Function NewHazard(ra As RiskAssesment, text As String, Optional fill As Action(Of HZ_Editor) = Nothing) As DocumentModel.HazardsRow
        ' One dialog is expected, the hazard editor: the description is typed, fill adds any other
        ' choices, and OK is pressed.
        Run(Sub() ra.btnHzNew.PerformClick(), Ok(Of HZ_Editor)(Sub(d)
                                                                  d.tbxHazardDescription.Text = text
                                                                  fill?.Invoke(d)
                                                              End Sub))
        ' Single also fails the test when the editor saved no hazard, or more than one, with that
        ' text.
        Return dm.Hazards.Single(Function(h) h.HZ_HazardDescription = text)
    End Function

    Friend Shared Function Tip(ra As RiskAssesment, row As Integer) As String
        ' The tooltip of the status cell, which the tests compare with the StatusToolTip texts.
        Return ra.dgvHazardsList.Rows(row).Cells(ra.HZStatus.Index).ToolTipText
    End Function

    Friend Shared Sub Check(list As CheckedListBox, ParamArray texts As String())
        ' Items are matched by exact text; texts with no item are skipped, and nothing is ever
        ' unchecked.
        For i = 0 To list.Items.Count - 1
            If texts.Contains(list.Items(i).ToString()) Then list.SetItemChecked(i, True)
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        host.Dispose()
        doc.FinalizeDocument()
        If Directory.Exists(PictureFolder) Then Directory.Delete(PictureFolder, True)
    End Sub

    <Fact>
    Public Sub TitleSubtitleAndQuasiMachineAreWrittenToTheDocument()
        Dim info = Shown(New DocumentInfo, Sub(c) c.Setup(doc))
        ' The title box starts from the document's Title; edits go straight into the document with
        ' no OK step, and the check box is stored as the text True.
        Assert.Equal(doc("Title"), info.tbxTitle.Text)
        info.tbxTitle.Text = "Pressa piegatrice"
        info.tbxSubTitle.Text = "Modello PX"
        info.ckbQuasiMacchina.Checked = True
        Assert.Equal({"Pressa piegatrice", "Modello PX", "True"}, {doc("Title"), doc("SubTitle"), doc("QuasiMacchina")})
    End Sub

    <Fact>
    Public Sub HeaderGridsEditTheDocumentTables()
        Dim info = Shown(New DocumentInfo, Sub(c) c.Setup(doc))
        ' The grid has one row more than the table: the empty row for typing a new entry.
        Assert.Equal(dm.MachineIdentification.Count, info.dgvMachineIdentification.Rows.Count - 1)
        info.dgvMachineIdentification.Rows(0).Cells(info.MIContent.Index).Value = "PX-200"
        ' EndEdit commits the cell value to the bound row.
        info.dgvMachineIdentification.EndEdit()
        Assert.Equal("PX-200", dm.MachineIdentification(0)("MI_Content"))
    End Sub

    <Fact>
    Public Sub HeaderGridTakesATypedNewRow()
        Dim info = Shown(New DocumentInfo, Sub(c) c.Setup(doc))
        Dim g = info.dgvMachineIdentification
        ' Typing into the empty last row and ending the edit must add exactly one table row,
        ' leaving the grid again one row longer than the table.
        g.CurrentCell = g.Rows(g.RowCount - 1).Cells(info.MIContent.Index)
        g.BeginEdit(True)
        g.EditingControl.Text = "Pressa piegatrice"
        g.EndEdit()
        ' Lets any work queued by EndEdit run before the checks.
        Application.DoEvents()
        Assert.Equal("Pressa piegatrice", dm.MachineIdentification.Last()("MI_Content"))
        Assert.Equal(dm.MachineIdentification.Count, g.RowCount - 1)
    End Sub

    <Fact>
    Public Sub CheckGridRefusesATypedDuplicate()
        Dim lists = Shown(New DocumentLists, Sub(c) c.Setup(doc))
        Dim g = lists.dgvDesignMeasuresChecks
        Dim count = dm.RRS_CheckMethod.Count
        g.CurrentCell = g.Rows(g.RowCount - 1).Cells(0)
        g.BeginEdit(True)
        ' The text of an existing check method; ending the edit brings up a message, answered by
        ' Okay.
        g.EditingControl.Text = dm.RRS_CheckMethod(0).RRS_CK_Description
        Run(Sub() g.EndEdit(), Okay)
        Application.DoEvents()
        ' Neither the table nor the grid grows: the duplicate is dropped.
        Assert.Equal({count, count}, {dm.RRS_CheckMethod.Count, g.RowCount - 1})
    End Sub

    <Fact>
    Public Sub CheckGridTakesTwoTypedRowsWhenEnteredWithoutTheFocus()
        Dim lists = Shown(New DocumentLists, Sub(c) c.Setup(doc))
        Dim g = lists.dgvComplementaryMeasuresChecks
        Dim count = dm.CPM_CheckMethod.Count
        ' Focus is put on another grid first, so setting CurrentCell must move focus into g, which
        ' the loop asserts each time.
        lists.dgvTasks.Focus()
        For Each name In {"Prova in campo", "Collaudo"}
            g.CurrentCell = g.Rows(g.RowCount - 1).Cells(0)
            Assert.True(g.ContainsFocus)
            g.BeginEdit(True)
            g.EditingControl.Text = name
            g.EndEdit()
            Application.DoEvents()
        Next
        Assert.Equal({"Prova in campo", "Collaudo"}, dm.CPM_CheckMethod.Skip(count).Select(Function(r) r.CPM_CK_Description))
        Assert.Equal(count + 2, g.RowCount - 1)
    End Sub

    <Fact>
    Public Sub CheckGridTakesTwoTypedRowsAfterItsLastRowIsDeleted()
        Dim lists = Shown(New DocumentLists, Sub(c) c.Setup(doc))
        Dim g = lists.dgvDesignMeasuresChecks
        ' RowCount - 2 is the last data row, the last grid row being the empty new-entry row; it
        ' is deleted with the Delete key through the protected OnKeyDown.
        SelectRow(g, g.RowCount - 2)
        g.Rows(g.RowCount - 2).Selected = True
        GetType(DataGridView).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New KeyEventArgs(Keys.Delete)})
        ' Counted after the deletion, so the two typed rows must follow the remaining ones.
        Dim count = dm.RRS_CheckMethod.Count
        For Each name In {"Primo metodo", "Secondo metodo"}
            g.CurrentCell = g.Rows(g.RowCount - 1).Cells(0)
            g.BeginEdit(True)
            g.EditingControl.Text = name
            g.EndEdit()
            Application.DoEvents()
        Next
        Assert.Equal({"Primo metodo", "Secondo metodo"}, dm.RRS_CheckMethod.Skip(count).Select(Function(r) r.RRS_CK_Description))
        Assert.Equal(count + 2, g.RowCount - 1)
    End Sub

    <Fact>
    Public Sub ChapterNewEditAndDeleteRenumbers()
        Dim info = Shown(New DocumentInfo, Sub(c) c.Setup(doc))
        Dim count = dm.DocumentChapters.Count
        ' The number box is disabled for a new chapter, which is numbered count + 1.
        Run(Sub() info.btnDcNew.PerformClick(), Ok(Of DC_Editor)(Sub(d)
                                                                    Assert.False(d.numDcNumber.Enabled)
                                                                    d.tbxDcHeader.Text = "Manutenzione"
                                                                    d.tbxDcContent.Text = "Interventi periodici"
                                                                End Sub))
        Dim added = dm.DocumentChapters.Single(Function(r) r.DC_Header = "Manutenzione")
        Assert.Equal(count + 1, added.DC_Number)
        SelectRow(info.dgvDocumentChapters, 0)
        ' Row 0 is expected to hold the chapter with id 1.
        Run(Sub() info.btnDcEdit.PerformClick(), Ok(Of DC_Editor)(Sub(d) d.tbxDcHeader.Text = "Scopo"))
        Assert.Equal("Scopo", dm.DocumentChapters.FindByDC_Id(1).DC_Header)
        SelectRow(info.dgvDocumentChapters, 0)
        ' Removing opens the editor, closed with OK and no change, and then a confirmation
        ' answered Yes.
        Run(Sub() info.btnDcRemove.PerformClick(), Ok(Of DC_Editor)(Sub(d) Exit Sub), Yes)
        Assert.Null(dm.DocumentChapters.FindByDC_Id(1))
        ' The numbers are closed up: with 3 chapters, adding makes 4 and deleting chapter 1 leaves
        ' 1, 2 and 3.
        Assert.Equal(Enumerable.Range(1, count), dm.DocumentChapters.Select(Function(r) r.DC_Number).OrderBy(Function(n) n))
    End Sub

    <Fact>
    Public Sub ChapterWithAnExistingTitleIsRefused()
        Dim info = Shown(New DocumentInfo, Sub(c) c.Setup(doc))
        Dim count = dm.DocumentChapters.Count
        ' OK with a taken title brings up a message from inside this answer; it is answered by
        ' Okay through its own queued answer, and then Cancel closes the editor.
        Run(Sub() info.btnDcNew.PerformClick(), Sub(f)
                                                    Dim d = DirectCast(f, DC_Editor)
                                                    d.tbxDcHeader.Text = dm.DocumentChapters(0).DC_Header
                                                    d.tbxDcContent.Text = "Altro testo"
                                                    d.OK_Button.PerformClick()
                                                    d.Cancel_Button.PerformClick()
                                                End Sub, Okay)
        Assert.Equal(count, dm.DocumentChapters.Count)
    End Sub

    <Fact>
    Public Sub ChapterMovesUpAndDown()
        Dim info = Shown(New DocumentInfo, Sub(c) c.Setup(doc))
        Dim first = dm.DocumentChapters.FindByDC_Id(1).DC_Header, second = dm.DocumentChapters.FindByDC_Id(2).DC_Header
        SelectRow(info.dgvDocumentChapters, 1)
        ' Up on row 1 swaps the headers under ids 1 and 2 while the ids stay put; Down on row 0
        ' swaps them back.
        info.btnDcUp.PerformClick()
        Assert.Equal({second, first}, {dm.DocumentChapters.FindByDC_Id(1).DC_Header, dm.DocumentChapters.FindByDC_Id(2).DC_Header})
        SelectRow(info.dgvDocumentChapters, 0)
        info.btnDcDown.PerformClick()
        Assert.Equal(first, dm.DocumentChapters.FindByDC_Id(1).DC_Header)
    End Sub

    <Fact>
    Public Sub DangerousZoneNewWithPictureEditAndDelete()
        Dim lists = Shown(New DocumentLists, Sub(c) c.Setup(doc))
        ' The answers come in nesting order: btnImgNew in the zone editor opens ImageSizeEditor
        ' (Crop), whose open button opens the file dialog (OpenFile); the zone editor's OK is
        ' pressed only after both have closed.
        Run(Sub() lists.btnDZNew.PerformClick(),
            Ok(Of DZ_Editor)(Sub(d)
                                 d.tbxDZDescription.Text = "Zona stampi"
                                 d.tbxDZExtendedDescription.Text = "Tra lo stampo e il premilamiera"
                                 d.btnImgNew.PerformClick()
                             End Sub),
            Crop, OpenFile)
        Dim zone = dm.DangerousZones.Single(Function(r) r.DZ_Description = "Zona stampi")
        ' The picture is named from the zone id padded to four digits: id 7 gives dz_0007.jpg.
        Assert.Equal(String.Format("dz_{0:D4}.jpg", zone.DZ_Id), zone.DZ_ImageFileName)
        Dim picture = doc.TmpImgFolderName & zone.DZ_ImageFileName
        ' Read from a copy of the bytes so the file is not held open and can be deleted below; the
        ' range allows a crop of about half the 400-pixel width.
        Assert.InRange(Image.FromStream(New MemoryStream(File.ReadAllBytes(picture))).Width, 150, 210)
        SelectRow(lists.dgvDangerousZones, lists.dgvDangerousZones.RowCount - 1)
        Run(Sub() lists.btnDZEdit.PerformClick(), Ok(Of DZ_Editor)(Sub(d) d.tbxDZDescription.Text = "Zona stampo"))
        Assert.Equal("Zona stampo", zone.DZ_Description)
        ' Remove acts on the selected zone: its editor is closed with OK, then the confirmation
        ' gets Yes.
        Run(Sub() lists.btnDZRemove.PerformClick(), Ok(Of DZ_Editor)(Sub(d) Exit Sub), Yes)
        ' Detached means the row has left the table; its picture file is gone with it.
        Assert.Equal(DataRowState.Detached, zone.RowState)
        Assert.False(File.Exists(picture))
    End Sub

    <Fact>
    Public Sub ExposedPersonAndPhaseNewEditAndDelete()
        Dim lists = Shown(New DocumentLists, Sub(c) c.Setup(doc))
        Run(Sub() lists.btnEPNew.PerformClick(), Ok(Of EP_Editor)(Sub(d)
                                                                     d.tbxEpTitle.Text = "Visitatore"
                                                                     d.tbxEpDescription.Text = "Persona in visita"
                                                                 End Sub))
        Run(Sub() lists.btnLPNew.PerformClick(), Ok(Of LP_Editor)(Sub(d)
                                                                     d.tbxMlcpTitle.Text = "Collaudo"
                                                                     d.tbxMlcpDescription.Text = "Prove finali"
                                                                 End Sub))
        ' Persons and phases are looked up by title, the key of these tables.
        Assert.Equal("Persona in visita", dm.ExposedPersons.FindByEP_Title("Visitatore").EP_Description)
        Assert.Equal("Prove finali", dm.MachineLifeCiclePhases.FindByMLCP_Title("Collaudo").MLCP_Description)
        SelectRow(lists.dgvExposedPersons, lists.dgvExposedPersons.RowCount - 1)
        Run(Sub() lists.btnEPEdit.PerformClick(), Ok(Of EP_Editor)(Sub(d) d.tbxEpDescription.Text = "Ospite"))
        Assert.Equal("Ospite", dm.ExposedPersons.FindByEP_Title("Visitatore").EP_Description)
        SelectRow(lists.dgvMachineLifeCiclePhases, lists.dgvMachineLifeCiclePhases.RowCount - 1)
        Run(Sub() lists.btnLPEdit.PerformClick(), Ok(Of LP_Editor)(Sub(d) d.tbxMlcpDescription.Text = "Collaudo finale"))
        Assert.Equal("Collaudo finale", dm.MachineLifeCiclePhases.FindByMLCP_Title("Collaudo").MLCP_Description)
        ' Both removals act on the last rows selected above.
        Run(Sub() lists.btnEPRemove.PerformClick(), Ok(Of EP_Editor)(Sub(d) Exit Sub), Yes)
        Run(Sub() lists.btnLPRemove.PerformClick(), Ok(Of LP_Editor)(Sub(d) Exit Sub), Yes)
        Assert.Null(dm.ExposedPersons.FindByEP_Title("Visitatore"))
        Assert.Null(dm.MachineLifeCiclePhases.FindByMLCP_Title("Collaudo"))
    End Sub

    <Fact>
    Public Sub TaskIsSavedWithItsZonesPersonsAndPhases()
        Dim lists = Shown(New DocumentLists, Sub(c) c.Setup(doc))
        Run(Sub() lists.btnTaskNew.PerformClick(), Ok(Of TK_Editor)(Sub(d)
                                                                       d.tbxTaskDescription.Text = "Cambio stampo"
                                                                       ' Items are ticked by their text; in the new
                                                                       ' document Zona di lavoro is zone 2, so its link
                                                                       ' stores 2, while persons and phases are linked by
                                                                       ' title.
                                                                       Check(d.CheckedListBoxDZ, "Zona di lavoro")
                                                                       Check(d.CheckedListBoxEP, "Manutentore", "Operatore")
                                                                       Check(d.CheckedListBoxLP, "Manutenzione e pulizia")
                                                                   End Sub))
        Dim task = dm.Task.Single(Function(r) r.TK_Description = "Cambio stampo")
        Assert.Equal({2}, task.GetDZ_TKRows().Select(Function(r) r.DZ_IdRef))
        ' Sorted because the order of the link rows is not part of the check.
        Assert.Equal({"Manutentore", "Operatore"}, task.GetEP_TKRows().Select(Function(r) r.EP_IdRef).OrderBy(Function(t) t))
        Assert.Equal({"Manutenzione e pulizia"}, task.GetLP_TKRows().Select(Function(r) r.LP_IdRef))
        Dim id = task.TK_Id
        SelectRow(lists.dgvTasks, lists.dgvTasks.RowCount - 1)
        Run(Sub() lists.btnTaskRemove.PerformClick(), Ok(Of TK_Editor)(Sub(d) Exit Sub), Yes)
        Assert.Null(dm.Task.FindByTK_Id(id))
        ' Deleted link rows may stay in the table, so only rows not deleted are looked at; AndAlso
        ' keeps TK_IdRef from being read on a deleted row, which would throw.
        Assert.DoesNotContain(dm.DZ_TK, Function(r) r.RowState <> DataRowState.Deleted AndAlso r.TK_IdRef = id)
    End Sub

    <Fact>
    Public Sub CheckMethodInUseIsNotDeleted()
        Dim lists = Shown(New DocumentLists, Sub(c) c.Setup(doc))
        ' One design measure uses Esame visivo and one complementary measure uses Prova
        ' funzionale, so each check method is in use by one kind of measure only.
        Dim rrs = dm.ReductionRiskSolutions.NewReductionRiskSolutionsRow()
        rrs.RRS_Description = "Riparo fisso"
        rrs.RRS_CheckMethod_Ref = "Esame visivo"
        dm.ReductionRiskSolutions.AddReductionRiskSolutionsRow(rrs)
        Dim cpm = dm.ComplementaryProtectiveMeasures.NewComplementaryProtectiveMeasuresRow()
        cpm.CPM_Description = "Cartello"
        cpm.CPM_CheckMethod_Ref = "Prova funzionale"
        dm.ComplementaryProtectiveMeasures.AddComplementaryProtectiveMeasuresRow(cpm)
        Dim kept As New List(Of Boolean)
        For Each g In {lists.dgvDesignMeasuresChecks, lists.dgvComplementaryMeasuresChecks}
            For Each method In {"Esame visivo", "Prova funzionale"}
                ' A function, so the rows are looked up again after the delete.
                Dim rows = Function() g.Rows.Cast(Of DataGridViewRow).Where(Function(r) CStr(r.Cells(0).Value) = method)
                rows().Single().Selected = True
                ' In use here means the design grid with Esame visivo or the complementary grid
                ' with Prova funzionale; only then is a message expected, answered by Okay, and no
                ' dialog otherwise.
                Dim used = (g Is lists.dgvDesignMeasuresChecks) = (method = "Esame visivo")
                Run(Sub() GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {New KeyEventArgs(Keys.Delete)}),
                    If(used, {Okay}, {}))
                kept.Add(rows().Any())
            Next
        Next
        ' A method is kept only where it is in use: Esame visivo in the design grid, then Prova
        ' funzionale in the complementary grid.
        Assert.Equal({True, False, False, True}, kept)
    End Sub

    <Fact>
    Public Sub HazardGridsFollowTypeAndOriginWithStatus()
        Dim ra = Assessment()
        ' The hazard is made under the first type and its first origin, the ones selected at
        ' start.
        NewHazard(ra, "Schiacciamento")
        Dim types = dm.HazardsTypes.ToList()
        Assert.Equal(types.Count, ra.dgvHazardTypes.RowCount)
        Assert.Equal(types(0).GetHazardsOriginsRows().Length, ra.dgvHazardOrigins.RowCount)
        Assert.Equal(1, ra.dgvHazardsList.RowCount)
        ' A new hazard carries the fifth status tooltip.
        Assert.Equal(MyDict.GetString("StatusToolTip_5"), Tip(ra, 0))
        ' Moving to type 1 swaps in that type's origins and leaves no hazards listed.
        SelectRow(ra.dgvHazardTypes, 1)
        Assert.Equal(types(1).GetHazardsOriginsRows().Length, ra.dgvHazardOrigins.RowCount)
        Assert.Equal(0, ra.dgvHazardsList.RowCount)
    End Sub

    <Fact>
    Public Sub OriginWithHazardsAfterOneWithoutShowsItsHazard()
        Dim ra = Assessment()
        NewHazard(ra, "Schiacciamento")
        ' Going to an origin with no hazards and back must fill the hazard list again.
        SelectRow(ra.dgvHazardOrigins, 1)
        SelectRow(ra.dgvHazardOrigins, 0)
        Assert.Equal(1, ra.dgvHazardsList.RowCount)
    End Sub

    <Fact>
    Public Sub OriginIsMarkedNotPresentOnlyWithoutHazards()
        Dim ra = Assessment()
        Dim origins = dm.HazardsTypes(0).GetHazardsOriginsRows()
        NewHazard(ra, "Schiacciamento")
        ' F2 on the origin grid while origin 0, which has a hazard, is selected brings up a
        ' message, answered by Okay; origin 0 stays present.
        Run(Sub() GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(ra.dgvHazardOrigins, {New KeyEventArgs(Keys.F2)}), Okay)
        SelectRow(ra.dgvHazardOrigins, 1)
        ' Origin 1 has no hazards, so it is marked not present and evaluates as
        ' Pericolo_NonPresente.
        ra.btnNzNone.PerformClick()
        Assert.Equal({False, True}, {origins(0).HO_NotPresent, origins(1).HO_NotPresent})
        Assert.Equal(Vm3_Document.EvaluationResult.Pericolo_NonPresente, doc.EvaluationHO(origins(1)))
        ' Made under origin 1, still selected, so its mark is cleared.
        NewHazard(ra, "Cesoiamento")
        Assert.False(origins(1).HO_NotPresent)
    End Sub

    <Fact>
    Public Sub NewHazardTakesTheDefaultEstimateAndItsLinks()
        Dim ra = Assessment()
        ' Default mode: linked through a task and a potential consequence.
        Dim byTask = NewHazard(ra, "Schiacciamento", Sub(d)
                                                         Check(d.cklbTasks, "Carico del materiale")
                                                         d.CheckedListBoxHPC.SetItemChecked(0, True)
                                                     End Sub)
        Dim byList = NewHazard(ra, "Urto", Sub(d)
                                               ' Free selection: linked directly to a zone, a
                                               ' person and a phase.
                                               d.rbtSelezionaLibera.Checked = True
                                               Check(d.cklbDangerousZones, "Zona di lavoro")
                                               Check(d.cklbExposedPersons, "Operatore")
                                               Check(d.cklbMachineLifeciclePhases, "Funzionamento")
                                           End Sub)
        Dim origin = dm.HazardsTypes(0).GetHazardsOriginsRows()(0)
        Assert.Equal({origin.HO_Id, origin.HO_Id}, {byTask.HZ_HO_IdRef, byList.HZ_HO_IdRef})
        ' Both estimates start at id 0, worth 64.
        Assert.Equal({0, 0, 64, 64}, {byTask.HZ_RemBeforeID, byTask.HZ_RemAfterID, byTask.HZ_RemBeforeValue, byTask.HZ_RemAfterValue})
        Assert.Equal({"TASKS", "LISTS"}, {byTask.HZ_CheckMode, byList.HZ_CheckMode})
        Assert.Equal({1}, byTask.GetTK_HZRows().Select(Function(r) r.TK_IdRef))
        Assert.Equal(dm.HazardsTypes(0).GetHazardsPotentialConsequencesRows()(0).HPC_Id, byTask.GetHPC_HZRows().Single().HPC_IdRef)
        Assert.Empty(byTask.GetDZ_HZRows())
        ' Zone links hold ids, turned to text for the comparison; person and phase links hold
        ' titles.
        Assert.Equal({"2", "Operatore", "Funzionamento"}, {CStr(byList.GetDZ_HZRows().Single().DZ_IdRef), byList.GetEP_HZRows().Single().EP_IdRef, byList.GetLP_HZRows().Single().LP_IdRef})
        Assert.Empty(byList.GetTK_HZRows())
    End Sub

    <Fact>
    Public Sub HazardEditAndDelete()
        Dim ra = Assessment()
        Dim hz = NewHazard(ra, "Schiacciamento")
        Dim id = hz.HZ_Id
        ' Double-clicking the hazard row opens its editor.
        Run(Sub() DoubleClick(ra.dgvHazardsList, 0), Ok(Of HZ_Editor)(Sub(d) d.tbxHazardDescription.Text = "Schiacciamento delle mani"))
        Assert.Equal("Schiacciamento delle mani", hz.HZ_HazardDescription)
        ' Remove opens the editor, closed with OK, then a confirmation answered Yes.
        Run(Sub() ra.btnHzRemove.PerformClick(), Ok(Of HZ_Editor)(Sub(d) Exit Sub), Yes)
        Assert.Null(dm.Hazards.FindByHZ_Id(id))
        Assert.Equal(0, ra.dgvHazardsList.RowCount)
    End Sub

    <Fact>
    Public Sub RiskEstimatesAreStoredAndTheStatusFollows()
        Dim ra = Assessment()
        Dim hz = NewHazard(ra, "Schiacciamento")
        Dim pane = ra.currentHzEevaluation
        ' A new hazard's severity before the measures shows 0.
        Assert.Equal(0, pane.RiskEstimationBefore.cmbSaverity.SelectedValue)
        ' Severity 1 with the other choices at their defaults stores estimate 8 worth 16, medium
        ' risk, with sub-values 1, 2, 4 and 2.
        pane.RiskEstimationBefore.cmbSaverity.SelectedValue = 1
        Assert.Equal({8, 16}, {hz.HZ_RemBeforeID, hz.HZ_RemBeforeValue})
        ' The estimate after the measures is brought down to the one before them.
        Assert.Equal(8, hz.HZ_RemAfterID)
        Assert.Equal({1.0, 2.0, 4.0, 2.0}, {hz.HZ_RemBeforeSHValue, hz.HZ_RemBeforeXPValue, hz.HZ_RemBeforeOHValue, hz.HZ_RemBeforeAHValue})
        Assert.Equal("Rischio medio", hz.HZ_RemBeforeDescription)
        ' All three choices after the measures at 1 give estimate 2 worth 2, low risk.
        For Each combo In {pane.RiskEstimationAfter.cmbSaverity, pane.RiskEstimationAfter.cmbExposure, pane.RiskEstimationAfter.cmbOccurence}
            combo.SelectedValue = 1
        Next
        Assert.Equal({2, 2}, {hz.HZ_RemAfterID, hz.HZ_RemAfterValue})
        Assert.Equal("Rischio basso", hz.HZ_RemAfterDescription)
        ' The tooltip follows the hazard's evaluation, one-based in the resource names, and is no
        ' longer that of a new hazard.
        Assert.Equal(MyDict.GetString("StatusToolTip_" & (CInt(doc.EvaluationHZ(hz)) + 1)), Tip(ra, 0))
        Assert.NotEqual(MyDict.GetString("StatusToolTip_5"), Tip(ra, 0))
    End Sub

    ''' <summary>
    ''' As on reopening a document: the tab is set up before its window is first shown.
    ''' </summary>
    <Fact>
    Public Sub StoredEstimateIsKeptWhenTheTabIsFirstShown()
        Dim hz = NewHazard(Assessment(), "Schiacciamento")
        ' Set directly, as if read from a saved document; id 8 shows as severity 1, as the
        ' estimates test shows.
        hz.HZ_RemBeforeID = 8
        Using reopened As New Form
            Dim ra As New RiskAssesment With {.Dock = DockStyle.Fill}
            reopened.Controls.Add(ra)
            ' Setup comes before the first Show here, then RefreshLayout as on tab selection.
            ra.Setup(doc)
            reopened.Show()
            ra.RefreshLayout()
            Application.DoEvents()
            Assert.Equal(1, ra.currentHzEevaluation.RiskEstimationBefore.cmbSaverity.SelectedValue)
        End Using
        ' Showing the tab wrote nothing back: the estimate before stays 8 and the one after stays
        ' 0.
        Assert.Equal({8, 0}, {hz.HZ_RemBeforeID, hz.HZ_RemAfterID})
    End Sub

    <Fact>
    Public Sub DocumentOptionsShowAndKeepTheSafetyCategory()
        doc.CircuitalSolutionClassificationId = 1
        ' The options dialog is closed with OK and nothing changed; the stored category must
        ' survive.
        Answering(Sub() Call New DocOptionsEditor().OpenDialog(doc), Sub(f) CType(f, DocOptionsEditor).OK_Button.PerformClick())
        Assert.Equal(1, doc.CircuitalSolutionClassificationId)
    End Sub
End Class
