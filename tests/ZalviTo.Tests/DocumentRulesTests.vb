Imports ZalviTo
Imports ZalviTo.CeDirectiveEhsrStatus
Imports ZalviTo.Tests.DocumentEditingTests
Imports ZalviTo.Vm3_Document

''' <summary>
''' The hazard pane's measures, residual risks, procedures and PPE, the requirements tab, and the
''' rules they rest on, through the same window steps as DocumentEditingTests.
''' </summary>
Public Class DocumentRulesTests
    Implements IDisposable

    ''' <summary>
    ''' Initializers run in declaration order, so the window exists before doc and dm are read from
    ''' it, and every test works on that window's document and dataset.
    ''' </summary>
    Private ReadOnly window As New DocumentEditingTests
    Private ReadOnly doc As Vm3_Document = window.doc
    Private ReadOnly dm As DocumentModel = window.dm

    ''' <summary>
    ''' Disposing passes on to the editing window the test drove.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        window.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the risk assessment, adds one hazard and returns the hazard pane. The new hazard row
    ''' comes back through the ByRef argument for tests that need it and is dropped when the caller
    ''' leaves the argument out.
    ''' </summary>
    Private Function Pane(Optional ByRef hz As DocumentModel.HazardsRow = Nothing) As HazardEvaluation
        Dim ra = window.Assessment()
        hz = window.NewHazard(ra, "Schiacciamento")
        Return ra.currentHzEevaluation
    End Function

    ''' <summary>
    ''' Builds the answer for an RRS_Editor dialog, wrapped in Ok. It sets the description first,
    ''' then lets the optional fill inspect or change any other field.
    ''' </summary>
    Private Shared Function NewSolution(text As String, Optional fill As Action(Of RRS_Editor) = Nothing) As Action(Of Form)
        Return Ok(Of RRS_Editor)(Sub(d)
                                     d.tbxRrsDescription.Text = text
                                     fill?.Invoke(d)
                                 End Sub)
    End Function

    ''' <summary>
    ''' The requirements tab, refreshed as DocumentEditor does when the tab is selected, with the
    ''' requirement esrId selected in its tree.
    ''' </summary>
    Private Function Requirements(esrId As Integer) As EsrList
        ' Setup binds the list to the document before RefreshLayout builds the tree. Node names
        ' are requirement ids as text, and Find searches every level, so Single fails the test if
        ' the id is absent or appears twice.
        Dim es = window.Shown(New EsrList, Sub(c) c.Setup(doc))
        es.RefreshLayout()
        es.trvEsrList.SelectedNode = es.trvEsrList.Nodes.Find(CStr(esrId), True).Single()
        Return es
    End Function

    Private Function Status(esrId As Integer) As EsrStatusValue
        ' Casts the stored numeric status of the requirement to the enum. It only works for a
        ' requirement that already has an ESR_Status row, because FindByESRIdRef gives Nothing
        ' otherwise.
        Return CType(dm.ESR_Status.FindByESRIdRef(esrId).ESRStatusId, EsrStatusValue)
    End Function

    ''' <summary>
    ''' Adds a solution straight to the dataset, without any editor, and links it to each given
    ''' hazard. With no hazards it stays unlinked. Count is read before the add, so the first
    ''' solution made this way is named "Riparo 0".
    ''' </summary>
    Private Function Solution(notCompleted As Boolean, ParamArray hazards As DocumentModel.HazardsRow()) As DocumentModel.ReductionRiskSolutionsRow
        Dim rrs = dm.ReductionRiskSolutions.NewReductionRiskSolutionsRow()
        rrs.RRS_Description = "Riparo " & dm.ReductionRiskSolutions.Count
        rrs.RRS_NotCompleted = notCompleted
        dm.ReductionRiskSolutions.AddReductionRiskSolutionsRow(rrs)
        For Each hz In hazards
            ' Link adds an HZ_RRS row with the two named columns set to the hazard and solution
            ' ids.
            Link(dm.HZ_RRS, "HZ_IdRef", hz.HZ_Id, "RRS_IdRef", rrs.RRS_Id)
        Next
        Return rrs
    End Function

    <Fact>
    Public Sub ReductionSolutionNewEditAndRemove()
        Dim hz As DocumentModel.HazardsRow = Nothing
        Dim p = Pane(hz)
        ZalviTo.My.MyProject.Forms.RRS_Editor = Nothing ' a fresh dialog, as at its first opening
        ' The New button opens the editor, and the check-method combo must be enabled for a new
        ' solution. Checking ckbBozza is what makes RRS_NotCompleted True below.
        Run(Sub() p.btnRRSNew.PerformClick(), NewSolution("Riparo fisso", Sub(d)
                                                                              Assert.True(d.cmbTipoDiControllo.Enabled)
                                                                              d.cmbTipoDiControllo.SelectedValue = "Prova funzionale"
                                                                              d.ckbBozza.Checked = True
                                                                          End Sub))
        Dim rrs = dm.ReductionRiskSolutions.Single()
        ' ckbSoluzioneImpiantistica is left unchecked, so no circuit type is chosen and the full
        ' description reads "-".
        Assert.Equal({"Prova funzionale", "-"}, {rrs.RRS_CheckMethod_Ref, rrs.RRS_CircuitalSolutionTypeFullDescription})
        Assert.True(rrs.RRS_NotCompleted)
        ' The solution reaches the hazard only through an HZ_RRS row. Its own RRS_HZ_IdRef column
        ' stays null, both here and after the edit.
        Assert.True(rrs.IsRRS_HZ_IdRefNull)
        Assert.Equal(rrs.RRS_Id, hz.GetHZ_RRSRows().Single().RRS_IdRef)
        Assert.Equal(1, p.dgvElencoRRS.RowCount)
        ' Double-clicking row 0 reopens the same solution, and the editor shows the stored check
        ' method. Checking ckbSoluzioneImpiantistica then picks a circuit type, whose full
        ' description the solution row carries afterwards.
        Run(Sub() DoubleClick(p.dgvElencoRRS, 0), NewSolution("Riparo interbloccato", Sub(d)
                                                                                          Assert.Equal("Prova funzionale", d.cmbTipoDiControllo.SelectedValue)
                                                                                          d.ckbSoluzioneImpiantistica.Checked = True
                                                                                      End Sub))
        Assert.Equal("Riparo interbloccato", rrs.RRS_Description)
        Assert.Equal(dm.CircuitalSolutionTypes.First(Function(t) t.CST_Id = rrs.RRS_CircuitalSolutionTypeId).CST_FullDescription, rrs.RRS_CircuitalSolutionTypeFullDescription)
        Assert.True(rrs.IsRRS_HZ_IdRefNull)
        SelectRow(p.dgvElencoRRS, 0)
        ' Removal asks Yes or No first and then shows a message. Both the solution and its link to
        ' the hazard must be gone.
        Run(Sub() p.btnRRSRemove.PerformClick(), Yes, Okay)
        Assert.Empty(dm.ReductionRiskSolutions)
        Assert.Empty(hz.GetHZ_RRSRows())
    End Sub

    <Fact>
    Public Sub ReductionSolutionIsLinkedAndUnlinked()
        Dim ra = window.Assessment()
        Dim first = window.NewHazard(ra, "Schiacciamento"), second = window.NewHazard(ra, "Cesoiamento")
        Dim p = ra.currentHzEevaluation
        Run(Sub() p.btnRRSNew.PerformClick(), NewSolution("Riparo fisso"))
        Dim rrs = dm.ReductionRiskSolutions.Single()
        ' The solution was created while the second hazard was current, so that hazard already has
        ' its link. Selecting row 0 makes the first hazard current, so the selector adds the same
        ' solution to it.
        SelectRow(ra.dgvHazardsList, 0)
        Run(Sub() p.btnLinkRRS.PerformClick(), Ok(Of RRS_Selector)(Sub(d) d.dgvCpmList.Rows(0).Cells(d.CPM_Selected.Index).Value = True))
        Assert.Equal({rrs.RRS_Id, rrs.RRS_Id}, {first.GetHZ_RRSRows().Single().RRS_IdRef, second.GetHZ_RRSRows().Single().RRS_IdRef})
        ' Reopening the selector for the first hazard shows the solution already ticked. Unticking
        ' it removes only this hazard's link.
        Run(Sub() p.btnLinkRRS.PerformClick(), Ok(Of RRS_Selector)(Sub(d)
                                                                      Assert.True(CBool(d.dgvCpmList.Rows(0).Cells(d.CPM_Selected.Index).Value))
                                                                      d.dgvCpmList.Rows(0).Cells(d.CPM_Selected.Index).Value = False
                                                                  End Sub))
        Assert.Empty(first.GetHZ_RRSRows())
        Assert.Single(second.GetHZ_RRSRows())
    End Sub

    <Fact>
    Public Sub SolutionStandardsAndPictureAreStored()
        Dim p = Pane()
        ' Inside the editor, the standards button opens HS_Selector and the picture button opens
        ' the crop and file dialogs. The answers are listed in the order the dialogs open.
        Run(Sub() p.btnRRSNew.PerformClick(),
            NewSolution("Riparo fisso", Sub(d)
                                            Press(d.btnSelectHarmonizedStandards)
                                            Press(d.btnImgNew)
                                        End Sub),
            Ok(Of HS_Selector)(Sub(d)
                                   d.dgvHarmonizedStandards.Rows(0).Cells(d.HS_Selected.Index).Value = True
                                   d.dgvHarmonizedStandards.Rows(0).Cells(d.HS_Paragraph.Index).Value = "5.3"
                               End Sub),
            Crop, OpenFile)
        Dim rrs = dm.ReductionRiskSolutions.Single()
        Dim hs = dm.RRS_HS.Single()
        ' One RRS_HS row ties the solution to the first harmonized standard with the paragraph
        ' typed in the grid. The id is turned into text so that all three values compare as
        ' strings.
        Assert.Equal({CStr(rrs.RRS_Id), dm.HarmonizedStandards(0).HSId, "5.3"}, {CStr(hs.RRS_IdRef), hs.HS_IdRef, hs.HS_Paragraph})
        ' The picture name comes from the id padded to four digits, so id 7 gives rss_0007.jpg. No
        ' file with the _TEMP suffix may be left beside it.
        Assert.Equal(String.Format("rss_{0:D4}.jpg", rrs.RRS_Id), rrs.RRS_ImageFileName)
        Assert.True(File.Exists(doc.TmpImgFolderName & rrs.RRS_ImageFileName))
        Assert.False(File.Exists(doc.TmpImgFolderName & String.Format("rss_{0:D4}_TEMP.jpg", rrs.RRS_Id)))
    End Sub

    <Fact>
    Public Sub CircuitTypeIsKeptWhenAPictureIsAdded()
        ' Adding a picture after choosing circuit type 3 must not reset that choice, and the saved
        ' row must still hold 3.
        Dim p = Pane()
        Run(Sub() p.btnRRSNew.PerformClick(),
            NewSolution("Riparo interbloccato", Sub(d)
                                                    d.ckbSoluzioneImpiantistica.Checked = True
                                                    d.cmbCSType.SelectedValue = 3
                                                    Press(d.btnImgNew)
                                                End Sub),
            Crop, OpenFile)
        Assert.Equal(3, dm.ReductionRiskSolutions.Single().RRS_CircuitalSolutionTypeId)
    End Sub

    <Fact>
    Public Sub ComplementaryMeasureNewLinkAndRemove()
        Dim ra = window.Assessment()
        Dim first = window.NewHazard(ra, "Schiacciamento"), second = window.NewHazard(ra, "Cesoiamento")
        Dim p = ra.currentHzEevaluation
        ZalviTo.My.MyProject.Forms.CPM_Editor = Nothing ' a fresh dialog, as at its first opening
        ' The new measure is linked to the hazard current in the pane, which is the second one
        ' added. ckbBozza stays unchecked, so CPM_NotCompleted is False, compared here as text.
        Run(Sub() p.btnCPMNew.PerformClick(), Ok(Of CPM_Editor)(Sub(d)
                                                                   Assert.True(d.cmbTipoDiControllo.Enabled)
                                                                   d.tbxCpmDescription.Text = "Cartello di avvertimento"
                                                                   d.cmbTipoDiControllo.SelectedValue = "Esame visivo"
                                                               End Sub))
        Dim cpm = dm.ComplementaryProtectiveMeasures.Single()
        Assert.Equal({"Esame visivo", "False"}, {cpm.CPM_CheckMethod_Ref, cpm.CPM_NotCompleted})
        Assert.Equal(cpm.CPM_Id, second.GetHZ_CPMRows().Single().CPM_IdRef)
        SelectRow(ra.dgvHazardsList, 0)
        ' Linking through CPM_Selector adds the same measure to the first hazard.
        Run(Sub() p.btnLinkCPM.PerformClick(), Ok(Of CPM_Selector)(Sub(d) d.dgvCpmList.Rows(0).Cells(d.CPM_Selected.Index).Value = True))
        Assert.Single(first.GetHZ_CPMRows())
        SelectRow(p.dgvElencoCPM, 0)
        ' Once confirmed, removing the measure from the pane deletes it and every HZ_CPM row,
        ' including the link to the other hazard.
        Run(Sub() p.btnCPMRemove.PerformClick(), Yes, Okay)
        Assert.Empty(dm.ComplementaryProtectiveMeasures)
        Assert.Empty(dm.HZ_CPM)
    End Sub

    <Fact>
    Public Sub ResidualRiskNewEditAndDelete()
        Dim hz As DocumentModel.HazardsRow = Nothing
        Dim p = Pane(hz)
        ' Item 1 of the consequence list is checked. The assertion below expects that list to hold
        ' the first hazard type's consequences in order, so the stored HPC_IdRef is the second
        ' consequence's id.
        Run(Sub() Press(p.btnRRNew), Ok(Of RR_Editor)(Sub(d)
                                                      d.tbxRrDescription.Text = "Urto residuo"
                                                      d.tbxWarnings.Text = "Indossare guanti"
                                                      d.CheckedListBoxHPC.SetItemChecked(1, True)
                                                  End Sub))
        Dim rr = hz.GetResidualRisksRows().Single()
        Assert.Equal({"Urto residuo", "Indossare guanti"}, {rr.RR_Description, rr.RR_Warnings})
        Assert.Equal(dm.HazardsTypes(0).GetHazardsPotentialConsequencesRows()(1).HPC_Id, rr.GetHPC_RRRows().Single().HPC_IdRef)
        Run(Sub() DoubleClick(p.dgvElencoRR, 0), Ok(Of RR_Editor)(Sub(d) d.tbxRrDescription.Text = "Urto"))
        Assert.Equal("Urto", rr.RR_Description)
        SelectRow(p.dgvElencoRR, 0)
        ' Remove first opens the residual-risk editor, which is confirmed with no changes, and
        ' then asks for confirmation before the row goes.
        Run(Sub() Press(p.btnRRRemove), Ok(Of RR_Editor)(Sub(d) Exit Sub), Yes)
        Assert.Empty(hz.GetResidualRisksRows())
    End Sub

    <Fact>
    Public Sub SafetyProcedureNewEditAndDelete()
        Dim hz As DocumentModel.HazardsRow = Nothing
        Dim p = Pane(hz)
        Run(Sub() Press(p.btnSpNew), Ok(Of SP_Editor)(Sub(d)
                                                      d.tbxSpTitle.Text = "Blocco energie"
                                                      d.tbxSpExtDescription.Text = "Sezionare e lucchettare"
                                                  End Sub))
        Dim sp = hz.GetSafetyProceduresRows().Single()
        Assert.Equal("Sezionare e lucchettare", sp.SP_ExtDescription)
        Run(Sub() DoubleClick(p.dgvElencoSP, 0), Ok(Of SP_Editor)(Sub(d) d.tbxSpTitle.Text = "Blocco"))
        Assert.Equal("Blocco", sp.SP_Title)
        SelectRow(p.dgvElencoSP, 0)
        ' Same order as for residual risks: the editor is confirmed unchanged, then Yes deletes
        ' the procedure.
        Run(Sub() Press(p.btnSpRemove), Ok(Of SP_Editor)(Sub(d) Exit Sub), Yes)
        Assert.Empty(hz.GetSafetyProceduresRows())
        ' Two procedures may both leave the description empty.
        For Each title In {"Arresto", "Pulizia"}
            Run(Sub() Press(p.btnSpNew), Ok(Of SP_Editor)(Sub(d) d.tbxSpTitle.Text = title))
        Next
        Assert.Equal(2, hz.GetSafetyProceduresRows().Length)
    End Sub

    <Fact>
    Public Sub HazardPpeIsChecked()
        Dim hz As DocumentModel.HazardsRow = Nothing
        Dim p = Pane(hz)
        ' Checking item 1 stores one HZ_PPE row for the second PPE entry. The pane's own list then
        ' shows only that entry's title as checked.
        Run(Sub() Press(p.btnPpeListEdit), Ok(Of PPE_Editor)(Sub(d) d.cklbPPEList.SetItemChecked(1, True)))
        Dim ppe = dm.PersonalProtectiveEquipement(1)
        Assert.Equal(ppe.PPE_Id, hz.GetHZ_PPERows().Single().PPE_IdRef)
        Assert.Equal({ppe.PPE_Title}, p.cklbPPEList.CheckedItems.Cast(Of Object).Select(Function(i) i.ToString()))
    End Sub

    <Fact>
    Public Sub RequirementTreeShowsTheVisibleDirectives()
        Dim es = Requirements(8)
        ' Only directives whose status is visible fill the combo, in the controller's order. The
        ' tree root is the first part's root requirement, and changing the combo index rebuilds
        ' the tree for that directive.
        Dim visible = doc.CeDirController.GetCeDirectivesList().Where(Function(d) d.Status.Visible).ToList()
        Assert.Equal(visible, es.cmbDirective.Items.Cast(Of CeDirective))
        Assert.Equal(visible(0).Status.Parts(0).RootEsr.Title, es.trvEsrList.Nodes(0).Text)
        ' Selecting requirement 8 shows its text from ESR_List.
        Assert.Equal(dm.ESR_List.FindByESR_Id(8).ESR_Content, es.tbxESRDescr.Text)
        es.cmbDirective.SelectedIndex = 1
        Assert.Equal(visible(1).Status.Parts(0).RootEsr.Title, es.trvEsrList.Nodes(0).Text)
    End Sub

    <Fact>
    Public Sub RequirementStatusIsForcedOrComputed()
        Dim es = Requirements(8)
        ' With no measures and no comment, requirement 8 starts as not complied.
        Assert.True(es.rbtNotComplied.Checked)
        ' While forcing is on, the checked radio button becomes the stored status. Turning forcing
        ' off recomputes the status, which is back to not complied here.
        es.ckbStatusForce.Checked = True
        es.rbtIrrelevant.Checked = True
        Assert.True(dm.ESR_Status.FindByESRIdRef(8).ESRStatusForced)
        Assert.Equal(EsrStatusValue.IRRELEVANT, Status(8))
        es.ckbStatusForce.Checked = False
        Assert.False(dm.ESR_Status.FindByESRIdRef(8).ESRStatusForced)
        Assert.Equal(EsrStatusValue.NOT_COMPLIED, Status(8))
        ' F2 goes through the protected OnKeyDown by reflection, as a real key press would reach
        ' the tree. The first press sets the status to irrelevant and checks the radio button, and
        ' the second returns it to not complied.
        Dim f2 = Sub() GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(es.trvEsrList, {New KeyEventArgs(Keys.F2)})
        f2()
        Assert.Equal(EsrStatusValue.IRRELEVANT, Status(8))
        Assert.True(es.rbtIrrelevant.Checked)
        f2()
        Assert.Equal(EsrStatusValue.NOT_COMPLIED, Status(8))
    End Sub

    <Fact>
    Public Sub RequirementCommentMakesItCommented()
        Dim es = Requirements(8)
        ' The comment is stored as it is typed and makes the status commented. Clearing it returns
        ' the status to not complied, since nothing else is linked.
        es.tbxCommento.Text = "Nessuna postazione di lavoro"
        Assert.Equal("Nessuna postazione di lavoro", dm.ESR_Status.FindByESRIdRef(8).ESRComment)
        Assert.Equal(EsrStatusValue.COMMENTED, Status(8))
        es.tbxCommento.Text = ""
        Assert.Equal(EsrStatusValue.NOT_COMPLIED, Status(8))
    End Sub

    <Fact>
    Public Sub RequirementSolutionNewEditLinkAndRemove()
        ' Before a requirement is chosen, the link buttons and F2 do nothing.
        Dim unchosen = window.Shown(New EsrList, Sub(c) c.Setup(doc))
        ' Run gets no dialog answers here, and no requirement node is selected yet.
        Run(Sub()
                unchosen.btnRrsLink.PerformClick()
                unchosen.btnCpmLink.PerformClick()
                GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(unchosen.trvEsrList, {New KeyEventArgs(Keys.F2)})
            End Sub)
        Dim es = Requirements(8)
        ' A solution created from the requirements tab is linked through RRS_ESR to the selected
        ' requirement and to no hazard. Its completeness sets the status: complied, then
        ' incomplete once ckbBozza is checked.
        Run(Sub() es.btnRRSNew.PerformClick(), NewSolution("Sedile regolabile"))
        Dim rrs = dm.ReductionRiskSolutions.Single()
        Assert.Equal(8, dm.RRS_ESR.Single().ESR_IdRef)
        Assert.True(rrs.IsRRS_HZ_IdRefNull)
        Assert.Equal(EsrStatusValue.COMPLIED, Status(8))
        Run(Sub() DoubleClick(es.dgvElencoRRS, 0), NewSolution("Sedile", Sub(d) d.ckbBozza.Checked = True))
        Assert.Equal(EsrStatusValue.INCOMPLETE, Status(8))
        ' Selecting requirement 12 and ticking the same solution in the selector adds a second
        ' RRS_ESR row.
        es.trvEsrList.SelectedNode = es.trvEsrList.Nodes.Find("12", True).Single()
        Run(Sub() es.btnRrsLink.PerformClick(), Ok(Of RRS_Selector)(Sub(d) d.dgvCpmList.Rows(0).Cells(d.CPM_Selected.Index).Value = True))
        Assert.Equal({8, 12}, dm.RRS_ESR.Select(Function(r) r.ESR_IdRef).OrderBy(Function(n) n))
        SelectRow(es.dgvElencoRRS, 0)
        ' Removing the solution drops both RRS_ESR rows, and both requirements fall back to not
        ' complied.
        Run(Sub() es.btnRRSRemove.PerformClick(), Yes, Okay)
        Assert.Empty(dm.ReductionRiskSolutions)
        Assert.Equal({EsrStatusValue.NOT_COMPLIED, EsrStatusValue.NOT_COMPLIED}, {Status(8), Status(12)})
    End Sub

    <Fact>
    Public Sub RequirementMeasureNewAndRemove()
        Dim es = Requirements(8)
        ' ckbBozza checked makes the measure incomplete, and that alone makes requirement 8
        ' incomplete.
        Run(Sub() es.btnCPMNew.PerformClick(), Ok(Of CPM_Editor)(Sub(d)
                                                                    d.tbxCpmDescription.Text = "Istruzioni di regolazione"
                                                                    d.ckbBozza.Checked = True
                                                                End Sub))
        Dim cpm = dm.ComplementaryProtectiveMeasures.Single()
        Assert.Equal({cpm.CPM_Id, 8}, {dm.CPM_ESR.Single().CPM_IdRef, dm.CPM_ESR.Single().ESR_IdRef})
        Assert.Equal(EsrStatusValue.INCOMPLETE, Status(8))
        SelectRow(es.dgvElencoCPM, 0)
        Run(Sub() es.btnCPMRemove.PerformClick(), Yes, Okay)
        Assert.Empty(dm.ComplementaryProtectiveMeasures)
        Assert.Equal(EsrStatusValue.NOT_COMPLIED, Status(8))
    End Sub

    <Fact>
    Public Sub HazardStatusFollowsItsEstimateAndMeasures()
        Dim hz As DocumentModel.HazardsRow = Nothing
        Pane(hz)
        ' The lambda evaluates again on each call, so every assertion sees the row values set just
        ' before it.
        Dim status = Function() doc.EvaluationHZ(hz)
        Assert.Equal(EvaluationResult.Pericolo_Presente_Valutazione_OK, status())
        ' With no solution, an after value of 32 is not coherent. A complete linked solution makes
        ' it OK, and marking that solution incomplete makes the result incomplete.
        hz.HZ_RemAfterValue = 32
        Assert.Equal(EvaluationResult.Pericolo_Presente_Valutazione_NonCoerente, status())
        Dim rrs = Solution(False, hz)
        Assert.Equal(EvaluationResult.Pericolo_Presente_Valutazione_OK, status())
        rrs.RRS_NotCompleted = True
        Assert.Equal(EvaluationResult.Pericolo_Presente_Valutazione_Incompleta, status())
        rrs.RRS_NotCompleted = False
        ' Adding a residual risk to the hazard, with the solution complete and the after value at
        ' 32, gives a high result. An after value of 4 gives a low one, and setting the before
        ' value to 4 as well makes it not coherent.
        Dim rr = dm.ResidualRisks.NewResidualRisksRow()
        rr.RR_HZ_IdRef = hz.HZ_Id
        rr.RR_Description = "Urto"
        dm.ResidualRisks.AddResidualRisksRow(rr)
        Assert.Equal(EvaluationResult.Pericolo_Alto_Valutazione_OK, status())
        hz.HZ_RemAfterValue = 4
        Assert.Equal(EvaluationResult.Pericolo_Basso_Valutazione_OK, status())
        hz.HZ_RemBeforeValue = 4
        Assert.Equal(EvaluationResult.Pericolo_Basso_Valutazione_NonCoerente, status())
        ' The origin takes the result of its only hazard. The hazard type stays at "to do" until
        ' its other origins are marked HO_NotPresent, and then it takes the same result.
        Dim origin = dm.HazardsOrigins.FindByHO_Id(hz.HZ_HO_IdRef)
        Assert.Equal(EvaluationResult.Pericolo_Basso_Valutazione_NonCoerente, doc.EvaluationHO(origin))
        Assert.Equal(EvaluationResult.Pericolo_Presente_Valutazione_DaFare, doc.EvaluationHT(dm.HazardsTypes(0)))
        For Each o In dm.HazardsTypes(0).GetHazardsOriginsRows().Where(Function(x) x IsNot origin)
            o.HO_NotPresent = True
        Next
        Assert.Equal(EvaluationResult.Pericolo_Basso_Valutazione_NonCoerente, doc.EvaluationHT(dm.HazardsTypes(0)))
    End Sub

    <Fact>
    Public Sub EachHazardAndMeasureRowHasItsOwnColour()
        Dim ra = window.Assessment()
        Dim first = window.NewHazard(ra, "Schiacciamento")
        window.NewHazard(ra, "Cesoiamento")
        ' The first hazard gets one incomplete and one complete solution. Selecting row 1 and then
        ' row 0 makes the pane list the first hazard's solutions.
        Solution(True, first)
        Solution(False, first)
        SelectRow(ra.dgvHazardsList, 1)
        SelectRow(ra.dgvHazardsList, 0)
        Dim colours = Function(g As DataGridView) g.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.DefaultCellStyle.ForeColor)
        ' Red marks the hazard with an incomplete solution and orange marks the incomplete
        ' solution itself. The second hazard, which has none, and the complete solution keep the
        ' default text colour.
        Assert.Equal({Drawing.Color.Red, Drawing.SystemColors.ControlText}, colours(ra.dgvHazardsList))
        Assert.Equal({Drawing.Color.Orange, Drawing.SystemColors.ControlText}, colours(ra.currentHzEevaluation.dgvElencoRRS))
    End Sub

    <Fact>
    Public Sub RequirementStatusComesFromItsMeasuresAndComment()
        ' Works on the requirement object rather than the tab. UpdateStatusValueUp recomputes
        ' requirement 8, and its parent shows the same value in every pair below.
        Dim esr = doc.CeDirController.DirettivaMacchine.Status.Parts(0).GetEsr(8)
        Dim computed = Function()
                           esr.UpdateStatusValueUp()
                           Return {esr.Status.ID, esr.Parent.Status.ID}
                       End Function
        Assert.Equal({EsrStatusValue.NOT_COMPLIED, EsrStatusValue.NOT_COMPLIED}, computed())
        esr.Status.Comment = "Nessuna postazione di lavoro"
        Assert.Equal({EsrStatusValue.COMMENTED, EsrStatusValue.COMMENTED}, computed())
        Dim rrs = Solution(False)
        Link(dm.RRS_ESR, "RRS_IdRef", rrs.RRS_Id, "ESR_IdRef", 8)
        Assert.Equal({EsrStatusValue.COMPLIED, EsrStatusValue.COMPLIED}, computed())
        rrs.RRS_NotCompleted = True
        Assert.Equal({EsrStatusValue.INCOMPLETE, EsrStatusValue.INCOMPLETE}, computed())
        ' A forced irrelevant status outweighs both the comment and the solution, which is
        ' complete again.
        esr.Status.SetForced(EsrStatusValue.IRRELEVANT)
        rrs.RRS_NotCompleted = False
        Assert.Equal({EsrStatusValue.IRRELEVANT, EsrStatusValue.IRRELEVANT}, computed())
    End Sub

    <Fact>
    Public Sub MeasureLinkedElsewhereIsRemovedOnlyWhenConfirmed()
        Dim hz As DocumentModel.HazardsRow = Nothing
        Pane(hz)
        Dim rrs = Solution(False, hz)
        ' The solution is linked to one hazard and one requirement, so its prompt counts 1 and 1.
        ' The measure has only the hazard link, so its prompt counts 1 and 0.
        Link(dm.RRS_ESR, "RRS_IdRef", rrs.RRS_Id, "ESR_IdRef", 8)
        rrs.RRS_ImageFileName = "rss_0099.jpg"
        File.WriteAllBytes(doc.TmpImgFolderName & rrs.RRS_ImageFileName, {0})
        Dim cpm = dm.ComplementaryProtectiveMeasures.NewComplementaryProtectiveMeasuresRow()
        cpm.CPM_Description = "Cartello"
        dm.ComplementaryProtectiveMeasures.AddComplementaryProtectiveMeasuresRow(cpm)
        Link(dm.HZ_CPM, "HZ_IdRef", hz.HZ_Id, "CPM_IdRef", cpm.CPM_Id)
        ' asks compares the prompt, read from the dialog's private msgbox_text field, with the
        ' ConfirmRrsCpmRemove text filled with the two counts, then gives the answer.
        Dim asks = Function(hazards As Integer, others As Integer, answer As Action(Of Form)) As Action(Of Form)
                       Return Sub(f)
                                  Assert.Equal(String.Format(MyDict.GetString("ConfirmRrsCpmRemove"), hazards, others), f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f))
                                  answer(f)
                              End Sub
                   End Function
        ' Answering No leaves every row and link in place, as the next assertion checks.
        Run(Sub() doc.CheckAndRemoveRSS(rrs.RRS_Id), asks(1, 1, No))
        Run(Sub() doc.CheckAndRemoveCPM(cpm.CPM_Id), asks(1, 0, No))
        Assert.Equal({1, 1, 1, 1}, {hz.GetHZ_RRSRows().Length, dm.RRS_ESR.Count, hz.GetHZ_CPMRows().Length, dm.ComplementaryProtectiveMeasures.Count})
        Dim picture = doc.TmpImgFolderName & rrs.RRS_ImageFileName
        ' Yes removes the rows, their links and the solution's picture in the temporary image
        ' folder, and a closing message follows.
        Run(Sub() doc.CheckAndRemoveRSS(rrs.RRS_Id), asks(1, 1, Yes), Okay)
        Run(Sub() doc.CheckAndRemoveCPM(cpm.CPM_Id), asks(1, 0, Yes), Okay)
        Assert.Equal({0, 0, 0, 0}, {dm.ReductionRiskSolutions.Count, dm.HZ_RRS.Count, dm.RRS_ESR.Count, dm.ComplementaryProtectiveMeasures.Count})
        Assert.False(File.Exists(picture))
        Dim unlinked = Solution(False)
        ' A solution with no links is removed after only the closing message, with no prompt.
        Run(Sub() doc.CheckAndRemoveRSS(unlinked.RRS_Id), Okay)
        Assert.Empty(dm.ReductionRiskSolutions)
    End Sub
End Class
