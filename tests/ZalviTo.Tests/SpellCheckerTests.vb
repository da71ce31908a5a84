Imports ZalviTo.NHunspellControls

''' <summary>
''' Exercises the shared checker from GetInstance and the spell-checking text box. It enables
''' Italian correction, checks and suggests words, then looks up English synonyms. It also opens the
''' context menu over an empty clipboard and tries to enable with no dictionary files.
''' </summary>
Public Class SpellCheckerTests
    <Fact>
    Public Sub MarksMisspeltItalianAndGivesEnglishSynonyms()
        Dim checker = CorrettoreOrtografico.GetInstance()
        Dim changes As Integer = 0
        ' Counts ModificaAttivazione raises; enabling correction must raise it exactly once.
        AddHandler checker.ModificaAttivazione, Sub() changes += 1
        checker.LangFilesPath = ZalviTo.AppFolders.AppLang
        checker.Lang = LANG.it
        checker.SetCorrezioneAbilitata(True)
        Assert.True(checker.CorrezioneAbilitata)
        Assert.Equal(1, changes)
        Assert.True(checker.Hunspell.Spell("sicurezza"))
        Assert.False(checker.Hunspell.Spell("sicurrezza"))
        Assert.Contains("sicurezza", checker.Hunspell.Suggest("sicurrezza"))

        checker.Lang = LANG.en
        checker.SetConsiglioSinonimiAbilitato(True)
        Assert.True(checker.ConsiglioSinonimiAbilitato)
        Dim result = checker.Thes.Lookup("machine", checker.Hunspell)
        Assert.Contains(result.Meanings, Function(m) m.Synonyms.Contains("automobile"))
        checker.SetCorrezioneAbilitata(False)
        ' Switching correction off must switch synonym advice off too.
        Assert.False(checker.ConsiglioSinonimiAbilitato)
    End Sub

    <Fact>
    Public Sub ContextMenuOpensOnAnEmptyClipboard()
        Dim box As New NHunspellTextBox With {.Text = "sicurezza"}
        Using f As New Form
            f.Controls.Add(box)
            f.Show()
            Clipboard.Clear()
            ' OnMouseDown is protected, so reflection calls it on the inner rich text box as a
            ' right click at (2, 2); with the clipboard empty, the last menu item must be
            ' disabled.
            GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box.ThisRichTextBox, {New MouseEventArgs(MouseButtons.Right, 1, 2, 2, 0)})
            Assert.False(box.myContextMenu.Items(box.myContextMenu.Items.Count - 1).Enabled)
            box.myContextMenu.Close()
        End Using
    End Sub

    <Fact>
    Public Sub RefusesWhenTheDictionaryIsMissing()
        Dim checker = CorrettoreOrtografico.GetInstance()
        ' Switched off first, so the enable below starts from the off state whatever an earlier
        ' test left.
        checker.SetCorrezioneAbilitata(False)
        ' A random folder name under temp that is never created, so no dictionary file exists
        ' there.
        checker.LangFilesPath = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N")) & "\"
        checker.Lang = LANG.None
        checker.SetCorrezioneAbilitata(True)
        Assert.False(checker.CorrezioneAbilitata)
    End Sub
End Class
