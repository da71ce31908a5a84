''' <summary>
''' Shared steps of the tests: a new document composed through the program's own code, and the
''' answer to the modal windows that a job opens, and a row added to a link table.
''' </summary>
Friend Module TestSupport

    Function NewDocument(Optional lang As String = "it") As ZalviTo.Vm3_Document
        Dim doc As New ZalviTo.Vm3_Document()
        Assert.True(doc.ComposeNewDocument(New ZalviTo.Vm3_DocOptions With {.Language = lang}))
        Return doc
    End Function

    ''' <summary>
    ''' Adds a row to a link table, given as column name, value, column name, value...
    ''' </summary>
    Sub Link(table As DataTable, ParamArray columnsAndValues As Object())
        Dim row = table.NewRow()
        For i = 0 To columnsAndValues.Length - 1 Step 2
            row(CStr(columnsAndValues(i))) = columnsAndValues(i + 1)
        Next
        table.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Runs the job; every modal window that opens meanwhile is handed to answer, which fills it in
    ''' and closes it (e.g. f.DialogResult = DialogResult.Yes, or a click on its OK button). A window
    ''' that the answer fails on, or leaves open for 20 s, is closed and the test fails.
    ''' </summary>
    Sub Answering(job As Action, answer As Action(Of Form))
        Dim seen As New Dictionary(Of Form, Date)
        For Each f As Form In Application.OpenForms
            seen(f) = Date.MaxValue
        Next
        Dim failure As Exception = Nothing
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If Not seen.ContainsKey(f) Then
                                           If Not f.Modal OrElse Not f.Visible Then Continue For
                                           seen(f) = Now
                                           Try
                                               answer(f)
                                           Catch ex As Exception
                                               failure = If(failure, ex)
                                               f.Close()
                                           End Try
                                       ElseIf Now - seen(f) > TimeSpan.FromSeconds(20) Then
                                           failure = If(failure, New TimeoutException(f.Text & " was left open"))
                                           f.Close()
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            job()
        Finally
            timer.Dispose()
        End Try
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub
End Module
