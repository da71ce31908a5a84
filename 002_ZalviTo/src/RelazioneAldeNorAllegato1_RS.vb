' Builds and shows a modal print preview of a local report from one document and one norm selected
' by UID. ApriAnteprima drives the fixed sequence: choose the language, load the main and
' sub-report definitions, fill the _DocOut tables, set the parameters, then show the form.
' PreparaTabellaDati walks each visible part's requirement tree and writes one Annex1 row per
' requirement plus its detail rows. Those detail rows come from the RRS, CPM and hazard tables.
' The SubreportProcessing handler later hands those detail tables to the sub-reports. Option
' Compare Text makes the string Select Case on sub-report names case-insensitive.
Option Compare Text
Imports Microsoft.Reporting.WinForms
Imports System.IO
Imports ZalviTo.Lib.DocumentModel
Imports ZalviTo.Lib
Imports System.Text
Public Class RelazioneAldeNorAllegato1_RS
    ''' <summary>
    ''' Source document for the current preview, set in ApriAnteprima; every data and parameter
    ''' method reads from it.
    ''' </summary>
    Dim _Doc As Vm3_Document
    ''' <summary>
    ''' Language code used to pick the .rdlc files and the localized labels; "it" when the document
    ''' has no report options.
    ''' </summary>
    Dim _DocLang As String
    ''' <summary>
    ''' Norm whose parts and requirement tree are rendered, looked up by the UID given to
    ''' ApriAnteprima.
    ''' </summary>
    Dim _hsn As HsNorm
    ''' <summary>
    ''' Maps each HZ_Id to its 1-based position in the document's Hazards table, so hazards are
    ''' cited by a short sequential number instead of their key.
    ''' </summary>
    Dim HzReference As Generic.Dictionary(Of Integer, Integer)
    Public Sub New()
        Try
            InitializeComponent()
            ' Subscribed once per form instance, so each sub-report is fed its data every time the
            ' report renders.
            AddHandler ReportViewer1.LocalReport.SubreportProcessing, AddressOf LocalReport_SubreportProcessing
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Hands each sub-report the whole matching detail table; the data source names must equal the
    ''' dataset names inside the sub-report definitions, and an unrecognised path gets no data
    ''' source.
    ''' </summary>
    Private Sub LocalReport_SubreportProcessing(ByVal sender As Object, ByVal e As SubreportProcessingEventArgs)
        Dim subreportName As String = e.ReportPath
        Select Case subreportName
            Case "RelazioneAldeNorAllegato1_RS_HZR"
                Dim reportDataSource__1 = New ReportDataSource("DocumentOutput_Annex1_HZR_Details", _DocOut.Annex1_HZR_Details)
                e.DataSources.Add(reportDataSource__1)
            Case "RelazioneAldeNorAllegato1_RS_RRS"
                Dim reportDataSource_ = New ReportDataSource("DocumentOutput_Annex1_RRS_Details", _DocOut.Annex1_RRS_Details)
                e.DataSources.Add(reportDataSource_)
            Case "RelazioneAldeNorAllegato1_RS_CPM"
                Dim reportDataSource = New ReportDataSource("DocumentOutput_Annex1_CPM_Details", _DocOut.Annex1_CPM_Details)
                e.DataSources.Add(reportDataSource)
        End Select
    End Sub

    Private Sub SetLocalReportLanguage()
        Const assemblyName = "ZalviTo"
        Dim reportDefName As String
        Dim str As Stream
        Try
            ' The file name carries the language suffix, e.g. language "en" gives
            ' "RelazioneAldeNorAllegato1_RS-en.rdlc".
            reportDefName = String.Format("RelazioneAldeNorAllegato1_RS-{0}.rdlc", _DocLang)
            str = ResxUtility.GetEmbeddedFileStream(assemblyName, reportDefName)
            ReportViewer1.LocalReport.LoadReportDefinition(str)

            reportDefName = String.Format("RelazioneAldeNorAllegato1_RS_HZR-{0}.rdlc", _DocLang)
            str = ResxUtility.GetEmbeddedFileStream(assemblyName, reportDefName)
            Me.ReportViewer1.LocalReport.LoadSubreportDefinition("RelazioneAldeNorAllegato1_RS_HZR", str)

            reportDefName = String.Format("RelazioneAldeNorAllegato1_RS_RRS-{0}.rdlc", _DocLang)
            str = ResxUtility.GetEmbeddedFileStream(assemblyName, reportDefName)
            Me.ReportViewer1.LocalReport.LoadSubreportDefinition("RelazioneAldeNorAllegato1_RS_RRS", str)

            reportDefName = String.Format("RelazioneAldeNorAllegato1_RS_CPM-{0}.rdlc", _DocLang)
            str = ResxUtility.GetEmbeddedFileStream(assemblyName, reportDefName)
            Me.ReportViewer1.LocalReport.LoadSubreportDefinition("RelazioneAldeNorAllegato1_RS_CPM", str)


        Catch ex As Exception
            ' If any of the four localized loads throws, all four definitions are reloaded in
            ' Italian so the main report and its sub-reports stay in the same language; an
            ' exception here propagates to ApriAnteprima's handler.
            str = ResxUtility.GetEmbeddedFileStream(assemblyName, "RelazioneAldeNorAllegato1_RS-it.rdlc")
            ReportViewer1.LocalReport.LoadReportDefinition(str)

            str = ResxUtility.GetEmbeddedFileStream(assemblyName, "RelazioneAldeNorAllegato1_RS_HZR-it.rdlc")
            ReportViewer1.LocalReport.LoadSubreportDefinition("RelazioneAldeNorAllegato1_RS_HZR", str)

            str = ResxUtility.GetEmbeddedFileStream(assemblyName, "RelazioneAldeNorAllegato1_RS_RRS-it.rdlc")
            ReportViewer1.LocalReport.LoadSubreportDefinition("RelazioneAldeNorAllegato1_RS_RRS", str)

            str = ResxUtility.GetEmbeddedFileStream(assemblyName, "RelazioneAldeNorAllegato1_RS_CPM-it.rdlc")
            ReportViewer1.LocalReport.LoadSubreportDefinition("RelazioneAldeNorAllegato1_RS_CPM", str)

        End Try

        ' Runs after either branch, so the viewer opens in page layout fitted to width whichever
        ' language was loaded.
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = ZoomMode.PageWidth
    End Sub
    ''' <summary>
    ''' Order matters: definitions must be loaded before parameters are set, and the data tables
    ''' must be filled before RefreshReport. The form copies the parent's state, position and size
    ''' and then blocks in ShowDialog until closed.
    ''' </summary>
    Public Sub ApriAnteprima(ByRef mdiParent As Form, ByRef doc As Vm3_Document, ByVal uid As String)
        _Doc = doc
        _hsn = _Doc.HsNormsController.GetHsNorm(uid)
        Try
            ' Documents without report options have no language, so they fall back to Italian.
            If IsNothing(doc.Vm3DocOptions) Then
                ' Documento vecchio, non aggiornato alle proprietà di report
                _DocLang = "it"
            Else
                _DocLang = _Doc.Vm3DocOptions.Language
            End If
            SetLocalReportLanguage()

            PreparaTabellaDati()
            AddReportParameters()

            Me.StartPosition = FormStartPosition.Manual
            Me.WindowState = mdiParent.WindowState
            Me.Location = mdiParent.Location
            Me.Size = mdiParent.Size
            Me.ReportViewer1.RefreshReport()

            Me.ShowDialog()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds all output tables from scratch on each call. Numbering follows the Hazards table
    ''' order: rows with HZ_Id 10, 4, 7 map to 10→1, 4→2, 7→3.
    ''' </summary>
    Private Sub PreparaTabellaDati()
        HzReference = New Generic.Dictionary(Of Integer, Integer)
        Dim HzCounter As Integer = 0

        ' Tabella dei pericoli
        _DocOut.Clear()

        For Each hzRow As HazardsRow In _Doc.WorkingDataSet.Hazards
            HzCounter = HzCounter + 1
            HzReference.Add(hzRow.HZ_Id, HzCounter)
        Next

        Try
            _DocOut.Annex1.Clear()
            ' Detail tables are cleared and seeded with their placeholder rows before any real
            ' rows are appended.
            CreateEmptyRows()

            For Each prt As HsNormPart In _hsn.Status.Parts
                ' Hidden parts contribute no rows at all, including their whole sub-tree.
                If prt.Visible = False Then Continue For

                ' An exception anywhere in the walk is reported, and the preview still opens with
                ' the rows added up to that point.
                AddErsRowRecursively(prt.RootSr)
            Next
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Depth-first, pre-order: a requirement's Annex1 row is added before the rows of its child
    ''' nodes.
    ''' </summary>
    Private Sub AddErsRowRecursively(sr As HsNormSr)

        ' Collects the distinct hazard ids linked to this requirement's measures. It must be
        ' filled by the RRS and CPM steps before the hazard step reads it, so the three calls must
        ' keep this order.
        Dim hzIDs As New List(Of Integer)
        Dim rrscount As Integer = PreparaTabellaDatiAnnex1_RRS(sr, hzIDs)
        Dim cpmcount As Integer = PreparaTabellaDatiAnnex1_CPM(sr, hzIDs)
        Dim hzrcount As Integer = PreparaTabellaDatiAnnex1_HZ(sr, hzIDs)

        Dim a1_row = _DocOut.Annex1.NewAnnex1Row
        With a1_row
            .A1_ResId = sr.UID
            .A1_ResTitle = sr.Title
            .A1_ResDescription = sr.Content
            .A1_ResComment = sr.Status.Comment
            .A1_ResNonPertinente = (sr.Status.ID = HsNormSrStatus.SrStatusValue.IRRELEVANT)
            .A1_ResType = sr.Type
            ' A section is hidden when a typed requirement has no rows for it, when the
            ' requirement is irrelevant, or when the document option is off. Example: type "X"
            ' with hzrcount 0 hides the hazard section, while an empty type keeps it unless one of
            ' the other two conditions holds.
            .A1_Hide_HZR = (Not String.IsNullOrEmpty(.A1_ResType) AndAlso hzrcount = 0) OrElse .A1_ResNonPertinente OrElse Not _Doc.ShowHSDescription
            ' Both the RRS and CPM sections follow the same ShowRrmInAnnex1 option.
            .A1_Hide_RRS = (Not String.IsNullOrEmpty(.A1_ResType) AndAlso rrscount = 0) OrElse .A1_ResNonPertinente OrElse Not _Doc.ShowRrmInAnnex1
            .A1_Hide_CPM = (Not String.IsNullOrEmpty(.A1_ResType) AndAlso cpmcount = 0) OrElse .A1_ResNonPertinente OrElse Not _Doc.ShowRrmInAnnex1
        End With
        _DocOut.Annex1.AddAnnex1Row(a1_row)

        For Each rsr As HsNormSr In sr.Nodes
            AddErsRowRecursively(rsr)
        Next
    End Sub

  
    ''' <summary>
    ''' Appends one RRS detail row per measure linked to the requirement and returns how many were
    ''' added. It also adds each linked hazard id to hzIDs.
    ''' </summary>
    Private Function PreparaTabellaDatiAnnex1_RRS(sr As HsNormSr, hzIDs As List(Of Integer)) As Integer
        Dim rrs_count As Integer = 0
        ' Tabella delle misure di riduzione del rischio
        Dim sr_row As SR_ListRow = _Doc.WorkingDataSet.SR_List.FindBySR_UID(sr.UID)

        For Each rrs_sr As RRS_SRRow In sr_row.GetRRS_SRRows
            rrs_count = rrs_count + 1
            Dim rrs_row As ReductionRiskSolutionsRow = _Doc.WorkingDataSet.ReductionRiskSolutions.FindByRRS_Id(rrs_sr.RRS_IdRef)
            Dim out_row = _DocOut.Annex1_RRS_Details.NewAnnex1_RRS_DetailsRow
            With out_row
                .A1_ResId = sr_row.SR_UID
                .A1_RRS_ID = rrs_row.RRS_Id
                .A1_RRS_Description = rrs_row.RRS_Description
                .A1_RRS_SecCat = ""
                .A1_Check_Description = rrs_row.RRS_CheckMethod_Ref

                .A1_Norms = ""
                ' Norms text example: the label, then "A (5.1); B; " for one standard with a
                ' paragraph and one without, then a line break. Free-text norms follow under a
                ' second label with their own line break.
                If rrs_row.GetRRS_HSRows.Length > 0 Then .A1_Norms = MyDict.GetLocString(_DocLang, "HarmonizedStandards")
                For Each n As RRS_HSRow In rrs_row.GetRRS_HSRows()
                    .A1_Norms &= n.HS_IdRef
                    If Not n.IsHS_ParagraphNull Then
                        .A1_Norms &= " (" & n.HS_Paragraph & ")"
                    End If
                    .A1_Norms &= "; "
                Next
                If Not String.IsNullOrEmpty(.A1_Norms) Then .A1_Norms &= vbCrLf
                If Not rrs_row.IsRRS_NormsNull AndAlso Not String.IsNullOrEmpty(rrs_row.RRS_Norms) Then
                    .A1_Norms &= MyDict.GetLocString(_DocLang, "OthernNormsAndComments")
                    .A1_Norms &= vbCrLf & rrs_row.RRS_Norms
                End If
            End With

            ' When hazard descriptions are shown, the measure description gains a line such as
            ' "[<HZ_Connections> 2; 3]", using the singular label for exactly one link. Every
            ' HZ_IdRef must exist in HzReference or the indexer throws.
            If rrs_row.GetHZ_RRSRows().Length > 0 AndAlso _Doc.ShowHSDescription Then
                Dim first As Boolean = True
                Dim sb As New StringBuilder
                sb.AppendLine(out_row.A1_RRS_Description)
                sb.Append("[")
                If rrs_row.GetHZ_RRSRows().Length = 1 Then sb.Append(MyDict.GetLocString(_DocLang, "HZ_Connection")) Else sb.Append(MyDict.GetLocString(_DocLang, "HZ_Connections"))
                For Each hz_rrs As HZ_RRSRow In rrs_row.GetHZ_RRSRows
                    ' Deduplicates, so a hazard shared by several measures yields only one hazard
                    ' row for the requirement.
                    If Not hzIDs.Contains(hz_rrs.HZ_IdRef) Then hzIDs.Add(hz_rrs.HZ_IdRef)
                    If first Then
                        first = False
                        sb.Append(" ")
                    Else
                        sb.Append("; ")
                    End If
                    sb.Append(HzReference(hz_rrs.HZ_IdRef))
                Next
                sb.Append("]")
                out_row.A1_RRS_Description = sb.ToString
            End If
            _DocOut.Annex1_RRS_Details.AddAnnex1_RRS_DetailsRow(out_row)
        Next
        Return rrs_count
    End Function

    ''' <summary>
    ''' Mirrors the RRS method for complementary protective measures: one CPM detail row per linked
    ''' measure, the same norms and hazard-reference formatting, and returns the count.
    ''' </summary>
    Private Function PreparaTabellaDatiAnnex1_CPM(sr As HsNormSr, hzIDs As List(Of Integer)) As Integer
        Dim rrs_count As Integer = 0
        ' Tabella delle misure CPM
        Dim sr_row As SR_ListRow = _Doc.WorkingDataSet.SR_List.FindBySR_UID(sr.UID)

        For Each cpm_sr As CPM_SRRow In sr_row.GetCPM_SRRows
            rrs_count = rrs_count + 1
            Dim cpm_row As ComplementaryProtectiveMeasuresRow = _Doc.WorkingDataSet.ComplementaryProtectiveMeasures.FindByCPM_Id(cpm_sr.CPM_IdRef)
            Dim out_row = _DocOut.Annex1_CPM_Details.NewAnnex1_CPM_DetailsRow
            With out_row
                .A1_ResId = sr_row.SR_UID
                .A1_CPM_ID = cpm_row.CPM_Id
                .A1_CPM_Description = cpm_row.CPM_Description
                .A1_CPM_SecCat = ""
                .A1_Check_Description = cpm_row.CPM_CheckMethod_Ref

                .A1_Norms = ""
                If cpm_row.GetCPM_HSRows.Length > 0 Then .A1_Norms = MyDict.GetLocString(_DocLang, "HarmonizedStandards")
                For Each n As CPM_HSRow In cpm_row.GetCPM_HSRows()
                    .A1_Norms &= n.HS_IdRef
                    If Not n.IsHS_ParagraphNull Then
                        .A1_Norms &= " (" & n.HS_Paragraph & ")"
                    End If
                    .A1_Norms &= "; "
                Next
                If Not String.IsNullOrEmpty(.A1_Norms) Then .A1_Norms &= vbCrLf
                If Not cpm_row.IsCPM_NormsNull AndAlso Not String.IsNullOrEmpty(cpm_row.CPM_Norms) Then
                    .A1_Norms &= MyDict.GetLocString(_DocLang, "OthernNormsAndComments")
                    .A1_Norms &= vbCrLf & cpm_row.CPM_Norms
                End If
            End With

            If cpm_row.GetHZ_CPMRows().Length > 0 AndAlso _Doc.ShowHSDescription Then
                Dim first As Boolean = True
                Dim sb As New StringBuilder
                sb.AppendLine(out_row.A1_CPM_Description)
                sb.Append("[")
                If cpm_row.GetHZ_CPMRows().Length = 1 Then sb.Append(MyDict.GetLocString(_DocLang, "HZ_Connection")) Else sb.Append(MyDict.GetLocString(_DocLang, "HZ_Connections"))
                For Each hz_cpm As HZ_CPMRow In cpm_row.GetHZ_CPMRows
                    If Not hzIDs.Contains(hz_cpm.HZ_IdRef) Then hzIDs.Add(hz_cpm.HZ_IdRef)
                    If first Then
                        first = False
                        sb.Append(" ")
                    Else
                        sb.Append("; ")
                    End If
                    sb.Append(HzReference(hz_cpm.HZ_IdRef))
                Next
                sb.Append("]")
                out_row.A1_CPM_Description = sb.ToString
            End If
            _DocOut.Annex1_CPM_Details.AddAnnex1_CPM_DetailsRow(out_row)
        Next
        Return rrs_count
    End Function

    ''' <summary>
    ''' Runs last and produces one hazard detail row per id gathered in hzIDs, so the returned count
    ''' equals hzIDs.Count. When hazard descriptions are off, hzIDs stays empty and no rows are
    ''' added.
    ''' </summary>
    Private Function PreparaTabellaDatiAnnex1_HZ(sr As HsNormSr, hzIDs As List(Of Integer)) As Integer
        Dim hzr_count As Integer = 0
        ' Tabella dei pericoli collegati
        Dim sr_row As SR_ListRow = _Doc.WorkingDataSet.SR_List.FindBySR_UID(sr.UID)

        For Each hzid As Integer In hzIDs
            hzr_count = hzr_count + 1

            ' Resolves the chain hazard → origin → type to build the header lines of the
            ' description.
            Dim hz_row As HazardsRow = _Doc.WorkingDataSet.Hazards.FindByHZ_Id(hzid)
            Dim ho_row As HazardsOriginsRow = _Doc.WorkingDataSet.HazardsOrigins.FindByHO_Id(hz_row.HZ_HO_IdRef)
            Dim ht_row As HazardsTypesRow = _Doc.WorkingDataSet.HazardsTypes.FindByHT_Id(ho_row.HO_HT_IdRef)

            Dim out_row = _DocOut.Annex1_HZR_Details.NewAnnex1_HZR_DetailsRow

            With out_row
                ' Description layout: reference number, type and origin on their own lines, then
                ' the hazard text.
                Dim sb As New System.Text.StringBuilder
                sb.Append(MyDict.GetLocString(_DocLang, "HZ_Ref"))
                sb.AppendLine(HzReference(hzid))
                sb.Append(MyDict.GetLocString(_DocLang, "HZ_Type"))
                sb.AppendLine(ht_row.HT_Description)
                sb.Append(MyDict.GetLocString(_DocLang, "HZ_Origin"))
                sb.AppendLine(ho_row.HO_Description)
                sb.Append(hz_row.HZ_HazardDescription)

                .A1_ResId = sr_row.SR_UID
                .A1_HZR_ID = hzid
                .A1_HZR_Description = sb.ToString

                .A1_RR_Description = String.Empty
                ' Residual risks are trimmed, joined with "; " and closed with a period, e.g. "a;
                ' b."; no risks leaves an empty string.
                For Each rr_row As ResidualRisksRow In hz_row.GetResidualRisksRows
                    If Not String.IsNullOrEmpty(.A1_RR_Description) Then .A1_RR_Description &= "; "
                    .A1_RR_Description &= rr_row.RR_Description.Trim
                Next
                If Not String.IsNullOrEmpty(.A1_RR_Description) Then .A1_RR_Description &= "."
            End With

            _DocOut.Annex1_HZR_Details.AddAnnex1_HZR_DetailsRow(out_row)

        Next
        Return hzr_count
    End Function

    ''' <summary>
    ''' Each detail table always ends up holding at least one row with A1_ResId and its own id set
    ''' to -1, even when no requirement has any linked measure or hazard.
    ''' </summary>
    Private Sub CreateEmptyRows()
        With _DocOut.Annex1_RRS_Details
            .Clear()
            Dim row = .NewAnnex1_RRS_DetailsRow
            row.A1_ResId = -1
            row.A1_RRS_ID = -1
            row.A1_RRS_Description = ""
            row.A1_RRS_SecCat = ""
            row.A1_Check_Description = ""
            row.A1_Norms = ""
            .AddAnnex1_RRS_DetailsRow(row)
        End With

        With _DocOut.Annex1_CPM_Details
            .Clear()
            Dim row = .NewAnnex1_CPM_DetailsRow
            row.A1_ResId = -1
            row.A1_CPM_ID = -1
            row.A1_CPM_Description = ""
            row.A1_CPM_SecCat = ""
            row.A1_Check_Description = ""
            row.A1_Norms = ""
            .AddAnnex1_CPM_DetailsRow(row)
        End With

        With _DocOut.Annex1_HZR_Details
            .Clear()
            Dim row = .NewAnnex1_HZR_DetailsRow
            row.A1_ResId = -1
            row.A1_HZR_ID = -1
            row.A1_HZR_Description = ""
            row.A1_RR_Description = ""
            .AddAnnex1_HZR_DetailsRow(row)
        End With
    End Sub

    ''' <summary>
    ''' Parameter names must match those declared in the loaded definition. Boolean flags are
    ''' inverted into HIDE_ switches and passed as "True"/"False" strings, and the other values come
    ''' from the document's keyed settings plus the norm's id and title.
    ''' </summary>
    Private Sub AddReportParameters()
        Dim listaParam As List(Of ReportParameter) = New List(Of ReportParameter)()
        Try
            listaParam.Add(New ReportParameter("HIDE_ESR_Desctiption", Not _Doc.ShowEsrDescription))
            listaParam.Add(New ReportParameter("HIDE_Colors", Not _Doc.PrintBackgroundColors))
            listaParam.Add(New ReportParameter("A1b_HeaderText", _Doc("A1b_HeaderText")))
            listaParam.Add(New ReportParameter("A1b_HeaderAlign", _Doc("A1b_HeaderAlign")))
            listaParam.Add(New ReportParameter("A1b_HeaderBold", _Doc("A1b_HeaderBold")))
            listaParam.Add(New ReportParameter("A1b_Title", _Doc("A1b_Title")))
            listaParam.Add(New ReportParameter("A1b_Norm", _hsn.HsID & vbNewLine & _hsn.Title))
            ' The norm id is appended directly to the configured footer text, with no separator.
            listaParam.Add(New ReportParameter("A1b_FooterText", _Doc("A1b_FooterText") & _hsn.HsID))
            listaParam.Add(New ReportParameter("A1b_FooterShowPages", _Doc("A1b_FooterShowPages")))
            listaParam.Add(New ReportParameter("DEMO", "False"))

            ReportViewer1.LocalReport.SetParameters(listaParam)
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try

    End Sub
End Class
