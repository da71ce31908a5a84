' Stand-in for Microsoft.Reporting.WinForms (ReportViewer, RDLC): the report renderer is not served by any
' registry here nor part of Mono. It reads the report definitions and shows the report's parameters and the
' rows of its data sources as plain text.
Namespace Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        PrintLayout
    End Enum

    Public Enum ZoomMode
        FullPage
        PageWidth
    End Enum

    Public Class ReportViewer
        Inherits Control

        Private ReadOnly _view As New RichTextBox With {.ReadOnly = True, .WordWrap = False, .Dock = DockStyle.Fill}

        Public Event RenderingComplete(sender As Object, e As RenderingCompleteEventArgs)

        Public ReadOnly Property LocalReport As New LocalReport
        ''' <summary>
        ''' Stored only in this stub; the real viewer zooms the page by this mode.
        ''' </summary>
        Public Property ZoomMode As ZoomMode

        Public Sub New()
            Controls.Add(_view)
        End Sub

        ''' <summary>
        ''' Empty in this stub; the real viewer switches to print-layout view.
        ''' </summary>
        Public Sub SetDisplayMode(mode As DisplayMode)
        End Sub

        Public Sub RefreshReport()
            _view.Text = LocalReport.Render()
            RaiseEvent RenderingComplete(Me, New RenderingCompleteEventArgs)
        End Sub
    End Class

    Public Class LocalReport
        Private ReadOnly _subreports As New List(Of String)
        Private ReadOnly _parameters As New Dictionary(Of String, String)

        Public Event SubreportProcessing(sender As Object, e As SubreportProcessingEventArgs)

        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        ''' <summary>
        ''' Neither this flag nor ReportEmbeddedResource is read anywhere in the stub; the real
        ''' LocalReport uses them to allow external images and to load the report definition from
        ''' that embedded resource.
        ''' </summary>
        Public Property EnableExternalImages As Boolean
        Public Property ReportEmbeddedResource As String

        Public Sub LoadReportDefinition(report As IO.Stream)
            ReadDefinition(report)
        End Sub

        Public Sub LoadSubreportDefinition(reportName As String, report As IO.Stream)
            ReadDefinition(report)
            If Not _subreports.Contains(reportName) Then _subreports.Add(reportName)
        End Sub

        Private Shared Sub ReadDefinition(report As IO.Stream)
            If report Is Nothing Then Throw New ArgumentNullException(NameOf(report), "Report definition not found.")
            ' The definition is only parsed and then dropped, so Render shows data and not the
            ' report's layout, unlike the real renderer.
            Call New Xml.XmlDocument().Load(report)
        End Sub

        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            For Each p In parameters
                _parameters(p.Name) = p.Value
            Next
        End Sub

        ''' <summary>Parameters, then each data source (the report's and its subreports', each name once)
        ''' as a header of column names and one tab-separated line per row.</summary>
        Friend Function Render() As String
            Dim sources As New List(Of ReportDataSource)(DataSources)
            For Each name In _subreports
                Dim e As New SubreportProcessingEventArgs(name)
                RaiseEvent SubreportProcessing(Me, e)
                sources.AddRange(e.DataSources)
            Next
            Dim out As New Text.StringBuilder
            For Each p In _parameters
                out.AppendLine(p.Key & " = " & p.Value)
            Next
            Dim shown As New HashSet(Of String)
            For Each source In sources
                If Not shown.Add(source.Name) Then Continue For
                Dim columns = ListBindingHelper.GetListItemProperties(source.Value).Cast(Of ComponentModel.PropertyDescriptor)().ToList()
                out.AppendLine().AppendLine("[" & source.Name & "]")
                out.AppendLine(String.Join(vbTab, columns.Select(Function(c) c.Name)))
                For Each row In DirectCast(ListBindingHelper.GetList(source.Value), IEnumerable)
                    out.AppendLine(String.Join(vbTab, columns.Select(Function(c) Convert.ToString(c.GetValue(row)))))
                Next
            Next
            Return out.ToString()
        End Function
    End Class

    Public Class ReportDataSource
        Public Sub New()
        End Sub

        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub

        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class ReportParameter
        Friend ReadOnly Name, Value As String

        Public Sub New(name As String, value As String)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class SubreportProcessingEventArgs
        Inherits EventArgs

        Friend Sub New(reportPath As String)
            Me.ReportPath = reportPath
        End Sub

        Public ReadOnly Property ReportPath As String
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
    End Class

    Public Class RenderingCompleteEventArgs
        Inherits EventArgs
    End Class

End Namespace
