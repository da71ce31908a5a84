Option Compare Text

Imports ZalviTo.Lib
Imports ZalviTo.Lib.DocumentModel

''' <summary>
''' Represents one directive part encoded as "rootId=code", for example "12=V", which gives
''' RootEsrID 12 and code V. After LinkEsrRoot and LinkEsrNode have built its requirement tree,
''' every node of that tree is indexed by ID in _EsrList for lookup. Code F makes the part
''' non-removable, the Visible setter rewrites other codes as V or H, and ToString writes the same
''' format back.
''' </summary>
Public Class CeDirectivePart
    Private _EsrList As Dictionary(Of Integer, CeDirectiveEhsr)
    Private _RootEsrID As Integer
    Private _RootEsr As CeDirectiveEhsr
    Private _StatusCode As String

    Public Shared Function CreateNew(part As String) As CeDirectivePart
        If String.IsNullOrEmpty(part) Then Throw New ArgumentNullException()
        Return New CeDirectivePart(part)
    End Function

    Private Sub New()
    End Sub
    Private Sub New(part As String)
        Dim items() As String = part.Split(New Char() {"="c})
        ' Integer.Parse throws on a non-numeric id, and a part without "=" makes items(1) throw
        ' IndexOutOfRangeException.
        _RootEsrID = Integer.Parse(items(0))
        _StatusCode = items(1)
        _EsrList = New Dictionary(Of Integer, CeDirectiveEhsr)
    End Sub


    Public ReadOnly Property RootEsrID As Integer
        Get
            Return _RootEsrID
        End Get
    End Property


    Public ReadOnly Property RootEsr() As CeDirectiveEhsr
        Get
            Return _RootEsr
        End Get
    End Property

    Public ReadOnly Property Title() As String
        Get
            ' Needs LinkEsrRoot to have run; before that _RootEsr is Nothing.
            Return _RootEsr.Title
        End Get
    End Property

    Public ReadOnly Property IsRemovable() As Boolean
        Get
            Return _StatusCode <> "F"
        End Get
    End Property

    Public Property Visible() As Boolean
        Get
            Return RootEsr.Visible
        End Get
        Set(ByVal value As Boolean)
            ' Parts coded F ignore the setter. The code is updated even when visibility is
            ' unchanged, but the tree is touched only when the value actually flips.
            If Me.IsRemovable Then
                Dim exValue As Boolean = Me.Visible
                If value Then
                    _StatusCode = "V"
                Else
                    _StatusCode = "H"
                End If
                If (value Xor exValue) Then
                    RootEsr.Visible = value
                End If
            End If
        End Set
    End Property

    Public Overrides Function ToString() As String
        Return String.Format("{0}={1}", RootEsrID, _StatusCode)
    End Function


    Public Sub LinkEsrRoot(esr As DocumentModel.ESR_ListRow, status As DocumentModel.ESR_StatusRow)
        _RootEsr = CeDirectiveEhsr.CreateNew(esr, status)
        ' Only a missing flag is defaulted: visible for codes F and V, hidden otherwise, so a
        ' stored flag wins over the code.
        If status.IsESRVisibleNull Then
            status.ESRVisible = (_StatusCode = "F" OrElse
                                 _StatusCode = "V")
        End If
        _EsrList.Add(_RootEsr.ID, _RootEsr)
    End Sub

    Public Sub LinkEsrNode(row As DocumentModel.ESR_ListRow, status As DocumentModel.ESR_StatusRow)
        ' The parent must already be indexed in this part, so rows must arrive parent before
        ' child; Add throws on a duplicate ID.
        Dim Node As CeDirectiveEhsr = _EsrList(row.ESR_Parent).AddNode(row, status)
        _EsrList.Add(Node.ID, Node)
    End Sub

    Public Function ContainsNode(esrId As Integer) As Boolean
        Return _EsrList.ContainsKey(esrId)
    End Function

    Public Function GetEsr(esrId As Integer) As CeDirectiveEhsr
        Return _EsrList.Item(esrId)
    End Function
End Class
