' Stand-in for NHunspell (Hunspell, MyThes): that package wraps Windows-only native DLLs and no registry
' here serves it. Spelling is handed on to WeCantSpell.Hunspell; MyThes reads the thesaurus .dat itself.
Namespace NHunspell

    Public Class Hunspell
        Implements IDisposable

        Private ReadOnly _words As WeCantSpell.Hunspell.WordList

        Public Sub New(affFile As String, dictFile As String)
            _words = WeCantSpell.Hunspell.WordList.CreateFromFiles(dictFile, affFile)
        End Sub

        Public Function Spell(word As String) As Boolean
            Return _words.Check(word)
        End Function

        Public Function Suggest(word As String) As List(Of String)
            Return _words.Suggest(word).ToList()
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    ''' <summary>Thesaurus in MyThes .dat form: encoding line, then "word|count" lines each followed by
    ''' count lines "(pos)|syn1|syn2...".</summary>
    Public Class MyThes
        Implements IDisposable

        Private _lines As String()
        Private ReadOnly _index As New Dictionary(Of String, Integer)

        Public Sub New(datFile As String)
            Dim enc = Text.Encoding.GetEncoding(IO.File.ReadLines(datFile).First().Trim())
            _lines = IO.File.ReadAllLines(datFile, enc)
            Dim i = 1
            While i < _lines.Length
                Dim bar = _lines(i).LastIndexOf("|"c)
                Dim word = _lines(i).Substring(0, bar)
                If Not _index.ContainsKey(word) Then _index.Add(word, i)
                i += 1 + CInt(_lines(i).Substring(bar + 1))
            End While
        End Sub

        ''' <summary>Nothing when the word (as written, or in lower case) has no entry. No stemming.</summary>
        Public Function Lookup(word As String, stemming As Hunspell) As ThesResult
            Dim i As Integer
            If Not _index.TryGetValue(word, i) AndAlso Not _index.TryGetValue(word.ToLower(), i) Then Return Nothing
            Dim result As New ThesResult
            Dim count = CInt(_lines(i).Substring(_lines(i).LastIndexOf("|"c) + 1))
            For n = 1 To count
                Dim parts = _lines(i + n).Split("|"c)
                result.Meanings.Add(New ThesMeaning With {.Description = parts(0), .Synonyms = parts.Skip(1).ToList()})
            Next
            Return result
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            _lines = Nothing
        End Sub
    End Class

    Public Class ThesResult
        Public ReadOnly Property Meanings As New List(Of ThesMeaning)
    End Class

    Public Class ThesMeaning
        Public Property Description As String
        Public Property Synonyms As List(Of String)
    End Class

End Namespace
