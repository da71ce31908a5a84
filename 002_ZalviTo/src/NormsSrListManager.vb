''' <summary>
''' Builds one tab per loaded standard, each hosting a NormSrList, and keeps the tab strip, toolbar
''' buttons and status text in step with the current document's standards controller. Setup must run
''' before any toolbar or menu handler, because those handlers use the controller and the two
''' dictionaries that Setup fills. The dictionaries link each tab to its list control and each
''' standard UID to its tab. Loading adds to both, and removing deletes from both before the page is
''' dropped. The report menu items read the UID of the selected tab and open a preview for that
''' standard.
''' </summary>
Public Class NormsSrListManager

    Private WithEvents CurrentDoc As Vm3_Document

    Private WithEvents _hsNormsCtrl As HsNormsController

    ''' <summary>
    ''' Maps each tab page to the list control it hosts; handlers use this to find the standard UID
    ''' of the selected tab.
    ''' </summary>
    Dim _TabPgSrlLinks As Dictionary(Of TabPage, NormSrList)
    ''' <summary>
    ''' Maps a standard UID to its tab. Add throws if the same UID is linked twice.
    ''' </summary>
    Dim _NormsTabPgLinks As Dictionary(Of String, TabPage)

    Public Sub New()

        ' Chiamata richiesta da Progettazione Windows Form.
        InitializeComponent()

        ' Aggiungere tutte le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().
        _TabPgSrlLinks = New Dictionary(Of TabPage, NormSrList)
        _NormsTabPgLinks = New Dictionary(Of String, TabPage)
    End Sub

    ''' <summary>
    ''' Setup can be called again for another document, because it rebuilds every tab from the
    ''' controller's list.
    ''' </summary>
    Sub Setup(ByRef doc As Vm3_Document)

        CurrentDoc = doc
        _hsNormsCtrl = doc.HsNormsController

        ' The link dictionaries and tabs are cleared before the tabs are rebuilt, because Add throws
        ' on a key that is already present. When there are no standards, the tab control is hidden.
        _TabPgSrlLinks.Clear()
        _NormsTabPgLinks.Clear()
        tabHsNorms.TabPages.Clear()
        If _hsNormsCtrl.CountHsNorms > 0 Then
            tabHsNorms.Visible = True
            For Each hsn As HsNorm In _hsNormsCtrl.GetHsNormList
                CreanteNewTabPage(hsn)
            Next
        Else
            tabHsNorms.Visible = False
        End If

        ' RefreshPage sets visibility again from the same count, and it also updates the buttons
        ' and status text.
        RefreshPage()

    End Sub

    Private Sub CreanteNewTabPage(norm As HsNorm)
        ' Three spaces on each side of the name widen the tab header.
        Dim tp As New TabPage(String.Format("   {0}   ", norm.Name))
        Dim NormSrlm As New NormSrList
        tp.Controls.Add(NormSrlm)
        NormSrlm.Dock = DockStyle.Fill
        tabHsNorms.TabPages.Add(tp)
        NormSrlm.Setup(CurrentDoc, norm)
        ' The links are recorded only after the page is added and its list is set up.
        _TabPgSrlLinks.Add(tp, NormSrlm)
        _NormsTabPgLinks.Add(norm.UID, tp)
    End Sub

    ''' <summary>
    ''' Load is always enabled. Remove and the reports need at least one standard, because their
    ''' handlers index the selected tab. For example, a count of 3 shows "3 " followed by the plural
    ''' text, a count of 1 uses the singular text, and a count of 0 shows the text with no number.
    ''' </summary>
    Private Sub RefreshPage()
        tsbHsNormLoad.Enabled = True
        tsbHsNormRemove.Enabled = _hsNormsCtrl.CountHsNorms > 0
        tsbSrReports.Enabled = _hsNormsCtrl.CountHsNorms > 0
        If _hsNormsCtrl.CountHsNorms = 0 Then
            txtCurrentStatus.Text = Mydict.GetString("0_NormsIncluded")
        ElseIf _hsNormsCtrl.CountHsNorms = 1 Then
            txtCurrentStatus.Text = String.Format("1 {0}", Mydict.GetString("1_NormsIncluded"))
        Else
            txtCurrentStatus.Text = String.Format("{0} {1}", _hsNormsCtrl.CountHsNorms, Mydict.GetString("+_NormsIncluded"))
        End If
        tabHsNorms.Visible = _hsNormsCtrl.CountHsNorms > 0
    End Sub

    Private Sub tsbHsNormLoad_Click(sender As Object, e As EventArgs) Handles tsbHsNormLoad.Click

        OpenFileDialog1.InitialDirectory = AppOptions.FolderDocumentsVm3

        ' Cancelling the dialog leaves the tabs and the controller unchanged.
        If OpenFileDialog1.ShowDialog(Me) <> DialogResult.OK Then Exit Sub

        ' After any caught exception hsn stays Nothing, so no tab is added, but RefreshPage still
        ' runs.
        Dim hsn As HsNorm = Nothing
        Try
            hsn = _hsNormsCtrl.LoadVm3n(OpenFileDialog1.FileName)
        Catch fEx As FormatException
            MessageBox.Show(MyDict.GetString("InvalidFileFormat"), MyDict.ERROR, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Catch dfEx As DuplicateNameException
            MessageBox.Show(MyDict.GetString("NormInUse"), MyDict.WARNING, MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try

        If hsn IsNot Nothing Then
            CreanteNewTabPage(hsn)
        End If

        RefreshPage()


    End Sub

    Private Sub tsbHsNormRemove_Click(sender As Object, e As EventArgs) Handles tsbHsNormRemove.Click

        ' Button2 makes No the default, so pressing Enter does not remove anything.
        Dim risp As DialogResult = MessageBox.Show(MyDict.GetString("RemoveHsNorm?"), MyDict.QUESTION, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If risp <> Windows.Forms.DialogResult.Yes Then Exit Sub

        ' The UID has to be read before the links are removed, because the lookup needs the
        ' selected tab's entry. SelectedTab is read several times here and must stay the same page
        ' until it is removed at the end.
        Dim NormUid As String = _TabPgSrlLinks(tabHsNorms.SelectedTab).GetNormUID
        _NormsTabPgLinks.Remove(NormUid)
        _TabPgSrlLinks.Remove(tabHsNorms.SelectedTab)
        ' The controller drops the standard before the page leaves the tab control, since removing
        ' the page changes SelectedTab.
        _hsNormsCtrl.RemoveHsNorm(NormUid)
        tabHsNorms.TabPages.Remove(tabHsNorms.SelectedTab)

        RefreshPage()

    End Sub

    Private Sub CompleteReportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CompleteReportToolStripMenuItem.Click
        ' Builds the complete report preview for the standard shown in the selected tab.
        Dim normUID As String = _TabPgSrlLinks(tabHsNorms.SelectedTab).GetNormUID
        Dim reportDov As New RelazioneAldeNorAllegato1_RS
        With reportDov
            ' Path.GetFileName removes any folder part, so only the file name is appended to the
            ' report title.
            reportDov.Text = reportDov.Text & " " & System.IO.Path.GetFileName(CurrentDoc.SavedDocShortFileName)
            .ApriAnteprima(Me.ParentForm, CurrentDoc, normUID)
        End With
    End Sub

    Private Sub ChecklistToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ChecklistToolStripMenuItem.Click
        Dim normUID As String = _TabPgSrlLinks(tabHsNorms.SelectedTab).GetNormUID
        ' Works like the complete report but opens the short checklist report class.
        Dim reportDov As New RelazioneAldeNorAllegato1_RS_breve
        With reportDov
            reportDov.Text = reportDov.Text & " " & System.IO.Path.GetFileName(CurrentDoc.SavedDocShortFileName)
            .ApriAnteprima(Me.ParentForm, CurrentDoc, normUID)
        End With

    End Sub
End Class
