' Builds and shows a modal print preview of an annex report for one document. ApriAnteprima runs
' the steps in order: it picks the language, loads the main report and three subreport
' definitions, fills the _DocOut tables, sets report parameters, then refreshes and shows the
' viewer. The tables hold one header row per visible directive, followed by one row per
' requirement in each visible part's tree. Each requirement also gets its RRS, CPM and hazard
' detail rows, linked to it by A1_ResId. The subreport handler later hands each detail table to
' the viewer. Option Compare Text makes string comparisons here, including the Select Case on
' subreport paths, case-insensitive.
Option Compare Text

Imports Microsoft.Reporting.WinForms
Imports Microsoft.VisualBasic
Imports System
Imports System.Text
Imports ZalviTo.Lib
Imports ZalviTo.Lib.DocumentModel
Imports ZalviTo.Lib.DocumentOutput

Public Class RelazioneAldeNorAllegato1_RES

    ''' <summary>
    ''' Document being previewed, set by ApriAnteprima and read by every data-building method.
    ''' </summary>
    Private _Doc As Vm3_Document
    ''' <summary>
    ''' Language suffix used both to pick the embedded report files and to look up localized labels
    ''' through MyDict.
    ''' </summary>
    Private _DocLang As String
    ''' <summary>
    ''' Maps each hazard's HZ_Id to its 1-based position in the Hazards table; it is rebuilt on
    ''' every PreparaTabellaDati call.
    ''' </summary>
    Private HzReference As Dictionary(Of Integer, Integer)

    Public Sub New()
        Try
            Me.InitializeComponent()
            ' Registered once, so every render of a subreport asks this form for its data.
            AddHandler Me.ReportViewer1.LocalReport.SubreportProcessing, AddressOf LocalReport_SubreportProcessing

        Catch ex As Exception
            ' Constructor failures are reported, not rethrown, so the caller still receives a form
            ' instance.
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Supplies data when the viewer renders a subreport. The data source names must match the
    ''' dataset names inside the subreport definitions. Any report path other than the three handled
    ''' here gets no data source.
    ''' </summary>
    Private Sub LocalReport_SubreportProcessing(ByVal sender As Object, ByVal e As Microsoft.Reporting.WinForms.SubreportProcessingEventArgs)

        Dim PathRel = e.ReportPath
        Dim rds As ReportDataSource

        Select Case PathRel
            Case "RelazioneAldeNorAllegato1_RES_HZR"
                rds = New ReportDataSource("DocumentOutput_Annex1_HZR_Details", _DocOut.Annex1_HZR_Details)
                e.DataSources.Add(rds)

            Case "RelazioneAldeNorAllegato1_RES_RRS"
                rds = New ReportDataSource("DocumentOutput_Annex1_RRS_Details", _DocOut.Annex1_RRS_Details)
                e.DataSources.Add(rds)

            Case "RelazioneAldeNorAllegato1_RES_CPM"
                rds = New ReportDataSource("DocumentOutput_Annex1_CPM_Details", _DocOut.Annex1_CPM_Details)
                e.DataSources.Add(rds)

        End Select

    End Sub

    Private Sub SetLocalReportLanguage()
        Dim DefaultLangReportSuffix As String = "it"

        ' The language-specific files are tried first; if any of the four fails to load, all four
        ' are reloaded from the Italian files. A failure in the fallback is not caught here and
        ' reaches the handler in ApriAnteprima.
        Try
            Dim rep_filename = $"RelazioneAldeNorAllegato1_RES-{_DocLang}.rdlc"
            Dim rep_stream = ResxUtility.GetEmbeddedFileStream("ZalviTo", rep_filename)
            Me.ReportViewer1.LocalReport.LoadReportDefinition(rep_stream)

            rep_filename = $"RelazioneAldeNorAllegato1_RES_HZR-{_DocLang}.rdlc"
            rep_stream = ResxUtility.GetEmbeddedFileStream("ZalviTo", rep_filename)
            Me.ReportViewer1.LocalReport.LoadSubreportDefinition("RelazioneAldeNorAllegato1_RES_HZR", rep_stream)

            rep_filename = $"RelazioneAldeNorAllegato1_RES_RRS-{_DocLang}.rdlc"
            rep_stream = ResxUtility.GetEmbeddedFileStream("ZalviTo", rep_filename)
            Me.ReportViewer1.LocalReport.LoadSubreportDefinition("RelazioneAldeNorAllegato1_RES_RRS", rep_stream)

            rep_filename = $"RelazioneAldeNorAllegato1_RES_CPM-{_DocLang}.rdlc"
            rep_stream = ResxUtility.GetEmbeddedFileStream("ZalviTo", rep_filename)
            Me.ReportViewer1.LocalReport.LoadSubreportDefinition("RelazioneAldeNorAllegato1_RES_CPM", rep_stream)

        Catch ex As Exception
            Dim rep_stream = ResxUtility.GetEmbeddedFileStream("ZalviTo", $"RelazioneAldeNorAllegato1_RES-{DefaultLangReportSuffix}.rdlc")
            Me.ReportViewer1.LocalReport.LoadReportDefinition(rep_stream)

            rep_stream = ResxUtility.GetEmbeddedFileStream("ZalviTo", $"RelazioneAldeNorAllegato1_RES_HZR-{DefaultLangReportSuffix}.rdlc")
            Me.ReportViewer1.LocalReport.LoadSubreportDefinition("RelazioneAldeNorAllegato1_RES_HZR", rep_stream)

            rep_stream = ResxUtility.GetEmbeddedFileStream("ZalviTo", $"RelazioneAldeNorAllegato1_RES_RRS-{DefaultLangReportSuffix}.rdlc")
            Me.ReportViewer1.LocalReport.LoadSubreportDefinition("RelazioneAldeNorAllegato1_RES_RRS", rep_stream)

            rep_stream = ResxUtility.GetEmbeddedFileStream("ZalviTo", $"RelazioneAldeNorAllegato1_RES_CPM-{DefaultLangReportSuffix}.rdlc")
            Me.ReportViewer1.LocalReport.LoadSubreportDefinition("RelazioneAldeNorAllegato1_RES_CPM", rep_stream)
        End Try

        ' Applied after either branch, so the viewer always opens in print layout fitted to page
        ' width.
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.PageWidth
    End Sub

    ''' <summary>
    ''' Order matters. Report definitions must be loaded before the data is built and parameters are
    ''' set, and the report is refreshed only after both. ShowDialog blocks until the preview is
    ''' closed.
    ''' </summary>
    Public Sub ApriAnteprima(ByRef mdiParent As Form, ByRef doc As Vm3_Document)
        _Doc = doc
        Try
            ' A document without options is rendered in Italian.
            If IsNothing(doc.Vm3DocOptions) Then

                _DocLang = "it"
            Else
                _DocLang = _Doc.Vm3DocOptions.Language
            End If

            SetLocalReportLanguage()
            PreparaTabellaDati()

            ''SET THE PARAMETERS OF THE REPORT
            AddReportParameters()
            ' Manual start position makes the preview take the parent window's state, location and
            ' size.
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
    ''' Returns the number printed for a hazard. With progressive numbering, hazards with IDs 7, 12
    ''' and 30 in table order print as 1, 2 and 3; otherwise ID 7 prints as 8. An ID missing from
    ''' HzReference throws KeyNotFoundException.
    ''' </summary>
    Private Function GetHzReference(ByVal hzId As Integer) As Integer
        If _Doc.PrintProgressiveHZIdsInA1andA2 Then
            Return HzReference(hzId)

        Else
            Return 1 + hzId
        End If
    End Function

    Private Sub PreparaTabellaDati()
        Dim resId As Integer = 0
        ' All output tables start empty, so repeated previews never accumulate rows.
        _DocOut.Clear()

        ' Built outside the Try, so a duplicate HZ_Id throws from Dictionary.Add and is reported
        ' by ApriAnteprima instead of here.
        HzReference = New Dictionary(Of Integer, Integer)
        Dim counter As Integer = 0
        For Each dbHz In _Doc.WorkingDataSet.Hazards
            counter += 1
            HzReference.Add(dbHz.HZ_Id, counter)
        Next

        Try

            _DocOut.Annex1.Clear()
            _DocOut.Annex1_RRS_Details.Clear()
            _DocOut.Annex1_CPM_Details.Clear()
            _DocOut.Annex1_HZR_Details.Clear()

            For Each Sc As CeDirective In _Doc.CeDirController.GetCeDirectivesList
                If Sc.Status.Visible Then
                    ' Header rows get negative, decreasing IDs (-1, -2, …), one per visible
                    ' directive. Each header gets a blank placeholder row with the same ID in
                    ' every detail table.
                    resId -= 1
                    CreateEmptyRows(resId)

                    Dim ers As Annex1Row = _DocOut.Annex1.NewAnnex1Row
                    ers.A1_ResId = resId
                    ers.A1_ResTitle = Sc.ID & " " & Sc.Name
                    ers.A1_ResDescription = Sc.Description
                    ers.A1_ResComment = ""

                    ers.A1_ResNonPertinente = False
                    ' Directive header rows use type "DEF" and hide all three detail sections.
                    ers.A1_ResType = "DEF"
                    ers.A1_Hide_HZR = True
                    ers.A1_Hide_RRS = True
                    ers.A1_Hide_CPM = True
                    _DocOut.Annex1.AddAnnex1Row(ers)

                    'Visualizzazione reale
                    For Each Par As CeDirectivePart In Sc.Status.Parts
                        If Par.Visible Then
                            ' Each visible part contributes its root requirement and, through
                            ' recursion, all of its descendants.
                            AddErsRowRecursively(Par.RootEsr)
                        End If
                    Next
                End If
            Next

        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Emits one Annex1 row for a requirement, then recurses into its children. The output is
    ''' therefore in pre-order, with a parent always before its children. The RRS and CPM builders
    ''' must run before the hazard builder, because they fill hzIDs and the hazard builder only
    ''' lists what they collected. A fresh list per requirement means hazards are listed per
    ''' requirement, without duplicates.
    ''' </summary>
    Private Sub AddErsRowRecursively(esrRow As CeDirectiveEhsr)
        Dim hzIDs As List(Of Integer) = New List(Of Integer)

        Dim nRRS As Integer = PreparaTabellaDatiAnnex1_RRS(esrRow, hzIDs)
        Dim nCPM As Integer = PreparaTabellaDatiAnnex1_CPM(esrRow, hzIDs)
        Dim nHZR As Integer = PreparaTabellaDatiAnnex1_HZ(esrRow, hzIDs)

        Dim ers As Annex1Row = _DocOut.Annex1.NewAnnex1Row

        With ers
            .A1_ResId = esrRow.ID
            .A1_ResTitle = esrRow.Title
            .A1_ResDescription = esrRow.Content
            .A1_ResComment = esrRow.Status.Comment

            .A1_ResNonPertinente = (esrRow.Status.ID = CeDirectiveEhsrStatus.EsrStatusValue.IRRELEVANT)
            .A1_ResType = esrRow.Type
            ' A section is hidden when the requirement has a type and no detail rows, when it is
            ' irrelevant, or when the governing document flag is off. For example, type "X" with
            ' nHZR = 0 is hidden, but an empty type with nHZR = 0 stays visible. HZR follows
            ' ShowHSDescription, while RRS and CPM follow ShowRrmInAnnex1.
            .A1_Hide_HZR = (Not String.IsNullOrEmpty(.A1_ResType) AndAlso nHZR = 0) OrElse (.A1_ResNonPertinente) OrElse (Not _Doc.ShowHSDescription)
            .A1_Hide_RRS = (Not String.IsNullOrEmpty(.A1_ResType) AndAlso nRRS = 0) OrElse (.A1_ResNonPertinente) OrElse (Not _Doc.ShowRrmInAnnex1)
            .A1_Hide_CPM = (Not String.IsNullOrEmpty(.A1_ResType) AndAlso nCPM = 0) OrElse (.A1_ResNonPertinente) OrElse (Not _Doc.ShowRrmInAnnex1)

        End With

        ' The parent row is added before the recursion, which keeps the pre-order.
        _DocOut.Annex1.AddAnnex1Row(ers)

        For Each esrChildRow As CeDirectiveEhsr In esrRow.Nodes
            AddErsRowRecursively(esrChildRow)
        Next
    End Sub


    ''' <summary>
    ''' Adds one RRS detail row per RRS linked to the requirement and returns that count. It adds
    ''' linked hazard IDs to hzIDs only when ShowHSDescription is on. If the requirement has no
    ''' ESR_List row, DbEsr is Nothing and the resulting exception stops PreparaTabellaDati for all
    ''' remaining rows.
    ''' </summary>
    Private Function PreparaTabellaDatiAnnex1_RRS(esrRow As CeDirectiveEhsr, hzIDs As List(Of Integer)) As Integer
        Dim counter As Integer = 0

        Dim DbEsr As ESR_ListRow = _Doc.WorkingDataSet.ESR_List.FindByESR_Id(esrRow.ID)

        For Each dbEsrRrs In DbEsr.GetRRS_ESRRows
            counter += 1
            Dim dbRrs As ReductionRiskSolutionsRow = _Doc.WorkingDataSet.ReductionRiskSolutions.FindByRRS_Id(dbEsrRrs.RRS_IdRef)

            Dim e As Annex1_RRS_DetailsRow = _DocOut.Annex1_RRS_Details.NewAnnex1_RRS_DetailsRow


            With e
                .A1_ResId = DbEsr.ESR_Id

                .A1_RRS_ID = dbRrs.RRS_Id
                .A1_RRS_Description = dbRrs.RRS_Description
                .A1_RRS_SecCat = ""
                .A1_Check_Description = dbRrs.RRS_CheckMethod_Ref

                .A1_Norms = ""
                ' Builds the norms text. For standards "EN A" with paragraph "5.1" and "EN B" with
                ' no paragraph, it becomes the localized label, then "EN A (5.1); EN B; ", then a
                ' newline. Other norms, if present, are appended after their own label and a
                ' newline. With no standards and no other norms the text stays empty.
                If dbRrs.GetRRS_HSRows.Length > 0 Then
                    .A1_Norms = MyDict.GetLocString(_DocLang, "HarmonizedStandards")
                End If

                For Each dbRrsHs In dbRrs.GetRRS_HSRows

                    .A1_Norms += dbRrsHs.HS_IdRef
                    If Not dbRrsHs.IsHS_ParagraphNull Then
                        .A1_Norms += " (" & dbRrsHs.HS_Paragraph & ")"
                    End If

                    .A1_Norms += "; "
                Next
                If Not String.IsNullOrEmpty(.A1_Norms) Then
                    .A1_Norms += vbNewLine
                End If

                If Not dbRrs.IsRRS_NormsNull AndAlso (Not String.IsNullOrEmpty(dbRrs.RRS_Norms)) Then
                    .A1_Norms += MyDict.GetLocString(_DocLang, "OthernNormsAndComments")
                    .A1_Norms += vbNewLine & dbRrs.RRS_Norms
                End If

            End With

            ' Appends the linked hazard numbers to the description. For two hazards numbered 2 and
            ' 5 it becomes the description, a newline, then "[" + plural label + " 2; 5]". The
            ' singular label is used when exactly one hazard is linked.
            If dbRrs.GetHZ_RRSRows.Length > 0 AndAlso _Doc.ShowHSDescription Then
                Dim first As Boolean = True
                Dim str As New StringBuilder
                str.AppendLine(e.A1_RRS_Description)
                str.Append("[")
                If dbRrs.GetHZ_RRSRows.Length = 1 Then
                    str.Append(MyDict.GetLocString(_DocLang, "HZ_Connection"))
                Else
                    str.Append(MyDict.GetLocString(_DocLang, "HZ_Connections"))
                End If

                For Each dbHzRrs In dbRrs.GetHZ_RRSRows
                    ' Keeps hzIDs free of duplicates, so a hazard shared by several RRS or CPM
                    ' rows is listed once under the requirement.
                    If Not hzIDs.Contains(dbHzRrs.HZ_IdRef) Then
                        hzIDs.Add(dbHzRrs.HZ_IdRef)
                    End If

                    If first Then
                        first = False
                        str.Append(" ")
                    Else
                        str.Append("; ")
                    End If

                    str.Append(GetHzReference(dbHzRrs.HZ_IdRef))
                Next

                str.Append("]")
                e.A1_RRS_Description = str.ToString
            End If

            _DocOut.Annex1_RRS_Details.AddAnnex1_RRS_DetailsRow(e)
        Next

        Return counter
    End Function

    ''' <summary>
    ''' Mirrors the RRS builder for complementary protective measures, adding to the same hzIDs
    ''' list. Its hazards are therefore merged with those found through RRS rows.
    ''' </summary>
    Private Function PreparaTabellaDatiAnnex1_CPM(esrRow As CeDirectiveEhsr, hzIDs As List(Of Integer)) As Integer
        Dim counter As Integer = 0

        Dim DbEsr As ESR_ListRow = _Doc.WorkingDataSet.ESR_List.FindByESR_Id(esrRow.ID)

        For Each dbEsrCpm In DbEsr.GetCPM_ESRRows
            counter += 1
            Dim dbCpm As ComplementaryProtectiveMeasuresRow = _Doc.WorkingDataSet.ComplementaryProtectiveMeasures.FindByCPM_Id(dbEsrCpm.CPM_IdRef)

            Dim e As Annex1_CPM_DetailsRow = _DocOut.Annex1_CPM_Details.NewAnnex1_CPM_DetailsRow

            With e
                .A1_ResId = DbEsr.ESR_Id

                .A1_CPM_ID = dbCpm.CPM_Id
                .A1_CPM_Description = dbCpm.CPM_Description
                .A1_CPM_SecCat = ""
                .A1_Check_Description = dbCpm.CPM_CheckMethod_Ref

                .A1_Norms = ""
                If dbCpm.GetCPM_HSRows.Length > 0 Then
                    .A1_Norms = MyDict.GetLocString(_DocLang, "HarmonizedStandards")
                End If

                For Each dbCpmHs In dbCpm.GetCPM_HSRows

                    .A1_Norms += dbCpmHs.HS_IdRef
                    If Not dbCpmHs.IsHS_ParagraphNull Then
                        .A1_Norms += " (" & dbCpmHs.HS_Paragraph & ")"
                    End If

                    .A1_Norms += "; "
                Next
                If Not String.IsNullOrEmpty(.A1_Norms) Then
                    .A1_Norms += vbNewLine
                End If


                If Not dbCpm.IsCPM_NormsNull AndAlso (Not String.IsNullOrEmpty(dbCpm.CPM_Norms)) Then
                    .A1_Norms += MyDict.GetLocString(_DocLang, "OthernNormsAndComments")
                    .A1_Norms += vbNewLine & dbCpm.CPM_Norms
                End If


            End With


            ' Same bracketed hazard-number suffix as for RRS rows, also gated by
            ' ShowHSDescription.
            If dbCpm.GetHZ_CPMRows.Length > 0 AndAlso _Doc.ShowHSDescription Then
                Dim first As Boolean = True
                Dim str As New StringBuilder
                str.AppendLine(e.A1_CPM_Description)
                str.Append("[")
                If dbCpm.GetHZ_CPMRows.Length = 1 Then
                    str.Append(MyDict.GetLocString(_DocLang, "HZ_Connection"))
                Else
                    str.Append(MyDict.GetLocString(_DocLang, "HZ_Connections"))
                End If

                For Each dbHzCpm In dbCpm.GetHZ_CPMRows
                    If Not hzIDs.Contains(dbHzCpm.HZ_IdRef) Then
                        hzIDs.Add(dbHzCpm.HZ_IdRef)
                    End If

                    If first Then
                        first = False
                        str.Append(" ")
                    Else
                        str.Append("; ")
                    End If

                    str.Append(GetHzReference(dbHzCpm.HZ_IdRef))
                Next

                str.Append("]")
                e.A1_CPM_Description = str.ToString
            End If


            _DocOut.Annex1_CPM_Details.AddAnnex1_CPM_DetailsRow(e)
        Next

        Return counter
    End Function

    ''' <summary>
    ''' Adds one hazard row per ID in hzIDs, in the order first collected, and returns the count. It
    ''' returns 0 when ShowHSDescription kept hzIDs empty. The requirement lookup is used only for
    ''' A1_ResId.
    ''' </summary>
    Private Function PreparaTabellaDatiAnnex1_HZ(esrRow As CeDirectiveEhsr, hzIDs As List(Of Integer)) As Integer
        Dim counter As Integer = 0

        Dim dbEsr As ESR_ListRow = _Doc.WorkingDataSet.ESR_List.FindByESR_Id(esrRow.ID)

        For Each i In hzIDs
            counter += 1

            ' Resolves hazard, then its origin, then the origin's type. A missing link at any step
            ' leaves Nothing and throws on the next member access.
            Dim dbHz As HazardsRow = _Doc.WorkingDataSet.Hazards.FindByHZ_Id(i)
            Dim dbHo As HazardsOriginsRow = _Doc.WorkingDataSet.HazardsOrigins.FindByHO_Id(dbHz.HZ_HO_IdRef)
            Dim dbHt As HazardsTypesRow = _Doc.WorkingDataSet.HazardsTypes.FindByHT_Id(dbHo.HO_HT_IdRef)

            Dim e As Annex1_HZR_DetailsRow = _DocOut.Annex1_HZR_Details.NewAnnex1_HZR_DetailsRow
            With e
                ' Description layout: reference label plus number, type label plus type, origin
                ' label plus origin, each on its own line, then the hazard text.
                Dim str As New StringBuilder
                str.Append(MyDict.GetLocString(_DocLang, "HZ_Ref"))
                str.AppendLine(GetHzReference(i))
                str.Append(MyDict.GetLocString(_DocLang, "HZ_Type"))
                str.AppendLine(dbHt.HT_Description)
                str.Append(MyDict.GetLocString(_DocLang, "HZ_Origin"))
                str.AppendLine(dbHo.HO_Description)
                str.Append(dbHz.HZ_HazardDescription)

                .A1_ResId = dbEsr.ESR_Id
                .A1_HZR_ID = i
                .A1_HZR_Description = str.ToString
                .A1_RR_Description = String.Empty

                ' Residual risks are trimmed, joined with "; " and closed with a period. For
                ' example, "a " and "b" give "a; b.", and no residual risks leave the text empty.
                For Each dbRR In dbHz.GetResidualRisksRows
                    If Not String.IsNullOrEmpty(.A1_RR_Description) Then
                        .A1_RR_Description += "; "
                    End If
                    .A1_RR_Description += dbRR.RR_Description.Trim
                Next

                If Not String.IsNullOrEmpty(.A1_RR_Description) Then
                    .A1_RR_Description += "."
                End If

            End With
            _DocOut.Annex1_HZR_Details.AddAnnex1_HZR_DetailsRow(e)
        Next

        Return counter
    End Function

    ''' <summary>
    ''' Adds one blank row per detail table for a directive header. The negative ID is used both as
    ''' A1_ResId and as the detail ID.
    ''' </summary>
    Private Sub CreateEmptyRows(ByVal refId As Integer)
        Dim e As Annex1_RRS_DetailsRow = _DocOut.Annex1_RRS_Details.NewAnnex1_RRS_DetailsRow
        e.A1_ResId = refId
        e.A1_RRS_ID = refId
        e.A1_RRS_Description = ""
        e.A1_RRS_SecCat = ""
        e.A1_Check_Description = ""
        e.A1_Norms = ""
        _DocOut.Annex1_RRS_Details.AddAnnex1_RRS_DetailsRow(e)

        Dim r As Annex1_CPM_DetailsRow = _DocOut.Annex1_CPM_Details.NewAnnex1_CPM_DetailsRow
        r.A1_ResId = refId
        r.A1_CPM_ID = refId
        r.A1_CPM_Description = ""
        r.A1_CPM_SecCat = ""
        r.A1_Check_Description = ""
        r.A1_Norms = ""
        _DocOut.Annex1_CPM_Details.AddAnnex1_CPM_DetailsRow(r)

        Dim z As Annex1_HZR_DetailsRow = _DocOut.Annex1_HZR_Details.NewAnnex1_HZR_DetailsRow
        z.A1_ResId = refId
        z.A1_HZR_ID = refId
        z.A1_HZR_Description = ""
        z.A1_RR_Description = ""
        _DocOut.Annex1_HZR_Details.AddAnnex1_HZR_DetailsRow(z)
    End Sub

    ''' <summary>
    ''' Passes display options and header/footer texts to the main report. The Boolean values are
    ''' converted to their string form by the ReportParameter string constructor. Each name must
    ''' exist in the loaded definition. If SetParameters fails, the error is reported and the
    ''' preview still opens.
    ''' </summary>
    Private Sub AddReportParameters()
        Dim Parameters As New List(Of Microsoft.Reporting.WinForms.ReportParameter)

        Try
            Parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("HIDE_ESR_Desctiption", (Not _Doc.ShowEsrDescription)))

            Parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("HIDE_Colors", (Not _Doc.PrintBackgroundColors)))
            Parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A1_HeaderText", _Doc("A1_HeaderText")))
            Parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A1_HeaderAlign", _Doc("A1_HeaderAlign")))
            Parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A1_HeaderBold", _Doc("A1_HeaderBold")))

            Parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A1_Title", _Doc("A1_Title")))
            Parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A1_FooterText", _Doc("A1_FooterText")))
            Parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A1_FooterShowPages", _Doc("A1_FooterShowPages")))

            ' DEMO is always passed as "False".
            Parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("DEMO", "False"))

            Me.ReportViewer1.LocalReport.SetParameters(Parameters)
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub


End Class
