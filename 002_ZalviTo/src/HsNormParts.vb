' Parses a status string such as "A=V|B=H" into one HsNormPart per "|" segment, each holding a
' root SR UID and a one-letter status code, and writes it back in the same form through ToString.
' LinkSr then attaches SR rows to the parts: a root row goes to the part whose UID matches, and a
' child row goes to the part that already holds its parent, so rows must be linked parent before
' child. Each part keeps a dictionary from UID to every HsNormSr linked under it. Option Compare
' Text makes the = and <> string tests here case-insensitive, while the dictionary lookups keep
' the default comparer.
Option Compare Text
Option Explicit On
Option Infer On

Public Class HsNormPart

    ''' <summary>
    ''' Holds the root SR and every descendant linked so far, keyed by UID; LinkSrNode and
    ''' ContainsNode look up parents here.
    ''' </summary>
    Private _SrList As Generic.Dictionary(Of String, HsNormSr)

    Private _RootSrUID As String
    Private _RootSr As HsNormSr
    Private _StatusCode As String

    Private Sub New()
    End Sub

    Private Sub New(part As String)
        ' For "12=V" the UID is "12" and the code is "V"; text after a second "=" is dropped, and
        ' a part with no "=" makes tmp(1) throw IndexOutOfRangeException.
        Dim tmp As String() = part.Split("="c)
        _RootSrUID = tmp(0)
        _StatusCode = tmp(1)
        _SrList = New Generic.Dictionary(Of String, HsNormSr)
    End Sub

    Public Shared Function CreateNew(part As String) As HsNormPart
        If String.IsNullOrEmpty(part) Then
            Throw New ArgumentNullException()
        End If
        Return New HsNormPart(part)
    End Function

    Public ReadOnly Property RootSrUID As String
        Get
            Return _RootSrUID
        End Get
    End Property

    ''' <summary>
    ''' Stays Nothing until LinkRootSr runs, so Title and Visible need the root linked first.
    ''' </summary>
    Public ReadOnly Property RootSr As HsNormSr
        Get
            Return _RootSr
        End Get
    End Property

    Public ReadOnly Property Title As String
        Get
            Return _RootSr.Title
        End Get
    End Property

    Public ReadOnly Property IsRemovable As Boolean
        Get
            ' Only "F" marks a part as fixed; with Option Compare Text, "f" counts as fixed too.
            Return _StatusCode <> "F"
        End Get
    End Property

    Public Property Visible As Boolean
        Get
            Return Me.RootSr.Visible
        End Get
        Set(value As Boolean)
            ' A fixed part ignores the assignment entirely, leaving both its code and the SR tree
            ' unchanged.
            If Not Me.IsRemovable Then
                Exit Property
            End If
            ' The old value is read from the root SR before the code changes; only a real change
            ' is pushed to the tree, e.g. False to True sets code "V" and shows the root and all
            ' its descendants.
            Dim old As Boolean = Me.Visible
            If value Then
                _StatusCode = "V"
            Else
                _StatusCode = "H"
            End If
            If value Xor old Then
                Me.RootSr.Visible = value
            End If
        End Set
    End Property

    Public Overrides Function ToString() As String
        Return String.Format("{0}={1}", _RootSrUID, _StatusCode)
    End Function

    Public Function LinkRootSr(esr As [Lib].DocumentModel.SR_ListRow, status As [Lib].DocumentModel.SR_StatusRow) As HsNormSr
        _RootSr = HsNormSr.CreateNew(esr, status)
        ' Fills visibility only when the row has none yet: codes "F" and "V" give visible, and "H"
        ' or any other code gives hidden.
        If status.IsSRVisibleNull Then
            status.SRVisible = _StatusCode = "F" OrElse _StatusCode = "V"
        End If
        ' Dictionary.Add throws ArgumentException if this UID is already linked in the part.
        _SrList.Add(_RootSr.UID, _RootSr)
        Return _RootSr
    End Function

    Public Function LinkSrNode(row As [Lib].DocumentModel.SR_ListRow, status As [Lib].DocumentModel.SR_StatusRow) As HsNormSr
        ' The parent must already be linked in this part, or the indexer throws
        ' KeyNotFoundException.
        Dim parentSr As HsNormSr = _SrList(row.SR_Parent)
        Dim node As HsNormSr = parentSr.AddNode(row, status)
        _SrList.Add(node.UID, node)
        Return node
    End Function

    Public Function ContainsNode(srUid As String) As Boolean
        Return _SrList.ContainsKey(srUid)
    End Function

    Public Function GetSr(srUid As Integer) As HsNormSr
        Return _SrList(srUid)
    End Function

End Class
Public Class HsNormParts
    Inherits Generic.List(Of HsNormPart)

    Public Shared Function CreateNew(parts As String) As HsNormParts
        If String.IsNullOrEmpty(parts) Then
            Throw New ArgumentNullException()
        End If
        Return New HsNormParts(parts)
    End Function

    Private Sub New()
    End Sub

    Private Sub New(parts As String)
        Me.New()

        ' An empty segment, as in "A=V||B=H", reaches HsNormPart.CreateNew and throws
        ' ArgumentNullException.
        Dim tmp As String() = parts.Split("|"c)
        For Each s As String In tmp
            Dim part As HsNormPart = HsNormPart.CreateNew(s)
            MyBase.Add(part)
        Next
    End Sub

    Public Overrides Function ToString() As String
        Dim sb As New Text.StringBuilder
        For Each part As HsNormPart In Me
            If sb.Length > 0 Then
                sb.Append("|")
            End If
            sb.Append(part.ToString())
        Next
        Return sb.ToString()
    End Function

    Public Function LinkSr(row As [Lib].DocumentModel.SR_ListRow, status As [Lib].DocumentModel.SR_StatusRow) As HsNormSr
        ' A row with a null or empty parent is treated as a root and matched by its own UID.
        If row.IsSR_ParentNull OrElse String.IsNullOrEmpty(row.SR_Parent) Then
            For Each part As HsNormPart In Me
                If part.RootSrUID = row.SR_UID Then
                    Return part.LinkRootSr(row, status)
                End If
            Next
        Else
            For Each part As HsNormPart In Me
                If part.ContainsNode(row.SR_Parent) Then
                    Return part.LinkSrNode(row, status)
                End If
            Next
        End If
        ' Reached when no part claims the row: no matching root UID, or a parent not yet linked
        ' anywhere.
        Throw New ArgumentException()
    End Function
End Class
