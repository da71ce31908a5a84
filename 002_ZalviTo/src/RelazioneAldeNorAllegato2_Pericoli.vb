' Builds and shows a print preview of a hazard annex in a WinForms ReportViewer. It fills
' in-memory report tables from the hazard data of a Vm3_Document. ApriAnteprima stores the
' document, loads the language-specific main report and five subreport definitions, and opens the
' form modally. AggiornaReport runs on opening and on the refresh button; it pushes report
' parameters and rebuilds the output tables before refreshing the viewer. PreparaTabellaDati
' writes the rows, keying child rows by A2_Hazard_ID, and the SubreportProcessing handler hands
' those shared DocumentOutput tables to every subreport. Option Compare Text makes the string
' comparisons below case-insensitive, including the Select Case on the check mode.
Option Compare Text

Public Class RelazioneAldeNorAllegato2_Pericoli

#Region "Declarations"

  ''' <summary>
  ''' Document being previewed. ApriAnteprima sets it, and every refresh reads it, so AggiornaReport
  ''' and the refresh button rely on ApriAnteprima having run first.
  ''' </summary>
  Private Vm3Doc As Vm3_Document
  ''' <summary>
  ''' Maps each hazard's HZ_Id to its 1-based position in the Hazards table. It is rebuilt at the
  ''' start of every PreparaTabellaDati and read only through GetHzReference.
  ''' </summary>
  Dim HzReference As Dictionary(Of Integer, Integer)

#End Region

#Region "New"

  ''' <summary>
  ''' Registers the subreport handler once per form instance. A failure in designer setup or in the
  ''' registration is reported through BugsController instead of escaping the constructor.
  ''' </summary>
  Public Sub New()

    Try

      ' This call is required by the designer.
      InitializeComponent()

      ' Add any initialization after the InitializeComponent() call.
      AddHandler ReportViewer1.LocalReport.SubreportProcessing, AddressOf LocalReport_SubreportProcessing

    Catch ex As Exception
      BugsController.ShowNotification(ex)
    End Try
  End Sub

#End Region

