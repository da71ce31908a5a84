Class ElenchiUguali

    ''' <summary>
    ''' Three independent flags, each False until it is set.
    ''' </summary>
    Public Pericoli, RES, Norme As Boolean
End Class
