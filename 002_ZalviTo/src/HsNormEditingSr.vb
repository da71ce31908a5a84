''' <summary>
''' Holds one editable requirement record (number, title, content and definition flag) as a node in
''' a parent/child tree, along with a list of distinct check-type strings. Children are attached
''' through AddNode, which also sets the child's back-reference to its parent. The public
''' constructor allocates both lists, so Nodes and CheckTypes are not Nothing for objects built
''' through it.
''' </summary>
Public Class HsNormEditingSr

    Private _Parent As HsNormEditingSr
    Private _Nodes As List(Of HsNormEditingSr)
    Private _checkTypes As List(Of String)

    Private _SR_Title As String
    Private _SR_Content As String
    Private _SR_Number As String
    Private _SR_Definition As Boolean

    ''' <summary>
    ''' The parameterless constructor leaves both lists Nothing. Because it is private, only code
    ''' inside this class can create such a node.
    ''' </summary>
    Private Sub New()

    End Sub

    Public Sub New(number As String, title As String, content As String, definition As Boolean)
        _Nodes = New List(Of HsNormEditingSr)
        _checkTypes = New List(Of String)
        _SR_Number = number
        _SR_Title = title
        _SR_Content = content
        _SR_Definition = definition
    End Sub

    ''' <summary>
    ''' The setter changes only this side of the link; unlike AddNode, it does not put the node into
    ''' the new parent's Nodes.
    ''' </summary>
    Public Property Parent As HsNormEditingSr
        Get
            Return _Parent
        End Get
        Set(value As HsNormEditingSr)
            _Parent = value
        End Set
    End Property

    Public ReadOnly Property HasParent As Boolean
        Get
            Return _Parent IsNot Nothing
        End Get
    End Property

    ''' <summary>
    ''' Returns the live list, so a caller that adds to it directly skips AddNode and leaves the
    ''' child's Parent unset.
    ''' </summary>
    Public ReadOnly Property Nodes As List(Of HsNormEditingSr)
        Get
            Return _Nodes
        End Get
    End Property

    ''' <summary>
    ''' Adding the same node twice stores it twice. Adding it to a second parent repoints Parent but
    ''' leaves it in the first parent's list.
    ''' </summary>
    Public Sub AddNode(sr As HsNormEditingSr)
        sr._Parent = Me
        Me.Nodes.Add(sr)
    End Sub

    Public ReadOnly Property CheckTypes As List(Of String)
        Get
            Return _checkTypes
        End Get
    End Property

    ''' <summary>
    ''' Contains uses default string equality, which is case-sensitive, so "A" and "a" are both
    ''' kept.
    ''' </summary>
    Public Sub AddCheckType(ckType As String)
        If Not _checkTypes.Contains(ckType) Then
            _checkTypes.Add(ckType)
        End If
    End Sub

    Public Property Title As String
        Get
            Return _SR_Title
        End Get
        Set(value As String)
            _SR_Title = value
        End Set
    End Property

    Public Property Content As String
        Get
            Return _SR_Content
        End Get
        Set(value As String)
            _SR_Content = value
        End Set
    End Property

    Public Property Number As String
        Get
            Return _SR_Number
        End Get
        Set(value As String)
            _SR_Number = value
        End Set
    End Property

    Public Property Definition As Boolean
        Get
            Return _SR_Definition
        End Get
        Set(value As Boolean)
            _SR_Definition = value
        End Set
    End Property

End Class
