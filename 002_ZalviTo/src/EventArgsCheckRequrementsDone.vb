''' <summary>
''' Carries the outcome of a requirements check. The result stays writable after construction.
''' </summary>
Public Class EventArgsCheckRequrementsDone
    Inherits EventArgs
    Private _CheckResult As Boolean
    Public Sub New(ByVal checkResult As Boolean)
        _CheckResult = checkResult
    End Sub
    Public Property CheckResult() As Boolean
        Get
            Return _CheckResult
        End Get
        Set(ByVal value As Boolean)
            _CheckResult = value
        End Set
    End Property
End Class
