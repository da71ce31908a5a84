''' <summary>
''' Pairs an arbitrary code object with a display description; ToString returns the description, so
''' lists that show items by ToString display the text while Codice keeps the value.
''' </summary>
Public Class TellerioItem


    Private _codice As Object
    Private _descrizione As String

    Public Sub New(codice As Object, descrizione As String)
        _codice = codice
        _descrizione = descrizione
    End Sub
    Public ReadOnly Property Codice() As Object
        Get
            Return _codice
        End Get
    End Property

    Public ReadOnly Property Descrizione() As String
        Get
            Return _descrizione
        End Get
    End Property

    Public Overrides Function ToString() As String
        Return _descrizione
    End Function
End Class
