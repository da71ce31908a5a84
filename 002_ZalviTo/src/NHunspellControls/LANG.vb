' Language codes None, it and en, grouped under NHunspellControls.
Namespace NHunspellControls
Public Enum LANG
    None
    it
    en
End Enum

End Namespace
