' Shows a modal preview of the residual-risks annex. It flattens the working data set's hierarchy
' of hazard type, origin, hazard and residual risk into a fresh Annex4_hz table. ApriAnteprima
' loads the language layout, binds that table, sets header, footer and title parameters and then
' refreshes the viewer. Each row repeats the type, origin and hazard above its residual risk.
' Hazards or origins with nothing beneath them get placeholder rows unless the document requests
' short mode.
Imports Microsoft.Reporting.WinForms

Public Class RelazioneAldeNorAllegato4_RischiResidui

#Region " Codice generato da Progettazione Windows Form "

    ''' <summary>
    ''' Designer initialisation errors are reported through BugsController rather than thrown.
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
    ''' Loads the layout for the language, e.g. "en" gives
    ''' "RelazioneAldeNorAllegato4_RischiResidui-en.rdlc". If loading throws for any reason, the Italian
    ''' layout is used instead.
    ''' </summary>
    Private Sub SetLocalReportLanguage(ByVal lang As String)
        Dim _resxAssemblyName As String = "ZalviTo"
        Dim _resourceFileName As String = String.Format("RelazioneAldeNorAllegato4_RischiResidui-{0}.rdlc", lang)
        Try
            ' Any exception while loading this language's layout, including a missing resource,
            ' switches to the Italian layout.
            ReportViewer1.LocalReport.LoadReportDefinition(ResxUtility.GetEmbeddedFileStream(_resxAssemblyName, _resourceFileName))
        Catch ex As Exception
            ' A failure here is not caught locally and reaches ApriAnteprima's handler.
            ReportViewer1.LocalReport.LoadReportDefinition(ResxUtility.GetEmbeddedFileStream(_resxAssemblyName, "RelazioneAldeNorAllegato4_RischiResidui-it.rdlc"))
        End Try
        ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = ZoomMode.PageWidth
    End Sub


    ''' <summary>
    ''' With no document options an empty language is passed, giving
    ''' "RelazioneAldeNorAllegato4_RischiResidui-.rdlc". The Italian layout is used if that cannot
    ''' be loaded. Any exception is reported, and the preview is then not shown.
    ''' </summary>
    Public Sub ApriAnteprima(ByRef mdiParent As Form, ByRef doc As Vm3_Document)
        Try
            If IsNothing(doc.Vm3DocOptions) Then
                SetLocalReportLanguage("")
            Else
                SetLocalReportLanguage(doc.Vm3DocOptions.Language)
            End If
            ' The table is bound before the refresh so the first render has data. Parameters come
            ' after the layout load because SetParameters checks them against the loaded
            ' definition.
            Me.PreparaTabellaDati(doc)
            Me.AddReportParameters(doc)
            'Risolve il problema dello sfarfallio!
            Me.StartPosition = FormStartPosition.Manual
            ' With StartPosition Manual, the copied Location is honoured and the preview lies over
            ' the parent.
            Me.WindowState = mdiParent.WindowState
            Me.Location = mdiParent.Location
            Me.Size = mdiParent.Size
            ReportViewer1.RefreshReport()
            Me.ShowDialog()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Each call creates a new DocumentOutput and fills its Annex4_hz table level by level. Rows
    ''' follow data-set order, and ids and descriptions are repeated on every row so the report can
    ''' group by type, origin and hazard.
    ''' </summary>
    Private Sub PreparaTabellaDati(ByRef Vm3Doc As Vm3_Document)
        Dim vm3dataset As [Lib].DocumentModel = Vm3Doc.WorkingDataSet
        Dim _lang As String
        If IsNothing(Vm3Doc.Vm3DocOptions) Then
            'OK nulla da fare
        Else
            _lang = Vm3Doc.Vm3DocOptions.Language
        End If

        Dim _tmp_DocOut As New [Lib].DocumentOutput

        Dim A4_Row As [Lib].DocumentOutput.Annex4_hzRow

        ' A type with HT_Id 0 yields no rows, and neither do its origins.
        For Each ht_row As [Lib].DocumentModel.HazardsTypesRow In vm3dataset.HazardsTypes.Rows
            'possibile NO Rischi!
            If ht_row.HT_Id = 0 Then

            Else

                For Each ho_row As [Lib].DocumentModel.HazardsOriginsRow In ht_row.GetHazardsOriginsRows
                    If ho_row.GetHazardsRows.Length > 0 Then

                        For Each hz_row As [Lib].DocumentModel.HazardsRow In ho_row.GetHazardsRows
                            If hz_row.GetResidualRisksRows.Length > 0 Then

                                ' Each residual risk of the hazard produces one output row.
                                For Each RR_row As [Lib].DocumentModel.ResidualRisksRow In hz_row.GetResidualRisksRows

                                    A4_Row = _tmp_DocOut.Annex4_hz.NewAnnex4_hzRow
                                    With A4_Row
                                        .A4_HT_Id = ht_row.HT_Id
                                        .A4_HT_Description = ht_row.HT_Description
                                        .A4_HO_Id = ho_row.HO_Id
                                        .A4_HO_Description = ho_row.HO_Description
                                        .A4_HZ_Id = hz_row.HZ_Id
                                        .A4_HZ_Description = hz_row.HZ_HazardDescription

                                        .A4_RR_Id = RR_row.RR_Id
                                        .A4_RR_Description = RR_row.RR_Description

                                        Dim _temp_res_RS_HPC As New System.Text.StringBuilder
                                        ' Linked consequences are joined with "; " and followed by
                                        ' RR_OtherHPC, and one full stop closes the list. For
                                        ' example, "Cut" and "Burn" with other "Noise" give "Cut;
                                        ' Burn; Noise."; with none of these the result is empty
                                        ' and has no stop.
                                        For Each rr_hpc_row As [Lib].DocumentModel.HPC_RRRow In RR_row.GetHPC_RRRows
                                            Dim hpc_row As [Lib].DocumentModel.HazardsPotentialConsequencesRow = vm3dataset.HazardsPotentialConsequences.FindByHPC_Id(rr_hpc_row.HPC_IdRef)
                                            If _temp_res_RS_HPC.Length > 0 Then
                                                _temp_res_RS_HPC.Append("; ")
                                            End If
                                            _temp_res_RS_HPC.Append(hpc_row.HPC_Description)
                                        Next rr_hpc_row
                                        If Not String.IsNullOrEmpty(RR_row.RR_OtherHPC) Then
                                            If _temp_res_RS_HPC.Length > 0 Then
                                                _temp_res_RS_HPC.Append("; ")
                                            End If
                                            _temp_res_RS_HPC.Append(RR_row.RR_OtherHPC)
                                        End If
                                        If _temp_res_RS_HPC.Length > 0 Then : _temp_res_RS_HPC.Append(".") : End If

                                        .A4_HPC_Description = _temp_res_RS_HPC.ToString

                                        ' A null warning becomes an empty string so the column
                                        ' always holds text.
                                        If RR_row.IsRR_WarningsNull Then
                                            .A4_RR_Warnings = String.Empty
                                        Else
                                            .A4_RR_Warnings = RR_row.RR_Warnings
                                        End If

                                    End With 'A4_Row
                                    _tmp_DocOut.Annex4_hz.AddAnnex4_hzRow(A4_Row)
                                Next RR_row

                            Else
                                ' A hazard with no residual risks gets a placeholder row with
                                ' RR_Id -1 and fixed Italian text when short mode is off. In short
                                ' mode the hazard is left out.
                                If Not Vm3Doc.PrintA4ShortMode Then
                                    A4_Row = _tmp_DocOut.Annex4_hz.NewAnnex4_hzRow
                                    A4_Row.A4_HT_Id = ht_row.HT_Id
                                    A4_Row.A4_HT_Description = ht_row.HT_Description
                                    A4_Row.A4_HO_Id = ho_row.HO_Id
                                    A4_Row.A4_HO_Description = ho_row.HO_Description
                                    A4_Row.A4_HZ_Id = hz_row.HZ_Id
                                    A4_Row.A4_HZ_Description = hz_row.HZ_HazardDescription
                                    A4_Row.A4_RR_Id = -1
                                    A4_Row.A4_RR_Description = "Nessun rischio residuo"
                                    A4_Row.A4_HPC_Description = "Nessuna possibile conseguenza"
                                    _tmp_DocOut.Annex4_hz.AddAnnex4_hzRow(A4_Row)
                                End If
                            End If

                        Next hz_row

                    Else 'nessun Hazards scelto
                        ' An origin with no hazards gets a placeholder with HZ_Id and RR_Id both
                        ' -1, again only outside short mode. In short mode an origin contributes
                        ' rows only through its residual risks.
                        If Not Vm3Doc.PrintA4ShortMode Then
                            A4_Row = _tmp_DocOut.Annex4_hz.NewAnnex4_hzRow
                            A4_Row.A4_HT_Id = ht_row.HT_Id
                            A4_Row.A4_HT_Description = ht_row.HT_Description
                            A4_Row.A4_HO_Id = ho_row.HO_Id
                            A4_Row.A4_HO_Description = ho_row.HO_Description
                            A4_Row.A4_HZ_Id = -1
                            A4_Row.A4_HZ_Description = "Nessun pericolo presente"
                            A4_Row.A4_RR_Id = -1
                            A4_Row.A4_RR_Description = ""
                            A4_Row.A4_HPC_Description = ""
                            _tmp_DocOut.Annex4_hz.AddAnnex4_hzRow(A4_Row)
                        End If


                    End If

                Next ho_row

            End If

        Next ht_row


        ' The binding source now points at the new table and replaces anything bound before.
        Annex4_hzDataTableBindingSource.DataSource = _tmp_DocOut
        Annex4_hzDataTableBindingSource.DataMember = "Annex4_hz"

    End Sub

    ''' <summary>
    ''' DEMO is fixed to "False". If building any parameter throws, SetParameters is skipped and
    ''' none are applied, but the error is only shown and the preview continues.
    ''' </summary>
    Private Sub AddReportParameters(ByRef doc As Vm3_Document)
        Dim hfParams As New List(Of ReportParameter)
        Try
            hfParams.Add(New ReportParameter("A4_HeaderText", doc.Item("A4_HeaderText")))
            hfParams.Add(New ReportParameter("A4_HeaderAlign", doc.Item("A4_HeaderAlign")))
            hfParams.Add(New ReportParameter("A4_HeaderBold", doc.Item("A4_HeaderBold")))
            hfParams.Add(New ReportParameter("A4_Title", doc.Item("A4_Title")))
            hfParams.Add(New ReportParameter("A4_FooterText", doc.Item("A4_FooterText")))
            hfParams.Add(New ReportParameter("A4_FooterShowPages", doc.Item("A4_FooterShowPages")))
            hfParams.Add(New ReportParameter("DEMO", "False"))

            ReportViewer1.LocalReport.SetParameters(hfParams)
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub


#End Region

End Class
