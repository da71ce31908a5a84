Imports System.Text
Imports ZalviTo.Lib
Imports ZalviTo.Lib.DocumentModel

''' <summary>
''' Parses a "|"-separated list of part strings into CeDirectivePart items and writes it back with
''' ToString, so "12=V|40=F" becomes two parts and returns to the same text. LinkEhsr routes each
''' requirement row to its part: rows with ESR_Parent 0 go to the part whose RootEsrID matches, and
''' other rows go to the first part already holding their parent. Rows with no matching part are
''' dropped without error, so parents must be linked before their children.
''' </summary>
Public Class CeDirectiveParts
    Inherits List(Of CeDirectivePart)

    Public Shared Function CreateNew(parts As String) As CeDirectiveParts
        If String.IsNullOrEmpty(parts) Then Throw New ArgumentNullException()
        Return New CeDirectiveParts(parts)
    End Function

    Private Sub New()
        MyBase.New()
    End Sub
    Private Sub New(parts As String)
        Me.New()
        Dim newItem As CeDirectivePart
        ' An empty segment, such as one after a trailing "|", makes CeDirectivePart.CreateNew
        ' throw.
        Dim listParts() As String = parts.Split(New Char() {"|"c})
        For Each part As String In listParts
            newItem = CeDirectivePart.CreateNew(part)
            Add(newItem)
        Next
    End Sub

    Public Overrides Function ToString() As String
        Dim ris As New StringBuilder
        For Each part As CeDirectivePart In Me
            If ris.Length > 0 Then ris.Append("|")
            ris.Append(part.ToString)
        Next
        Return ris.ToString
    End Function


    Public Sub LinkEhsr(row As DocumentModel.ESR_ListRow, status As DocumentModel.ESR_StatusRow)
        If row.ESR_Parent = 0 Then
            For Each CeDirPart As CeDirectivePart In Me
                If CeDirPart.RootEsrID = row.ESR_Id Then
                    CeDirPart.LinkEsrRoot(row, status)
                    Exit Sub
                End If
            Next
        Else
            For Each CeDirPart As CeDirectivePart In Me
                If CeDirPart.ContainsNode(row.ESR_Parent) Then
                    CeDirPart.LinkEsrNode(row, status)
                    Exit Sub
                End If
            Next
        End If
    End Sub
End Class