#Region "Sub report processing handlers"

  ''' <summary>
  ''' Runs for each subreport the viewer processes and adds all five output tables every time,
  ''' whichever subreport asks. The data source names must match the dataset names in the .rdlc
  ''' files. The tables hold whatever the last PreparaTabellaDati wrote.
  ''' </summary>
  Private Sub LocalReport_SubreportProcessing(sender As Object, e As Microsoft.Reporting.WinForms.SubreportProcessingEventArgs)

    e.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DocumentOutput_Annex2_HZ", DocumentOutput.Annex2_HZ))
    e.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DocumentOutput_Annex2_HZ_RRS", DocumentOutput.Annex2_HZ_RRS))
    e.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DocumentOutput_Annex2_HZ_CPM", DocumentOutput.Annex2_HZ_CPM))
    e.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DocumentOutput_Annex2_HZ_RR", DocumentOutput.Annex2_HZ_RR))
    e.DataSources.Add(New Microsoft.Reporting.WinForms.ReportDataSource("DocumentOutput_Annex2_HZ_DZEPLP", DocumentOutput.Annex2_HZ_DZEPLP))

  End Sub

#End Region

#Region "ReportLanguage"

  ''' <summary>
  ''' lang comes straight from the document options and may be empty, since ApriAnteprima passes ""
  ''' when there are no options. That gives names ending in a bare "-", and the Italian set is used
  ''' only if one of the loads throws.
  ''' </summary>
  Private Sub SetLocalReportLanguage(lang As String)

    Dim assembly_name As String = "ZalviTo"
    Dim rpt_name As String
    Dim subrpt_name As String

    Try
      ' The file names carry the language suffix, e.g. "en" loads
      ' "RelazioneAldeNorAllegato2_Pericoli-en.rdlc". Localized subreports are registered under their
      ' suffixed names, so the main report must reference them by those names.
      rpt_name = String.Format("RelazioneAldeNorAllegato2_Pericoli-{0}", lang)
      ReportViewer1.LocalReport.LoadReportDefinition(ResxUtility.GetEmbeddedFileStream(assembly_name, rpt_name + ".rdlc"))
      subrpt_name = String.Format("RelazioneAldeNorAllegato2_HZ-{0}", lang)
      ' If any later subreport load throws, the catch reloads the main report as well. So this
      ' path never pairs a localized main report with Italian subreports.
      ReportViewer1.LocalReport.LoadSubreportDefinition(subrpt_name, ResxUtility.GetEmbeddedFileStream(assembly_name, subrpt_name + ".rdlc"))
      subrpt_name = String.Format("RelazioneAldeNorAllegato2_HZ_RRS-{0}", lang)
      ReportViewer1.LocalReport.LoadSubreportDefinition(subrpt_name, ResxUtility.GetEmbeddedFileStream(assembly_name, subrpt_name + ".rdlc"))
      subrpt_name = String.Format("RelazioneAldeNorAllegato2_HZ_CPM-{0}", lang)
      ReportViewer1.LocalReport.LoadSubreportDefinition(subrpt_name, ResxUtility.GetEmbeddedFileStream(assembly_name, subrpt_name + ".rdlc"))
      subrpt_name = String.Format("RelazioneAldeNorAllegato2_HZ_RR-{0}", lang)
      ReportViewer1.LocalReport.LoadSubreportDefinition(subrpt_name, ResxUtility.GetEmbeddedFileStream(assembly_name, subrpt_name + ".rdlc"))
      subrpt_name = String.Format("RelazioneAldeNorAllegato2_HZ_DzEpLp-{0}", lang)
      ReportViewer1.LocalReport.LoadSubreportDefinition(subrpt_name, ResxUtility.GetEmbeddedFileStream(assembly_name, subrpt_name + ".rdlc"))
    Catch ex As Exception
      ' Any exception in the localized loads switches to the Italian files, registering the
      ' subreports under the Italian names that the Italian main report references. An exception
      ' here is not caught and goes to the caller.
      ReportViewer1.LocalReport.LoadReportDefinition(ResxUtility.GetEmbeddedFileStream(assembly_name, "RelazioneAldeNorAllegato2_Pericoli-it.rdlc"))
      ReportViewer1.LocalReport.LoadSubreportDefinition("RelazioneAldeNorAllegato2_HZ-it", ResxUtility.GetEmbeddedFileStream(assembly_name, "RelazioneAldeNorAllegato2_HZ-it.rdlc"))
      ReportViewer1.LocalReport.LoadSubreportDefinition("RelazioneAldeNorAllegato2_HZ_RRS-it", ResxUtility.GetEmbeddedFileStream(assembly_name, "RelazioneAldeNorAllegato2_HZ_RRS-it.rdlc"))
      ReportViewer1.LocalReport.LoadSubreportDefinition("RelazioneAldeNorAllegato2_HZ_CPM-it", ResxUtility.GetEmbeddedFileStream(assembly_name, "RelazioneAldeNorAllegato2_HZ_CPM-it.rdlc"))
      ReportViewer1.LocalReport.LoadSubreportDefinition("RelazioneAldeNorAllegato2_HZ_RR-it", ResxUtility.GetEmbeddedFileStream(assembly_name, "RelazioneAldeNorAllegato2_HZ_RR-it.rdlc"))
      ReportViewer1.LocalReport.LoadSubreportDefinition("RelazioneAldeNorAllegato2_HZ_DzEpLp-it", ResxUtility.GetEmbeddedFileStream(assembly_name, "RelazioneAldeNorAllegato2_HZ_DzEpLp-it.rdlc"))
    End Try

    ' Applied after either branch, so print layout, page-width zoom and external images hold for
    ' whichever language was loaded. EnableExternalImages lets the definitions show images
    ' referenced outside the report.
    ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
    ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.PageWidth
    ReportViewer1.LocalReport.EnableExternalImages = True

  End Sub

#End Region

#Region "Event Handlers"

  ''' <summary>
  ''' Rebuilds parameters and tables from the same stored document, so changes to the draft radio
  ''' buttons only show after this refresh.
  ''' </summary>
  Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
    AggiornaReport()
  End Sub

  ''' <summary>
  ''' Restores the cursor that AggiornaReport switched to WaitCursor. The reset waits for the
  ''' viewer's RenderingComplete event rather than for the end of AggiornaReport.
  ''' </summary>
  Private Sub ReportViewer1_RenderingComplete(sender As Object, e As Microsoft.Reporting.WinForms.RenderingCompleteEventArgs) Handles ReportViewer1.RenderingComplete
    Cursor = Cursors.Default
  End Sub

#End Region

