' Builds and shows a modal print preview that lists, for each task, the protective equipment
' required by the hazards linked to that task. ApriAnteprima drives it in order: it loads the
' language-specific report definition, refills the Annex62 output table from the document's
' working data set, sets the header and footer parameters, then sizes the form to its parent and
' shows it. The report definition must be loaded before SetParameters runs, because the parameters
' are checked against that definition. Errors in each stage go to BugsController.ShowNotification
' instead of propagating.
Imports System.Drawing
Imports System.IO
Imports System.Runtime.InteropServices
Imports Infralution.Localization
Imports System.Linq
Imports Microsoft.Reporting.WinForms
Imports ZalviTo.Lib
Imports ZalviTo.Lib.DocumentModel

Public Class RelazioneAldeNorAllegato6_PPE_x_Task

    Public Sub New()

        ' La chiamata è richiesta.
        Try
            InitializeComponent()
        Catch ex As Exception
            ' The exception is reported and swallowed, so the object is still returned even if its
            ' components failed to initialize.
            BugsController.ShowNotification(ex)
        End Try

    End Sub

    Private Sub SetLocalReportLanguage(ByVal lang As String)
        Dim folder = "ZalviTo"
        Dim file = String.Format("RelazioneAldeNorAllegato6_PPE_x_task-{0}.rdlc", lang)

        Try
            Using definitionStream = ResxUtility.GetEmbeddedFileStream(folder, file)
                Me.ReportViewer1.LocalReport.LoadReportDefinition(definitionStream)
            End Using
        Catch ex As Exception
            ' Any failure with the requested language, such as a missing resource, falls back to
            ' the Italian definition. This fallback is not guarded, so its own failure reaches the
            ' catch in ApriAnteprima.
            Using fallbackStream = ResxUtility.GetEmbeddedFileStream(folder, "RelazioneAldeNorAllegato6_PPE_x_task-it.rdlc")
                Me.ReportViewer1.LocalReport.LoadReportDefinition(fallbackStream)
            End Using
        End Try

        Me.ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
    End Sub

    Public Sub ApriAnteprima(ByRef mdiParent As Form,
                                ByRef doc As Vm3_Document)
        Try
            If (IsNothing(doc.Vm3DocOptions)) Then
                ' Without document options the language suffix is empty, and the Italian fallback
                ' in SetLocalReportLanguage handles a definition that can't be loaded.
                SetLocalReportLanguage("")
            Else
                SetLocalReportLanguage(doc.Vm3DocOptions.Language)
            End If

            PreparaTabellaDati(doc.WorkingDataSet)
            AddReportParameters(doc)
            ' Manual start position is needed for the Location assignment below to take effect.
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

    Private Sub PreparaTabellaDati(ByRef doc As DocumentModel)

        ' Clearing first keeps rows from a previous preview from being repeated.
        Me.DocumentOutput.Annex62.Clear()

        Dim row As DocumentOutput.Annex62Row
        Dim hazardsRow As DocumentModel.HazardsRow 'Pericolo
        Dim ppeRow As DocumentModel.PersonalProtectiveEquipementRow

        Dim ppeAdded As List(Of String)

        For Each TskRow As DocumentModel.TaskRow In doc.Task

            ' The list resets for each task, so equipment is deduplicated by title within one task
            ' only. For example, two hazards on one task that both require "Guanti" give one row,
            ' while another task gets its own row.
            ppeAdded = New List(Of String)

            ' Trovo il pericolo
            For Each tkHz As DocumentModel.TK_HZRow In TskRow.GetTK_HZRows
                hazardsRow = doc.Hazards.FindByHZ_Id(tkHz.HZ_IdRef)
                If Not IsNothing(hazardsRow) Then
                    ' Per ogni pericolo ciclo per tutti i dpi
                    For Each hzPpeRow As DocumentModel.HZ_PPERow In hazardsRow.GetHZ_PPERows
                        ' The equipment row is reached through the named relation; rows without a
                        ' parent are skipped.
                        ppeRow = CType(hzPpeRow.GetParentRow("FK_PersonalProtectiveEquipement_HZ_PPE"), DocumentModel.PersonalProtectiveEquipementRow)

                        If Not (IsNothing(ppeRow)) Then
                            If Not (ppeAdded.Contains(ppeRow.PPE_Title)) Then

                                ppeAdded.Add(ppeRow.PPE_Title)

                                row = Me.DocumentOutput.Annex62.NewAnnex62Row
                                row.A62_TK_Identification = TskRow.TK_Description
                                row.A62_PPE_Identification = ppeRow.PPE_Title

                                Me.DocumentOutput.Annex62.AddAnnex62Row(row)

                            End If
                        End If
                    Next
                End If
            Next
        Next
    End Sub

    Private Sub AddReportParameters(ByRef doc As Vm3_Document)
        Dim parametersList As New List(Of ReportParameter)
        Try
            parametersList.Add(New ReportParameter("A6_HeaderText", doc.Item("A6_HeaderText")))
            parametersList.Add(New ReportParameter("A6_HeaderAlign", doc.Item("A6_HeaderAlign")))
            parametersList.Add(New ReportParameter("A6_HeaderBold", doc.Item("A6_HeaderBold")))
            parametersList.Add(New ReportParameter("A6_Title", doc.Item("A6_Title")))
            parametersList.Add(New ReportParameter("A6_FooterText", doc.Item("A6_FooterText")))
            parametersList.Add(New ReportParameter("A6_FooterShowPages", doc.Item("A6_FooterShowPages")))
            ' The flag is inverted: printing background colors True sends "False".
            parametersList.Add(New ReportParameter("HIDE_Colors", CStr(Not doc.PrintBackgroundColors)))
            parametersList.Add(New ReportParameter("DEMO", "False"))

            Me.ReportViewer1.LocalReport.SetParameters(parametersList)
        Catch ex As Exception
            ' If any parameter fails, SetParameters is never called, yet the preview still opens.
            BugsController.ShowNotification(ex)
        End Try

    End Sub

End Class
