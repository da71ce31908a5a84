Imports NHunspell

Namespace NHunspellControls
    ''' <summary>
    ''' The shared spell checker. It loads the dictionary and the thesaurus of Lang from LangFilesPath
    ''' when checking or synonyms are switched on, and refuses to switch on when the files are missing.
    ''' ModificaAttivazione is raised whenever checking is switched on or off.
    ''' </summary>
    Public Class CorrettoreOrtografico
#Region " SINGLETON "
        ''' <summary>
        ''' Created by the first GetInstance call and then shared by all callers.
        ''' </summary>
        Private Shared Singleton As CorrettoreOrtografico

        Private Sub New()
        End Sub

        Public Shared Function GetInstance() As CorrettoreOrtografico
            If IsNothing(Singleton) Then Singleton = New CorrettoreOrtografico
            Return Singleton
        End Function
#End Region

        ''' <summary>
        ''' Raised by SetCorrezioneAbilitata only when the effective on/off state changes, including
        ''' when a language change makes loading fail and switches checking off.
        ''' </summary>
        Public Event ModificaAttivazione()

        Private _Lang As LANG = LANG.None
        Private _CorrezioneAbilitata As Boolean
        Private _ConsiglioSinonimiAbilitato As Boolean

        Public Property LangFilesPath As String = String.Empty
        ''' <summary>
        ''' Nothing until LoadDictionary succeeds, and again after UnloadFiles; Thes is the same for
        ''' LoadThesaurus.
        ''' </summary>
        Public ReadOnly Property Hunspell As Hunspell
        Public ReadOnly Property Thes As MyThes

        ''' <summary>
        ''' A new language unloads the files of the old one; they are loaded again when needed.
        ''' </summary>
        Public Property Lang As LANG
            Get
                Return _Lang
            End Get
            Set(value As LANG)
                ' Setting the same language is ignored, so loaded files stay loaded.
                If value = _Lang Then Return
                _Lang = value
                UnloadFiles()
                ' Checking is switched back on before synonyms because synonyms need it on; if the
                ' new language's files are missing, both end up off.
                If _CorrezioneAbilitata Then SetCorrezioneAbilitata(True)
                If _ConsiglioSinonimiAbilitato Then SetConsiglioSinonimiAbilitato(True)
            End Set
        End Property

        Public ReadOnly Property CorrezioneAbilitata As Boolean
            Get
                Return _CorrezioneAbilitata
            End Get
        End Property

        Public ReadOnly Property ConsiglioSinonimiAbilitato As Boolean
            Get
                Return _ConsiglioSinonimiAbilitato
            End Get
        End Property

        Public Sub SetCorrezioneAbilitata(value As Boolean)
            Dim old As Boolean = _CorrezioneAbilitata
            ' AndAlso keeps LoadDictionary from running when switching off; switching on with
            ' missing files leaves checking off.
            _CorrezioneAbilitata = value AndAlso LoadDictionary()
            ' Synonyms depend on checking, so they are cleared with it; this change alone raises
            ' no event.
            If Not _CorrezioneAbilitata Then _ConsiglioSinonimiAbilitato = False
            If old <> _CorrezioneAbilitata Then RaiseEvent ModificaAttivazione()
        End Sub

        Public Sub SetConsiglioSinonimiAbilitato(value As Boolean)
            ' Synonyms turn on only while checking is on and the thesaurus loads; nothing is
            ' raised here.
            _ConsiglioSinonimiAbilitato = value AndAlso _CorrezioneAbilitata AndAlso LoadThesaurus()
        End Sub

        Private ReadOnly Property Culture As String
            Get
                ' Any language but it, None included, maps to en_US; the loaders refuse None
                ' themselves.
                Return If(_Lang = LANG.it, "it_IT", "en_US")
            End Get
        End Property

        Private Function LoadDictionary() As Boolean
            ' Files are read only when not yet loaded; changing LangFilesPath alone does not
            ' reload them.
            If IsNothing(_Hunspell) Then
                ' The path is joined by plain concatenation, so LangFilesPath must end with a
                ' separator: dict\ gives dict\it_IT.aff, while dict would give dictit_IT.aff.
                Dim aff As String = LangFilesPath & Culture & ".aff"
                Dim dic As String = LangFilesPath & Culture & ".dic"
                If _Lang = LANG.None OrElse Not IO.File.Exists(aff) OrElse Not IO.File.Exists(dic) Then Return False
                _Hunspell = New Hunspell(aff, dic)
            End If
            Return True
        End Function

        Private Function LoadThesaurus() As Boolean
            If IsNothing(_Thes) Then
                Dim dat As String = LangFilesPath & "th_" & Culture & "_v2.dat"
                If _Lang = LANG.None OrElse Not IO.File.Exists(dat) Then Return False
                _Thes = New MyThes(dat)
            End If
            Return True
        End Function

        Private Sub UnloadFiles()
            If Not IsNothing(_Hunspell) Then _Hunspell.Dispose()
            If Not IsNothing(_Thes) Then _Thes.Dispose()
            ' Cleared after disposal so the next LoadDictionary or LoadThesaurus opens the files
            ' of the current language.
            _Hunspell = Nothing
            _Thes = Nothing
        End Sub
    End Class
End Namespace
