''' <summary>
''' Shared steps of the tests: a new document composed through the program's own code, and the
''' answer to the modal windows that a job opens.
''' </summary>
Friend Module TestSupport

    Function NewDocument(Optional lang As String = "it") As ZalviTo.Vm3_Document
        Dim doc As New ZalviTo.Vm3_Document()
        Assert.True(doc.ComposeNewDocument(New ZalviTo.Vm3_DocOptions With {.Language = lang}))
        Return doc
    End Function

    ''' <summary>
    ''' Runs the job; every modal window that opens meanwhile is handed to answer, which fills it in
    ''' and closes it (e.g. f.DialogResult = DialogResult.Yes, or a click on its OK button).
    ''' </summary>
    Sub Answering(job As Action, answer As Action(Of Form))
        Dim seen As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                       If f.Modal AndAlso f.Visible AndAlso Not seen.Contains(f) Then
                                           seen.Add(f)
                                           answer(f)
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Try
            job()
        Finally
            timer.Dispose()
        End Try
    End Sub
End Module