#Region "Methods"

  Public Sub ApriAnteprima(ByRef mdiParent As Form, ByRef doc As Vm3_Document)

    ' Stored first because AggiornaReport and every later refresh read the document only through
    ' Vm3Doc.
    Vm3Doc = doc

    Try
      ' Without options the report files get an empty language suffix, while PreparaTabellaDati
      ' uses "it" for its localized labels in the same case.
      If IsNothing(doc.Vm3DocOptions) Then
        SetLocalReportLanguage("")
      Else
        SetLocalReportLanguage(doc.Vm3DocOptions.Language)
      End If

      ' Manual start position lets the copied Location take effect, so the preview opens over the
      ' parent form with the same size and window state.
      Me.StartPosition = FormStartPosition.Manual
      Me.WindowState = mdiParent.WindowState
      Me.Location = mdiParent.Location
      Me.Size = mdiParent.Size

      AggiornaReport()
      ' ShowDialog blocks until the preview is closed; the data and the refresh request are
      ' already in place before the form appears.
      Me.ShowDialog()
    Catch ex As Exception
      BugsController.ShowNotification(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Parameters and tables must be set before RefreshReport so the viewer renders current data. An
  ''' exception from PreparaTabellaDati, including an unknown check mode, is caught here and skips
  ''' the refresh.
  ''' </summary>
  Public Sub AggiornaReport()

    Try
      Me.Cursor = Cursors.WaitCursor

      AddReportParameters(Vm3Doc)
      PreparaTabellaDati(Vm3Doc.WorkingDataSet)

      ReportViewer1.RefreshReport()

    Catch ex As Exception
      BugsController.ShowNotification(ex)
    End Try
  End Sub

  ''' <summary>
  ''' Number printed in the "[label n]" tag. With PrintProgressiveHZIdsInA1andA2 it is the hazard's
  ''' table position: ids 5, 9 and 12 give 1, 2 and 3, so id 9 prints 2. Otherwise it is HZ_Id + 1,
  ''' so id 9 prints 10. An id missing from HzReference throws KeyNotFoundException.
  ''' </summary>
  Private Function GetHzReference(hzId As Integer) As Integer
    If (Vm3Doc.PrintProgressiveHZIdsInA1andA2) Then
      Return HzReference(hzId)
    Else
      Return hzId + 1
    End If
  End Function

  ''' <summary>
  ''' Rebuilds all six output tables by walking hazard types, then their origins, then each origin's
  ''' hazards. Each hazard gets one Annex2 row, one Annex2_HZ detail row and at most one
  ''' zone/person/phase summary row. It also gets one row per shown reduction solution,
  ''' complementary measure and residual risk, each tagged with A2_Hazard_ID.
  ''' </summary>
  Private Sub PreparaTabellaDati(ByRef doc As ZalviTo.Lib.DocumentModel)

    Dim Row0 As [Lib].DocumentOutput.Annex2Row
    Dim Row1 As [Lib].DocumentOutput.Annex2_HZRow
    Dim RowCalcs As [Lib].DocumentOutput.Annex2_HZ_RRSRow
    Dim RowCPM As [Lib].DocumentOutput.Annex2_HZ_CPMRow
    Dim RowRR As [Lib].DocumentOutput.Annex2_HZ_RRRow
    Dim row2 As [Lib].DocumentOutput.Annex2_HZ_DZEPLPRow
    Dim lang As String

    ' Localized labels fall back to Italian when the document has no options.
    If IsNothing(Vm3Doc.Vm3DocOptions) Then
      lang = "it"
    Else
      lang = Vm3Doc.Vm3DocOptions.Language
    End If

    ' Numbering follows Hazards table order, not the type/origin order used below. Dictionary.Add
    ' throws on a repeated HZ_Id.
    HzReference = New Dictionary(Of Integer, Integer)
    Dim count As Integer = 0
    For Each HzRow As [Lib].DocumentModel.HazardsRow In doc.Hazards
      count += 1
      HzReference.Add(HzRow.HZ_Id, count)
    Next

    ' Cleared on every refresh so repeated refreshes don't accumulate rows.
    DocumentOutput.Annex2.Clear()
    DocumentOutput.Annex2_HZ.Clear()
    DocumentOutput.Annex2_HZ_RRS.Clear()
    DocumentOutput.Annex2_HZ_CPM.Clear()
    DocumentOutput.Annex2_HZ_RR.Clear()
    DocumentOutput.Annex2_HZ_DZEPLP.Clear()

    For Each HzGrpRow As [Lib].DocumentModel.HazardsTypesRow In doc.HazardsTypes

      ' Types with HT_Id 0 are left out entirely, together with their origins and hazards.
      If HzGrpRow.HT_Id = 0 Then Continue For

      For Each HzRow2 As [Lib].DocumentModel.HazardsOriginsRow In HzGrpRow.GetHazardsOriginsRows

        Dim hazards() As [Lib].DocumentModel.HazardsRow = HzRow2.GetHazardsRows
        ' An origin without hazards still gets one Annex2 row with A2_HazardID -1, so its group
        ' heading appears with no detail rows.
        If hazards.Length = 0 Then

          Row0 = DocumentOutput.Annex2.NewAnnex2Row()
          Row0.A2_HazardGroupID = HzRow2.HO_Id
          Row0.A2_HazardGroupDescription = HzGrpRow.HT_Description
          ' The origin text is added on a new line only when it differs from the type text. Under
          ' Option Compare Text a difference only in letter case counts as equal.
          If Not HzRow2.HO_Description = HzGrpRow.HT_Description Then
            Row0.A2_HazardGroupDescription += vbCrLf + HzRow2.HO_Description
          End If
          Row0.A2_HazardID = -1
          DocumentOutput.Annex2.AddAnnex2Row(Row0)

        Else

          For Each HzRow As [Lib].DocumentModel.HazardsRow In hazards

            Row0 = DocumentOutput.Annex2.NewAnnex2Row()
            Row0.A2_HazardGroupID = HzRow2.HO_Id
            ' Unlike the empty-origin row, rows for real hazards always carry both the type and
            ' the origin description.
            Row0.A2_HazardGroupDescription = HzGrpRow.HT_Description + vbCrLf + HzRow2.HO_Description
            Row0.A2_HazardID = HzRow.HZ_Id
            DocumentOutput.Annex2.AddAnnex2Row(Row0)

            ' Task descriptions are trimmed, joined with "; " and closed with a period, so " Load
            ' " and "Clean" give "Load; Clean.". A hazard with no tasks keeps an empty string.
            Dim Tasks As String = String.Empty
            Dim HPC As String
            For Each TKRow As [Lib].DocumentModel.TK_HZRow In HzRow.GetTK_HZRows
              ' potrebbe essere nothing
              Dim TaskRow As [Lib].DocumentModel.TaskRow = TKRow.GetParentRow("Task_TK_HZ")
              If Not String.IsNullOrEmpty(Tasks) Then
                Tasks += "; "
              End If
              Tasks += TaskRow.TK_Description.Trim
            Next
            If Not String.IsNullOrEmpty(Tasks) Then
              Tasks += "."
            End If

            HPC = String.Empty
            For Each HPCRow As [Lib].DocumentModel.HPC_HZRow In HzRow.GetHPC_HZRows
              'if nothing exception 
              Dim HPCRow1 As [Lib].DocumentModel.HazardsPotentialConsequencesRow = doc.HazardsPotentialConsequences.FindByHPC_Id(HPCRow.HPC_IdRef)
              If Not String.IsNullOrEmpty(HPC) Then
                HPC += "; "
              End If
              HPC += HPCRow1.HPC_Description
            Next

            ' Free-text consequences are appended after the listed ones with the same separator.
            If Not String.IsNullOrEmpty(HzRow.HZ_OtherHPC) Then
              If Not String.IsNullOrEmpty(HPC) Then
                HPC += "; "
              End If
              HPC += HzRow.HZ_OtherHPC
            End If

            ' The result starts with a line break so it sits under the hazard text. For example,
            ' "Cut" and "Burn" plus other text "Crush" become a line break, the localized
            ' "Consequences" label, then "Cut; Burn; Crush.", with nothing inserted between label
            ' and list.
            If String.IsNullOrEmpty(HPC) Then
              HPC = vbCrLf + MyDict.GetLocString(lang, "ConsequencesNone")
            Else
              HPC = vbCrLf + MyDict.GetLocString(lang, "Consequences") + HPC + "."
            End If

            Dim A2_Hazard_HPC As String = HPC

            Row1 = DocumentOutput.Annex2_HZ.NewAnnex2_HZRow()
            With Row1
              .A2_Hazard_ID = HzRow.HZ_Id
              ' With PrintHZIdsInA2 the description opens with a "[label n]" line whose number
              ' comes from GetHzReference.
              If Vm3Doc.PrintHZIdsInA2 Then
                .A2_HazardDescription = String.Format("[{0} {1}]" + Environment.NewLine, MyDict.GetLocString(lang, "HZ_Ref"), GetHzReference(HzRow.HZ_Id))
              Else
                .A2_HazardDescription = String.Empty
              End If
              .A2_HazardDescription += HzRow.HZ_HazardDescription + A2_Hazard_HPC
              ' Values before (1) and after (2) reduction are copied field by field; G, F, P and E
              ' take the SH, XP, OH and AH values in that order.
              .A2_HazardG1 = HzRow.HZ_RemBeforeSHValue
              .A2_HazardF1 = HzRow.HZ_RemBeforeXPValue
              .A2_HazardP1 = HzRow.HZ_RemBeforeOHValue
              .A2_HazardE1 = HzRow.HZ_RemBeforeAHValue
              .A2_HazardG2 = HzRow.HZ_RemAfterSHValue
              .A2_HazardF2 = HzRow.HZ_RemAfterXPValue
              .A2_HazardP2 = HzRow.HZ_RemAfterOHValue
              .A2_HazardE2 = HzRow.HZ_RemAfterAHValue

              ' R1 and R2 show either the description text or the numeric value, while the
              ' background colors below always use the numeric values.
              If Vm3Doc.PrintA2RiskDescriptions Then
                .A2_HazardR1 = HzRow.HZ_RemBeforeDescription
                .A2_HazardR2 = HzRow.HZ_RemAfterDescription
              Else
                .A2_HazardR1 = HzRow.HZ_RemBeforeValue
                .A2_HazardR2 = HzRow.HZ_RemAfterValue
              End If

              .A2_HazardTasks = Tasks
              ' These counts cover every linked row, including solutions and measures that the
              ' draft filter below skips.
              .A2_Hazard_RrsCount = HzRow.GetHZ_RRSRows.Length
              .A2_Hazard_CpmCount = HzRow.GetHZ_CPMRows.Length
              .A2_Hazard_RrCount = HzRow.GetResidualRisksRows.Length
              .A2_HazardR1_BgColor = GetRiskColor(HzRow.HZ_RemBeforeValue)     ' X180327
              .A2_HazardR2_BgColor = GetRiskColor(HzRow.HZ_RemAfterValue)      ' X180327

              ' PPE titles are joined with ", " and always end with a period. No PPE gives the
              ' localized "PpeNone" text plus ".", and two give e.g. "Gloves, Goggles.".
              .A2_PPE_Required = ""
              If HzRow.GetHZ_PPERows.Length = 0 Then
                .A2_PPE_Required = MyDict.GetLocString(lang, "PpeNone")
              Else

                For Each HzPPERow As [Lib].DocumentModel.HZ_PPERow In HzRow.GetHZ_PPERows
                  Dim PPErow As [Lib].DocumentModel.PersonalProtectiveEquipementRow
                  If Not String.IsNullOrEmpty(.A2_PPE_Required) Then
                    .A2_PPE_Required += ", "
                  End If
                  PPErow = HzPPERow.GetParentRow("FK_PersonalProtectiveEquipement_HZ_PPE")
                  .A2_PPE_Required += PPErow.PPE_Title
                Next

              End If
              .A2_PPE_Required += "."

              .A2_SafetyProcedures = ""

              ' Each procedure title is preceded by a line break, so a non-empty list starts with
              ' one and gets no closing period, unlike the empty case.
              If HzRow.GetSafetyProceduresRows.Length = 0 Then
                .A2_SafetyProcedures = MyDict.GetLocString(lang, "SpNone") + "."
              Else
                For Each SafetyProcedureRow As [Lib].DocumentModel.SafetyProceduresRow In HzRow.GetSafetyProceduresRows
                  .A2_SafetyProcedures += vbCrLf + SafetyProcedureRow.SP_Title
                Next
              End If

            End With

            DocumentOutput.Annex2_HZ.AddAnnex2_HZRow(Row1)

            ' Zones, exposed persons and life-cycle phases come straight from the hazard in LISTS
            ' mode, or from its linked tasks in TASKS mode. Any other mode throws, leaving the
            ' tables filled only up to this hazard.
            Select Case HzRow.HZ_CheckMode

              Case "LISTS"

                'Dichiaro un nuovo record di "tabella condivisa" e poi popoliamolo con i dati delle DangerousZone,
                'ExposedPeople e LifeCyclePhases

                'Verifichiamo se abbiamo del materiale...
                Dim NumDZ_EP_LP As Integer = 0
                'nothing exception gestita 
                If Not IsNothing(HzRow.GetDZ_HZRows) Then
                  NumDZ_EP_LP += HzRow.GetDZ_HZRows.Length
                End If
                If Not IsNothing(HzRow.GetEP_HZRows) Then
                  NumDZ_EP_LP += HzRow.GetEP_HZRows.Length
                End If
                If Not IsNothing(HzRow.GetLP_HZRows) Then
                  NumDZ_EP_LP += HzRow.GetLP_HZRows.Length
                End If

                ' A summary row is written only when at least one zone, person or phase is linked.
                ' Each of its three lists is joined with "; " and ends with a period if non-empty.
                If NumDZ_EP_LP > 0 Then
                  row2 = DocumentOutput.Annex2_HZ_DZEPLP.NewAnnex2_HZ_DZEPLPRow()
                  row2.A2_Hazard_ID = HzRow.HZ_Id

                  row2.A2_DZ_Descriptions = ""
                  row2.A2_EP_Descriptions = ""
                  row2.A2_LP_Descriptions = ""

                  For Each DzTkRow As [Lib].DocumentModel.DZ_HZRow In HzRow.GetDZ_HZRows
                    'aggiornamento 180417
                    'vedere Not Nothing
                    Dim DZRow As [Lib].DocumentModel.DangerousZonesRow = DzTkRow.GetParentRow("DangerousZones_DZ_HZ")
                    If Not String.IsNullOrEmpty(row2.A2_DZ_Descriptions) Then
                      row2.A2_DZ_Descriptions += "; "
                    End If
                    row2.A2_DZ_Descriptions += DZRow.DZ_Description
                  Next
                  If Not String.IsNullOrEmpty(row2.A2_DZ_Descriptions) Then
                    row2.A2_DZ_Descriptions += "."
                  End If

                  ' gestione nothing
                  For Each HzEpRow As [Lib].DocumentModel.EP_HZRow In HzRow.GetEP_HZRows
                    Dim EPRow As [Lib].DocumentModel.ExposedPersonsRow = HzEpRow.GetParentRow("ExposedPersons_EP_HZ")
                    If Not String.IsNullOrEmpty(row2.A2_EP_Descriptions) Then
                      row2.A2_EP_Descriptions += "; "
                    End If
                    row2.A2_EP_Descriptions += EPRow.EP_Title
                  Next
                  If Not String.IsNullOrEmpty(row2.A2_EP_Descriptions) Then
                    row2.A2_EP_Descriptions += "."
                  End If
                  'manca gestione nothing
                  For Each HzLpRow As [Lib].DocumentModel.LP_HZRow In HzRow.GetLP_HZRows
                    'saLppiamo come recuperare il testo descrittivo...
                    Dim LPRow As [Lib].DocumentModel.MachineLifeCiclePhasesRow = HzLpRow.GetParentRow("MachineLifeCiclePhases_LP_HZ")
                    If Not String.IsNullOrEmpty(row2.A2_LP_Descriptions) Then
                      row2.A2_LP_Descriptions += "; "
                    End If
                    row2.A2_LP_Descriptions += LPRow.MLCP_Title
                  Next
                  If Not String.IsNullOrEmpty(row2.A2_LP_Descriptions) Then
                    row2.A2_LP_Descriptions += "."
                  End If

                  DocumentOutput.Annex2_HZ_DZEPLP.AddAnnex2_HZ_DZEPLPRow(row2)

                End If

              Case "TASKS"
                ' This first pass only counts links across all the hazard's tasks, to decide
                ' whether a summary row is needed.
                Dim NumDZ_EP_LP As Integer = 0
                'task
                For Each TKRow As [Lib].DocumentModel.TK_HZRow In HzRow.GetTK_HZRows
                    ' Tasks are looked up by TK_IdRef in the working data set rather than through
                    ' the relation used for the task text above.
                    Dim TaskRow As [Lib].DocumentModel.TaskRow = Vm3Doc.WorkingDataSet.Task.FindByTK_Id(TKRow.TK_IdRef)
                    ' ok gestione nothing
                    NumDZ_EP_LP += TaskRow.GetDZ_TKRows.Length
                    NumDZ_EP_LP += TaskRow.GetEP_TKRows.Length
                    NumDZ_EP_LP += TaskRow.GetLP_TKRows.Length
                Next
                If NumDZ_EP_LP > 0 Then
                  row2 = DocumentOutput.Annex2_HZ_DZEPLP.NewAnnex2_HZ_DZEPLPRow()
                  row2.A2_Hazard_ID = HzRow.HZ_Id

                  row2.A2_DZ_Descriptions = ""
                  row2.A2_EP_Descriptions = ""
                  row2.A2_LP_Descriptions = ""

                  ' Ids already written are remembered across all tasks of this hazard, so an
                  ' entry shared by tasks is listed once. Tasks with zones 1, 2 and 2, 3 give
                  ' three descriptions in first-seen order.
                  Dim DZDescriptionList As New List(Of Integer)
                  Dim EPDescriptionList As New List(Of String)
                  Dim LPDescriptionList As New List(Of String)

                  For Each TKRow As [Lib].DocumentModel.TK_HZRow In HzRow.GetTK_HZRows
                    Dim TaskRow As [Lib].DocumentModel.TaskRow = Vm3Doc.WorkingDataSet.Task.FindByTK_Id(TKRow.TK_IdRef)

                    For Each DzTkRow As [Lib].DocumentModel.DZ_TKRow In TaskRow.GetDZ_TKRows
                      ' gestione nothing
                      If Not DZDescriptionList.Contains(DzTkRow.DZ_IdRef) Then
                        DZDescriptionList.Add(DzTkRow.DZ_IdRef)
                        Dim DZRow As [Lib].DocumentModel.DangerousZonesRow = DzTkRow.GetParentRow("DangerousZones_DZ_TK")
                        If Not String.IsNullOrEmpty(row2.A2_DZ_Descriptions) Then
                          row2.A2_DZ_Descriptions += "; "
                        End If
                        row2.A2_DZ_Descriptions += DZRow.DZ_Description
                      End If
                    Next

                    For Each HzEpRow As [Lib].DocumentModel.EP_TKRow In TaskRow.GetEP_TKRows
                      ' gestione nothing
                      If Not EPDescriptionList.Contains(HzEpRow.EP_IdRef) Then
                        EPDescriptionList.Add(HzEpRow.EP_IdRef)
                        Dim EPRow As [Lib].DocumentModel.ExposedPersonsRow = HzEpRow.GetParentRow("ExposedPersons_PE_TK")
                        If Not String.IsNullOrEmpty(row2.A2_EP_Descriptions) Then
                          row2.A2_EP_Descriptions += "; "
                        End If
                        row2.A2_EP_Descriptions += EPRow.EP_Title
                      End If
                    Next

                    For Each HzLpRow As [Lib].DocumentModel.LP_TKRow In TaskRow.GetLP_TKRows
                      ' gestione nothing
                      If Not LPDescriptionList.Contains(HzLpRow.LP_IdRef) Then
                        LPDescriptionList.Add(HzLpRow.LP_IdRef)
                        Dim LPRow As [Lib].DocumentModel.MachineLifeCiclePhasesRow = HzLpRow.GetParentRow("MachineLifeCiclePhases_LP_TK")
                        If Not String.IsNullOrEmpty(row2.A2_LP_Descriptions) Then
                          row2.A2_LP_Descriptions += "; "
                        End If
                        row2.A2_LP_Descriptions += LPRow.MLCP_Title
                      End If
                    Next

                  Next

                  ' Periods are added only after all tasks are merged, so each list ends with
                  ' exactly one.
                  If Not String.IsNullOrEmpty(row2.A2_DZ_Descriptions) Then
                    row2.A2_DZ_Descriptions += "."
                  End If
                  If Not String.IsNullOrEmpty(row2.A2_EP_Descriptions) Then
                    row2.A2_EP_Descriptions += "."
                  End If

                  If Not String.IsNullOrEmpty(row2.A2_LP_Descriptions) Then
                    row2.A2_LP_Descriptions += "."
                  End If

                  DocumentOutput.Annex2_HZ_DZEPLP.AddAnnex2_HZ_DZEPLPRow(row2)

                End If

              Case Else
                Throw New ArgumentException("RelazioneAldeNorAllegato2_Pericoli.PreparaTabellaDati() - HzRow.HZ_CheckMode")

            End Select
            ' With rbtNoDrafts checked, solutions marked not completed are dropped; with
            ' rbtOnlyDrafts checked, completed ones are dropped; otherwise all are kept. Kept
            ' drafts get the localized "Draft" prefix.
            Dim CalculationRow As [Lib].DocumentModel.ReductionRiskSolutionsRow
            For Each HzCalcRow As [Lib].DocumentModel.HZ_RRSRow In HzRow.GetHZ_RRSRows
              CalculationRow = Vm3Doc.WorkingDataSet.ReductionRiskSolutions.FindByRRS_Id(HzCalcRow.RRS_IdRef)
              If rbtNoDrafts.Checked AndAlso CalculationRow.RRS_NotCompleted Then
                ' skip this one...
              ElseIf rbtOnlyDrafts.Checked AndAlso (Not CalculationRow.RRS_NotCompleted) Then
                ' skip this one...
              Else
                RowCalcs = DocumentOutput.Annex2_HZ_RRS.NewAnnex2_HZ_RRSRow
                With RowCalcs
                  .A2_Hazard_ID = HzRow.HZ_Id
                  .A2_RRS_ID = CalculationRow.RRS_Id
                  If CalculationRow.RRS_NotCompleted Then
                    .A2_RRS_Description = MyDict.GetLocString(lang, "Draft")
                  Else
                    .A2_RRS_Description = String.Empty
                  End If
                  .A2_RRS_Description += CalculationRow.RRS_Description
                  ' Norms are appended on their own lines after a localized heading, only when the
                  ' field is neither null nor empty.
                  If Not CalculationRow.IsRRS_NormsNull AndAlso Not String.IsNullOrEmpty(CalculationRow.RRS_Norms) Then
                    .A2_RRS_Description += Chr(13) + Chr(10) + MyDict.GetLocString(lang, "Norms") + Chr(13) + Chr(10) + CalculationRow.RRS_Norms
                  End If
                  ' A null category is printed as " --- " rather than left blank.
                  If CalculationRow.IsRRS_CircuitalSolutionTypeFullDescriptionNull Then
                    .A2_RRS_CategoriaSicurezza = " --- "
                  Else
                    .A2_RRS_CategoriaSicurezza = CalculationRow.RRS_CircuitalSolutionTypeFullDescription
                  End If
                  .A2_RRS_Controllo = CalculationRow.RRS_CheckMethod_Ref
                End With
                DocumentOutput.Annex2_HZ_RRS.AddAnnex2_HZ_RRSRow(RowCalcs)
              End If
            Next
            ' Complementary measures get the same filter, draft prefix, norms and category
            ' handling as the solutions above. Here the filter tests CPM_NotCompleted against the
            ' strings "True" and "False".
            For Each HzCPMRow As [Lib].DocumentModel.HZ_CPMRow In HzRow.GetHZ_CPMRows
              Dim CalculationClosingRow As [Lib].DocumentModel.ComplementaryProtectiveMeasuresRow
              CalculationClosingRow = Vm3Doc.WorkingDataSet.ComplementaryProtectiveMeasures.FindByCPM_Id(HzCPMRow.CPM_IdRef)
              If rbtNoDrafts.Checked AndAlso (CalculationClosingRow.CPM_NotCompleted = "True") Then
                ' skip this one...
              ElseIf rbtOnlyDrafts.Checked AndAlso (CalculationClosingRow.CPM_NotCompleted = "False") Then
                ' skip this one...
              Else
                RowCPM = DocumentOutput.Annex2_HZ_CPM.NewAnnex2_HZ_CPMRow
                With RowCPM
                  .A2_Hazard_ID = HzRow.HZ_Id
                  .A2_CPM_ID = CalculationClosingRow.CPM_Id
                  If CalculationClosingRow.CPM_NotCompleted Then
                    .A2_CPM_Description = MyDict.GetLocString(lang, "Draft")
                  Else
                    .A2_CPM_Description = String.Empty
                  End If
                  .A2_CPM_Description += CalculationClosingRow.CPM_Description
                  If Not CalculationClosingRow.IsCPM_NormsNull AndAlso Not String.IsNullOrEmpty(CalculationClosingRow.CPM_Norms) Then
                    .A2_CPM_Description += Chr(13) + Chr(10) + MyDict.GetLocString(lang, "Norms") + Chr(13) + Chr(10) + CalculationClosingRow.CPM_Norms
                  End If
                  If CalculationClosingRow.IsCPM_CircuitalSolutionTypeFullDescriptionNull Then
                    .A2_CPM_CategoriaSicurezza = " --- "
                  Else
                    .A2_CPM_CategoriaSicurezza = CalculationClosingRow.CPM_CircuitalSolutionTypeFullDescription
                  End If
                  .A2_CPM_Controllo = CalculationClosingRow.CPM_CheckMethod_Ref
                End With
                DocumentOutput.Annex2_HZ_CPM.AddAnnex2_HZ_CPMRow(RowCPM)
              End If
            Next
            ' Residual risks are not filtered; each one becomes a row.
            For Each HzRR As [Lib].DocumentModel.ResidualRisksRow In HzRow.GetResidualRisksRows
              RowRR = DocumentOutput.Annex2_HZ_RR.NewAnnex2_HZ_RRRow
              With RowRR
                .A2_Hazard_ID = HzRow.HZ_Id
                .A2_RR_ID = HzRR.RR_Id
                .A2_RR_Description = HzRR.RR_Description
              End With
              DocumentOutput.Annex2_HZ_RR.AddAnnex2_HZ_RRRow(RowRR)
            Next
          Next

        End If
      Next

    Next

  End Sub

  ''' <summary>
  ''' Picks a background color by checking the document limits in order with &lt;=, so a value equal
  ''' to a limit takes the lower band. With limits 2, 4 and 8, values 3 and 4 give "#A0FFA0", 6
  ''' gives "#FFFFA0" and 9 gives "#FFA0A0".
  ''' </summary>
  Private Function GetRiskColor(riskValue As Double) As String

    If riskValue <= Vm3Doc.REM_Limit0 Then
      Return "#A0FFA0"
    ElseIf riskValue <= Vm3Doc.REM_Limit1 Then
      Return "#A0FFA0"
    ElseIf riskValue <= Vm3Doc.REM_Limit2 Then
      Return "#FFFFA0"
    Else
      Return "#FFA0A0"
    End If

  End Function

  ''' <summary>
  ''' Header, title and footer settings are read from the document by key, and the risk limits are
  ''' passed as the POND values. The names must match parameters declared in the loaded report.
  ''' HIDE_Colors is the inverse of PrintBackgroundColors, and DEMO is always "False".
  ''' </summary>
  Private Sub AddReportParameters(ByRef doc As Vm3_Document)

    Dim parameters As New List(Of Microsoft.Reporting.WinForms.ReportParameter)

    Try

      '-----------------------------------------------------
      parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A2_HeaderText", doc("A2_HeaderText")))
      parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A2_HeaderAlign", doc("A2_HeaderAlign")))
      parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A2_HeaderBold", doc("A2_HeaderBold")))
      parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A2_Title", doc("A2_Title")))
      parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A2_FooterText", doc("A2_FooterText")))
      parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("A2_FooterShowPages", doc("A2_FooterShowPages")))
      parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("POND_Min", doc.REM_MinValue))
      parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("POND_Val_1", doc.REM_Limit0))
      parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("POND_Val_2", doc.REM_Limit1))
      parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("POND_Val_3", doc.REM_Limit2))
      parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("POND_Max", doc.REM_MaxValue))
      parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("HIDE_Colors", Not Vm3Doc.PrintBackgroundColors))

      parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter("DEMO", "False"))
      '-----------------------------------------------------

      ReportViewer1.LocalReport.SetParameters(parameters)
    Catch ex As Exception
      BugsController.ShowNotification(ex)
    End Try

  End Sub

#End Region

End Class
