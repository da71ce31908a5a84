' Builds and shows a print preview of the safety-procedures annex for a document. ApriAnteprima
' loads the layout for the document's language, flattens the hazard hierarchy into a single output
' table, and fills the header and footer parameters from the document. It then places the form
' over the parent window and shows it modally. Data and parameters are set before RefreshReport
' renders the report. Any error in these steps is shown through BugsController and is not passed
' on to the caller.
Imports Microsoft.Reporting.WinForms
Imports ZalviTo.Lib

Public Class RelazioneAldeNorAllegato5_SafetyProcedures_new

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        Try
            InitializeComponent()
        Catch ex As Exception
            ' A designer failure is reported and the constructor still returns, so the form can
            ' exist without some of its controls.
            BugsController.ShowNotification(ex)
        End Try
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Loads the layout named after the language, e.g. "en" gives
    ''' "RelazioneAldeNorAllegato5_SafetyProcedures-en.rdlc". Any failure falls back to the "-it"
    ''' layout. If that also fails, the exception reaches the caller's handler.
    ''' </summary>
    Private Sub SetLocalReportLanguage(ByVal lang As String)
        Const xmlns As String = "ZalviTo"
        Dim resName As String = String.Format("RelazioneAldeNorAllegato5_SafetyProcedures-{0}.rdlc", lang)
        Try
            Me.ReportViewer1.LocalReport.LoadReportDefinition(ResxUtility.GetEmbeddedFileStream(xmlns, resName))
        Catch ex As Exception
            Me.ReportViewer1.LocalReport.LoadReportDefinition(ResxUtility.GetEmbeddedFileStream(xmlns, "RelazioneAldeNorAllegato5_SafetyProcedures-it.rdlc"))
        End Try
        ' Display settings are applied after whichever layout, requested or fallback, was loaded.
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.PageWidth
    End Sub

    Public Sub ApriAnteprima(ByRef mdiParent As Form, ByRef doc As Vm3_Document)
        Try
            ' imposto il language
            If IsNothing(doc.Vm3DocOptions) Then
                ' With no options the resource name becomes
                ' "RelazioneAldeNorAllegato5_SafetyProcedures-.rdlc". If that cannot be loaded,
                ' the catch in SetLocalReportLanguage falls back to the "-it" layout.
                SetLocalReportLanguage("")
            Else
                SetLocalReportLanguage(doc.Vm3DocOptions.Language)
            End If

            'preparo la tabella dati
            PreparaTabellaDati(doc)
            ' preparo i parametri di stampa
            AddReportParameters(doc)
            ' apro il report
            Me.StartPosition = FormStartPosition.Manual
            ' The preview takes the parent's state, position and size, so it covers the same area
            ' as the window that opened it.
            Me.WindowState = mdiParent.WindowState
            Me.Location = mdiParent.Location
            Me.Size = mdiParent.Size
            ReportViewer1.RefreshReport()
            ' ShowDialog blocks until the user closes the preview. Exceptions raised while it is
            ' open are caught below.
            Me.ShowDialog()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    Private Sub PreparaTabellaDati(ByRef Vm3Doc As Vm3_Document)

        Dim workDS As DocumentModel = Vm3Doc.WorkingDataSet

        Dim lang As String = ""
        If Not IsNothing(Vm3Doc.Vm3DocOptions) Then
            lang = Vm3Doc.Vm3DocOptions.Language
        End If

        'fill the new repeat table
        Dim reportDS As New DocumentOutput
        Dim outRow As DocumentOutput.Annex5_hzRow

        ' Hazard types with HT_Id 0 are left out of the annex.
        For Each row As DocumentModel.HazardsTypesRow In workDS.HazardsTypes.Rows
            If row.HT_Id = 0 Then Continue For
            For Each HOrow As DocumentModel.HazardsOriginsRow In row.GetHazardsOriginsRows
                ' Each origin yields rows in one of three ways. A hazard with procedures gives one
                ' row per procedure. A hazard without procedures gives one row with SP_Id -1. An
                ' origin without hazards gives one row with HZ_Id -1. For example, one origin with
                ' two hazards, one having 3 procedures and the other none, gives 4 rows, or 3 in
                ' short mode.
                If HOrow.GetHazardsRows.Length > 0 Then
                    For Each HZrow As DocumentModel.HazardsRow In HOrow.GetHazardsRows
                        If HZrow.GetSafetyProceduresRows.Length > 0 Then
                            For Each SPRow As DocumentModel.SafetyProceduresRow In HZrow.GetSafetyProceduresRows
                                outRow = reportDS.Annex5_hz.NewAnnex5_hzRow
                                outRow.A5_HT_Id = row.HT_Id
                                outRow.A5_HT_Description = row.HT_Description
                                outRow.A5_HO_Id = HOrow.HO_Id
                                outRow.A5_HO_Description = HOrow.HO_Description
                                outRow.A5_HZ_Id = HZrow.HZ_Id
                                outRow.A5_HZ_Description = HZrow.HZ_HazardDescription
                                outRow.A5_SP_Id = SPRow.SP_Id
                                outRow.A5_SP_Title = SPRow.SP_Title
                                outRow.A5_SP_Description = SPRow.SP_ExtDescription

                                reportDS.Annex5_hz.AddAnnex5_hzRow(outRow)
                            Next


                        Else
                            ' Short mode drops the placeholder rows, so only hazards that have
                            ' procedures appear.
                            If Not Vm3Doc.PrintA4ShortMode Then
                                outRow = reportDS.Annex5_hz.NewAnnex5_hzRow
                                outRow.A5_HT_Id = row.HT_Id
                                outRow.A5_HT_Description = row.HT_Description
                                outRow.A5_HO_Id = HOrow.HO_Id
                                outRow.A5_HO_Description = HOrow.HO_Description
                                outRow.A5_HZ_Id = HZrow.HZ_Id
                                outRow.A5_HZ_Description = HZrow.HZ_HazardDescription
                                outRow.A5_SP_Id = -1
                                outRow.A5_SP_Title = ""
                                outRow.A5_SP_Description = ""

                                reportDS.Annex5_hz.AddAnnex5_hzRow(outRow)
                            End If

                        End If


                    Next
                Else
                    If Not Vm3Doc.PrintA4ShortMode Then
                        outRow = reportDS.Annex5_hz.NewAnnex5_hzRow
                        outRow.A5_HT_Id = row.HT_Id
                        outRow.A5_HT_Description = row.HT_Description
                        outRow.A5_HO_Id = HOrow.HO_Id
                        outRow.A5_HO_Description = HOrow.HO_Description
                        ' HZ_Id -1 and the fixed Italian text mark an origin that has no hazards,
                        ' whatever the report language.
                        outRow.A5_HZ_Id = -1
                        outRow.A5_HZ_Description = "Nessun pericolo presente"
                        outRow.A5_SP_Id = -1
                        outRow.A5_SP_Title = ""
                        outRow.A5_SP_Description = ""
                        reportDS.Annex5_hz.AddAnnex5_hzRow(outRow)
                    End If

                End If
            Next
        Next

        ' The binding source is pointed at the new dataset, and the Annex5_hz table is selected by
        ' name.
        Me.Annex5_hzDataTableBindingSource.DataSource = reportDS
        Me.Annex5_hzDataTableBindingSource.DataMember = "Annex5_hz"
    End Sub
    Private Sub AddReportParameters(ByRef doc As Vm3_Document)
        Dim parameters As New List(Of ReportParameter)
        Try
            ' Values come from the document's indexer by key. If any lookup or constructor throws,
            ' SetParameters is never reached and the error is only shown.
            parameters.Add(New ReportParameter("A5_HeaderText", doc("A5_HeaderText")))
            parameters.Add(New ReportParameter("A5_HeaderAlign", doc("A5_HeaderAlign")))
            parameters.Add(New ReportParameter("A5_HeaderBold", doc("A5_HeaderBold")))
            parameters.Add(New ReportParameter("A5_Title", doc("A5_Title")))
            parameters.Add(New ReportParameter("A5_FooterText", doc("A5_FooterText")))
            parameters.Add(New ReportParameter("A5_FooterShowPages", doc("A5_FooterShowPages")))
            ' DEMO is always passed as the string "False".
            parameters.Add(New ReportParameter("DEMO", "False"))

            Me.ReportViewer1.LocalReport.SetParameters(parameters)
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
       
    End Sub

End Class
