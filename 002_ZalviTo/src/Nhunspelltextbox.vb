' A user control around ThisRichTextBox that colours words its CorrettoreOrtografico's Hunspell
' rejects, and offers a context menu of suggestions or synonyms plus copy and paste. Every path
' first points the shared _CurrentRichTextWord at a position with Select, then reads its
' IsSelected, StartPos, Length and Text. Pressing Space checks the word just typed, and CheckAll
' checks the whole text. A change of activation on the checker reruns CheckAll. Until
' SetCorrettoreOrtografico is called, the menu offers only copy and paste.
Option Compare Text

#Region " Option Statements "

Option Explicit On
Option Infer On

#End Region

#Region " Imports "

Imports ZalviTo.NHunspellControls
Imports NHunspell

#End Region

Public Class NHunspellTextBox
    Inherits Windows.Forms.UserControl

#Region "EVENTS"
    ''' <summary>
    ''' Raised again from ThisRichTextBox_TextChanged, with the inner box as sender.
    ''' </summary>
    Public Event TextChanged(ByVal sender As Object, ByVal e As EventArgs)
#End Region


#Region "DICHIARAZIONI"
    ''' <summary>
    ''' Declared WithEvents so that CheckAll handles its ModificaAttivazione event. It stays Nothing
    ''' until SetCorrettoreOrtografico is called.
    ''' </summary>
    Private WithEvents _Correttore As CorrettoreOrtografico = Nothing

    ''' <summary>
    ''' Applied to words Hunspell rejects; words it accepts are set back to black.
    ''' </summary>
    Private _WorngWord_ForeColor As Color = Drawing.Color.Red
    Private _ContextMenu_Suggerimenti_BackColor As Color = SystemColors.Control
    Private _ContextMenu_Sinonimi_BackColor As Color = SystemColors.Control
    ''' <summary>
    ''' Used for menu items: suggestions take these colours when the word is misspelled, synonyms
    ''' take the Sinonimi colours when it is spelled correctly.
    ''' </summary>
    Private _ContextMenu_Suggerimenti_ForeColor As Color = Drawing.Color.Green
    Private _ContextMenu_Sinonimi_ForeColor As Color = Drawing.Color.Navy

    ''' <summary>
    ''' A single word cursor reused by key, mouse and CheckAll paths, so each path calls Select
    ''' before reading it.
    ''' </summary>
    Private _CurrentRichTextWord As New RichTextWord
#End Region

#Region "PROPRIETA"
    ''' <summary>
    ''' Setting the text does not run a spell check; call CheckAll to colour the new text.
    ''' </summary>
    Public Overrides Property Text() As String
        Get
            Return ThisRichTextBox.Text
        End Get
        Set(ByVal value As String)
            ThisRichTextBox.Text = value
        End Set
    End Property
    Public Property [ReadOnly]() As Boolean
        Get
            Return ThisRichTextBox.ReadOnly
        End Get
        Set(ByVal value As Boolean)
            ThisRichTextBox.ReadOnly = value
        End Set
    End Property

    Public Property WorngWordForeColor() As Drawing.Color
        Get
            Return _WorngWord_ForeColor
        End Get
        Set(ByVal value As Drawing.Color)
            _WorngWord_ForeColor = value
        End Set
    End Property
    Public Property ContextMenuBackColor_Suggerimenti() As Drawing.Color
        Get
            Return _ContextMenu_Suggerimenti_BackColor
        End Get
        Set(ByVal value As Drawing.Color)
            _ContextMenu_Suggerimenti_BackColor = value
        End Set
    End Property
    Public Property ContextMenuBackColor_Sinonimi() As Drawing.Color
        Get
            Return _ContextMenu_Sinonimi_BackColor
        End Get
        Set(ByVal value As Drawing.Color)
            _ContextMenu_Sinonimi_BackColor = value
        End Set
    End Property


#End Region

#Region "METODI"
    ''' <summary>
    ''' Assigning to the WithEvents field also hooks ModificaAttivazione to CheckAll.
    ''' </summary>
    Public Sub SetCorrettoreOrtografico(ByRef correttore As CorrettoreOrtografico)
        _Correttore = correttore
    End Sub
#End Region

