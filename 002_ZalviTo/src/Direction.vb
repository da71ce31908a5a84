''' <summary>
''' Two-valued enum for a direction, either Up or Down.
''' </summary>
Public Enum Direction
    Up
    Down
End Enum
