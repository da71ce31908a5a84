''' <summary>
''' Startup must run once before a licence failure can end the app; assigning the WithEvents field
''' is what wires Kill to CheckFailed.
''' </summary>
Module AppModeManager

    Private WithEvents RndKeyCkr As RandomLicenceChecks
    Sub Startup()
        RndKeyCkr = RandomLicenceChecks.Instance
    End Sub
    Public Sub Kill() Handles RndKeyCkr.CheckFailed
        ' Documents are dealt with first because Environment.Exit ends the process at once,
        ' without the normal form closing events. Exit code -1 marks the licence failure.
        MDI_DocumentsManager.KillMe()
        Environment.Exit(-1)
    End Sub

End Module

''' <summary>
''' One shared instance keeps My.Settings.RecentlyUsedFiles newest first, with at most ten entries.
''' </summary>
Public Class RecentFilesController
#Region "SINGLETON"
    Private Sub New()
    End Sub
    Public Shared Function Instance() As RecentFilesController
        If _Instance Is Nothing Then _Instance = New RecentFilesController
        Return _Instance
    End Function
    Private Shared _Instance As RecentFilesController
#End Region

#Region "EVENTO"
    Public Event ReceltyUsedFileList_Modified()
#End Region



    ''' <summary>
    ''' Missing paths are collected first and removed afterwards, because changing a
    ''' StringCollection while enumerating it throws. No change event is raised here.
    ''' </summary>
    Public Sub CheckIfAllFilesExists()
        If My.Settings.RecentlyUsedFiles Is Nothing Then Exit Sub
        Dim MissedFileLst As New List(Of String)
        For Each itm In My.Settings.RecentlyUsedFiles
            If IO.File.Exists(itm) Then Continue For
            MissedFileLst.Add(itm)
        Next
        For Each itm In MissedFileLst
            My.Settings.RecentlyUsedFiles.Remove(itm)
        Next
    End Sub

    Public Sub PutOnTop(filename As String)
        If My.Settings.RecentlyUsedFiles Is Nothing Then My.Settings.RecentlyUsedFiles = New Specialized.StringCollection
        ' Contains and IndexOf compare ordinally, so the same path in a different letter case
        ' counts as a new entry.
        If My.Settings.RecentlyUsedFiles.Contains(filename) Then
            'Se già presente controlla se posizionato al top
            If My.Settings.RecentlyUsedFiles.IndexOf(filename) > 0 Then
                My.Settings.RecentlyUsedFiles.Remove(filename)
                My.Settings.RecentlyUsedFiles.Insert(0, filename)
                RaiseEvent ReceltyUsedFileList_Modified()
            End If
        Else
            'Se non presente
            My.Settings.RecentlyUsedFiles.Insert(0, filename)
            ' After inserting at 0 the count is at most 11, and removing index 10 drops the
            ' oldest. For example, 10 entries plus one new one keeps the newest 10.
            If My.Settings.RecentlyUsedFiles.Count > 10 Then My.Settings.RecentlyUsedFiles.RemoveAt(10)
            RaiseEvent ReceltyUsedFileList_Modified()
        End If
    End Sub

End Class

''' <summary>
''' One dialog instance is reused while it is alive.
''' </summary>
Public Module BugsController

    Private WithEvents NotificationView As BugsNotificationView
    Public Sub ShowNotification(ex As System.Exception)
        GetNotificationview.OpenDialog(GetMsgTitle(), GetMsgBody(ex))
    End Sub

