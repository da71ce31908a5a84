' A modal preview form that renders a short report of one norm's requirement statuses from an
' embedded RDLC definition. ApriAnteprima loads the definition for the document's language, looks
' up the norm by uid and fills the DocumentOutput.Annex1_Short table with one row per requirement.
' It then passes header, footer and filter parameters, sizes itself to the parent and shows as a
' dialog. The update button resends only the parameters.
Imports Microsoft.Reporting.WinForms
Imports ZalviTo.Lib

Public Class RelazioneAldeNorAllegato1_RS_breve
    Private _Vm3Doc As Vm3_Document
    Private _hsn As HsNorm
    Private _lang As String

    Public Sub New()
        Try

            InitializeComponent()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the definition named after the language code, so "en" loads
    ''' "RelazioneAldeNorAllegato1_RS_breve-en.rdlc". If that load throws, it loads the Italian
    ''' definition instead, and _lang records which one was loaded.
    ''' </summary>
    Private Sub SetLocalReportLanguage(lang As String)
        Dim clsName As String = "ZalviTo"
        Dim rptName As String = String.Format("RelazioneAldeNorAllegato1_RS_breve-{0}.rdlc", lang)

        Try
            ReportViewer1.LocalReport.LoadReportDefinition(ResxUtility.GetEmbeddedFileStream(clsName, rptName))
            _lang = lang
        Catch
            ReportViewer1.LocalReport.LoadReportDefinition(ResxUtility.GetEmbeddedFileStream(clsName, "RelazioneAldeNorAllegato1_RS_breve-it.rdlc"))
            _lang = "it"
        End Try

        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = ZoomMode.PageWidth
    End Sub

    ''' <summary>
    ''' The steps run in a fixed order. _lang must be set before rows take their descriptions, _hsn
    ''' before the table is filled, and the filter radio button before parameters are built.
    ''' </summary>
    Public Sub ApriAnteprima(ByRef mdiParent As Form, ByRef doc As Vm3_Document, uid As String)
        Try
            If IsNothing(doc.Vm3DocOptions) Then
                ' With no options, an empty code is passed, and the Italian fallback applies
                ' whenever that load throws.
                SetLocalReportLanguage("")
            Else
                SetLocalReportLanguage(doc.Vm3DocOptions.Language)
            End If

            _Vm3Doc = doc
            _hsn = _Vm3Doc.HsNormsController.GetHsNorm(uid)

            rbtNessunFiltro.Checked = True
            PreparaTabellaDati()

            AddReportParameters()

            StartPosition = FormStartPosition.Manual
            ' The dialog copies the parent's window state, position and size, so it covers the
            ' same area.
            WindowState = mdiParent.WindowState
            Location = mdiParent.Location
            Size = mdiParent.Size
            ReportViewer1.RefreshReport()

            Me.ShowDialog()

        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    Private Sub btnAggiorna_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        Try
            AddReportParameters()
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Only the part's visibility is checked. All requirements under a visible part's root are
    ''' added.
    ''' </summary>
    Private Sub PreparaTabellaDati()
        For Each part As HsNormPart In _hsn.Status.Parts
            If part.Visible Then
                AddSrOutRowRecursively(part.RootSr)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Adds rows depth-first, with each requirement before its children, so the table follows the
    ''' tree order.
    ''' </summary>
    Private Sub AddSrOutRowRecursively(sr As HsNormSr)
        Dim nRow As [Lib].DocumentOutput.Annex1_ShortRow = DocumentOutput.Annex1_Short.NewAnnex1_ShortRow
        nRow.A1_ResTitle = sr.Title

        With nRow
            ' The status icon value is cast to the enum, and its member name is stored in
            ' lowercase as the row's image text.
            Dim srStatusIcon As CeDirectiveEhsrStatus.StatusIcon = CType(sr.Status.GetSrStatusIcon(), CeDirectiveEhsrStatus.StatusIcon)
            .A1_ResImage = srStatusIcon.ToString.ToLower
            .A1_ResCommentShort = sr.Status.GetDescription(_lang)
        End With

        DocumentOutput.Annex1_Short.AddAnnex1_ShortRow(nRow)

        For Each chSr As HsNormSr In sr.Nodes
            AddSrOutRowRecursively(chSr)
        Next
    End Sub

    Private Sub AddReportParameters()
        Dim lng As String
        ' The filter text is in the language of the loaded definition, like the row descriptions it
        ' is compared with.
        If IsNothing(_Vm3Doc.Vm3DocOptions) Then
            lng = "it"
        Else
            lng = _lang
        End If

        Dim p1 As New List(Of ReportParameter)
        Try
            ' The refresh button calls this method again, so a changed option or filter reaches
            ' the report without rebuilding the rows.
            Dim HideDescriptions As Boolean = AppOptions.HideEsrDescription
            p1.Add(New ReportParameter("HIDE_ESR_Desctiption", CStr(HideDescriptions)))

            Dim FiltroRes As String
            If rbtNessunFiltro.Checked Then
                FiltroRes = MyDict.GetLocString(lng, "RES_Status_All")
            ElseIf rbtOttemperati.Checked Then
                FiltroRes = MyDict.GetLocString(lng, "RES_Status_Complied")
            ElseIf rbtCommentati.Checked Then
                FiltroRes = MyDict.GetLocString(lng, "RES_Status_WithComments")
            ElseIf rbtDaCompletare.Checked Then
                FiltroRes = MyDict.GetLocString(lng, "RES_Status_ToComplete")
            ElseIf rbtNonOttemperati.Checked Then
                FiltroRes = MyDict.GetLocString(lng, "RES_Status_NotComplied")
            ElseIf rbtNonPertinenti.Checked Then
                FiltroRes = MyDict.GetLocString(lng, "RES_Status_NotPertinent")
            Else
                FiltroRes = MyDict.GetLocString(lng, "RES_Status_All")

            End If
            p1.Add(New ReportParameter("FiltroRES", FiltroRes))

            p1.Add(New ReportParameter("S1b_HeaderText", _Vm3Doc.Item("S1b_HeaderText")))
            p1.Add(New ReportParameter("S1b_HeaderAlign", _Vm3Doc.Item("S1b_HeaderAlign")))
            p1.Add(New ReportParameter("S1b_HeaderBold", _Vm3Doc.Item("S1b_HeaderBold")))
            p1.Add(New ReportParameter("S1b_Title", _Vm3Doc.Item("S1b_Title")))
            ' The ID and title go on separate lines.
            p1.Add(New ReportParameter("S1b_Norm", _hsn.HsID & vbNewLine & _hsn.Title))
            ' The ID is appended directly to the footer text, with no separator.
            p1.Add(New ReportParameter("S1b_FooterText", _Vm3Doc.Item("S1b_FooterText") & _hsn.HsID))
            p1.Add(New ReportParameter("S1b_FooterShowPages", _Vm3Doc.Item("S1b_FooterShowPages")))
            p1.Add(New ReportParameter("DEMO", "False"))
            ReportViewer1.LocalReport.SetParameters(p1)

        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try

    End Sub

End Class
