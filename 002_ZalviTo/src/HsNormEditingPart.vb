''' <summary>
''' Extends the requirement tree node with a free-form EditingMode string; the constructor does not
''' set it, so it stays Nothing until a caller assigns it.
''' </summary>
Public Class HsNormEditingPart : Inherits HsNormEditingSr

    Public Sub New(number As String, title As String, content As String, definition As Boolean)
        MyBase.New(number, title, content, definition)
    End Sub

    Private _EditingMode As String
    Public Property EditingMode As String
        Get
            Return _EditingMode
        End Get
        Set(value As String)
            _EditingMode = value
        End Set
    End Property

End Class
