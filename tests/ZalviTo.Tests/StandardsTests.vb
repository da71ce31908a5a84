Imports System.Reflection
Imports ZalviTo

''' <summary>
''' Harmonised standards: the standards editor (Tools > Edit harmonised standard), a document's standards tab, the
''' EHSR and requirement managers, the expiry check and the declaration's list. Files go to a temp folder of the test.
''' </summary>
Public Class StandardsTests
    Implements IDisposable

    ''' <summary>
    ''' A fresh, randomly named folder created with each test-class instance; every standard and
    ''' document a test saves goes here, and Dispose removes it.
    ''' </summary>
    Private ReadOnly dir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "t10-" & Path.GetRandomFileName())).FullName
    ''' <summary>
    ''' Titles of the windows that Answer closed with Yes, in the order they came; tests assert on
    ''' it, for example that removing a requirement asked one question.
    ''' </summary>
    Private ReadOnly seen As New List(Of String)

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Recursive, so files saved by the test go with the folder.
        Directory.Delete(dir, True)
    End Sub

    Private Shared Iterator Function All(c As Control) As IEnumerable(Of Control)
        For Each k As Control In c.Controls
            Yield k
            For Each d In All(k) : Yield d : Next
        Next
    End Function

    ' A file dialog gets the file typed in and confirmed; any other window (message boxes) is noted and answered Yes.
    Private Function Answer(Optional file As String = Nothing) As Action(Of Form)
        Return Sub(f)
                   ' A file dialog is recognised by its window type being nested inside
                   ' CommonDialog; every other modal window goes to the Else branch.
                   If f.GetType().DeclaringType Is GetType(CommonDialog) Then
                       ' The one editable drop-down combo is the file-name box; typing the path
                       ' there and pressing the accept button confirms it as a user would.
                       All(f).Single(Function(c) c.GetType() Is GetType(ComboBox) AndAlso CType(c, ComboBox).DropDownStyle = ComboBoxStyle.DropDown).Text = file
                       CType(f.AcceptButton, Button).PerformClick()
                   Else
                       seen.Add(f.Text)
                       ' Setting DialogResult on a modal form closes it and hands Yes back to the
                       ' caller of ShowDialog.
                       f.DialogResult = DialogResult.Yes
                   End If
               End Sub
    End Function

    ' A left click on a node, as the editor's context menu reads it.
    Private Shared Sub Press(node As TreeNode)
        ' OnMouseDown is protected, so it is invoked by reflection; the point 2 px inside the
        ' node's bounds makes any handler that finds the node by coordinates land on this node.
        GetType(Control).GetMethod("OnMouseDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(node.TreeView,
            {New MouseEventArgs(MouseButtons.Left, 1, node.Bounds.X + 2, node.Bounds.Y + 2, 0)})
    End Sub

    ' A standard made by the editor's controller: part 4 (fixed) with requirement 4.1 and definition 4.2, part 5
    ' (visible) and part 6 (hidden) with one requirement each.
    Private Function Standard(Optional key As String = Nothing) As String
        Dim ctl As New HSNormsEditorController
        ctl.Initialize(New NormRef With {.STD_FullID = "EN 999:2020", .STD_Name = "EN 999:2020", .STD_UID = "EN_999_2020", .STD_Title = "Test", .STD_Eso = "CEN"}, "en")
        ctl.AddVerification("Test", "Functional test")
        Dim tree As New TreeView
        ' Each code is the part number followed by its editing mode, so "5V" gives node "5. Part"
        ' with mode "V" and requirement "5.1. Req".
        For Each p In {"4F", "5V", "6H"}
            Dim part = tree.Nodes.Add($"{p(0)}. Part")
            part.Tag = New HsNormEditingPart(p(0), part.Text, "", False) With {.EditingMode = p(1)}
            part.Nodes.Add($"{p(0)}.1. Req").Tag = New HsNormEditingSr($"{p(0)}.1", $"{p(0)}.1. Req", "Text", False)
        Next
        ' Only part 4 gets the definition 4.2 (last argument True); tests later expect it after
        ' 4.1 and with DEFINITION status.
        tree.Nodes(0).Nodes.Add("4.2. Def").Tag = New HsNormEditingSr("4.2", "4.2. Def", "", True)
        ' With a key the standard is locked to it; without one it stays free.
        If key IsNot Nothing Then ctl.AddAuthorizedKey(key)
        ctl.AddElements(tree.Nodes)
        ' The name is fixed, so a second call in the same test overwrites the first file.
        Dim file = Path.Combine(dir, "EN_999_2020.vm3n")
        ctl.SaveXml(file)
        Return file
    End Function

    ' A new document saved and opened as File > Open does, with the standard loaded in its standards tab.
    Private Function Editor(Optional vm3n As String = Nothing) As DocumentEditor
        Dim doc = NewDocument("en")
        Dim vm3 = Path.Combine(dir, Path.GetRandomFileName() & ".vm3")
        ' Saved and finalised first so that GetNew opens it from disk as File > Open does;
        ' Answer() closes any window the opening raises with Yes.
        doc.SaveAs(vm3)
        doc.FinalizeDocument()
        Dim ed As DocumentEditor = Nothing
        Answering(Sub() ed = DocumentEditor.GetNew(vm3), Answer())
        ' The load button shows a file dialog, which Answer fills with the standard's path.
        If vm3n IsNot Nothing Then Answering(Sub() ed.currentNormsSrManager.tsbHsNormLoad.PerformClick(), Answer(vm3n))
        Return ed
    End Function

    ' A measure (and a solution when rrs is set) of the editor's document that refers to a catalogue standard.
    Private Shared Sub Measure(ed As DocumentEditor, Optional hsId As String = Nothing, Optional rrs As Boolean = False)
        Dim dm = ed.currentDocInfo.DocumentModel
        Dim cpm = dm.ComplementaryProtectiveMeasures.NewComplementaryProtectiveMeasuresRow()
        cpm.CPM_Description = "Light curtain"
        cpm.CPM_NotCompleted = True
        dm.ComplementaryProtectiveMeasures.AddComplementaryProtectiveMeasuresRow(cpm)
        If hsId IsNot Nothing Then
            ' The link is made after the measure row is added and uses its CPM_Id; hsId is a
            ' catalogue standard ID such as "EN ISO 12100:2010".
            Dim link = dm.CPM_HS.NewCPM_HSRow()
            link.CPM_IdRef = cpm.CPM_Id
            link.HS_IdRef = hsId
            dm.CPM_HS.AddCPM_HSRow(link)
        End If
        If rrs Then
            Dim sol = dm.ReductionRiskSolutions.NewReductionRiskSolutionsRow()
            sol.RRS_Description = "Fixed guard"
            dm.ReductionRiskSolutions.AddReductionRiskSolutionsRow(sol)
        End If
    End Sub

    Private Shared Function Page(ed As DocumentEditor) As NormSrList
        ' Each standards tab holds its NormSrList as its first control.
        Return CType(ed.currentNormsSrManager.tabHsNorms.SelectedTab.Controls(0), NormSrList)
    End Function

    Private Shared Function Status(ed As DocumentEditor, uid As String) As HsNormSrStatus.SrStatusValue
        Return ed.currentDocInfo.DocumentModel.SR_Status.FindBySRUidRef(uid).SRStatusId
    End Function

    Private Shared Function Roots(tree As TreeView) As String()
        Return tree.Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray()
    End Function

    <Fact>
    Public Sub EditorMakesSavesAndOpensAStandard()
        Dim file = Path.Combine(dir, "new.vm3n"), number As String = Nothing
        Dim ed As New HsNormsEditor
        ed.Show()
        ' New asks for a language and then a catalogue standard; the first catalogue row gives the
        ' UID asserted below, and any other window is answered Yes without being recorded in seen.
        Answering(Sub() ed.tsbNew.PerformClick(),
                  Sub(f)
                      If TypeOf f Is LanguageSelectorDialog Then
                          CType(f, LanguageSelectorDialog).cmbLanguage.SelectedValue = "en"
                          CType(f, LanguageSelectorDialog).OK_Button.PerformClick()
                      ElseIf TypeOf f Is HsSelector Then
                          With CType(f, HsSelector)
                              .dgvHarmonizedStandards.CurrentCell = .dgvHarmonizedStandards.Rows(0).Cells(1)
                              .OK_Button.PerformClick()
                          End With
                      Else
                          f.DialogResult = DialogResult.Yes
                      End If
                  End Sub)
        Assert.Equal("EN_ISO_12100_2010", ed.txt_STD_UID.Text)
        For Each title In {"Test", "Visual"}
            Answering(Sub() ed.btnAddVerification.PerformClick(),
                      Sub(f)
                          CType(f, HsVerification).txtTitle.Text = title
                          CType(f, HsVerification).OK_Button.PerformClick()
                      End Sub)
        Next
        ed.dgvVerifications.CurrentCell = ed.dgvVerifications.Rows(1).Cells(0)
        ed.btnDelVerification.PerformClick()
        Answering(Sub() ed.tsmAddPart.PerformClick(),
                  Sub(f)
                      With CType(f, HsNormPartEditor)
                          .txtNumber.Text = "4"
                          ' Appended, because the dialog pre-fills the number prefix; the saved
                          ' title is "4. Guards".
                          .txtTitle.Text &= "Guards"
                          .cklbVerifications.SetItemChecked(0, True)
                          .rbtVisible.Checked = True
                          .OK_Button.PerformClick()
                      End With
                  End Sub)
        ' The context-menu actions work on the node under the last left click, so each one is
        ' preceded by Press.
        Press(ed.trvHsNormSR.Nodes(0))
        Answering(Sub() ed.tsmAddRequirement.PerformClick(),
                  Sub(f)
                      With CType(f, HsNormSrEditor)
                          .txtContent.Text = "The guard shall be fixed." & vbCrLf & "More."
                          .btnTitleGen.PerformClick()
                          .OK_Button.PerformClick()
                      End With
                  End Sub)
        Press(ed.trvHsNormSR.Nodes(0).Nodes(0))
        ' Inserting at requirement 4.1 proposes "4.2"; the asserts show the new node then sits at
        ' index 0 of the part.
        Answering(Sub() ed.tsmInsertRequirement.PerformClick(),
                  Sub(f)
                      number = CType(f, HsNormSrEditor).txtNumber.Text
                      CType(f, HsNormSrEditor).OK_Button.PerformClick()
                  End Sub)
        Press(ed.trvHsNormSR.Nodes(0).Nodes(0))
        ' Node 0 is the inserted requirement; it is renumbered to 4.0, retitled and then removed,
        ' so only 4.1 is saved.
        Answering(Sub() ed.tsmEdit.PerformClick(),
                  Sub(f)
                      With CType(f, HsNormSrEditor)
                          .txtNumber.Text = "4.0"
                          .txtTitle.Text &= "Scope"
                          .OK_Button.PerformClick()
                      End With
                  End Sub)
        Assert.Equal("4.2", number)
        Assert.Equal("4.0. Scope", ed.trvHsNormSR.Nodes(0).Nodes(0).Text)
        Press(ed.trvHsNormSR.Nodes(0).Nodes(0))
        Answering(Sub() ed.tsmRemove.PerformClick(), Answer())
        Answering(Sub() ed.tsbSave.PerformClick(), Answer(file))
        ed.Close()

        Dim reopened As New HsNormsEditor
        reopened.Show()
        Answering(Sub() reopened.tsbOpen.PerformClick(), Answer(file))
        ' The display ID keeps spaces and the colon, while the UID uses underscores.
        Assert.Equal("EN ISO 12100:2010", reopened.txtNsNormID.Text)
        Assert.Equal({"Test"}, reopened.dgvVerifications.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value))
        Dim part = CType(reopened.trvHsNormSR.Nodes(0).Tag, HsNormEditingPart)
        ' The verification ticked in the part editor is stored as check type "<UID>_1".
        Assert.Equal({"4. Guards", "V", "EN_ISO_12100_2010_1"}, {part.Title, part.EditingMode, part.CheckTypes.Single()})
        Dim req = CType(reopened.trvHsNormSR.Nodes(0).Nodes.Cast(Of TreeNode).Single().Tag, HsNormEditingSr)
        Assert.Equal({"4.1", "4.1. The guard shall be fixed.", "The guard shall be fixed." & vbCrLf & "More."}, {req.Number, req.Title, req.Content})
        Assert.Equal({MyDict.QUESTION()}, seen)
        reopened.Close()
    End Sub

    <Fact>
    Public Sub EditorCopiesThePartsOfAnotherStandardIntoANewOne()
        Dim source = Standard()
        Dim ed As New HsNormsEditor
        ed.Show()
        Answering(Sub() ed.tsbNew.PerformClick(),
                  Sub(f)
                      ' A standard outside the catalogue is identified by hand; other windows are
                      ' answered No here.
                      If TypeOf f Is DlgIdentifyOtherNorm Then
                          With CType(f, DlgIdentifyOtherNorm)
                              .rbtEsoCen.Checked = True
                              .txtNormNumber.Text = "EN 60204-1:2018/A1"
                              .txtNormTitle.Text = "Electrical equipment"
                              .OK_Button.PerformClick()
                          End With
                      ElseIf TypeOf f Is LanguageSelectorDialog Then
                          CType(f, LanguageSelectorDialog).OK_Button.PerformClick()
                      Else
                          f.DialogResult = DialogResult.No
                      End If
                  End Sub)
        ' The UID is derived from the number: "EN 60204-1:2018/A1" loses the "/A1" suffix and its
        ' spaces and colon become underscores, giving "EN_60204-1_2018".
        Assert.Equal({"CEN", "EN 60204-1:2018/A1", "EN_60204-1_2018"}, {ed.txtHsNormEso.Text, ed.txtNsNormID.Text, ed.txt_STD_UID.Text})
        ' Copying takes the parts and their editing modes but no requirements, and the button is
        ' disabled afterwards.
        Answering(Sub() ed.tsbCopyParts.PerformClick(), Answer(source))
        Assert.Equal({"4. Part", "5. Part", "6. Part"}, Roots(ed.trvHsNormSR))
        Assert.Equal({"F", "V", "H"}, ed.trvHsNormSR.Nodes.Cast(Of TreeNode).Select(Function(n) CType(n.Tag, HsNormEditingPart).EditingMode))
        Assert.All(ed.trvHsNormSR.Nodes.Cast(Of TreeNode), Sub(n) Assert.Empty(n.Nodes))
        Assert.False(ed.tsbCopyParts.Enabled)
        ' Without a dongle the licence id is empty, so locking leaves the standard free.
        ed.btnLock.PerformClick()
        Assert.Equal(MyDict.GetString("Auth_Free"), ed.txtLockStatus.Text)
        ed.Close()
    End Sub

    <Fact>
    Public Sub DocumentLoadsAStandardWithItsVisiblePartsAndRemovesIt()
        Dim file = Standard()
        Dim ed = Editor(file)
        Dim dm = ed.currentDocInfo.DocumentModel, tabs = ed.currentNormsSrManager
        ' The tab caption is the standard's name padded with three spaces on each side.
        Assert.Equal({"   EN 999:2020   "}, tabs.tabHsNorms.TabPages.Cast(Of TabPage).Select(Function(t) t.Text))
        ' Part 6 was saved hidden, so only the fixed part 4 and visible part 5 appear.
        Assert.Equal({"4. Part", "5. Part"}, Roots(Page(ed).trvEsrList))
        Assert.Equal({"4.1. Req", "4.2. Def"}, Page(ed).trvEsrList.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
        Assert.True(Page(ed).Enabled)
        ' Loading the same file again raises one warning and adds no second tab.
        Answering(Sub() tabs.tsbHsNormLoad.PerformClick(), Answer(file))
        Assert.Equal({MyDict.WARNING()}, seen)
        Assert.Equal(1, tabs.tabHsNorms.TabCount)
        Answering(Sub() tabs.tsbHsNormRemove.PerformClick(), Answer())
        Assert.Equal(0, tabs.tabHsNorms.TabCount)
        ' Removal clears the standard, its check types, requirements and statuses from the
        ' document.
        Assert.Equal({0, 0, 0, 0}, {dm.HS_Norms.Count, dm.HS_CheckTypes.Count, dm.SR_List.Count, dm.SR_Status.Count})
        Assert.Equal(MyDict.GetString("0_NormsIncluded"), tabs.txtCurrentStatus.Text)
        Answering(Sub() tabs.tsbHsNormLoad.PerformClick(), Answer(file))
        ' Setup with another document drops the tabs of the previous one.
        tabs.Setup(NewDocument())
        Assert.Equal(0, tabs.tabHsNorms.TabCount)
    End Sub

    <Fact>
    Public Sub RequirementStatusIsComputedFromTheCommentOrForced()
        Dim ed = Editor(Standard())
        ed.Show()
        ed.DocumentTabControl.SelectedTab = ed.TabPage3
        Dim list = Page(ed)
        Dim part = list.trvEsrList.Nodes(0), req = part.Nodes(0)
        list.trvEsrList.SelectedNode = req
        ' A requirement with no comment, link or forced status starts as not complied, and its
        ' part shows the same red icon.
        Assert.True(list.rbtNotComplied.Checked)
        Assert.Equal({HsNormSrStatus.StatusIcon.NO_Rosso, HsNormSrStatus.StatusIcon.NO_Rosso}, {part.ImageIndex, req.ImageIndex})
        list.tbxCommento.Text = "Checked on site"
        ' A comment makes both the requirement (_2) and its part (_1) COMMENTED, with orange
        ' icons.
        Assert.Equal({HsNormSrStatus.SrStatusValue.COMMENTED, HsNormSrStatus.SrStatusValue.COMMENTED}, {Status(ed, "EN_999_2020_1"), Status(ed, "EN_999_2020_2")})
        Assert.Equal({HsNormSrStatus.StatusIcon.OK_Arancio, HsNormSrStatus.StatusIcon.OK_Arancio}, {part.ImageIndex, req.ImageIndex})
        list.ckbStatusForce.Checked = True
        ' Forcing stores IRRELEVANT with the forced flag; the part follows with a grey icon.
        list.rbtIrrelevant.Checked = True
        Assert.Equal({HsNormSrStatus.SrStatusValue.IRRELEVANT, HsNormSrStatus.SrStatusValue.IRRELEVANT}, {Status(ed, "EN_999_2020_1"), Status(ed, "EN_999_2020_2")})
        Assert.True(ed.currentDocInfo.DocumentModel.SR_Status.FindBySRUidRef("EN_999_2020_2").SRStatusForced)
        Assert.Equal(HsNormSrStatus.StatusIcon.OK_Grigio, CType(part.ImageIndex, HsNormSrStatus.StatusIcon))
        ' Unforcing recomputes the status, and the comment still present brings back COMMENTED.
        list.ckbStatusForce.Checked = False
        Assert.Equal(HsNormSrStatus.SrStatusValue.COMMENTED, Status(ed, "EN_999_2020_2"))
        Assert.False(ed.currentDocInfo.DocumentModel.SR_Status.FindBySRUidRef("EN_999_2020_2").SRStatusForced)
        ed.Dispose()
    End Sub

    <Fact>
    Public Sub StandardLockedToOtherKeysIsNotEditable()
        ' Locked to a key that differs from this machine's, so the editor shows it as private and
        ' blocks editing, and a document shows it disabled.
        Dim file = Standard("12345678")
        Dim ed As New HsNormsEditor
        ed.Show()
        Answering(Sub() ed.tsbOpen.PerformClick(), Answer(file))
        Assert.Equal(MyDict.GetString("Auth_Private"), ed.txtLockStatus.Text)
        Assert.False(ed.SplitContainer1.Enabled)
        Assert.False(ed.tsbSave.Enabled)
        ed.Close()
        Assert.False(Page(Editor(file)).Enabled)
    End Sub

    <Fact>
    Public Sub RequirementLinksSolutionsAndMeasures()
        Dim ed = Editor(Standard())
        Dim dm = ed.currentDocInfo.DocumentModel
        Measure(ed, rrs:=True)
        ed.Show()
        ed.DocumentTabControl.SelectedTab = ed.TabPage3
        Dim list = Page(ed)
        ' Ticks the first row of the single grid in the link window and confirms it.
        Dim tick = Sub(f As Form)
                       All(f).OfType(Of DataGridView).Single().Rows(0).Cells(0).Value = True
                       All(f).OfType(Of Button).Single(Function(b) b.Name = "OK_Button").PerformClick()
                   End Sub
        ' No requirement is selected yet, so both clicks leave the link tables empty.
        Answering(Sub()
                      list.btnRrsLink.PerformClick()
                      list.btnCpmLink.PerformClick()
                  End Sub, tick)
        Assert.Equal({0, 0}, {dm.RRS_SR.Count, dm.CPM_SR.Count})
        list.trvEsrList.SelectedNode = list.trvEsrList.Nodes(0).Nodes(0)
        ' Linking the finished solution makes requirement 4.1 COMPLIED.
        Answering(Sub() list.btnRrsLink.PerformClick(), tick)
        Assert.Equal({1, 1}, {dm.RRS_SR.Count, list.dgvElencoRRS.Rows.Count})
        Assert.Equal(HsNormSrStatus.SrStatusValue.COMPLIED, Status(ed, "EN_999_2020_2"))
        ' The measure is not completed, so adding it turns the requirement INCOMPLETE.
        Answering(Sub() list.btnCpmLink.PerformClick(), tick)
        Assert.Equal({1, 1}, {dm.CPM_SR.Count, list.dgvElencoCPM.Rows.Count})
        Assert.Equal(HsNormSrStatus.SrStatusValue.INCOMPLETE, Status(ed, "EN_999_2020_2"))
        list.dgvElencoCPM.CurrentCell = list.dgvElencoCPM.Rows(0).Cells(1)
        ' Removing the measure from the list deletes the measure row and its link, so the status
        ' falls back to COMPLIED from the solution alone.
        Answering(Sub() list.btnCPMRemove.PerformClick(), Answer())
        Assert.Equal({0, 0}, {dm.ComplementaryProtectiveMeasures.Count, dm.CPM_SR.Count})
        Assert.Equal(HsNormSrStatus.SrStatusValue.COMPLIED, Status(ed, "EN_999_2020_2"))
        ' Across this test Answer closed two windows: one titled with the warning text and one
        ' with no title.
        Assert.Equal({MyDict.WARNING(), ""}, seen)
        ed.Dispose()
    End Sub

    <Fact>
    Public Sub PartsHiddenInTheRequirementsManagerLeaveTheTree()
        Dim ed = Editor(Standard())
        Dim boxes As IEnumerable(Of String) = Nothing
        Answering(Sub() ed.GestioneElenchiRS(),
                  Sub(f)
                      ' Gathers every checkbox on the first tab, including the tab's top controls,
                      ' which All leaves out.
                      Dim all = CType(f, DocNormsSrManager).tabCtrlCeDirectives.TabPages(0).Controls.Cast(Of Control).SelectMany(Function(c) StandardsTests.All(c).Append(c)).OfType(Of CheckBox).ToList()
                      boxes = all.Select(Function(c) $"{c.Text} {c.Enabled} {c.Checked}").OrderBy(Function(t) t).ToList()
                      all.Single(Function(c) c.Text = "5. Part").Checked = False
                      all.Single(Function(c) c.Text = "6. Part").Checked = True
                      CType(f, DocNormsSrManager).OK_Button.PerformClick()
                  End Sub)
        ' Sorted "text enabled checked" entries: the fixed part 4 and the verification cannot be
        ' changed, and the visible part 5 is ticked while the hidden part 6 is not.
        Assert.Equal({"4. Part False True", "5. Part True True", "6. Part True False", "Test False True"}, boxes)
        Assert.Equal({"4. Part", "6. Part"}, Roots(Page(ed).trvEsrList))
        Dim st = ed.currentDocInfo.DocumentModel.SR_Status
        ' UIDs follow tree order: _1 part 4, _2 4.1, _3 4.2, _4 part 5, _5 5.1, _6 part 6, _7 6.1.
        ' So _4 to _7 are parts 5 and 6 with their requirements, after 5 was hidden and 6 shown.
        Assert.Equal({False, False, True, True}, {4, 5, 6, 7}.Select(Function(n) st.FindBySRUidRef("EN_999_2020_" & n).SRVisible))
    End Sub

    <Fact>
    Public Sub HidingThePartOfTheSelectedRequirementEmptiesTheDetails()
        Dim ed = Editor(Standard())
        ed.Show()
        ed.DocumentTabControl.SelectedTab = ed.TabPage3
        Dim list = Page(ed)
        ' Requirement 5.1 is selected and commented before its part is hidden.
        list.trvEsrList.SelectedNode = list.trvEsrList.Nodes(1).Nodes(0)
        list.tbxCommento.Text = "Checked"
        Dim sr = CType(list.trvEsrList.SelectedNode.Tag, HsNormSr)
        Dim showPart5 = Sub(visible As Boolean) Answering(Sub() ed.GestioneElenchiRS(),
                                                          Sub(f)
                                                              All(f).OfType(Of CheckBox).Single(Function(c) c.Text = "5. Part").Checked = visible
                                                              CType(f, DocNormsSrManager).OK_Button.PerformClick()
                                                          End Sub)
        showPart5(False)
        list.RefreshLayout()
        ' F2 is sent by reflection to the tree's protected OnKeyDown; with the part hidden, the
        ' details are empty and the comment box disabled.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(list.trvEsrList, {New KeyEventArgs(Keys.F2)})
        Assert.Equal({"", "", "False"}, {list.tbxSrDescr.Text, list.tbxCommento.Text, list.tbxCommento.Enabled.ToString()})
        ' Hiding changes only the view: the requirement keeps its comment and is not forced.
        Assert.Equal({"Checked", "False"}, {sr.Status.Comment, sr.Status.Forced.ToString()})
        showPart5(True)
        Assert.Equal({"4. Part", "5. Part"}, Roots(list.trvEsrList))
    End Sub

    <Fact>
    Public Sub PartsAndDirectivesChosenInTheEhsrManagerShowInTheTree()
        Dim ed = Editor()
        Dim esr = ed.currentEsrList
        ' A new document starts with two directives in the combo and one part in the tree.
        Assert.Equal({2, 1}, {esr.cmbDirective.Items.Count, esr.trvEsrList.Nodes.Count})
        Dim fixedEnabled As Boolean = True
        Answering(Sub() ed.GestioneElenchiRES(),
                  Sub(f)
                      Dim boxes = All(f).OfType(Of CheckBox).ToList()
                      Dim directive = Function(id As String) boxes.Single(Function(c) TypeOf c.Tag Is CeDirective AndAlso CType(c.Tag, CeDirective).ID = id)
                      ' Read inside the callback because the window closes after OK; the
                      ' 2006/42/CE box must be disabled.
                      fixedEnabled = directive("2006/42/CE").Enabled
                      directive("2014/30/CE").Checked = False
                      ' Unticking 2014/30/CE and ticking the part numbered 2 leaves one directive
                      ' and adds a second tree root.
                      boxes.Single(Function(c) c.Text.StartsWith("2. ")).Checked = True
                      CType(f, DocDirectivesEhsrManager).OK_Button.PerformClick()
                  End Sub)
        Assert.False(fixedEnabled)
        Assert.Equal({1, 2}, {esr.cmbDirective.Items.Count, esr.trvEsrList.Nodes.Count})
        Assert.StartsWith("2. ", esr.trvEsrList.Nodes(1).Text)
    End Sub

    <Fact>
    Public Sub ExpiredStandardsInUseAreReported()
        Dim ed = Editor()
        ' A measure citing EN ISO 12100:2010 alone gives an information message.
        Measure(ed, "EN ISO 12100:2010")
        Answering(Sub() ed.VerificaValiditaNormeArmonizzate(), Answer())
        ' Adding a measure citing EN ISO 14121-1:2007 makes the second check give a warning
        ' instead.
        Measure(ed, "EN ISO 14121-1:2007")
        Answering(Sub() ed.VerificaValiditaNormeArmonizzate(), Answer())
        Assert.Equal({MyDict.INFO(), MyDict.WARNING()}, seen)
    End Sub

    <Fact>
    Public Sub DeclarationListsTheChosenAndUsedStandards()
        Dim ed = Editor()
        ' Cited by a measure, so it reaches the declaration as a used standard without being
        ' ticked.
        Measure(ed, "EN ISO 13850:2015")
        Answering(Sub() ed.NormeArmonizzate(),
                  Sub(f)
                      If TypeOf f Is Declaration_HS_Selector Then
                          With CType(f, Declaration_HS_Selector)
                              ' The selector picks EN ISO 12100:2010 by its ID cell.
                              .dgvHarmonizedStandards.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Cells(.HSId.Index).Value = "EN ISO 12100:2010").Cells(.HS_Selected.Index).Value = True
                              .OK_Button.PerformClick()
                          End With
                      Else
                          ' Posted, so that the selector opening inside it gets answered too.
                          Dim dlg = CType(f, Declaration_HS_Editor)
                          dlg.BeginInvoke(New MethodInvoker(Sub()
                                                                dlg.btnSelectHarmonizedStandards.PerformClick()
                                                                dlg.btnIncludeHarmonizedStandards.PerformClick()
                                                                dlg.dgvElencoNorme.Rows(0).Cells(dlg.HSShowInCE.Index).Value = True
                                                                dlg.OK_Button.PerformClick()
                                                            End Sub))
                      End If
                  End Sub)
        ' The chosen standard is listed and shown; the used one is listed but not shown.
        Assert.Equal({"EN ISO 12100:2010 True", "EN ISO 13850:2015 False"}, ed.currentDocInfo.DocumentModel.HS_Custom.Select(Function(r) $"{r.HSId} {r.HSShowInCE}"))
    End Sub

    <Fact>
    Public Sub DeclarationSelectionKeepsItsTicksThroughASearch()
        Dim doc = NewDocument("en")
        Dim chosen As New List(Of String) From {"EN ISO 12100:2010"}
        Dim sel As New Declaration_HS_Selector
        ' The search runs 300 ms after the last keystroke.
        Dim search = Sub(text As String)
                         sel.tbxSearch.Text = text
                         Dim until = Now.AddSeconds(1)
                         ' Messages are pumped for a whole second so the delayed search has run
                         ' before the next step.
                         While Now < until : Application.DoEvents() : End While
                     End Sub
        Answering(Sub() sel.OpenDialog(doc, chosen),
                  Sub(f)
                      search("13850")
                      ' After filtering on "13850", row 0 is EN ISO 13850:2015.
                      sel.dgvHarmonizedStandards.Rows(0).Cells(sel.HS_Selected.Index).Value = True
                      search("")
                      sel.OK_Button.PerformClick()
                  End Sub)
        ' Clearing the search keeps the tick given while filtered, and the passed list is updated
        ' with both IDs.
        Assert.Equal({"EN ISO 12100:2010", "EN ISO 13850:2015"}, chosen)
        doc.FinalizeDocument()
    End Sub

    <Fact>
    Public Sub RequirementStatusFollowsItsLinks()
        Dim doc = NewDocument("en")
        Dim dm = doc.WorkingDataSet
        ' Part 4 is loaded through the controller with no editor; its children are 4.1 (req) and
        ' the definition 4.2.
        Dim part = doc.HsNormsController.LoadVm3n(Standard()).Status.Parts(0).RootSr, req = part.Nodes(0)
        Dim state = Function() {req.Status.ID, part.Nodes(1).Status.ID, part.Status.ID}
        ' Definitions keep DEFINITION throughout, and the part follows its requirement.
        Assert.Equal({HsNormSrStatus.SrStatusValue.NOT_COMPLIED, HsNormSrStatus.SrStatusValue.DEFINITION, HsNormSrStatus.SrStatusValue.NOT_COMPLIED}, state())
        Dim rrs = dm.ReductionRiskSolutions.NewReductionRiskSolutionsRow()
        rrs.RRS_Description = "Fixed guard"
        dm.ReductionRiskSolutions.AddReductionRiskSolutionsRow(rrs)
        Dim link = dm.RRS_SR.NewRRS_SRRow()
        link.RRS_IdRef = rrs.RRS_Id
        link.SR_UidRef = req.UID
        dm.RRS_SR.AddRRS_SRRow(link)
        ' Adding the link alone does not change the status; SetCalculated recomputes it to
        ' COMPLIED.
        req.Status.SetCalculated()
        Assert.Equal({HsNormSrStatus.SrStatusValue.COMPLIED, HsNormSrStatus.SrStatusValue.DEFINITION, HsNormSrStatus.SrStatusValue.COMPLIED}, state())
        ' A not-completed solution turns the same link into INCOMPLETE.
        rrs.RRS_NotCompleted = True
        req.Status.SetCalculated()
        Assert.Equal({HsNormSrStatus.SrStatusValue.INCOMPLETE, HsNormSrStatus.SrStatusValue.DEFINITION, HsNormSrStatus.SrStatusValue.INCOMPLETE}, state())
        ' A forced status wins over the links and reaches the part as well.
        req.Status.SetForced(HsNormSrStatus.SrStatusValue.IRRELEVANT)
        Assert.Equal({HsNormSrStatus.SrStatusValue.IRRELEVANT, HsNormSrStatus.SrStatusValue.DEFINITION, HsNormSrStatus.SrStatusValue.IRRELEVANT}, state())
        doc.FinalizeDocument()
    End Sub
End Class
