''' <summary>
''' Four form opening modes: Nuovo, Modifica, Visualizza and Elimina.
''' </summary>
Public Enum OpenFormMode
    Nuovo
    Modifica
    Visualizza
    Elimina
End Enum
