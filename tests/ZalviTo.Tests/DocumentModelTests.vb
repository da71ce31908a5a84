''' <summary>
''' Checks the typed DocumentModel dataset on a small document that NewDocument builds: one hazard,
''' one reduction solution joined to it through an HZ_RRS row, and a document title keyed "Title".
''' The tests write this document to XML and read it back equal. They find the link by its
''' two-column key, remove the hazard and watch its link go with it, and show that the link row's
''' RRS_Description follows the solution. Each test builds its own dataset, so they share no state.
''' </summary>
Public Class DocumentModelTests
    ' A hazard linked to a reduction solution, and a document title.
    Private Shared Function NewDocument() As DocumentModel
        Dim dm As New DocumentModel
        Dim hz = dm.Hazards.NewHazardsRow()
        hz.HZ_HazardDescription = "Crushing"
        hz.HZ_RemBeforeValue = 12.5
        dm.Hazards.AddHazardsRow(hz)
        Dim rrs = dm.ReductionRiskSolutions.NewReductionRiskSolutionsRow()
        rrs.RRS_Description = "Fixed guard"
        rrs.RRS_NotCompleted = True
        dm.ReductionRiskSolutions.AddReductionRiskSolutionsRow(rrs)
        Dim link = dm.HZ_RRS.NewHZ_RRSRow()
        link.HZ_IdRef = hz.HZ_Id
        link.RRS_IdRef = rrs.RRS_Id
        dm.HZ_RRS.AddHZ_RRSRow(link)
        Dim title = dm.DocumentTitles.NewDocumentTitlesRow()
        title.DT_Ref = "Title"
        title.DT_Content = "Press"
        dm.DocumentTitles.AddDocumentTitlesRow(title)
        Return dm
    End Function

    <Fact>
    Public Sub WrittenDocumentIsReadBackEqual()
        Dim dm = NewDocument()
        Dim xmlFile As String = Path.GetTempFileName()
        dm.WriteXml(xmlFile)
        Dim back As New DocumentModel
        back.ReadXml(xmlFile)
        File.Delete(xmlFile)
        Assert.True(ZalviTo.DatasetAnalizer.DataSetsAreEqual(dm, back))
        Assert.Equal("Press", back.DocumentTitles.FindByDT_Ref("Title").DT_Content)
        Assert.True(back.ReductionRiskSolutions.FindByRRS_Id(dm.ReductionRiskSolutions.First().RRS_Id).RRS_NotCompleted)
    End Sub

    <Fact>
    Public Sub FindByCompositeKey()
        Dim dm = NewDocument()
        Dim hzId = dm.Hazards.First().HZ_Id, rrsId = dm.ReductionRiskSolutions.First().RRS_Id
        Assert.Same(dm.HZ_RRS.First(), dm.HZ_RRS.FindByHZ_IdRefRRS_IdRef(hzId, rrsId))
        ' hzId + 1 matches no hazard in a dataset that holds only one, so the two-column lookup
        ' must give Nothing even though RRS_IdRef alone would match.
        Assert.Null(dm.HZ_RRS.FindByHZ_IdRefRRS_IdRef(hzId + 1, rrsId))
    End Sub

    <Fact>
    Public Sub RemovingHazardRemovesItsLinksOnly()
        Dim dm = NewDocument()
        dm.Hazards.RemoveHazardsRow(dm.Hazards.First())
        ' Removing the hazard also deletes its HZ_RRS row, but the solution at the other end of
        ' the link stays.
        Assert.Equal(0, dm.HZ_RRS.Rows.Count)
        Assert.Equal(1, dm.ReductionRiskSolutions.Rows.Count)
    End Sub

    <Fact>
    Public Sub LinkShowsItsSolutionDescription()
        Dim dm = NewDocument()
        ' The link row has its own RRS_Description column that reflects the linked solution. The
        ' edit below shows that it follows later changes, so it is not a value fixed when the link
        ' was added.
        Assert.Equal("Fixed guard", CStr(dm.HZ_RRS.First()("RRS_Description")))
        dm.ReductionRiskSolutions.First().RRS_Description = "Interlocked guard"
        Assert.Equal("Interlocked guard", CStr(dm.HZ_RRS.First()("RRS_Description")))
    End Sub
End Class
