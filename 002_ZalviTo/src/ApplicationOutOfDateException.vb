''' <summary>
''' Carries only a message, with no inner exception.
''' </summary>
Public Class ApplicationOutOfDateException
    Inherits Exception
    Public Sub New(ByVal msg As String)
        MyBase.New(msg)
    End Sub
End Class
