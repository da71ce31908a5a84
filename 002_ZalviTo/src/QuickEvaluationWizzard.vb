' Runs one page per hazard type in the document's working dataset, letting the user tick which
' hazard origins of that type are present. OpenDialog copies the HazardsTypes rows into
' CurrentHtList, and ShowCurrentStep fills the checked list for the row at CurrentHtIndex.
' SaveCurrentStep writes the ticks back as NotPresent flags before every move. The rows edited
' belong to the document passed in, so each saved page changes that document directly; finishing
' on the last type returns OK.
Imports ZalviTo.Lib.DocumentModel

Public Class QuickEvaluationWizzard

    ''' <summary>
    ''' Refers to the same object the caller passed, so row edits land in its dataset.
    ''' </summary>
    Private Document As Vm3_Document
    Private CurrentHtList As List(Of HazardsTypesRow)
    Private CurrentHtIndex As Integer

    Public Sub New()
        Try
            ' This call is required by the designer.
            InitializeComponent()

            ' Add any initialization after the InitializeComponent() call.

        Catch ex As Exception
            BugsController.ShowNotification(ex)
        End Try
    End Sub

    Public Function OpenDialog(ByRef doc As Vm3_Document) As DialogResult
        Dim res As DialogResult = Windows.Forms.DialogResult.Cancel
        Try

            Document = doc
            LoadHtSteps()
            ShowCurrentStep()

            res = ShowDialog()
        Catch ex As Exception
            res = DialogResult.Abort
            BugsController.ShowNotification(ex)
        End Try
        Return res
    End Function

    Private Sub LoadHtSteps()

        If IsNothing(CurrentHtList) Then
            CurrentHtList = New List(Of HazardsTypesRow)
        End If
        CurrentHtList.Clear()

        For Each htr As HazardsTypesRow In Document.WorkingDataSet.HazardsTypes.Rows
            CurrentHtList.Add(htr)
        Next
        If CurrentHtList.Count > 0 Then
            CurrentHtIndex = 0
        Else
            ' -1 marks an empty table; ShowCurrentStep and SaveCurrentStep then skip all row work.
            CurrentHtIndex = -1
        End If
    End Sub

    Private Sub ShowCurrentStep()
        Me.CheckedListBoxHOList.Items.Clear()
        Me.LabHeader.Text = MyDict.GetString("LabHeader.Text")

        If CurrentHtIndex >= 0 Then
            Me.LabHeader.Text &= CurrentHtList(CurrentHtIndex).HT_Description
            For Each hoi As HazardsOriginsRow In CurrentHtList(CurrentHtIndex).GetHazardsOriginsRows
                Dim item As TellerioItem = New TellerioItem(hoi.HO_Id, hoi.HO_Description)
                ' An origin starts ticked unless its HO_NotPresent flag is set, so revisiting a
                ' type shows the earlier answers.
                Me.CheckedListBoxHOList.Items.Add(item, Not hoi.HO_NotPresent)
            Next

            Me.btnAvanti.Enabled = CurrentHtIndex < CurrentHtList.Count
            ' With three types, indexes 0 and 1 show NEXT and index 2 shows END.
            If CurrentHtIndex < (CurrentHtList.Count - 1) Then
                Me.btnAvanti.Text = MyDict.GetString("NEXT")
            Else
                Me.btnAvanti.Text = MyDict.GetString("END")
            End If
            Me.btnIndietro.Enabled = CurrentHtIndex > 0
        End If
    End Sub

    Private Sub SaveCurrentStep()
        If CurrentHtIndex >= 0 Then

            'prima dimarco tutte le origini pericolo del tipo pericolo come NoPresent
            For Each hor In CurrentHtList(CurrentHtIndex).GetHazardsOriginsRows
                ' Resetting every origin first means an unticked box always ends NotPresent; 3
                ' origins with 1 ticked leave 2 marked NotPresent.
                hor.HO_NotPresent = True
            Next

            'Adesso marco present quelle spuntate
            If CheckedListBoxHOList.CheckedItems.Count = 0 Then
                'Se Nessuna origine pericolo selezionata imposto il tipo Non Presente
                CurrentHtList(CurrentHtIndex).HT_NotPresent = True
            Else
                'E aggiorno le compontenti selezionate
                CurrentHtList(CurrentHtIndex).HT_NotPresent = False
                ' Each ticked item's Codice is looked up by key in HazardsOrigins, and the flag is
                ' cleared on that row.
                For Each cbi As TellerioItem In CheckedListBoxHOList.CheckedItems
                    Document.WorkingDataSet.HazardsOrigins.FindByHO_Id(cbi.Codice).HO_NotPresent = False
                Next
            End If

        End If
    End Sub

    Private Sub btnTutti_Click(sender As Object, e As EventArgs) Handles btnTutti.Click
        For iii = 0 To CheckedListBoxHOList.Items.Count - 1
            CheckedListBoxHOList.SetItemChecked(iii, True)
        Next
    End Sub

    Private Sub btnNessuno_Click(sender As Object, e As EventArgs) Handles btnNessuno.Click
        For iii = 0 To CheckedListBoxHOList.Items.Count - 1
            CheckedListBoxHOList.SetItemChecked(iii, False)
        Next
    End Sub

    Private Sub btnIndietro_Click(sender As Object, e As EventArgs) Handles btnIndietro.Click
        ' Saves before stepping back; Back is enabled only when CurrentHtIndex > 0, so the index
        ' stays non-negative.
        SaveCurrentStep()
        CurrentHtIndex -= 1
        ShowCurrentStep()
    End Sub

    Private Sub btnAvanti_Click(sender As Object, e As EventArgs) Handles btnAvanti.Click
        SaveCurrentStep()
        If CurrentHtIndex = (CurrentHtList.Count - 1) Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Else
            CurrentHtIndex += 1
            ShowCurrentStep()
        End If
    End Sub

    Private Sub btnAnnulla_Click(sender As Object, e As EventArgs) Handles btnAnnulla.Click
        ' Cancel skips saving the current page; types already left were saved when navigating
        ' away.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
