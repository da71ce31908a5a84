''' <summary>
''' Holder of string fields with no logic; the two Friend fields are visible only within the
''' assembly.
''' </summary>
Public Class NormRef
    Friend STD_Eso As String

    Public STD_FullID As String
    Public STD_UID As String
    Public STD_Name As String

    Friend STD_Title As String
End Class
