' Applies fixed corrections to a document's working data set through one shared instance. The HT0
' members detect, count and remove records keyed by id 0. Hazards that point at origin 0 are
' deleted before that origin row, and the hazard type with id 0 is removed last.
' MakeDefaultCorrections runs a single title correction. Option Compare Text makes the string
' comparisons here ignore case.
Option Compare Text

Imports ZalviTo.Lib

Public Class Vm3Corrector
    Private Shared _Instance As Vm3Corrector
    Private Sub New()
    End Sub

    Public Shared Function Instance() As Vm3Corrector
        ' The instance is created on the first call and reused by every later call.
        If _Instance Is Nothing Then
            _Instance = New Vm3Corrector()
        End If
        Return _Instance
    End Function

    Public Function HT0_IsPresent(doc As Vm3_Document) As Boolean
        Return doc.WorkingDataSet.HazardsTypes.FindByHT_Id(0) IsNot Nothing
    End Function

    Public Function HT0_HZ_Count(doc As Vm3_Document) As Integer
        Dim count As Integer = 0
        ' Hazards are counted only when an origin row with id 0 exists. Without that row the
        ' result is 0, even if some hazards reference 0.
        If doc.WorkingDataSet.HazardsOrigins.FindByHO_Id(0) IsNot Nothing Then
            For Each hz As DocumentModel.HazardsRow In doc.WorkingDataSet.Hazards
                If hz.HZ_HO_IdRef = 0 Then
                    count += 1
                End If
            Next
        End If
        Return count
    End Function

    Public Sub HT0_Remove(doc As Vm3_Document)
        Dim origZeroHzOrig As DocumentModel.HazardsOriginsRow = doc.WorkingDataSet.HazardsOrigins.FindByHO_Id(0)
        If origZeroHzOrig IsNot Nothing Then
            ' Matching rows are collected first and removed afterwards, so the table is not
            ' changed while it is being enumerated.
            Dim hzOrg0s As New List(Of DocumentModel.HazardsRow)
            For Each hz As DocumentModel.HazardsRow In doc.WorkingDataSet.Hazards
                If hz.HZ_HO_IdRef = 0 Then
                    hzOrg0s.Add(hz)
                End If
            Next
            ' delete this hazards
            For Each hz As DocumentModel.HazardsRow In hzOrg0s
                doc.WorkingDataSet.Hazards.RemoveHazardsRow(hz)
            Next
            doc.WorkingDataSet.HazardsOrigins.RemoveHazardsOriginsRow(origZeroHzOrig)
        End If
        Dim ht0 As DocumentModel.HazardsTypesRow = doc.WorkingDataSet.HazardsTypes.FindByHT_Id(0)
        If ht0 IsNot Nothing Then
            doc.WorkingDataSet.HazardsTypes.RemoveHazardsTypesRow(ht0)
        End If
    End Sub

    Public Sub MakeDefaultCorrections(doc As Vm3_Document)
        Esr70_TranslateItToEn(doc)
    End Sub

    Private Sub Esr70_TranslateItToEn(doc As Vm3_Document)
        If doc.Vm3DocOptions.Language = "en" Then
            Dim esr70 As DocumentModel.ESR_ListRow = doc.WorkingDataSet.ESR_List.FindByESR_Id(72)
            If Not esr70 Is Nothing Then
                ' Because of Option Compare Text this match ignores case. It changes only a title
                ' equal to that Italian text, and only in an English document.
                If esr70.ESR_Title = "1.7.4.2. Contenuto delle istruzioni" Then
                    esr70.ESR_Title = "1.7.4.2. Contents of the instructions"
                End If
            End If
        End If
    End Sub


End Class
