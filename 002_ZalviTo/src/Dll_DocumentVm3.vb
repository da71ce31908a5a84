' Gives callers a factory that returns a new FormattazioneReport on each call.
Imports ZalviTo.Lib.FrmReport

Public Module Dll_DocumentVm3

    Public Function FormFormattazioneReport() As FormattazioneReport
        Return (New FormattazioneReport)
    End Function

End Module
