''' <summary>
''' Shows a modal, print-layout report preview of a document's essential safety requirements for
''' each directive, in a language taken from the document's options. ApriAnteprima is the entry
''' point: it loads the report definition, stores the document, fills the Annex1_Short table by
''' walking each directive's requirement tree, sends the header, footer and filter parameters, then
''' opens the dialog. The update button sends the parameters again for the chosen filter without
''' rebuilding the table. The other methods read the stored document and the resolved language, so
''' ApriAnteprima must run before them.
''' </summary>
Public Class RelazioneAldeNorAllegato1_RES_breve
    ''' <summary>
    ''' Set only by ApriAnteprima. PreparaTabellaDati and AddReportParameters dereference it without
    ''' a null check.
    ''' </summary>
    Private _Vm3Doc As Vm3_Document
    Public Sub New()
        Try
            ' This call is required by the Windows Form Designer.
            InitializeComponent()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    ''' <summary>
    ''' Holds the language of the definition that actually loaded, which can differ from the one
    ''' requested. Row descriptions and the filter text use it.
    ''' </summary>
    Private _lang As String
    Private Sub SetLocalReportLanguage(lang As String)
        Dim asmName As String = "ZalviTo"
        ' For lang "en" this loads the embedded file "RelazioneAldeNorAllegato1_RES_breve-en.rdlc".
        Dim locReportName As String = String.Format("RelazioneAldeNorAllegato1_RES_breve-{0}.rdlc", lang)
        ' If loading the requested language throws, the Italian definition is loaded instead and
        ' the language is recorded as "it". If the Italian load also fails, the exception reaches
        ' ApriAnteprima's handler and the dialog is not shown.
        Try
            ReportViewer1.LocalReport.LoadReportDefinition(ResxUtility.GetEmbeddedFileStream(asmName, locReportName))
            _lang = lang
        Catch ex As Exception
            ' try to set italian local report definition
            ReportViewer1.LocalReport.LoadReportDefinition(ResxUtility.GetEmbeddedFileStream(asmName, "RelazioneAldeNorAllegato1_RES_breve-it.rdlc"))
            _lang = "it"
        End Try

        ' Runs after either branch, so the viewer starts in print layout at full-page zoom
        ' whatever language was loaded.
        ReportViewer1.SetDisplayMode(Microsoft.Reporting.WinForms.DisplayMode.PrintLayout)
        ReportViewer1.ZoomMode = Microsoft.Reporting.WinForms.ZoomMode.FullPage
    End Sub
    Public Sub ApriAnteprima(ByRef mdiParent As Form, ByRef doc As Vm3_Document)
        Try
            ' The language has to be resolved before the table is built, because
            ' AddErsRowRecursively reads _lang for each row's description.
            If IsNothing(doc.Vm3DocOptions) Then
                ' default language
                SetLocalReportLanguage("")
            Else
                SetLocalReportLanguage(doc.Vm3DocOptions.Language)
            End If

            _Vm3Doc = doc

            ' Resets the filter to "all" on each opening, so AddReportParameters sends the
            ' RES_Status_All text first.
            rbtNessunFiltro.Checked = True
            PreparaTabellaDati()
            AddReportParameters()
            ' Manual start position lets the copied location take effect. The preview then covers
            ' the parent window with the same state and size.
            Me.StartPosition = Windows.Forms.FormStartPosition.Manual
            Me.WindowState = mdiParent.WindowState
            Me.Location = mdiParent.Location
            Me.Size = mdiParent.Size
            ReportViewer1.RefreshReport()
            ' The call is modal and blocks until the preview is closed. Errors caught inside
            ' AddReportParameters are only reported, so they do not stop the dialog from opening.
            Me.ShowDialog()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds only the parameters, which carries a new filter choice into the report. The data
    ''' rows stay as PreparaTabellaDati built them.
    ''' </summary>
    Private Sub btnAggiorna_Click(sender As Object, e As EventArgs) Handles btnUpdate.Click
        Try
            AddReportParameters()
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    Private Sub PreparaTabellaDati()
        ' Clearing first keeps a second call from adding the rows twice.
        DocumentOutput.Annex1_Short.Clear()

        ' Direttiva Macchine
        Dim a1sRow As [Lib].DocumentOutput.Annex1_ShortRow
        ' The machinery directive header row is added without checking Visible, unlike the BT, EMC
        ' and GAS blocks below. Each header row has the lowercased grey icon name and an empty
        ' comment.
        a1sRow = DocumentOutput.Annex1_Short.NewAnnex1_ShortRow
        a1sRow.A1_ResTitle = _Vm3Doc.CeDirController.DirettivaMacchine.Name
        a1sRow.A1_ResImage = CeDirectiveEhsrStatus.StatusIcon.NI_Grigio.ToString.ToLower
        a1sRow.A1_ResCommentShort = ""
        DocumentOutput.Annex1_Short.AddAnnex1_ShortRow(a1sRow)
        ' Parts marked not visible are skipped along with their whole requirement subtree.
        For Each ehsPart In _Vm3Doc.CeDirController.DirettivaMacchine.Status.Parts
            If ehsPart.Visible Then AddErsRowRecursively(ehsPart.RootEsr)
        Next

        ' Direttiva BT
        If _Vm3Doc.CeDirController.DirettivaBT.Status.Visible Then
            a1sRow = DocumentOutput.Annex1_Short.NewAnnex1_ShortRow
            a1sRow.A1_ResTitle = _Vm3Doc.CeDirController.DirettivaBT.Name
            a1sRow.A1_ResImage = CeDirectiveEhsrStatus.StatusIcon.NI_Grigio.ToString.ToLower
            a1sRow.A1_ResCommentShort = ""
            DocumentOutput.Annex1_Short.AddAnnex1_ShortRow(a1sRow)
            For Each ehsPart In _Vm3Doc.CeDirController.DirettivaBT.Status.Parts
                If ehsPart.Visible Then AddErsRowRecursively(ehsPart.RootEsr)
            Next
        End If

        'Direttiva EMC 
        If _Vm3Doc.CeDirController.DirettivaEMC.Status.Visible Then
            a1sRow = DocumentOutput.Annex1_Short.NewAnnex1_ShortRow
            a1sRow.A1_ResTitle = _Vm3Doc.CeDirController.DirettivaEMC.Name
            a1sRow.A1_ResImage = CeDirectiveEhsrStatus.StatusIcon.NI_Grigio.ToString.ToLower
            a1sRow.A1_ResCommentShort = ""
            DocumentOutput.Annex1_Short.AddAnnex1_ShortRow(a1sRow)
            For Each ehsPart In _Vm3Doc.CeDirController.DirettivaEMC.Status.Parts
                If ehsPart.Visible Then AddErsRowRecursively(ehsPart.RootEsr)
            Next
        End If

        'Direttiva GAS
        If _Vm3Doc.CeDirController.DirettivaGAS.Status.Visible Then
            a1sRow = DocumentOutput.Annex1_Short.NewAnnex1_ShortRow
            a1sRow.A1_ResTitle = _Vm3Doc.CeDirController.DirettivaGAS.Name
            a1sRow.A1_ResImage = CeDirectiveEhsrStatus.StatusIcon.NI_Grigio.ToString.ToLower
            a1sRow.A1_ResCommentShort = ""
            DocumentOutput.Annex1_Short.AddAnnex1_ShortRow(a1sRow)
            For Each ehsPart In _Vm3Doc.CeDirController.DirettivaGAS.Status.Parts
                If ehsPart.Visible Then AddErsRowRecursively(ehsPart.RootEsr)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Appends rows in depth-first pre-order, each node before its children. For example, a root
    ''' with children A and B, where A has child A1, gives the rows root, A, A1, B, directly under
    ''' the directive's header row.
    ''' </summary>
    Private Sub AddErsRowRecursively(esr As CeDirectiveEhsr)
        Dim a1sRow As [Lib].DocumentOutput.Annex1_ShortRow = DocumentOutput.Annex1_Short.NewAnnex1_ShortRow
        a1sRow.A1_ResTitle = esr.Title
        ' The icon is sent as the lowercased text of the status icon enum value, the same form as
        ' the header rows.
        a1sRow.A1_ResImage = esr.Status.GetEsrStatusIcon.ToString.ToLower
        a1sRow.A1_ResCommentShort = esr.Status.GetDescription(_lang)
        DocumentOutput.Annex1_Short.AddAnnex1_ShortRow(a1sRow)
        For Each childEsr In esr.Nodes
            AddErsRowRecursively(childEsr)
        Next
    End Sub
    Private Sub AddReportParameters()
        Dim lang As String
        ' The filter text is in the language of the loaded definition, like the row descriptions it
        ' is compared with.
        If IsNothing(_Vm3Doc.Vm3DocOptions) Then
            lang = "it"
        Else
            lang = _lang
        End If

        Dim xrpc As New List(Of Microsoft.Reporting.WinForms.ReportParameter)

        Try
            ' manage report visibility options
            Dim b1 As Boolean = AppOptions.HideEsrDescription
            ' Parameter names must match those declared in the loaded definition, so keep this
            ' spelling. SetParameters throws for a name the report does not declare, and the
            ' handler below reports it.
            xrpc.Add(New Microsoft.Reporting.WinForms.ReportParameter("HIDE_ESR_Desctiption", CStr(b1)))
            ' filtro
            Dim txtFiltro As String
            ' Only the text for the chosen status is passed, as FiltroRES. If no radio button is
            ' checked, the Else branch falls back to the "all" text.
            If rbtNessunFiltro.Checked Then
                txtFiltro = MyDict.GetLocString(lang, "RES_Status_All")
            ElseIf rbtOttemperati.Checked Then
                txtFiltro = MyDict.GetLocString(lang, "RES_Status_Complied")
            ElseIf rbtCommentati.Checked Then
                txtFiltro = MyDict.GetLocString(lang, "RES_Status_WithComments")
            ElseIf rbtDaCompletare.Checked Then
                txtFiltro = MyDict.GetLocString(lang, "RES_Status_ToComplete")
            ElseIf rbtNonOttemperati.Checked Then
                txtFiltro = MyDict.GetLocString(lang, "RES_Status_NotComplied")
            ElseIf rbtNonPertinenti.Checked Then
                txtFiltro = MyDict.GetLocString(lang, "RES_Status_NotPertinent")
            Else
                txtFiltro = MyDict.GetLocString(lang, "RES_Status_All")
            End If
            xrpc.Add(New Microsoft.Reporting.WinForms.ReportParameter("FiltroRES", txtFiltro))

            ' General Parameters
            xrpc.Add(New Microsoft.Reporting.WinForms.ReportParameter("S1_HeaderText", _Vm3Doc("S1_HeaderText")))
            xrpc.Add(New Microsoft.Reporting.WinForms.ReportParameter("S1_HeaderAlign", _Vm3Doc("S1_HeaderAlign")))
            xrpc.Add(New Microsoft.Reporting.WinForms.ReportParameter("S1_HeaderBold", _Vm3Doc("S1_HeaderBold")))
            xrpc.Add(New Microsoft.Reporting.WinForms.ReportParameter("S1_Title", _Vm3Doc("S1_Title")))
            xrpc.Add(New Microsoft.Reporting.WinForms.ReportParameter("S1_FooterText", _Vm3Doc("S1_FooterText")))
            xrpc.Add(New Microsoft.Reporting.WinForms.ReportParameter("S1_FooterShowPages", _Vm3Doc("S1_FooterShowPages")))
            ' Always sent as "False" from this form.
            xrpc.Add(New Microsoft.Reporting.WinForms.ReportParameter("DEMO", "False"))
            ReportViewer1.LocalReport.SetParameters(xrpc)
        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub
End Class