#Region "PROTECTED MODULE"

    Private Function GetNotificationview() As BugsNotificationView
        ' A disposed form cannot be shown again, so a new one is made; reassigning the WithEvents
        ' field rewires the save and e-mail handlers.
        If NotificationView Is Nothing OrElse NotificationView.IsDisposed Then NotificationView = New BugsNotificationView
        Return NotificationView
    End Function



    Private Sub SaveExTrackToFile(fileName As String, fileContent As String) Handles NotificationView.SaveExTrackToFile
        Try
            System.IO.File.WriteAllText(fileName, fileContent)
        Catch ex As Exception
            MessageBox.Show(MyDict.GetString("ErrorBugSaveFile"), MyDict.ERROR, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub SendExTrackByEmail(title As String, body As String) Handles NotificationView.SendExTrackByEmail
        Try
            ' Both parts are percent-encoded so spaces, ampersands and line breaks in the stack
            ' trace do not cut the mailto query short.
            System.Diagnostics.Process.Start("mailto:info@softwarehouse.example?subject=" & Uri.EscapeDataString(title) & "&body=" & Uri.EscapeDataString(body))
        Catch ex As Exception
            MessageBox.Show(MyDict.GetString("ErrorBugSendEmail"), MyDict.ERROR, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Function GetMsgTitle() As String
        Dim res As New System.Text.StringBuilder
        res.Append(MyDict.GetString("BugNotification"))
        res.Append(My.Application.Info.Title)
        With My.Application.Info.Version
            res.AppendFormat(" {0}.{1}.{2}.{3}", .Major, .Minor, .Build, .Revision)
        End With
        Return res.ToString
    End Function
    Private Function GetMsgBody(ex As System.Exception) As String
        Dim res As New System.Text.StringBuilder
        res.AppendLine("--- Date-Time ---")
        ' Local time, day first, 24-hour clock.
        res.AppendFormat("{0:dd-MM-yyyy HH:mm:ss}", Now).AppendLine
        res.AppendLine("--- Software Version ---")
        With My.Application.Info.Version
            res.AppendFormat("{0}.{1}.{2}.{3}", .Major, .Minor, .Build, .Revision).AppendLine
        End With
        res.AppendLine("--- Ex. Message ---").AppendLine(ex.Message)
        res.AppendLine("--- Ex. Source ---").AppendLine(ex.Source)
        res.AppendLine("--- Ex. StackTrace ---").AppendLine(ex.StackTrace)
        Return res.ToString
    End Function

#End Region

End Module

''' <summary>
''' Mono's DataGridView ends the program when the user adds a row to a bound list from its new row:
''' its OnUserAddedRow removes that row while it is current, and the added row never reaches the
''' table. Under Mono a grid of a document table therefore takes its new row, while it is current, for
''' an ordinary row (AllowNew off, unannounced); the row is started when a cell edit begins, added to
''' the table when the edit or the row ends, or dropped if it was left empty. Once the grid is on
''' another row its new row is given back, and after an added row the grid is rebuilt.
''' </summary>
Module BoundGridNewRow
    Sub RowEnter(sender As Object, e As DataGridViewCellEventArgs)
        Dim grid As DataGridView = CType(sender, DataGridView)
        Dim source As BindingSource = grid.DataSource
        ' The grid's own new row: while a row is deleted, the table is already a row shorter than the grid.
        If e.RowIndex = grid.NewRowIndex AndAlso Type.GetType("Mono.Runtime") IsNot Nothing Then
            source.RaiseListChangedEvents = False
            source.AllowNew = False
            ' Entering the new row may have moved the binding, and with it the grid, to the last row.
            If grid.CurrentCellAddress.Y <> e.RowIndex Then grid.CurrentCell = grid(e.ColumnIndex, e.RowIndex)
            ' A click gives no focus to a grid whose window has none (e.g. after a modal window).
            If Not grid.ContainsFocus Then grid.Focus()
        ElseIf Not source.AllowNew AndAlso e.RowIndex < grid.RowCount - 1 Then
            ' Left without a row added, the grid's last row is its new row again; else it is rebuilt.
            If grid.RowCount = source.Count + 1 Then
                source.AllowNew = True
                source.RaiseListChangedEvents = True
            Else
                Rebuild(grid)
            End If
        End If
    End Sub

    Sub CellBeginEdit(sender As Object, e As DataGridViewCellCancelEventArgs)
        Dim source As BindingSource = CType(sender, DataGridView).DataSource
        If Not source.AllowNew AndAlso e.RowIndex = source.Count Then CType(source.List, DataView).AddNew()
    End Sub

    Sub RowLeave(sender As Object, e As DataGridViewCellEventArgs)
        Dim grid As DataGridView = CType(sender, DataGridView)
        Dim source As BindingSource = grid.DataSource
        If Not source.AllowNew AndAlso e.RowIndex = source.Count - 1 AndAlso CType(source(e.RowIndex), DataRowView).IsNew Then
            Dim row As DataRowView = source(e.RowIndex)
            Try
                If row.Row.ItemArray.All(Function(v) IsDBNull(v)) Then
                    row.CancelEdit()
                    Return
                End If
                row.EndEdit()
            Catch ex As DataException
                ' A row that the table refuses (e.g. a name it already holds) is dropped with a warning,
                ' where the grid's own path would show its data error.
                row.CancelEdit()
                MessageBox.Show(MyDict.GetString("ErrorDuplicatedData"), MyDict.WARNING(), MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Return
            End Try
            Rebuild(grid)
        End If
    End Sub

    ''' <summary>
    ''' Once the current event is over the grid rebuilds its rows, and then its new row.
    ''' </summary>
    Private Sub Rebuild(grid As DataGridView)
        Dim source As BindingSource = grid.DataSource
        grid.BeginInvoke(New Action(Sub()
                                        Dim cell As Point = grid.CurrentCellAddress
                                        source.RaiseListChangedEvents = True
                                        source.AllowNew = True
                                        If cell.X >= 0 Then grid.CurrentCell = grid(cell.X, cell.Y)
                                    End Sub))
    End Sub
End Module
