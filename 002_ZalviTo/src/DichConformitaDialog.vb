' Shows a modal print preview of a machine declaration report, choosing the conformity or the
' incorporation layout in the document's language. ApriAnteprima stores the document, loads the
' report definition, copies four text fields into editable boxes, then binds data and sets
' parameters before refreshing the viewer and showing the dialog. CollegaDati builds two output
' tables: a flattened list of requirements taken from the visible directive parts, and a list of
' custom HS entries marked for the CE declaration. AddReportParameters writes the boxes back into
' the document and passes them to the report, substituting localized defaults for empty ones.
Option Compare Text

Imports System.Windows.Forms
Imports Microsoft.Reporting.WinForms

Public Class DichConformitaDialog

    Friend WithEvents DocumentModel As ZalviTo.Lib.DocumentModel
    Private Doc As Vm3_Document
    Private DocLang As String = ""


    Public Sub New()
        Try

            ' La chiamata è richiesta da Progettazione Windows Form.
            InitializeComponent()

            ' Aggiungere le eventuali istruzioni di inizializzazione dopo la chiamata a InitializeComponent().

        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub


    ''' <summary>
    ''' Builds the embedded file name from the report kind and DocLang, so DocLang must be set
    ''' before this runs.
    ''' </summary>
    Private Sub SetLocalReportLanguage(quasiMacchina As Boolean)

        Dim resourceNameSpace = "ZalviTo"
        Dim reportName As String
        If quasiMacchina Then
            reportName = "DichIncorporazione"
        Else
            reportName = "DichConformita"
        End If
        ' For example, DocLang "en" with quasiMacchina False gives "DichConformita-en.rdlc".
        Dim filename = String.Format("{0}-{1}.rdlc", reportName, Me.DocLang)
        Try
            Me.ReportViewer1.LocalReport.LoadReportDefinition(ResxUtility.GetEmbeddedFileStream(resourceNameSpace, filename))
        Catch ex As Exception
            ' If the language-specific definition cannot be loaded, the Italian one of the same
            ' report kind is used instead.
            Me.ReportViewer1.LocalReport.LoadReportDefinition(ResxUtility.GetEmbeddedFileStream(resourceNameSpace, reportName & "-it.rdlc"))
        End Try


        Me.ReportViewer1.SetDisplayMode(DisplayMode.PrintLayout)
        Me.ReportViewer1.ZoomMode = ZoomMode.PageWidth

    End Sub


    ''' <summary>
    ''' Blocks until the dialog is closed, because it ends with ShowDialog.
    ''' </summary>
    Public Sub ApriAnteprima(ByRef mdiParent As Form, ByRef doc As Vm3_Document)

        Try

            Me.Doc = doc
            ' Without document options the language defaults to Italian.
            If IsNothing(doc.Vm3DocOptions) Then
                DocLang = "it"
            Else
                DocLang = doc.Vm3DocOptions.Language
            End If

            ' Option Compare Text makes this comparison case-insensitive, so "true" also selects
            ' the incorporation report.
            Dim quasiMacchina = doc("QuasiMacchina") = "True"
            SetLocalReportLanguage(quasiMacchina)

            ' The boxes must be filled before AddReportParameters, which reads them and writes
            ' them back into the document.
            Me.tbxOtherDirectives.Text() = doc("OtherDirectives")
            Me.tbxLotationFTC.Text() = doc("LocationFTC")
            Me.tbxLocationAndDate.Text() = doc("LocationAndDate")
            Me.tbxSignatureDetails.Text() = doc("SignatureDetails")


            CollegaDati()
            AddReportParameters()


            ' Manual positioning is needed for the Location copied from the parent form to take
            ' effect.
            StartPosition = FormStartPosition.Manual
            WindowState = mdiParent.WindowState
            Location = mdiParent.Location
            Size = mdiParent.Size

            ReportViewer1.RefreshReport()
            Me.ShowDialog()
        Catch ex As Exception

            BugsController.ShowNotification(ex)

        End Try

    End Sub

    Private Sub CollegaDati()

        ' CollegaDati reads HS_Custom through this field, so it must be assigned first.
        DocumentModel = Doc.WorkingDataSet
        Me.MachineIdentificationBindingSource.DataSource = Doc.WorkingDataSet.MachineIdentification
        Me.ConstructorIdentificationBindingSource.DataSource = Doc.WorkingDataSet.ConstructorIdentification


        '
        ' Collego ora un BindingSource per la tabella a3g
        '
        Dim A1_Short As New [Lib].DocumentOutput.Annex1_ShortDataTable
        ' Only visible directive parts contribute requirement rows.
        For Each part As CeDirectivePart In Doc.CeDirController.DirettivaMacchine.Status.Parts
            If part.Visible Then
                AddErsRowRecursively(A1_Short, part.RootEsr)
            End If
        Next
        ' The report data source named below must match the name the report definition expects.
        Annex1Short_BindingSource.DataSource = A1_Short
        Dim rdsAnnex1_Short As New ReportDataSource
        rdsAnnex1_Short.Name = "DocumentOutput_Annex1_Short"
        rdsAnnex1_Short.Value = Annex1Short_BindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(rdsAnnex1_Short)

        ''''''''''''''''''' tabella personalizzata

        Dim dkConf_HS_dt As New [Lib].DocumentOutput.DkConf_HSDataTable
        ' Only custom HS rows with HSShowInCE set are copied, keeping only their id and title.
        For Each singleHS As [Lib].DocumentModel.HS_CustomRow In DocumentModel.HS_Custom
            If singleHS.HSShowInCE Then
                Dim newRow As [Lib].DocumentOutput.DkConf_HSRow = dkConf_HS_dt.NewDkConf_HSRow()
                newRow.HS_Id = singleHS.HSId
                newRow.HS_Title = singleHS.HSTitle
                dkConf_HS_dt.AddDkConf_HSRow(newRow)
            End If
        Next
        ' A new table is built and bound on each call, so a refresh reflects current document
        ' data.
        DkConf_HSDataTableBindingSource.DataSource = dkConf_HS_dt


    End Sub
    ''' <summary>
    ''' Walks the requirement tree depth-first, parent before children. A row is added only for
    ''' DEFINITION or COMPLIED status, but children are always visited, so a child can appear even
    ''' when its parent is skipped.
    ''' </summary>
    Private Sub AddErsRowRecursively(A1_Short As [Lib].DocumentOutput.Annex1_ShortDataTable, esr As CeDirectiveEhsr)

        If esr.Status.ID = CeDirectiveEhsrStatus.EsrStatusValue.DEFINITION OrElse esr.Status.ID = CeDirectiveEhsrStatus.EsrStatusValue.COMPLIED Then
            Dim newRow = A1_Short.NewAnnex1_ShortRow
            newRow.A1_ResTitle = esr.Title
            With newRow
                ' The status icon value is stored as lower-case text.
                .A1_ResImage = esr.Status.GetEsrStatusIcon.ToString.ToLower
                .A1_ResCommentShort = esr.Status.GetDescription(DocLang)
            End With

            A1_Short.AddAnnex1_ShortRow(newRow)
        End If

        For Each esrChild In esr.Nodes
            AddErsRowRecursively(A1_Short, esrChild)
        Next

    End Sub


    Private Sub AddReportParameters()
        ' Copying the boxes into the document keeps the user's edits when the preview is
        ' refreshed.
        Doc("OtherDirectives") = tbxOtherDirectives.Text
        Doc("LocationFTC") = tbxLotationFTC.Text
        Doc("LocationAndDate") = tbxLocationAndDate.Text
        Doc("SignatureDetails") = tbxSignatureDetails.Text


        Dim reportParameters As New List(Of ReportParameter)

        Try
            Dim title As String
            ' Title falls back from DirectiveTitle to SubTitle to "-": with an empty
            ' DirectiveTitle and SubTitle "X", the report gets "X".
            If Not String.IsNullOrEmpty(Doc("DirectiveTitle")) Then
                title = Doc("DirectiveTitle")
            ElseIf Not String.IsNullOrEmpty(Doc("SubTitle")) Then
                title = Doc("SubTitle")
            Else
                title = "-"
            End If
            reportParameters.Add(New ReportParameter("DirectiveTitle", title))
            reportParameters.Add(New ReportParameter("OtherDirectives", tbxOtherDirectives.Text))

            ' An empty box sends the localized default text for that field instead of an empty
            ' string.
            If String.IsNullOrEmpty(tbxLotationFTC.Text) Then
                title = MyDict.GetLocString(DocLang, "DDC_TCF_Location")
            Else
                title = tbxLotationFTC.Text
            End If
            reportParameters.Add(New ReportParameter("LocationFTC", title))
            If String.IsNullOrEmpty(tbxLocationAndDate.Text) Then
                title = MyDict.GetLocString(DocLang, "DDC_LocationAndDate")
            Else
                title = tbxLocationAndDate.Text
            End If
            reportParameters.Add(New ReportParameter("LocationAndDate", title))
            If String.IsNullOrEmpty(tbxSignatureDetails.Text) Then
                title = MyDict.GetLocString(DocLang, "DDC_SignatureDetails")
            Else
                title = tbxSignatureDetails.Text
            End If
            reportParameters.Add(New ReportParameter("SignatureDetails", title))
            reportParameters.Add(New ReportParameter("DEMO", "False"))

            Me.ReportViewer1.LocalReport.SetParameters(reportParameters)
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds data and parameters so edits made in the boxes appear in the preview.
    ''' </summary>
    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        CollegaDati()
        AddReportParameters()
        Me.ReportViewer1.RefreshReport()
    End Sub
End Class
