' Shows a modal print preview of a report built from a document's working dataset, and separately
' shows a repeating message box. ApriAnteprima drives the preview. It loads a language-specific
' embedded report layout, binds the document tables, and flattens each task's linked dangerous
' zones, exposed persons and life-cycle phases into text rows of an output table. It then sets the
' report parameters, places the form over its parent and shows it. RandomDemoAdvice is a lazily
' created single instance whose repeating timer fires every five minutes.
Imports Microsoft.Reporting.WinForms

Public Class RelazioneAldeNor

    ''' <summary>
    ''' Designer setup failures go to BugsController.ShowNotification, so InitializeComponent errors
    ''' do not escape the constructor.
    ''' </summary>
    Public Sub New()
        Try
            InitializeComponent()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    ''' <summary>
    ''' The Italian fallback sits in the catch, so if that load also fails, the exception reaches
    ''' ApriAnteprima's handler. Display mode and page-width zoom are applied after whichever load
    ''' succeeds.
    ''' </summary>
    Private Sub SetLocalReportLanguage(lang As String)
        Dim Path As String
        ' The language code picks the layout, e.g. "en" gives "RelazioneAldeNor-en.rdlc"; any load
        ' failure falls back to Italian.
        Path = String.Format("RelazioneAldeNor-{0}.rdlc", lang)
        Try
            ReportViewer1.LocalReport.LoadReportDefinition(ResxUtility.GetEmbeddedFileStream("ZalviTo", Path))
        Catch ex As Exception
            ReportViewer1.LocalReport.LoadReportDefinition(ResxUtility.GetEmbeddedFileStream("ZalviTo", "RelazioneAldeNor-it.rdlc"))
        End Try
        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.PageWidth
    End Sub

    Public Sub ApriAnteprima(ByRef mdiParent As Form, ByRef doc As Vm3_Document)
        Try
            If IsNothing(doc.Vm3DocOptions) Then
                SetLocalReportLanguage("") 'Metto italiano se non c'è la lingua nel doc
            Else
                SetLocalReportLanguage(doc.Vm3DocOptions.Language) 'Imposto lingua
            End If
            'Aggiorno DataSource
            CollegaDati(doc.WorkingDataSet)
            AddReportParameters(doc)
            ' A manual start position lets the copied Location take effect. ShowDialog blocks
            ' until the preview is closed.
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
    ''' Stores the model and points each binding source at its table, then rebuilds
    ''' DocumentOutput.MainDoc_TK with one row per task.
    ''' </summary>
    Private Sub CollegaDati(ByRef doc As [Lib].DocumentModel)
        DocumentModel = doc

        '--- NB questi vanno inseriti in ordine! da quelli senza chiavi esterne ai successivi ---
        MachineLifeCiclePhasesBindingSource.DataSource = doc.MachineLifeCiclePhases
        DocumentChaptersBindingSource.DataSource = doc.DocumentChapters
        DocumentHeadersBindingSource.DataSource = doc.DocumentHeaders
        MachineIdentificationBindingSource.DataSource = doc.MachineIdentification
        ConstructorIdentificationBindingSource.DataSource = doc.ConstructorIdentification
        DangerousZonesBindingSource.DataSource = doc.DangerousZones
        ExposedPersonsBindingSource.DataSource = doc.ExposedPersons

        'QUERIES (nidificate)
        DocumentOutput.MainDoc_TK.Clear()
        For Each TKRow As [Lib].DocumentModel.TaskRow In doc.Task.Rows
            Dim NewMainDoc_TKRow As [Lib].DocumentOutput.MainDoc_TKRow
            Dim ParentDangerousZoneRow As [Lib].DocumentModel.DangerousZonesRow
            Dim ParentExposedPersonRow As [Lib].DocumentModel.ExposedPersonsRow
            Dim ParentMachineLifeCiclePhaseRow As [Lib].DocumentModel.MachineLifeCiclePhasesRow
            NewMainDoc_TKRow = DocumentOutput.MainDoc_TK.NewMainDoc_TKRow
            NewMainDoc_TKRow.TK_Description = TKRow.TK_Description
            '** Pericoli
            NewMainDoc_TKRow.TK_DangerousZones = ""
            For Each DZ_TKChildRow As [Lib].DocumentModel.DZ_TKRow In TKRow.GetDZ_TKRows
                ParentDangerousZoneRow = DZ_TKChildRow.GetParentRow("DangerousZones_DZ_TK")
                If Not String.IsNullOrEmpty(NewMainDoc_TKRow.TK_DangerousZones) Then
                    NewMainDoc_TKRow.TK_DangerousZones &= "; " & vbNewLine
                End If
                NewMainDoc_TKRow.TK_DangerousZones &= ParentDangerousZoneRow.DZ_Description
            Next
            If Not String.IsNullOrEmpty(NewMainDoc_TKRow.TK_DangerousZones) Then NewMainDoc_TKRow.TK_DangerousZones &= "."
            '** Persone esposte
            NewMainDoc_TKRow.TK_ExposedPersons = ""
            For Each EP_TKChildRow As [Lib].DocumentModel.EP_TKRow In TKRow.GetEP_TKRows
                ParentExposedPersonRow = EP_TKChildRow.GetParentRow("ExposedPersons_PE_TK")
                If Not String.IsNullOrEmpty(NewMainDoc_TKRow.TK_ExposedPersons) Then
                    NewMainDoc_TKRow.TK_ExposedPersons &= "; " & vbNewLine
                End If
                NewMainDoc_TKRow.TK_ExposedPersons &= ParentExposedPersonRow.EP_Title
            Next
            If Not String.IsNullOrEmpty(NewMainDoc_TKRow.TK_ExposedPersons) Then NewMainDoc_TKRow.TK_ExposedPersons &= "."
            '** Fasi Vita della macchinario
            NewMainDoc_TKRow.TK_MLCiclePhases = ""
            For Each LP_TKChildRow As [Lib].DocumentModel.LP_TKRow In TKRow.GetLP_TKRows
                ParentMachineLifeCiclePhaseRow = LP_TKChildRow.GetParentRow("MachineLifeCiclePhases_LP_TK")
                If Not String.IsNullOrEmpty(NewMainDoc_TKRow.TK_MLCiclePhases) Then
                    NewMainDoc_TKRow.TK_MLCiclePhases &= "; " & vbNewLine
                End If
                NewMainDoc_TKRow.TK_MLCiclePhases &= ParentMachineLifeCiclePhaseRow.MLCP_Title
            Next
            If Not String.IsNullOrEmpty(NewMainDoc_TKRow.TK_MLCiclePhases) Then NewMainDoc_TKRow.TK_MLCiclePhases &= "."

            DocumentOutput.MainDoc_TK.AddMainDoc_TKRow(NewMainDoc_TKRow)
        Next
    End Sub

    ''' <summary>
    ''' Parameters are collected and set in one call, so if building any of them throws, none are
    ''' applied and the error is only reported. All values except the image folder come from the
    ''' document's indexer by key.
    ''' </summary>
    Private Sub AddReportParameters(ByRef doc As Vm3_Document)
        Dim reportParameters As New List(Of ReportParameter)
        Try
            reportParameters.Add(New ReportParameter("ImagesPath", doc.TmpImgFolderName))
            reportParameters.Add(New ReportParameter("RL_HeaderText", doc("RL_HeaderText")))
            reportParameters.Add(New ReportParameter("RL_HeaderAlign", doc("RL_HeaderAlign")))
            reportParameters.Add(New ReportParameter("RL_HeaderBold", doc("RL_HeaderBold")))
            reportParameters.Add(New ReportParameter("RL_Title", doc("RL_Title")))
            reportParameters.Add(New ReportParameter("RL_FooterText", doc("RL_FooterText")))
            reportParameters.Add(New ReportParameter("RL_FooterShowPages", doc("RL_FooterShowPages")))
            reportParameters.Add(New ReportParameter("DEMO", "False"))
            ReportViewer1.LocalReport.SetParameters(reportParameters)
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub
End Class

Public Class RandomDemoAdvice
#Region " SINGLETON "
    Private Shared Singleton As RandomDemoAdvice

    ''' <summary>
    ''' The constructor is private, so instances come only from Instance. The interval is 1000 × 300
    ''' = 300,000 ms, and AutoReset makes it repeat.
    ''' </summary>
    Private Sub New()
        Dim rnd As New Random
        Dim Secondi As UInt16 = 300

        'Imposta e avvia il Timer
        RandomCheckTimer = New System.Timers.Timer(1000 * Secondi)
        RandomCheckTimer.AutoReset = True
        RandomCheckTimer.Enabled = True
        RandomCheckTimer.Start()
    End Sub

    ''' <summary>
    ''' Creates the instance on the first call and returns the same object afterwards; that first
    ''' call is what starts the timer.
    ''' </summary>
    Public Shared Function Instance() As RandomDemoAdvice
        If IsNothing(Singleton) Then Singleton = New RandomDemoAdvice
        Return Singleton
    End Function
#End Region

    Private WithEvents RandomCheckTimer As System.Timers.Timer

    ''' <summary>
    ''' With no SynchronizingObject set, System.Timers.Timer raises Elapsed on a thread-pool thread,
    ''' so this message box is shown from that thread rather than the UI thread.
    ''' </summary>
    Private Sub RandomCheckTimer_Elapsed(sender As Object, e As System.Timers.ElapsedEventArgs) Handles RandomCheckTimer.Elapsed
        MessageBox.Show("DEMO", "ZalviTo 3", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

End Class