#Region "FUNZIONI"
    Private Sub ThisRichTextBox_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ThisRichTextBox.KeyDown
        Select Case e.KeyCode
            ' KeyDown runs before the space is inserted. The index two before the caret falls
            ' inside the word just typed: after "cat" the caret is at 3, so index 1 is passed.
            Case Keys.Space
                If Not IsNothing(_Correttore) AndAlso _Correttore.CorrezioneAbilitata Then
                    _CurrentRichTextWord.Select(ThisRichTextBox.Text, ThisRichTextBox.SelectionStart - 2)
                    CheckCurrentRichTextWord()
                End If
            ' The Apps key uses the caret index itself, while a right click uses the character
            ' under the mouse.
            Case Keys.Apps 'comando menu contestuale con tastiera
                _CurrentRichTextWord.Select(ThisRichTextBox.Text, ThisRichTextBox.SelectionStart)
                ShowContextMenu()
        End Select
    End Sub

    Private Sub ThisRichTextBox_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ThisRichTextBox.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Right Then 'comando menu contestuale click mouse 
            Dim pos As Integer = Me.ThisRichTextBox.GetCharIndexFromPosition(e.Location)
            _CurrentRichTextWord.Select(ThisRichTextBox.Text, pos)
            ShowContextMenu()
        End If
    End Sub

    ''' <summary>
    ''' SelectionColor acts only on the selection, so the user's selection is saved, the word is
    ''' selected and coloured, and then the saved selection is restored.
    ''' </summary>
    Private Sub CheckCurrentRichTextWord()
        If _CurrentRichTextWord.IsSelected Then
            Dim CurrentSelectionStart_beforeCheck As Integer = ThisRichTextBox.SelectionStart
            Dim CurrentSelectionLength_beforeCheck As String = ThisRichTextBox.SelectionLength
            ThisRichTextBox.SelectionStart = _CurrentRichTextWord.StartPos
            ThisRichTextBox.SelectionLength = _CurrentRichTextWord.Length
            If Not _Correttore.Hunspell.Spell(_CurrentRichTextWord.Text) Then
                ThisRichTextBox.SelectionColor = _WorngWord_ForeColor
            Else
                ThisRichTextBox.SelectionColor = Drawing.Color.Black
            End If
            ThisRichTextBox.SelectionStart = CurrentSelectionStart_beforeCheck
            ThisRichTextBox.SelectionLength = CInt(CurrentSelectionLength_beforeCheck)
            ' With an empty selection, SelectionColor sets the colour for the next typed text, so
            ' typing after a red word does not continue in red.
            If ThisRichTextBox.SelectionLength = 0 Then ThisRichTextBox.SelectionColor = Drawing.Color.Black
        End If
    End Sub

    ''' <summary>
    ''' The menu is rebuilt each time it opens. Word items come first, and a separator is added only
    ''' if there is at least one word item. Copy and Paste always come last.
    ''' </summary>
    Private Sub ShowContextMenu()
        myContextMenu.Items.Clear()
        ContextMenuAddWordsList()
        If myContextMenu.Items.Count > 0 Then
            myContextMenu.Items.Add(New ToolStripSeparator())
        End If
        'menu contestuale - funzioni generiche
        myContextMenu.Items.Add(MyDict.GetString("_COPY")).Enabled = (ThisRichTextBox.SelectedText.Length > 0)
        ' Paste is enabled only when the clipboard holds text.
        ' Asked by ContainsText, as under Mono an empty clipboard has no data object to ask.
        myContextMenu.Items.Add(MyDict.GetString("_PASTE")).Enabled = Clipboard.ContainsText()
        ' GetPositionFromCharIndex gives client coordinates, so PointToScreen is needed before
        ' placing the menu at the start of the word.
        Dim pos As Point = ThisRichTextBox.GetPositionFromCharIndex(_CurrentRichTextWord.StartPos)
        pos = ThisRichTextBox.PointToScreen(pos)
        myContextMenu.Visible = True
        myContextMenu.Left = pos.X
        myContextMenu.Top = pos.Y
    End Sub

    ''' <summary>
    ''' Adds nothing when there is no checker, checking is off, or no word is selected. A correctly
    ''' spelled word gets synonyms, but only if ConsiglioSinonimiAbilitato is set. A misspelled word
    ''' gets Hunspell suggestions.
    ''' </summary>
    Private Sub ContextMenuAddWordsList()
        If Not IsNothing(_Correttore) AndAlso _Correttore.CorrezioneAbilitata AndAlso _CurrentRichTextWord.IsSelected Then
            If _Correttore.Hunspell.Spell(_CurrentRichTextWord.Text) Then
                If _Correttore.ConsiglioSinonimiAbilitato Then
                    'lista sinonimi
                    Dim TR As ThesResult = _Correttore.Thes.Lookup(_CurrentRichTextWord.Text, _Correttore.Hunspell)
                    ' Lookup can return Nothing when the thesaurus has no entry, and then no
                    ' synonyms are listed.
                    If Not IsNothing(TR) Then
                        Dim Meanings As New List(Of String)
                        For Each meaning In TR.Meanings
                            For Each str As String In meaning.Synonyms
                                Dim item As ToolStripItem = myContextMenu.Items.Add(str)
                                item.ForeColor = _ContextMenu_Sinonimi_ForeColor
                                item.BackColor = _ContextMenu_Sinonimi_BackColor
                            Next
                        Next
                    End If
                End If
            Else
                'lista suggerimenti
                For Each str As String In _Correttore.Hunspell.Suggest(_CurrentRichTextWord.Text)
                    Dim item As ToolStripItem = myContextMenu.Items.Add(str)
                    item.ForeColor = _ContextMenu_Suggerimenti_ForeColor
                    item.BackColor = _ContextMenu_Suggerimenti_BackColor
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Items are told apart only by their text. The localized Copy and Paste labels are tested
    ''' first, and any other item is taken as a replacement for the current word.
    ''' </summary>
    Private Sub cmsListaParole_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles myContextMenu.ItemClicked
        Dim strings As String = e.ClickedItem.Text
        If strings = MyDict.GetString("_COPY") Then
            My.Computer.Clipboard.SetText(ThisRichTextBox.SelectedText)
        ElseIf strings = MyDict.GetString("_PASTE") Then
            PasteNewText(My.Computer.Clipboard.GetText())
        Else
            ChangeWord(e.ClickedItem.Text)
        End If
        myContextMenu.Visible = False
    End Sub

    ''' <summary>
    ''' Replaces the current selection with the pasted text and leaves the caret right after it.
    ''' Empty clipboard text changes nothing.
    ''' </summary>
    Private Sub PasteNewText(ByVal newText As String)
        If Not String.IsNullOrEmpty(newText) Then
            With ThisRichTextBox
                .SelectedText = newText
                .SelectionLength = 0
            End With
        End If
    End Sub

    ''' <summary>
    ''' Replaces the current word using the StartPos and Length stored by the last Select. The new
    ''' word is coloured black, since it comes from the checker's own lists.
    ''' </summary>
    Private Sub ChangeWord(ByVal newWord As String)
        If Not String.IsNullOrEmpty(newWord) Then
            With ThisRichTextBox
                Dim CurrentSelectionStart_beforeCheck As Integer = .SelectionStart
                Dim CurrentSelectionLength_beforeCheck As String = .SelectionLength
                .Select(_CurrentRichTextWord.StartPos, _CurrentRichTextWord.Length)
                .SelectedText = newWord
                .Select(_CurrentRichTextWord.StartPos, newWord.Length)
                .SelectionColor = Drawing.Color.Black
                ' When the word starts before the caret, the caret moves by the length difference.
                ' Replacing "accomodate" (10) with "accommodate" (11) moves a caret at 40 to 41.
                .SelectionStart = If(_CurrentRichTextWord.StartPos < CurrentSelectionStart_beforeCheck, CurrentSelectionStart_beforeCheck + newWord.Length - _CurrentRichTextWord.Length, CurrentSelectionStart_beforeCheck)
                .SelectionLength = CInt(CurrentSelectionLength_beforeCheck)
                .SelectionColor = Drawing.Color.Black
            End With
        End If
    End Sub

    ''' <summary>
    ''' Runs when the checker's activation changes, passing its current CorrezioneAbilitata state.
    ''' </summary>
    Public Sub CheckAll() Handles _Correttore.ModificaAttivazione
        CheckAll(_Correttore.CorrezioneAbilitata)
    End Sub
    Public Sub CheckAll(ByVal correzioneAbilitata As Boolean)
        ' The event can arrive after this control or its inner box has been disposed, so both are
        ' checked first.
        If Not Me.IsDisposed AndAlso Not ThisRichTextBox.IsDisposed Then
            Dim CurrentSelectionStart_beforeCheck As Integer = ThisRichTextBox.SelectionStart
            Dim CurrentSelectionLength_beforeCheck As String = ThisRichTextBox.SelectionLength
            If correzioneAbilitata Then
                Dim pos As Integer = 0
                ' When a word is found, the position skips past it; otherwise it moves by one
                ' character. For "ab cd", if words are found at 0 and 3, the positions visited are
                ' 0, 2, 3, and the loop ends at 5.
                Do While pos < ThisRichTextBox.Text.Length
                    _CurrentRichTextWord.Select(ThisRichTextBox.Text, pos)
                    CheckCurrentRichTextWord()
                    If _CurrentRichTextWord.IsSelected Then
                        pos += _CurrentRichTextWord.Length
                    Else
                        pos += 1
                    End If
                Loop
            Else
                ' When checking is off, the whole text goes back to the box's ForeColor, which
                ' removes every red mark.
                ThisRichTextBox.SelectAll()
                ThisRichTextBox.SelectionColor = ThisRichTextBox.ForeColor
            End If
            ThisRichTextBox.SelectionStart = CurrentSelectionStart_beforeCheck
            ThisRichTextBox.SelectionLength = CInt(CurrentSelectionLength_beforeCheck)
            If ThisRichTextBox.SelectionLength = 0 Then ThisRichTextBox.SelectionColor = Drawing.Color.Black
        End If
    End Sub

    Private Sub ThisRichTextBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ThisRichTextBox.TextChanged
        RaiseEvent TextChanged(sender, e)
    End Sub

    ''' <summary>
    ''' Ctrl+C and Ctrl+V are handled here and return True, so the inner box copies or pastes and
    ''' the keys go no further.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Windows.Forms.Message, ByVal keyData As Windows.Forms.Keys) As Boolean
        If keyData = (Keys.Control Or Keys.C) Then
            ThisRichTextBox.Copy()
            Return True
        ElseIf keyData = (Keys.Control Or Keys.V) Then
            ThisRichTextBox.Paste()
            Return True
        Else
            Return MyBase.ProcessCmdKey(msg, keyData)
        End If
    End Function

#End Region

End Class
