Imports Microsoft.Reporting.WinForms
Imports ZalviTo

Public Class ReportTests
    ''' <summary>
    ''' These texts identify the hazard, its residual risk and its measure in report tables and
    ''' merged data; some reports add text before or after them, so several asserts use StartsWith,
    ''' EndsWith or Contains rather than equality.
    ''' </summary>
    Private Const HzText = "Schiacciamento tra stampo e slitta", RrText = "Urto durante la pulizia", RrsText = "Riparo fisso con viti"

    ' A composed document with one hazard as the editors leave it: highest estimate before the measures and
    ' lowest after, a zone, a residual risk, a safety procedure, a protective equipment and a measure linked
    ' to the hazard and to the first requirement of the machinery directive, which is set complied.
    Private Shared Function DocWithHazard(Optional lang As String = "it") As Vm3_Document
        ' The language code reaches the composed document; the English test passes "en" and reads
        ' English dictionary strings back from the reports.
        Dim doc = TestSupport.NewDocument(lang)
        Dim ds = doc.WorkingDataSet
        Dim hz = ds.Hazards.NewHazardsRow()
        hz.HZ_HazardDescription = HzText
        ' First throws if no hazard origin has a non-zero HO_HT_IdRef, so the composed document
        ' must provide at least one such origin.
        hz.HZ_HO_IdRef = ds.HazardsOrigins.First(Function(o) o.HO_HT_IdRef <> 0).HO_Id
        hz.HZ_OtherHPC = ""
        hz.HZ_CheckMode = "LISTS"
        ' The query is ordered ascending by estimation value, so Last gives the highest estimate
        ' and First the lowest; it is deferred and runs again on each pass of the loop.
        Dim byValue = ds.RiskEstimationMatrix.OrderBy(Function(r) r.REM_EstimationValue)
        ' Column names are built by concatenation, e.g. "HZ_Rem" & "Before" & "Value" gives
        ' "HZ_RemBeforeValue", so a renamed column fails only at run time.
        For Each p In {"Before", "After"}
            ' Before takes the highest estimate and After the lowest; the Annex 2 test expects
            ' "64" and "1" from these, and the merge test expects 64 as HZ_RemBeforeValue.
            Dim est = If(p = "Before", byValue.Last(), byValue.First())
            hz("HZ_Rem" & p & "ID") = est.REM_Id
            hz("HZ_Rem" & p & "Value") = est.REM_EstimationValue
            hz("HZ_Rem" & p & "Description") = est.REM_Description
            ' Each FindBy lookup must find the row the matrix entry refers to; a typed FindBy
            ' returns Nothing when there is no match, and reading its value would then throw.
            hz("HZ_Rem" & p & "SHValue") = ds.SaverityOfHarm.FindBySH_Id(est.REM_SH_Ref).SH_Value
            hz("HZ_Rem" & p & "XPValue") = ds.ExposureOfPerson.FindByXP_Id(est.REM_XP_Ref).XP_Value
            hz("HZ_Rem" & p & "OHValue") = ds.OccuranceOdHazardousEvent.FindByOH_Id(est.REM_OH_Ref).OH_Value
            hz("HZ_Rem" & p & "AHValue") = ds.PossibilityOfAvoidHarm.FindByAH_Id(est.REM_AH_Ref).AH_Value
        Next
        ' The hazard row joins its table before any link row below refers to its HZ_Id.
        ds.Hazards.Rows.Add(hz)
        Link(ds.DZ_HZ, "DZ_IdRef", ds.DangerousZones.First().DZ_Id, "HZ_IdRef", hz.HZ_Id)
        ' The phase link keys on the phase title rather than on an id, as the exposed-person link
        ' in the main-report test keys on EP_Title.
        Link(ds.LP_HZ, "LP_IdRef", ds.MachineLifeCiclePhases.First().MLCP_Title, "HZ_IdRef", hz.HZ_Id)
        Link(ds.TK_HZ, "TK_IdRef", ds.Task.First().TK_Id, "HZ_IdRef", hz.HZ_Id)
        ' The Annex 4 test reads these texts back: the consequence "Contusioni" comes out with a
        ' full stop added, while the warning comes out unchanged.
        Link(ds.ResidualRisks, "RR_HZ_IdRef", hz.HZ_Id, "RR_Description", RrText, "RR_OtherHPC", "Contusioni", "RR_Warnings", "Usare i guanti")
        Link(ds.SafetyProcedures, "SP_HZ_IdRef", hz.HZ_Id, "SP_Title", "Fermo macchina", "SP_ExtDescription", "Sezionare l'alimentazione")
        Link(ds.HZ_PPE, "HZ_IdRef", hz.HZ_Id, "PPE_IdRef", ds.PersonalProtectiveEquipement.First().PPE_Id)
        ' This must follow the hazard's Add, because AddMeasure links to ds.Hazards.First(); the
        ' measure is not a draft, so the no-drafts filter keeps it.
        AddMeasure(doc, RrsText, False)
        ' Forcing COMPLIED makes this requirement pass the complied filter of the short checklists
        ' and show "ok_verde" in the declaration.
        FirstEsr(doc).Status.SetForced(CeDirectiveEhsrStatus.EsrStatusValue.COMPLIED)
        Return doc
    End Function

    ' A reduction measure linked to the document's first hazard and to the first requirement, as HazardEvaluation and RRS_Editor link it.
    Private Shared Function AddMeasure(doc As Vm3_Document, text As String, draft As Boolean) As DocumentModel.ReductionRiskSolutionsRow
        Dim ds = doc.WorkingDataSet
        Dim rrs = ds.ReductionRiskSolutions.NewReductionRiskSolutionsRow()
        rrs.RRS_Description = text
        ' With "NO-IMAGE" as the file name, the Annex 3 test finds only the measure that is given
        ' a real picture name.
        rrs.RRS_ImageFileName = "NO-IMAGE"
        ' The draft flag decides which of the two Annex 2 draft filters keeps the measure.
        rrs.RRS_NotCompleted = draft
        ' This takes the description of the first check method, so the composed document must
        ' contain at least one check method row.
        rrs.RRS_CheckMethod_Ref = ds.RRS_CheckMethod(0).RRS_CK_Description
        rrs.RRS_CircuitalSolutionTypeFullDescription = "-"
        rrs.RRS_Norms = ""
        ds.ReductionRiskSolutions.AddReductionRiskSolutionsRow(rrs)
        ' The link always goes to the first hazard, so in a document with two hazards every
        ' measure added here belongs to the first.
        Link(ds.HZ_RRS, "HZ_IdRef", ds.Hazards.First().HZ_Id, "RRS_IdRef", rrs.RRS_Id)
        ' Linking to FirstEsr ties the measure to the same requirement that DocWithHazard marks
        ' complied and that the Annex 1 tests look up by ID.
        Link(ds.RRS_ESR, "RRS_IdRef", rrs.RRS_Id, "ESR_IdRef", FirstEsr(doc).ID)
        Return rrs
    End Function

    ' A row set column by column: name, value, name, value...
    ' A harmonised standard with one requirement met by the document's measure, linked as the standard's tab does.
    Private Shared Function AddStandard(doc As Vm3_Document) As String
        Dim ds = doc.WorkingDataSet
        ' The UID "T11" ties together the norm row, its status row, its requirement row and the
        ' measure link below; the requirement UID "T11_1" is that UID with a suffix.
        Link(ds.HS_Norms, "STD_UID", "T11", "HSIdRef", "EN 999", "HSTitle", "Presse", "STD_Name", "EN 999", "STD_Lang", "it")
        Link(ds.HS_Norms_Status, "STDUidRef", "T11", "STDParts", "T11_1=F")
        Link(ds.SR_List, "SR_UID", "T11_1", "SR_STDUidRef", "T11", "SR_Title", "Ripari", "SR_Content", "Ripari fissi", "SR_Type", "")
        ' This links the document's first measure, which in DocWithHazard is the RrsText one, so
        ' Annex 1b lists that text under requirement T11_1.
        Link(ds.RRS_SR, "RRS_IdRef", ds.ReductionRiskSolutions.First().RRS_Id, "SR_UidRef", "T11_1")
        ' LinkHsNorms runs only after all four rows exist; the returned UID is then handed to the
        ' RS reports' ApriAnteprima.
        doc.HsNormsController.LinkHsNorms()
        Return "T11"
    End Function

    Private Shared Function FirstEsr(doc As Vm3_Document) As CeDirectiveEhsr
        ' This takes the first visible part of the machinery directive and the first child of its
        ' root; every helper and assert that calls it therefore addresses the same requirement,
        ' and it throws if no part is visible.
        Return doc.CeDirController.DirettivaMacchine.Status.Parts.First(Function(p) p.Visible).RootEsr.Nodes(0)
    End Function

    ' The one row of table whose column holds value.
    Private Shared Function RowWith(table As DataTable, column As String, value As Object) As DataRow
        ' Both sides go through CStr, so a numeric ID compares as text; Single fails on zero or
        ' several matches, so it also checks uniqueness, and a DBNull cell makes CStr throw.
        Return table.Rows.Cast(Of DataRow).Single(Function(r) CStr(r(column)) = CStr(value))
    End Function

    ' Runs job (which opens a report preview from host) and returns the viewer's text after inspect has read the
    ' open preview; any other window (an error notice) fails the test.
    Private Shared Function Preview(job As Action(Of Form), Optional inspect As Action(Of Form) = Nothing) As String
        ' shown stays Nothing unless a form with a viewer appears; others collects the message of
        ' each unexpected form or failed inspection.
        Dim shown As String = Nothing, others As New List(Of String)
        Using host As New Form
            TestSupport.Answering(Sub() job(host),
                Sub(f)
                    ' The search includes all nested controls, so a viewer inside panels is still
                    ' found.
                    Dim viewer = f.Controls.Find("ReportViewer1", True).OfType(Of ReportViewer).FirstOrDefault()
                    Try
                        ' A form without a viewer becomes a failure whose message holds the form's
                        ' type name and every text on it, which shows what an error notice said.
                        If viewer Is Nothing Then Throw New Exception(f.GetType().Name & ": " & Texts(f))
                        ' inspect runs before the text is read, so a filter change plus refresh
                        ' made in inspect shows in the returned text.
                        If inspect IsNot Nothing Then inspect(f)
                        ' The viewer's first child control holds the rendered text, which Param
                        ' later splits into parameter lines.
                        shown = viewer.Controls(0).Text
                    Catch ex As Exception
                        others.Add(ex.Message)
                    End Try
                    ' Every form is closed, whatever happened, which lets the job that opened it
                    ' return.
                    f.Close()
                End Sub)
        End Using
        ' Every collected message joins the failure text, one per line.
        Assert.True(others.Count = 0, String.Join(vbLf, others))
        ' This fails when the job never opened a viewer at all.
        Assert.NotNull(shown)
        Return shown
    End Function

    Private Shared Function Texts(c As Control) As String
        ' This recurses through all child controls, joining the text of a control and of all its
        ' descendants with spaces; a control without children gives its text followed by a space.
        Return c.Text & " " & String.Join(" ", c.Controls.Cast(Of Control).Select(AddressOf Texts))
    End Function

    ' The rows a report data source hands to the renderer.
    Private Shared Function Source(f As Form, name As String) As DataTable
        ' Last picks the data source added last under that name, so a source re-added on refresh
        ' wins over the first one.
        Dim v = f.Controls.Find("ReportViewer1", True).OfType(Of ReportViewer).First().LocalReport.DataSources.Last(Function(s) s.Name = name).Value
        ' A BindingSource is unwrapped to its list, which is expected to be a DataView or a
        ' DataTable.
        If TypeOf v Is BindingSource Then v = CType(v, BindingSource).List
        ' A DataView becomes a new table of the rows it exposes; a DataTable is copied, so later
        ' changes by the form do not reach the asserts, and any other type throws on the cast.
        Return If(TypeOf v Is DataView, CType(v, DataView).ToTable(), CType(v, DataTable).Copy())
    End Function

    Private Shared Function Param(shown As String, name As String) As String
        ' This finds the first line starting with "name = ", drops the name and the three
        ' characters of " = ", and trims a trailing CR, so "A1b_Norm = EN 999" gives "EN 999";
        ' First throws if no line matches.
        Return shown.Split({vbLf}, StringSplitOptions.None).First(Function(l) l.StartsWith(name & " = ")).Substring(name.Length + 3).TrimEnd(vbCr)
    End Function

    ' Saves the document (by default one with a hazard) as Pressa.vm3 in a new temp folder, which the caller
    ' deletes, and closes it.
    Private Shared Function SavedDoc(Optional doc As Vm3_Document = Nothing) As String
        ' A random folder per call keeps tests from sharing a file; the file is always named
        ' Pressa.vm3, which the editor test expects at the end of window titles.
        Dim file = Path.Combine(Path.GetTempPath(), "ReportTests-" & Path.GetRandomFileName(), "Pressa.vm3")
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        If doc Is Nothing Then doc = DocWithHazard()
        doc.SaveAs(file)
        ' The document is finalized after saving, so the folder should hold only the saved file,
        ' as the merge tests check.
        doc.FinalizeDocument()
        Return file
    End Function

    ' Merges file into doc through the merge dialog as DocumentEditor.TryMerge opens it, after setup has set the
    ' dialog's options; returns the merged counts the dialog shows, then the titles of the messages shown.
    Private Shared Function Merge(doc As Vm3_Document, file As String, Optional setup As Action(Of DialogDocMergeProcess) = Nothing) As String
        ' Both strings are filled by the lambdas below and read only after Answering returns.
        Dim counts = "", messages = ""
        TestSupport.Answering(Sub() Global.ZalviTo.My.MyProject.Forms.DialogDocMergeProcess.OpenDialog(doc, file),
            Sub(f)
                Dim dlg = TryCast(f, DialogDocMergeProcess)
                ' Any form other than the merge dialog is taken as a message; its title is
                ' recorded, so a successful merge adds MyDict.INFO, and the form is closed.
                If dlg Is Nothing Then
                    messages &= f.Text
                    f.Close()
                    Return
                End If
                ' setup runs before the queued click, so the dialog's options are already set when
                ' the merge starts.
                If setup IsNot Nothing Then setup(dlg)
                ' BeginInvoke queues the clicks on the dialog's message loop, so they run after
                ' this handler returns and while the dialog is shown.
                dlg.BeginInvoke(Sub()
                                    Try
                                        ' The merge is clicked only when the button is enabled;
                                        ' when it is disabled the counts stay at what the dialog
                                        ' showed, e.g. "0 (0) 0 (0) 0 (0)".
                                        If dlg.btnMerge.Enabled Then dlg.btnMerge.PerformClick()
                                    Catch ex As Exception
                                        ' An exception thrown during the merge goes into the
                                        ' returned string, so equality asserts on it fail and show
                                        ' the trace.
                                        messages &= ex.ToString()
                                    End Try
                                    ' The three count boxes are read after the merge, giving text
                                    ' such as "1 (1) 1 (1) 0 (0)".
                                    counts = String.Join(" ", dlg.txtHzMer.Text, dlg.txtDmMer.Text, dlg.txtCmMer.Text)
                                    dlg.btnClose.PerformClick()
                                End Sub)
            End Sub)
        ' The result is the counts and the message titles joined by "|", e.g. "1 (1) 1 (1) 0 (0)|"
        ' & MyDict.INFO.
        Return counts & "|" & messages
    End Function

    <Fact>
    Public Sub Annex2ShowsHazardWithItsEstimatesColoursAndLinks()
        Dim doc = DocWithHazard()
        Dim hz As DataTable = Nothing, rrs As DataTable = Nothing, rr As DataTable = Nothing, zones As DataTable = Nothing
        Dim shown = Preview(Sub(host) Call New RelazioneAldeNorAllegato2_Pericoli().ApriAnteprima(host, doc),
                            Sub(f)
                                Dim out = CType(f, RelazioneAldeNorAllegato2_Pericoli).DocumentOutput
                                ' The tables are copied while the preview is still open, before
                                ' Preview closes the form.
                                hz = out.Annex2_HZ.Copy() : rrs = out.Annex2_HZ_RRS.Copy() : rr = out.Annex2_HZ_RR.Copy() : zones = out.Annex2_HZ_DZEPLP.Copy()
                            End Sub)
        Dim row = hz.Rows.Cast(Of DataRow).Single()
        ' The report adds text after the description, hence StartsWith.
        Assert.StartsWith(HzText, CStr(row("A2_HazardDescription")))
        ' "64" and "1" are the highest and lowest estimates that DocWithHazard set before and
        ' after the measures, each shown with its own background colour.
        Assert.Equal("64", row("A2_HazardR1"))
        Assert.Equal("#FFA0A0", row("A2_HazardR1_BgColor"))
        Assert.Equal("1", row("A2_HazardR2"))
        Assert.Equal("#A0FFA0", row("A2_HazardR2_BgColor"))
        Assert.Equal(RrsText, rrs.Rows(0)("A2_RRS_Description"))
        Assert.Equal(RrText, rr.Rows(0)("A2_RR_Description"))
        ' The report ends the zone list with a full stop.
        Assert.Equal(doc.WorkingDataSet.DangerousZones.First().DZ_Description & ".", zones.Rows(0)("A2_DZ_Descriptions"))
        ' The header parameter must equal the text stored in the document under A2_HeaderText.
        Assert.Equal(doc("A2_HeaderText"), Param(shown, "A2_HeaderText"))
        Assert.Equal("16", Param(shown, "POND_Val_3"))
        doc.FinalizeDocument()
    End Sub

    <Fact>
    Public Sub MainReportJoinsEachTaskWithItsZonesAndPersons()
        ' A plain document without a hazard is enough here, since only tasks, zones and persons
        ' are read.
        Dim doc = TestSupport.NewDocument()
        Dim ds = doc.WorkingDataSet, task = ds.Task.NewTaskRow()
        task.TK_Description = "Cambio stampo"
        ds.Task.AddTaskRow(task)
        ' Two zones are linked so that the joined text can be checked: the first ends with "; "
        ' and a new line, the last with a full stop.
        For Each zone In ds.DangerousZones.Take(2)
            Link(ds.DZ_TK, "DZ_IdRef", zone.DZ_Id, "TK_IdRef", task.TK_Id)
        Next
        Link(ds.EP_TK, "EP_IdRef", ds.ExposedPersons.First().EP_Title, "TK_IdRef", task.TK_Id)
        Dim tasks As DataTable = Nothing
        Dim shown = Preview(Sub(host) Call New RelazioneAldeNor().ApriAnteprima(host, doc), Sub(f) tasks = Source(f, "DocumentOutput_MainDoc_TK"))
        Dim row = RowWith(tasks, "TK_Description", task.TK_Description)
        Assert.Equal(ds.DangerousZones(0).DZ_Description & "; " & vbNewLine & ds.DangerousZones(1).DZ_Description & ".", row("TK_DangerousZones"))
        Assert.Equal(ds.ExposedPersons.First().EP_Title & ".", row("TK_ExposedPersons"))
        ' The task has no phase link, so the phases column is empty, without the full stop.
        Assert.Equal("", row("TK_MLCiclePhases"))
        Assert.Equal(doc("RL_HeaderText"), Param(shown, "RL_HeaderText"))
        Assert.Equal(doc.TmpImgFolderName, Param(shown, "ImagesPath"))
        doc.FinalizeDocument()
    End Sub

    <Fact>
    Public Sub DeclarationListsCompliedRequirementsAndKeepsEditedTexts()
        Dim doc = DocWithHazard()
        Dim hs = doc.WorkingDataSet.HarmonizedStandards
        ' One custom standard is shown in the declaration and one is not; only hs(0) is expected
        ' among the report's standards.
        Link(doc.WorkingDataSet.HS_Custom, "HSId", hs(0).HSId, "HSTitle", hs(0).HSTitle, "HSShowInCE", True)
        Link(doc.WorkingDataSet.HS_Custom, "HSId", hs(1).HSId, "HSTitle", hs(1).HSTitle, "HSShowInCE", False)
        Dim esrs As DataTable = Nothing, standards As DataTable = Nothing
        Dim shown = Preview(Sub(host) Call New DichConformitaDialog().ApriAnteprima(host, doc),
                            Sub(f)
                                With CType(f, DichConformitaDialog)
                                    ' The location is typed and refreshed inside the preview; the
                                    ' asserts then find it both in the report parameter and
                                    ' written back into the document.
                                    .tbxLotationFTC.Text = "Ufficio tecnico, Milano"
                                    .btnRefresh.PerformClick()
                                End With
                                esrs = Source(f, "DocumentOutput_Annex1_Short") : standards = Source(f, "DocumentOutput_HS")
                            End Sub)
        Assert.Equal("ok_verde", RowWith(esrs, "A1_ResTitle", FirstEsr(doc).Title)("A1_ResImage"))
        Assert.Equal(hs(0).HSId, standards.Rows.Cast(Of DataRow).Single()("HS_Id"))
        Assert.Equal("Ufficio tecnico, Milano", Param(shown, "LocationFTC"))
        Assert.Equal("Ufficio tecnico, Milano", doc("LocationFTC"))
        ' With no date stored in the document, the parameter falls back to the localized
        ' DDC_LocationAndDate text, while the document value stays empty.
        Assert.Equal(MyDict.GetLocString("it", "DDC_LocationAndDate"), Param(shown, "LocationAndDate"))
        Assert.Equal("", doc("LocationAndDate"))
        Assert.Equal("Direttiva Macchine 2006/42/CE", Param(shown, "DirectiveTitle"))
        doc.FinalizeDocument()
    End Sub

    <Fact>
    Public Sub Annex1ListsMeasuresAndHazardsUnderTheirRequirement()
        Dim doc = DocWithHazard()
        ' This turns on the document's ShowHSDescription option before the Annex 1 preview is
        ' built.
        doc.ShowHSDescription = True
        Dim esrs As DataTable = Nothing, measures As DataTable = Nothing, hazards As DataTable = Nothing
        Dim shown = Preview(Sub(host) Call New RelazioneAldeNorAllegato1_RES().ApriAnteprima(host, doc),
                            Sub(f)
                                Dim out = CType(f, RelazioneAldeNorAllegato1_RES)._DocOut
                                esrs = out.Annex1.Copy() : measures = out.Annex1_RRS_Details.Copy() : hazards = out.Annex1_HZR_Details.Copy()
                            End Sub)
        Dim id = FirstEsr(doc).ID
        ' A1_Hide_RRS is false for a requirement that has a linked measure.
        Assert.False(CBool(RowWith(esrs, "A1_ResId", id)("A1_Hide_RRS")))
        ' The measure text is followed by a new line and a bracket holding the localized
        ' HZ_Connection word and "1".
        Assert.Equal(RrsText & Environment.NewLine & "[" & MyDict.GetLocString("it", "HZ_Connection") & " 1]", RowWith(measures, "A1_ResId", id)("A1_RRS_Description"))
        Dim hz = RowWith(hazards, "A1_ResId", id)
        Assert.EndsWith(HzText, CStr(hz("A1_HZR_Description")))
        Assert.Equal(RrText & ".", hz("A1_RR_Description"))
        ' Only the first line of the document's A1_Title is compared, with any CR trimmed.
        Assert.Equal(doc("A1_Title").Split(vbLf)(0).TrimEnd(vbCr), Param(shown, "A1_Title"))
        doc.FinalizeDocument()
    End Sub

    <Fact>
    Public Sub Annex1ShortFilterMatchesTheStatusOfTheRows()
        Dim doc = DocWithHazard()
        Dim rows As DataTable = Nothing
        Dim shown = Preview(Sub(host) Call New RelazioneAldeNorAllegato1_RES_breve().ApriAnteprima(host, doc),
                            Sub(f)
                                With CType(f, RelazioneAldeNorAllegato1_RES_breve)
                                    ' The complied filter is chosen and applied before the table
                                    ' is copied.
                                    .rbtOttemperati.Checked = True
                                    .btnUpdate.PerformClick()
                                    rows = .DocumentOutput.Annex1_Short.Copy()
                                End With
                            End Sub)
        ' The first row of the checklist holds the directive's name, ahead of the requirement
        ' rows.
        Assert.Equal(doc.CeDirController.DirettivaMacchine.Name, rows.Rows(0)("A1_ResTitle"))
        ' The comment of the forced-complied requirement must equal the filter label shown in the
        ' report.
        Assert.Equal(Param(shown, "FiltroRES"), RowWith(rows, "A1_ResTitle", FirstEsr(doc).Title)("A1_ResCommentShort"))
        Assert.Equal(MyDict.GetLocString("it", "RES_Status_Complied"), Param(shown, "FiltroRES"))
        doc.FinalizeDocument()
    End Sub

    <Fact>
    Public Sub Annex1bListsTheStandardsRequirementsWithTheirMeasures()
        Dim doc = DocWithHazard()
        ' The standard is added after DocWithHazard, because AddStandard links the measure that
        ' DocWithHazard created.
        Dim uid = AddStandard(doc)
        Dim measures As DataTable = Nothing
        Dim shown = Preview(Sub(host) Call New RelazioneAldeNorAllegato1_RS().ApriAnteprima(host, doc, uid),
                            Sub(f) measures = CType(f, RelazioneAldeNorAllegato1_RS)._DocOut.Annex1_RRS_Details.Copy())
        Assert.StartsWith(RrsText, CStr(RowWith(measures, "A1_ResId", "T11_1")("A1_RRS_Description")))
        Assert.Equal("EN 999", Param(shown, "A1b_Norm"))
        ' The footer parameter is the document's footer text with the norm name appended directly.
        Assert.Equal(doc("A1b_FooterText") & "EN 999", Param(shown, "A1b_FooterText"))
        Dim checklist As DataTable = Nothing
        shown = Preview(Sub(host) Call New RelazioneAldeNorAllegato1_RS_breve().ApriAnteprima(host, doc, uid),
                        Sub(f) checklist = CType(f, RelazioneAldeNorAllegato1_RS_breve).DocumentOutput.Annex1_Short.Copy())
        Assert.Equal(MyDict.GetLocString("it", "RES_Status_Complied"), RowWith(checklist, "A1_ResTitle", "Ripari")("A1_ResCommentShort"))
        Assert.Equal(doc("S1b_HeaderText"), Param(shown, "S1b_HeaderText"))
        doc.FinalizeDocument()
    End Sub

    <Fact>
    Public Sub Annex2DraftFiltersKeepOrDropDraftMeasures()
        Dim doc = DocWithHazard()
        ' A second measure, saved as a draft and linked to the same hazard and requirement.
        AddMeasure(doc, "Barriera fotoelettrica", True)
        Dim noDrafts As New List(Of String), onlyDrafts As New List(Of String)
        Preview(Sub(host) Call New RelazioneAldeNorAllegato2_Pericoli().ApriAnteprima(host, doc),
                Sub(f)
                    With CType(f, RelazioneAldeNorAllegato2_Pericoli)
                        ' Each filter is applied by refreshing, and the descriptions are read
                        ' right after that refresh.
                        .rbtNoDrafts.Checked = True : .btnRefresh.PerformClick()
                        noDrafts.AddRange(.DocumentOutput.Annex2_HZ_RRS.Select(Function(r) r.A2_RRS_Description))
                        .rbtOnlyDrafts.Checked = True : .btnRefresh.PerformClick()
                        onlyDrafts.AddRange(.DocumentOutput.Annex2_HZ_RRS.Select(Function(r) r.A2_RRS_Description))
                    End With
                End Sub)
        Assert.Equal({RrsText}, noDrafts)
        ' A draft's description is prefixed by the localized Draft string, with no separator
        ' added.
        Assert.Equal({MyDict.GetLocString("it", "Draft") & "Barriera fotoelettrica"}, onlyDrafts)
        doc.FinalizeDocument()
    End Sub

    <Fact>
    Public Sub Annex3ListsMeasuresWithAPicture()
        Dim doc = DocWithHazard()
        ' The file name is set on the row already in the table, so the measure gets a real picture
        ' while the DocWithHazard measure keeps "NO-IMAGE".
        AddMeasure(doc, "Riparo mobile interbloccato", False).RRS_ImageFileName = "riparo.png"
        Dim pictures As DataTable = Nothing
        Dim shown = Preview(Sub(host) Call New RelazioneAldeNorAllegato3_Figure().ApriAnteprima(host, doc),
                            Sub(f) pictures = CType(f, RelazioneAldeNorAllegato3_Figure).DocumentOutput.Annex3.Copy())
        ' Single proves that only the measure with a picture is listed.
        Dim row = pictures.Rows.Cast(Of DataRow).Single()
        Assert.Equal("riparo.png", row("A3_IMG_FileName"))
        Assert.Contains("Riparo mobile interbloccato", CStr(row("A3_IMG_Description")))
        Assert.EndsWith(HzText, CStr(row("A3_IMG_Description")))
        Assert.Equal(doc.TmpImgFolderName, Param(shown, "ImagesPath"))
        doc.FinalizeDocument()
    End Sub

    <Fact>
    Public Sub Annex4ListsResidualRisksOfEachHazard()
        Dim doc = DocWithHazard()
        ' This sets the document's PrintA4ShortMode flag before the Annex 4 preview is built.
        doc.PrintA4ShortMode = True
        Dim risks As DataTable = Nothing
        Dim shown = Preview(Sub(host) Call New RelazioneAldeNorAllegato4_RischiResidui().ApriAnteprima(host, doc), Sub(f) risks = Source(f, "DocumentOutput_Annex4_HZ"))
        Dim row = risks.Rows.Cast(Of DataRow).Single()
        Assert.Equal(HzText, row("A4_HZ_Description"))
        Assert.Equal(RrText, row("A4_RR_Description"))
        ' The report adds a full stop after the consequence "Contusioni".
        Assert.Equal("Contusioni.", row("A4_HPC_Description"))
        Assert.Equal("Usare i guanti", row("A4_RR_Warnings"))
        Assert.Equal(doc("A4_FooterText"), Param(shown, "A4_FooterText"))
        doc.FinalizeDocument()
    End Sub

    <Fact>
    Public Sub Annex5ListsSafetyProceduresOfEachHazard()
        Dim doc = DocWithHazard()
        ' The same short mode is set before the Annex 5 preview is built.
        doc.PrintA4ShortMode = True
        Dim procedures As DataTable = Nothing
        Dim shown = Preview(Sub(host) Call New RelazioneAldeNorAllegato5_SafetyProcedures_new().ApriAnteprima(host, doc), Sub(f) procedures = Source(f, "DocumentOutput_Annex5_HZ"))
        Dim row = procedures.Rows.Cast(Of DataRow).Single()
        Assert.Equal(HzText, row("A5_HZ_Description"))
        Assert.Equal("Fermo macchina", row("A5_SP_Title"))
        Assert.Equal(doc("A5_Title").Split(vbLf)(0).TrimEnd(vbCr), Param(shown, "A5_Title"))
        doc.FinalizeDocument()
    End Sub

    <Fact>
    Public Sub Annex6ListsProtectiveEquipmentByPhaseAndByTask()
        Dim doc = DocWithHazard()
        ' DocWithHazard linked the first protective equipment to the hazard, whose phase and task
        ' links give the two Annex 6 rows.
        Dim ds = doc.WorkingDataSet, ppe = ds.PersonalProtectiveEquipement.First().PPE_Title
        Dim byPhase As DataTable = Nothing, byTask As DataTable = Nothing
        Preview(Sub(host) Call New RelazioneAldeNorAllegato6_PPE_x_mlcf().ApriAnteprima(host, doc),
                Sub(f) byPhase = CType(f, RelazioneAldeNorAllegato6_PPE_x_mlcf).DocumentOutput.Annex61.Copy())
        Dim shown = Preview(Sub(host) Call New RelazioneAldeNorAllegato6_PPE_x_Task().ApriAnteprima(host, doc),
                            Sub(f) byTask = CType(f, RelazioneAldeNorAllegato6_PPE_x_Task).DocumentOutput.Annex62.Copy())
        Assert.StartsWith(ppe, CStr(byPhase.Rows.Cast(Of DataRow).Single()("A61_PPE_Identification")))
        Assert.Equal(ds.MachineLifeCiclePhases.First().MLCP_Title, byPhase.Rows(0)("A61_MLCP_Identification"))
        Assert.Equal(ds.Task.First().TK_Description, byTask.Rows.Cast(Of DataRow).Single()("A62_TK_Identification"))
        Assert.Equal(ppe, byTask.Rows(0)("A62_PPE_Identification"))
        Assert.Equal("False", Param(shown, "HIDE_Colors"))
        doc.FinalizeDocument()
    End Sub

    <Fact>
    Public Sub ReportFormattingChangesTheReportHeader()
        Dim doc = DocWithHazard()
        ' The alignments are set beforehand to check that confirming the dialog leaves fields it
        ' did not edit unchanged.
        doc("RL_HeaderAlign") = "Center"
        doc("A2_HeaderAlign") = "Right"
        TestSupport.Answering(Sub() Dll_DocumentVm3.FormFormattazioneReport().OpenDialog(doc),
                              Sub(f)
                                  With CType(f, FormattazioneReport)
                                      ' Only the header text is edited, then the dialog is
                                      ' confirmed with OK.
                                      .tbxA2_HeaderText.Text = "Pressa P-200"
                                      .OK_Button.PerformClick()
                                  End With
                              End Sub)
        Assert.Equal("Pressa P-200", doc("A2_HeaderText"))
        Assert.Equal("Center", doc("RL_HeaderAlign"))
        Assert.Equal("Right", doc("A2_HeaderAlign"))
        ' The new header must reach the report, so the preview reads the value back from the
        ' document.
        Dim shown = Preview(Sub(host) Call New RelazioneAldeNorAllegato2_Pericoli().ApriAnteprima(host, doc))
        Assert.Equal("Pressa P-200", Param(shown, "A2_HeaderText"))
        doc.FinalizeDocument()
    End Sub

    <Fact>
    Public Sub ItalianDefinitionServesEnglishDocuments()
        ' An English document goes through the same report forms as the Italian ones.
        Dim doc = DocWithHazard("en")
        Dim hazards As DataTable = Nothing, checklist As DataTable = Nothing
        Preview(Sub(host) Call New RelazioneAldeNorAllegato2_Pericoli().ApriAnteprima(host, doc),
                Sub(f) hazards = CType(f, RelazioneAldeNorAllegato2_Pericoli).DocumentOutput.Annex2_HZ.Copy())
        ' The hazard has no consequence text, so the description ends with the English
        ' ConsequencesNone string.
        Assert.EndsWith(MyDict.GetLocString("en", "ConsequencesNone"), CStr(hazards.Rows.Cast(Of DataRow).Single()("A2_HazardDescription")))
        Dim shown = Preview(Sub(host) Call New RelazioneAldeNorAllegato1_RES_breve().ApriAnteprima(host, doc),
                            Sub(f)
                                With CType(f, RelazioneAldeNorAllegato1_RES_breve)
                                    .rbtOttemperati.Checked = True
                                    .btnUpdate.PerformClick()
                                    checklist = .DocumentOutput.Annex1_Short.Copy()
                                End With
                            End Sub)
        Assert.Equal(Param(shown, "FiltroRES"), RowWith(checklist, "A1_ResTitle", FirstEsr(doc).Title)("A1_ResCommentShort"))
        ' The standard is added only now, so the two previews above run without it.
        Dim uid = AddStandard(doc)
        shown = Preview(Sub(host) Call New RelazioneAldeNorAllegato1_RS_breve().ApriAnteprima(host, doc, uid),
                        Sub(f)
                            With CType(f, RelazioneAldeNorAllegato1_RS_breve)
                                .rbtOttemperati.Checked = True
                                .btnUpdate.PerformClick()
                                checklist = .DocumentOutput.Annex1_Short.Copy()
                            End With
                        End Sub)
        Assert.Equal(Param(shown, "FiltroRES"), RowWith(checklist, "A1_ResTitle", "Ripari")("A1_ResCommentShort"))
        doc.FinalizeDocument()
    End Sub

    <Fact>
    Public Sub IncorporationDeclarationOpensForAPartlyCompletedMachine()
        Dim doc = DocWithHazard()
        ' Setting QuasiMacchina to "true" makes the declaration take the form that the
        ' SignatureDetails text belongs to.
        doc("QuasiMacchina") = "true"
        Dim shown = Preview(Sub(host) Call New DichConformitaDialog().ApriAnteprima(host, doc))
        Assert.Equal(MyDict.GetLocString("it", "DDC_SignatureDetails"), Param(shown, "SignatureDetails"))
        doc.FinalizeDocument()
    End Sub

    <Fact>
    Public Sub MergeAddsTheOtherDocumentsHazardAndMeasure()
        ' The file holds one hazard with its measure, residual risk and safety procedure; the
        ' receiving document starts empty.
        Dim file = SavedDoc()
        Dim doc = TestSupport.NewDocument()
        ' One hazard and one measure are expected in the counts, and one INFO message.
        Assert.Equal("1 (1) 1 (1) 0 (0)|" & MyDict.INFO, Merge(doc, file))
        Dim ds = doc.WorkingDataSet
        Dim hz = ds.Hazards.Single()
        Assert.Equal(HzText, hz.HZ_HazardDescription)
        Assert.Equal(64, hz.HZ_RemBeforeValue)
        Assert.Equal(RrsText, ds.ReductionRiskSolutions.Single().RRS_Description)
        Assert.Equal(hz.HZ_Id, ds.HZ_RRS.Single().HZ_IdRef)
        Assert.Equal(RrText, ds.ResidualRisks.Single(Function(r) r.RR_HZ_IdRef = hz.HZ_Id).RR_Description)
        Assert.Single(ds.SafetyProcedures.Where(Function(p) p.SP_HZ_IdRef = hz.HZ_Id))
        ' The merge must leave no other file beside the source in its folder.
        Assert.Equal({file}, Directory.GetFiles(Path.GetDirectoryName(file)))
        doc.FinalizeDocument()
        Directory.Delete(Path.GetDirectoryName(file), True)
    End Sub

    <Fact>
    Public Sub MergeWithoutHazardsAddsNoHazardNorAnExistingMeasure()
        Dim file = SavedDoc()
        Dim doc = TestSupport.NewDocument()
        ' The first merge brings in the hazard and the measure, so the second merge meets equal
        ' ones.
        Merge(doc, file)
        Dim dependents As New List(Of Boolean)
        Dim merged = Merge(doc, file, Sub(dlg)
                                           dlg.ckbHazards.Checked = False
                                           dlg.ckbAllRrmAsNew.Checked = False
                                           ' These states are read right after the options change:
                                           ' unchecking hazards turns off and disables the options
                                           ' that depend on them, while design measures stays
                                           ' checked.
                                           dependents.AddRange({dlg.ckbSP.Enabled, dlg.ckbSP.Checked, dlg.ckbRR.Checked, dlg.ckbRRS_HZ_link.Enabled, dlg.ckbDesignMeasures.Checked})
                                       End Sub)
        Assert.Equal({False, False, False, False, True}, dependents)
        Assert.Single(doc.WorkingDataSet.Hazards)
        Assert.Single(doc.WorkingDataSet.ReductionRiskSolutions)
        ' The counts differ from the first merge only inside the brackets: "1 (0)" rather than "1
        ' (1)".
        Assert.Equal("1 (0) 1 (0) 0 (0)|" & MyDict.INFO, merged)
        doc.FinalizeDocument()
        Directory.Delete(Path.GetDirectoryName(file), True)
    End Sub

    <Fact>
    Public Sub MergeOfAnEqualHazardAndMeasureKeepsTheirLink()
        ' An equal complementary measure keeps its requirement link too, beside a new one.
        Dim addCpm = Sub(d As Vm3_Document, text As String)
                         Dim cpm = d.WorkingDataSet.ComplementaryProtectiveMeasures.NewComplementaryProtectiveMeasuresRow()
                         cpm.CPM_Description = text
                         cpm.CPM_ImageFileName = "NO-IMAGE"
                         cpm.CPM_CheckMethod_Ref = d.WorkingDataSet.CPM_CheckMethod(0).CPM_CK_Description
                         cpm.CPM_CircuitalSolutionTypeFullDescription = "-"
                         cpm.CPM_Norms = ""
                         cpm.CPM_NotCompleted = False
                         cpm.CPM_CircuitalSolution = False
                         d.WorkingDataSet.ComplementaryProtectiveMeasures.AddComplementaryProtectiveMeasuresRow(cpm)
                         Link(d.WorkingDataSet.CPM_ESR, "CPM_IdRef", cpm.CPM_Id, "ESR_IdRef", FirstEsr(d).ID)
                     End Sub
        ' The other document holds two measures on its hazard and two complementary measures; this
        ' document holds the equal hazard, the RrsText measure and one equal complementary
        ' measure.
        Dim other = DocWithHazard()
        AddMeasure(other, "Cartello di pericolo", False)
        addCpm(other, "Barriera")
        addCpm(other, "Pulsante di arresto")
        Dim file = SavedDoc(other)
        Dim doc = DocWithHazard()
        addCpm(doc, "Pulsante di arresto")
        Dim merged = Merge(doc, file, Sub(dlg) dlg.ckbAllRrmAsNew.Checked = False)
        ' Two hazard-measure links are expected: the existing one and one for the new "Cartello di
        ' pericolo"; the equal measure adds no second link.
        Assert.Equal(2, doc.WorkingDataSet.HZ_RRS.Count)
        ' Two requirement links for complementary measures: the existing "Pulsante di arresto"
        ' link and the new "Barriera" link.
        Assert.Equal(2, doc.WorkingDataSet.CPM_ESR.Count)
        Assert.Equal("1 (0) 2 (1) 2 (1)|" & MyDict.INFO, merged)
        doc.FinalizeDocument()
        Directory.Delete(Path.GetDirectoryName(file), True)
    End Sub

    <Fact>
    Public Sub MergeCopiesProceduresAndResidualRisksOnlyOfTheHazardsItAdds()
        Dim other = DocWithHazard()
        Dim hzs = other.WorkingDataSet.Hazards, added = hzs.NewHazardsRow()
        ' Every column except the auto-increment ID is copied, so the second hazard differs only
        ' in its ID and description and has no procedure or residual risk of its own.
        For Each c As DataColumn In hzs.Columns.Cast(Of DataColumn).Where(Function(col) Not col.AutoIncrement)
            added(c) = hzs(0)(c)
        Next
        added.HZ_HazardDescription = "Cesoiamento"
        hzs.AddHazardsRow(added)
        Dim file = SavedDoc(other)
        Dim doc = DocWithHazard()
        ' Two hazards are merged and one of them is new; the equal one brings nothing more.
        Assert.Equal("2 (1) 1 (0) 0 (0)|" & MyDict.INFO, Merge(doc, file, Sub(dlg) dlg.ckbAllRrmAsNew.Checked = False))
        ' Only this document's own procedure and residual risk remain, because the added hazard
        ' had none.
        Assert.Single(doc.WorkingDataSet.SafetyProcedures)
        Assert.Single(doc.WorkingDataSet.ResidualRisks)
        doc.FinalizeDocument()
        Directory.Delete(Path.GetDirectoryName(file), True)
    End Sub

    <Fact>
    Public Sub MergeIsRefusedWhenTheEstimationMethodsDiffer()
        Dim other As New Vm3_Document()
        ' The other document is composed with the em_matrix estimation method; ComposeNewDocument
        ' must report success.
        Assert.True(other.ComposeNewDocument(New Vm3_DocOptions With {.MatriceDiStima = Vm3_DocOptions.TipoMatriceStima.em_matrix}))
        Dim file = SavedDoc(other)
        Dim doc = DocWithHazard()
        Dim state = ""
        ' setup records whether the merge button is enabled and the warning text; with no merge
        ' there are zero counts and no message titles.
        Assert.Equal("0 (0) 0 (0) 0 (0)|", Merge(doc, file, Sub(dlg) state = dlg.btnMerge.Enabled & " " & dlg.txtWarningMessage.Text))
        Assert.Equal("False " & MyDict.GetString("MergeReqNO2"), state)
        Assert.Single(doc.WorkingDataSet.Hazards)
        Assert.Equal({file}, Directory.GetFiles(Path.GetDirectoryName(file)))
        doc.FinalizeDocument()
        Directory.Delete(Path.GetDirectoryName(file), True)
    End Sub

    ' The main window's Reports menu runs these same buttons of the active document window (MDI_DocumentsManager
    ' itself is not built in tests).
    <Fact>
    Public Sub EditorReportButtonsOpenTheirReportsOnTheEditorsDocument()
        Dim file = SavedDoc()
        ' The editor opens the saved file, whose name gives the window titles their " Pressa"
        ' ending.
        Dim editor = DocumentEditor.GetNew(file)
        Dim opened As New List(Of String), annex2 = ""
        ' The host is an MDI container because the editor becomes one of its MDI children.
        Using host As New Form With {.IsMdiContainer = True}
            editor.MdiParent = host
            ' The buttons are listed in the same order as the form names in the assert below.
            For Each button As ToolStripItem In {editor.ReportAldenor_ToolStripButton, editor.ReportDkConf_ToolStripButton, editor.ReportA1_CompleteToolStripMenuItem,
                    editor.ReportA1_ShortVersionToolStripMenuItem, editor.ReportA2_ToolStripButton, editor.ReportA3_ToolStripButton, editor.ReportA4_ToolStripButton,
                    editor.ReportA5_ToolStripButton, editor.ReportA6_PPEForEachPhaseOfLifeCycleToolStripMenuItem, editor.ReportA6_PPEForEachTaskToolStripMenuItem}
                TestSupport.Answering(Sub() button.PerformClick(),
                                      Sub(f)
                                          ' " ?" is appended when a window title does not end with
                                          ' the document name, so a wrong title shows in the
                                          ' failing list.
                                          opened.Add(f.GetType().Name & If(f.Text.EndsWith(" Pressa"), "", " ?"))
                                          ' The Annex 2 viewer text is kept to check that it shows
                                          ' this editor's hazard.
                                          If TypeOf f Is RelazioneAldeNorAllegato2_Pericoli Then annex2 = f.Controls.Find("ReportViewer1", True)(0).Controls(0).Text
                                          f.Close()
                                      End Sub)
            Next
            ' The editor is disposed inside the Using block, before its MDI host.
            editor.Dispose()
        End Using
        Assert.Equal({"RelazioneAldeNor", "DichConformitaDialog", "RelazioneAldeNorAllegato1_RES", "RelazioneAldeNorAllegato1_RES_breve", "RelazioneAldeNorAllegato2_Pericoli",
                     "RelazioneAldeNorAllegato3_Figure", "RelazioneAldeNorAllegato4_RischiResidui", "RelazioneAldeNorAllegato5_SafetyProcedures_new",
                     "RelazioneAldeNorAllegato6_PPE_x_mlcf", "RelazioneAldeNorAllegato6_PPE_x_Task"}, opened)
        Assert.Contains(HzText, annex2)
        Directory.Delete(Path.GetDirectoryName(file), True)
    End Sub
End Class
