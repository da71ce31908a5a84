Option Compare Text

Imports Microsoft.Reporting.WinForms
Imports ZalviTo.Lib

''' <summary>
''' Print preview for annex 6. It lists, for each protective equipment item, the machine life-cycle
''' phases it is needed in.
''' </summary>
Public Class RelazioneAldeNorAllegato6_PPE_x_mlcf

    Public Sub New()

        ' Chiamata richiesta dalla finestra di progettazione.
        Try
            InitializeComponent()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
        ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

    End Sub

    ''' <summary>
    ''' Same fallback as annex 5: an unknown language or missing layout loads the "-it" layout.
    ''' </summary>
    Private Sub SetLocalReportLanguage(ByVal lang As String)
        Const xmlns As String = "ZalviTo"
        Dim resName As String = String.Format("RelazioneAldeNorAllegato6_PPE_x_mlcf-{0}.rdlc", lang)
        Try
            Me.ReportViewer1.LocalReport.LoadReportDefinition(ResxUtility.GetEmbeddedFileStream(xmlns, resName))
        Catch ex As Exception
            Me.ReportViewer1.LocalReport.LoadReportDefinition(ResxUtility.GetEmbeddedFileStream(xmlns, "RelazioneAldeNorAllegato6_PPE_x_mlcf-it.rdlc"))
        End Try
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.PageWidth
    End Sub

    Public Sub ApriAnteprima(ByRef mdiParent As Form, ByRef doc As Vm3_Document)
        Try
            ' imposto il language
            If IsNothing(doc.Vm3DocOptions) Then
                SetLocalReportLanguage("")
            Else
                SetLocalReportLanguage(doc.Vm3DocOptions.Language)
            End If

            'preparo la tabella dati
            PreparaTabellaDati(doc.WorkingDataSet)
            ' preparo i parametri di stampa
            AddReportParameters(doc)
            ' apro il report
            Me.StartPosition = FormStartPosition.Manual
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
    ''' The output DataSet is a designer field kept between calls, so it is cleared first or rows
    ''' would repeat. Equipment with no phase reachable through its hazards adds no rows.
    ''' </summary>
    Private Sub PreparaTabellaDati(ByRef doc As DocumentModel)
        Me.DocumentOutput.Annex61.Clear()
        Dim outRow As DocumentOutput.Annex61Row

        For Each rowPPE As DocumentModel.PersonalProtectiveEquipementRow In doc.PersonalProtectiveEquipement.Rows
            ' costruzione dell'elenco unico dei MLCF per ogni PPE: l'ho fatto qui in modo da avere meno complessita' 
            Dim lista As New List(Of String)

            For Each hzppeRow As DocumentModel.HZ_PPERow In rowPPE.GetChildRows("FK_PersonalProtectiveEquipement_HZ_PPE") 'lista dei pericoli collegati
                Dim hzRow As DocumentModel.HazardsRow = hzppeRow.GetParentRow("FK_Hazards_HZ_PPE")

                ' Option Compare Text makes this test case-insensitive, so "tasks" also takes this
                ' branch. Such hazards reach phases through their tasks; other hazards use direct
                ' phase links.
                If hzRow.HZ_CheckMode = "TASKS" Then
                    For Each tkHZrow As DocumentModel.TK_HZRow In hzRow.GetTK_HZRows 'lista delle sue procedure di sicurezza
                        For Each lptkRow As DocumentModel.LP_TKRow In CType(tkHZrow.GetParentRow("Task_TK_HZ"), DocumentModel.TaskRow).GetLP_TKRows  'lista delle fasi/mezzi-ciclo-vita collegati alla singola procedura
                            Dim mlcfRow As DocumentModel.MachineLifeCiclePhasesRow = lptkRow.GetParentRow("MachineLifeCiclePhases_LP_TK") 'singola fase-mezzo-ciclo-vita
                            ' List.Contains ignores Option Compare Text and compares exactly.
                            ' Titles differing only in case are both kept. The order is the order
                            ' first met.
                            If Not lista.Contains(mlcfRow.MLCP_Title) Then lista.Add(mlcfRow.MLCP_Title) 'ho un elenco unico di MLCF per ogni PPE
                        Next
                    Next
                Else
                    For Each lphzRow As DocumentModel.LP_HZRow In hzRow.GetLP_HZRows 'lista diretta delle fasi/mezzi-ciclo-vita collegati al singolo pericolo
                        Dim mlcfRow As DocumentModel.MachineLifeCiclePhasesRow = lphzRow.GetParentRow("MachineLifeCiclePhases_LP_HZ") 'singola fase-mezzo-ciclo-vita
                        If Not lista.Contains(mlcfRow.MLCP_Title) Then lista.Add(mlcfRow.MLCP_Title) 'ho un elenco unico di MLCF per ogni PPE
                    Next
                End If
                
            Next

            ' ora creo le righe per il report
            For Each mctitle As String In lista
                outRow = DocumentOutput.Annex61.NewAnnex61Row
                outRow.A61_PPE_Identification = rowPPE.PPE_Title
                ' The description goes on a new line only when present, e.g. "Gloves" and
                ' "Nitrile" become "Gloves" CRLF "Nitrile".
                If Not String.IsNullOrEmpty(rowPPE.PPE_ExtDescription) Then
                    outRow.A61_PPE_Identification &= vbCrLf & rowPPE.PPE_ExtDescription
                End If
                outRow.A61_MLCP_Identification = mctitle
                DocumentOutput.Annex61.AddAnnex61Row(outRow)
            Next

        Next
    End Sub

    Private Sub AddReportParameters(ByRef doc As Vm3_Document)
        Dim parameters As New List(Of ReportParameter)
        Try
            parameters.Add(New ReportParameter("A6_HeaderText", doc("A6_HeaderText")))
            parameters.Add(New ReportParameter("A6_HeaderAlign", doc("A6_HeaderAlign")))
            parameters.Add(New ReportParameter("A6_HeaderBold", doc("A6_HeaderBold")))
            parameters.Add(New ReportParameter("A6_Title", doc("A6_Title")))
            parameters.Add(New ReportParameter("A6_FooterText", doc("A6_FooterText")))
            parameters.Add(New ReportParameter("A6_FooterShowPages", doc("A6_FooterShowPages")))
            ' report specific parameter
            parameters.Add(New ReportParameter("HIDE_Colors", CStr(Not doc.PrintBackgroundColors)))
            parameters.Add(New ReportParameter("DEMO", "False"))

            Me.ReportViewer1.LocalReport.SetParameters(parameters)
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
        
    End Sub

End Class
