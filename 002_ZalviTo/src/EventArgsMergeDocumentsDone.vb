''' <summary>
''' Reports counts from a document merge through HzAdded, RrsAdded and CpmAdded. The values are
''' plain integers with no range check, and handlers can overwrite them.
''' </summary>
Public Class EventArgsMergeDocumentsDone
    Inherits EventArgs
    Private _HzAdded As Integer
    Private _RrsAdded As Integer
    Private _CpmAdded As Integer

    Public Sub New(ByVal hzAdded As Integer, ByVal rrsAdded As Integer, ByVal cpmAdded As Integer)
        _HzAdded = hzAdded
        _RrsAdded = rrsAdded
        _CpmAdded = cpmAdded
    End Sub

    Public Property HzAdded() As Integer
        Get
            Return _HzAdded
        End Get
        Set(ByVal value As Integer)
            _HzAdded = value
        End Set
    End Property

    Public Property RrsAdded() As Integer
        Get
            Return _RrsAdded
        End Get
        Set(ByVal value As Integer)
            _RrsAdded = value
        End Set
    End Property

    Public Property CpmAdded() As Integer
        Get
            Return _CpmAdded
        End Get
        Set(ByVal value As Integer)
            _CpmAdded = value
        End Set
    End Property
End Class
