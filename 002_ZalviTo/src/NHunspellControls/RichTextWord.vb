Namespace NHunspellControls
    ''' <summary>
    ''' The word (a run of letters and digits) of a text that contains a given character position.
    ''' </summary>
    Public Class RichTextWord
        Public ReadOnly Property IsSelected As Boolean
        Public ReadOnly Property StartPos As Integer
        Public ReadOnly Property Length As Integer
        Public ReadOnly Property Text As String = String.Empty

        Public Sub [Select](text As String, pos As Integer)
            ' Cleared first, so a call that finds no word leaves IsSelected False, Length 0 and
            ' Text empty; StartPos keeps its old value.
            _IsSelected = False
            _Length = 0
            _Text = String.Empty
            If String.IsNullOrEmpty(text) OrElse pos < 0 OrElse pos >= text.Length OrElse Not Char.IsLetterOrDigit(text(pos)) Then Return
            ' The scan runs both ways from pos while characters are letters or digits; for "ab,
            ' cd" and pos 5, first stops at 4 and last at 5, giving StartPos 4, Length 2 and Text
            ' cd.
            Dim first As Integer = pos
            While first > 0 AndAlso Char.IsLetterOrDigit(text(first - 1))
                first -= 1
            End While
            Dim last As Integer = pos
            While last < text.Length - 1 AndAlso Char.IsLetterOrDigit(text(last + 1))
                last += 1
            End While
            _StartPos = first
            _Length = last - first + 1
            _Text = text.Substring(first, _Length)
            _IsSelected = True
        End Sub
    End Class
End Namespace
