' Shows a modal preview of the figures annex, with one row per risk-reduction solution and per
' complementary protective measure that has an image. ApriAnteprima loads a language-specific
' layout, fills the form's Annex3 table, sets the report parameters and then refreshes the viewer,
' so the layout exists before the parameters are checked against it. Option Compare Text makes the
' "NO-IMAGE" tests ignore case.
Option Compare Text
Imports Microsoft.Reporting.WinForms
Imports System.Text

Public Class RelazioneAldeNorAllegato3_Figure

#Region " Codice generato da Progettazione Windows Form "

    ''' <summary>
    ''' Errors from designer initialisation are shown through BugsController instead of propagating
    ''' out of the constructor.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        'Chiamata richiesta da Progettazione Windows Form.
        Try
            InitializeComponent()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

#End Region

#Region " Routine private "

    ''' <summary>
    ''' Loads the embedded layout for the language, e.g. "en" gives
    ''' "RelazioneAldeNorAllegato3_Figure-en.rdlc". If loading throws for any reason, the Italian layout
    ''' is loaded instead.
    ''' </summary>
    Private Sub SetLocalReportLanguage(ByVal lang As String)
        Dim _resxAssemblyName As String = "ZalviTo"
        Dim _resourceFileName As String = String.Format("RelazioneAldeNorAllegato3_Figure-{0}.rdlc", lang)
        Try
            Using _layoutStream As System.IO.Stream = ResxUtility.GetEmbeddedFileStream(_resxAssemblyName, _resourceFileName)
                ReportViewer1.LocalReport.LoadReportDefinition(_layoutStream)
            End Using
        Catch ex As Exception
            ' Any failure above, including a missing resource for the language, ends up here; an
            ' exception from this Italian load is caught by ApriAnteprima's handler.
            Using _fallbackStream As System.IO.Stream = ResxUtility.GetEmbeddedFileStream(_resxAssemblyName, "RelazioneAldeNorAllegato3_Figure-it.rdlc")
                ReportViewer1.LocalReport.LoadReportDefinition(_fallbackStream)
            End Using
        End Try
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = ZoomMode.PageWidth
    End Sub


    ''' <summary>
    ''' When the document has no options an empty language is passed, which gives
    ''' "RelazioneAldeNorAllegato3_Figure-.rdlc", and the Italian layout is used if that cannot be
    ''' loaded. Any exception in these steps is reported, and the preview is then not shown.
    ''' </summary>
    Public Sub ApriAnteprima(ByRef mdiParent As Form, ByRef doc As Vm3_Document)
        Try
            If IsNothing(doc.Vm3DocOptions) Then
                SetLocalReportLanguage("")
            Else
                SetLocalReportLanguage(doc.Vm3DocOptions.Language)
            End If
            Me.CollegaDati(doc)
            ' Parameters are set after the layout is loaded because SetParameters validates them
            ' against the loaded definition.
            Me.AddReportParameters(doc)
            'Risolve il problema dello sfarfallio!
            Me.StartPosition = FormStartPosition.Manual
            ' StartPosition is Manual, so the copied Location is used as is and the preview covers
            ' the parent window.
            Me.WindowState = mdiParent.WindowState
            Me.Location = mdiParent.Location
            Me.Size = mdiParent.Size
            ' ShowDialog blocks until the preview is closed.
            ReportViewer1.RefreshReport()
            Me.ShowDialog()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Clears Annex3 and rebuilds it. Solutions are added first, then measures. Descriptions use
    ''' Italian strings when the document has no options.
    ''' </summary>
    Private Sub CollegaDati(ByRef Vm3Doc As Vm3_Document)
        Dim vm3dataset As [Lib].DocumentModel = Vm3Doc.WorkingDataSet
        Dim _lang As String
        If IsNothing(Vm3Doc.Vm3DocOptions) Then
            _lang = "it"
        Else
            _lang = Vm3Doc.Vm3DocOptions.Language
        End If

        Me.DocumentOutput.Annex3.Clear()

        Dim A3Row As [Lib].DocumentOutput.Annex3Row
        For Each vm3hz_rowRRS In vm3dataset.ReductionRiskSolutions
            ' Because of Option Compare Text, "no-image" is also skipped.
            If Not vm3hz_rowRRS.IsRRS_ImageFileNameNull AndAlso vm3hz_rowRRS.RRS_ImageFileName <> "NO-IMAGE" Then
                ' An item linked only through ESR rows still gets a row, but its text ends after
                ' the description.
                If vm3hz_rowRRS.GetHZ_RRSRows.Length <> 0 OrElse vm3hz_rowRRS.GetRRS_ESRRows.Length <> 0 Then
                    Dim _img_description As New StringBuilder
                    _img_description.AppendLine(MyDict.GetLocString(_lang, "A3SOL"))
                    _img_description.AppendLine(vm3hz_rowRRS.RRS_Description)
                    If vm3hz_rowRRS.GetHZ_RRSRows.Length > 0 Then
                        ' The hazard heading goes on the same line as "---". Each hazard then
                        ' opens a new line, for example: header, description, "---" with the
                        ' heading, "[type - origin]", hazard text.
                        _img_description.AppendLine("---").Append(MyDict.GetLocString(_lang, "A3HZ"))
                        For Each vm3hz_row As [Lib].DocumentModel.HZ_RRSRow In vm3hz_rowRRS.GetHZ_RRSRows
                            Dim hz_row As [Lib].DocumentModel.HazardsRow = vm3dataset.Hazards.FindByHZ_Id(vm3hz_row.HZ_IdRef)
                            ' A hazard is listed only if its hazard, origin and type rows are all
                            ' found. A break anywhere in that chain silently drops the hazard.
                            If Not IsNothing(hz_row) Then
                                Dim ho_row As [Lib].DocumentModel.HazardsOriginsRow = vm3dataset.HazardsOrigins.FindByHO_Id(hz_row.HZ_HO_IdRef)
                                If Not IsNothing(ho_row) Then
                                    Dim ht_row As [Lib].DocumentModel.HazardsTypesRow = vm3dataset.HazardsTypes.FindByHT_Id(ho_row.HO_HT_IdRef)
                                    If Not IsNothing(ht_row) Then
                                        _img_description.AppendLine()
                                        _img_description.Append("[").Append(ht_row.HT_Description).Append(" - ").Append(ho_row.HO_Description).AppendLine("]")
                                        ' No line break is added here. The next hazard's
                                        ' AppendLine supplies it, so the text has no trailing
                                        ' newline.
                                        _img_description.Append(hz_row.HZ_HazardDescription)
                                    End If
                                End If
                            End If
                        Next
                    End If

                    A3Row = Me.DocumentOutput.Annex3.NewAnnex3Row()
                    A3Row.A3_IMG_Description = _img_description.ToString
                    A3Row.A3_IMG_FileName = vm3hz_rowRRS.RRS_ImageFileName
                    Me.DocumentOutput.Annex3.AddAnnex3Row(A3Row)
                End If
            End If
        Next vm3hz_rowRRS

        For Each vm3hz_rowCPM In vm3dataset.ComplementaryProtectiveMeasures
            If Not vm3hz_rowCPM.IsCPM_ImageFileNameNull AndAlso vm3hz_rowCPM.CPM_ImageFileName <> "NO-IMAGE" Then
                If vm3hz_rowCPM.GetHZ_CPMRows.Length <> 0 OrElse vm3hz_rowCPM.GetCPM_ESRRows.Length <> 0 Then
                    Dim _img_description As New StringBuilder
                    _img_description.AppendLine(MyDict.GetLocString(_lang, "A3CPM"))
                    _img_description.AppendLine(vm3hz_rowCPM.CPM_Description)
                    If vm3hz_rowCPM.GetHZ_CPMRows.Length > 0 Then
                        _img_description.AppendLine("---")
                        ' Here the heading gets its own line, unlike in the solution pass.
                        _img_description.AppendLine(MyDict.GetLocString(_lang, "A3HZ"))
                        For Each vm3hz_row As [Lib].DocumentModel.HZ_CPMRow In vm3hz_rowCPM.GetHZ_CPMRows
                            Dim hz_row As [Lib].DocumentModel.HazardsRow = vm3dataset.Hazards.FindByHZ_Id(vm3hz_row.HZ_IdRef)
                            If Not IsNothing(hz_row) Then
                                Dim ho_row As [Lib].DocumentModel.HazardsOriginsRow = vm3dataset.HazardsOrigins.FindByHO_Id(hz_row.HZ_HO_IdRef)
                                If Not IsNothing(ho_row) Then
                                    Dim ht_row As [Lib].DocumentModel.HazardsTypesRow = vm3dataset.HazardsTypes.FindByHT_Id(ho_row.HO_HT_IdRef)
                                    If Not IsNothing(ht_row) Then
                                        ' Because the heading already ends with a newline, the
                                        ' check stops the first hazard from adding a blank line.
                                        ' Later hazards still need the break.
                                        If Not _img_description.ToString.EndsWith(Environment.NewLine) Then _img_description.AppendLine()
                                        _img_description.Append("[").Append(ht_row.HT_Description).Append(" - ").Append(ho_row.HO_Description).AppendLine("]")
                                        _img_description.Append(hz_row.HZ_HazardDescription)
                                    End If
                                End If
                            End If
                        Next
                    End If

                    A3Row = Me.DocumentOutput.Annex3.NewAnnex3Row()
                    A3Row.A3_IMG_Description = _img_description.ToString
                    A3Row.A3_IMG_FileName = vm3hz_rowCPM.CPM_ImageFileName
                    Me.DocumentOutput.Annex3.AddAnnex3Row(A3Row)
                End If
            End If
        Next vm3hz_rowCPM
    End Sub

    ''' <summary>
    ''' HIDE_Colors is the negation of PrintBackgroundColors, so True becomes "False". If any
    ''' parameter throws, SetParameters is never reached and none are applied, but the preview still
    ''' opens.
    ''' </summary>
    Private Sub AddReportParameters(ByRef doc As Vm3_Document)
        Dim hfParams As New List(Of ReportParameter)
        Try
            hfParams.Add(New ReportParameter("ImagesPath", doc.TmpImgFolderName))
            hfParams.Add(New ReportParameter("A3_HeaderText", doc.Item("A3_HeaderText")))
            hfParams.Add(New ReportParameter("A3_HeaderAlign", doc.Item("A3_HeaderAlign")))
            hfParams.Add(New ReportParameter("A3_HeaderBold", doc.Item("A3_HeaderBold")))
            hfParams.Add(New ReportParameter("A3_Title", doc.Item("A3_Title")))
            hfParams.Add(New ReportParameter("A3_FooterText", doc.Item("A3_FooterText")))
            hfParams.Add(New ReportParameter("A3_FooterShowPages", doc.Item("A3_FooterShowPages")))
            hfParams.Add(New ReportParameter("HIDE_Colors", CStr(Not doc.PrintBackgroundColors)))
            hfParams.Add(New ReportParameter("DEMO", "False"))

            ReportViewer1.LocalReport.SetParameters(hfParams)
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub
#End Region

End Class
