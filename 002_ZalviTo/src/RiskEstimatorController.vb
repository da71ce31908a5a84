' Tracks one current row of a risk estimation matrix table and keeps a view in sync with it. Rows
' are found either by id or by their four reference values (SH, XP, OH, AH). When the row found
' differs from the current one, it becomes current and the view is refreshed. The value-based
' paths also raise RemValueManualyChanged. The view's own RemValueManualyChanged event is handled
' by SetRemRowByValues, so edits made in the view come back through the same value lookup.
Imports ZalviTo.Lib
Imports ZalviTo.Lib.DocumentModel

Public Class RiskEstimatorController

    Public Event RemValueManualyChanged(ByRef remRow As RiskEstimationMatrixRow) 'this event is used to commit REM update as edit is finished in view

    Dim RemTable As RiskEstimationMatrixDataTable   'the table containing REM values
    ''' <summary>
    ''' Starts as Nothing, so the first Set call always counts as a change and updates the view.
    ''' </summary>
    Dim CurrentRemRow As RiskEstimationMatrixRow  'the actual estimation REM row


    Private WithEvents MyView As RiskEstimatorView

    Public Enum CheckType
        UpperValue
        LowerValue
    End Enum


    ''' <summary>
    ''' Being private, it forces callers to supply the table and the view.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Sub New(ByRef remDataTable As RiskEstimationMatrixDataTable, ByRef view As RiskEstimatorView)
        RemTable = remDataTable
        MyView = view

    End Sub

    ''' <summary>
    ''' Unlike the value-based paths, this does not raise RemValueManualyChanged. An unknown id
    ''' yields Nothing, which then becomes the current row and is passed to UpdateAll.
    ''' </summary>
    Public Sub SetRemRowById(remId As Integer)
        Dim tmp As RiskEstimationMatrixRow = GetRemRowByID(remId)
        If RemRowsAreEqual(CurrentRemRow, tmp) = False Then
            CurrentRemRow = tmp
            MyView.UpdateAll(CurrentRemRow)
        End If

    End Sub

    'This function checks the values of the current row and of the given row, taking the upper or the lower
    'of each one (accordingly with "ckType"), and shows in the view the row matching the resulting values
    Public Sub CheckRemRowValues(remId As Integer, ckType As CheckType)
        ' Both CurrentRemRow and the row for remId must exist, since their fields are read
        ' directly. For example, current (2,3,1,4) and given (3,1,1,5) with UpperValue combine to
        ' (3,3,1,5).
        Dim tmpRem As RiskEstimationMatrixRow = GetRemRowByID(remId)
        Dim tmpSh As Integer
        Dim tmpXp As Integer
        Dim tmpOh As Integer
        Dim tmpAh As Integer

        Select Case ckType

            Case CheckType.UpperValue
                tmpSh = Math.Max(CurrentRemRow.REM_SH_Ref, tmpRem.REM_SH_Ref)
                tmpXp = Math.Max(CurrentRemRow.REM_XP_Ref, tmpRem.REM_XP_Ref)
                tmpOh = Math.Max(CurrentRemRow.REM_OH_Ref, tmpRem.REM_OH_Ref)
                tmpAh = Math.Max(CurrentRemRow.REM_AH_Ref, tmpRem.REM_AH_Ref)

            Case CheckType.LowerValue
                tmpSh = Math.Min(CurrentRemRow.REM_SH_Ref, tmpRem.REM_SH_Ref)
                tmpXp = Math.Min(CurrentRemRow.REM_XP_Ref, tmpRem.REM_XP_Ref)
                tmpOh = Math.Min(CurrentRemRow.REM_OH_Ref, tmpRem.REM_OH_Ref)
                tmpAh = Math.Min(CurrentRemRow.REM_AH_Ref, tmpRem.REM_AH_Ref)
        End Select

        ' The combined values may match no row, in which case this returns Nothing.
        tmpRem = GetRemRowByValues(tmpSh, tmpXp, tmpOh, tmpAh)

        If RemRowsAreEqual(CurrentRemRow, tmpRem) = False Then
            CurrentRemRow = tmpRem
            MyView.UpdateAll(CurrentRemRow)
            RaiseEvent RemValueManualyChanged(CurrentRemRow)

        End If

    End Sub


    'This function search in the REM table for the row corresponding to the passed values; Then the view is updated and 
    'the event "RemValueManualyChanged" is raised
    Public Sub SetRemRowByValues(sh As Integer, xp As Integer, oh As Integer, ah As Integer, Optional updateOnlyView As Boolean = False) Handles MyView.RemValueManualyChanged
        ' Either way the event is raised; updateOnlyView only chooses UpdateView over UpdateAll.
        Dim tmp As RiskEstimationMatrixRow = GetRemRowByValues(sh, xp, oh, ah)

        If RemRowsAreEqual(CurrentRemRow, tmp) = False Then
            CurrentRemRow = tmp

            If updateOnlyView = True Then
                MyView.UpdateView(CurrentRemRow)
            Else
                MyView.UpdateAll(CurrentRemRow)
            End If
            RaiseEvent RemValueManualyChanged(CurrentRemRow)

        End If

    End Sub

    Private Function GetRemRowByID(remId As Integer) As RiskEstimationMatrixRow
        Dim tmpRem As RiskEstimationMatrixRow = Nothing

        ' Linear scan; the first row with the id wins, and Nothing is returned if the table is
        ' Nothing or no row matches.
        If Not IsNothing(RemTable) AndAlso Not IsNothing(RemTable) Then
            For Each [rem] As RiskEstimationMatrixRow In RemTable.Rows
                If [rem].REM_Id = remId Then
                    tmpRem = [rem]
                    Exit For
                End If
            Next
        End If
        Return tmpRem

    End Function

    Private Function GetRemRowByValues(sh As Integer, xp As Integer, oh As Integer, ah As Integer) As RiskEstimationMatrixRow
        Dim tmpRem As RiskEstimationMatrixRow = Nothing

        If Not IsNothing(RemTable) Then
            ' Returns the first row whose four references all match.
            For Each [rem] As RiskEstimationMatrixRow In RemTable.Rows
                If sh = [rem].REM_SH_Ref AndAlso
               xp = [rem].REM_XP_Ref AndAlso
               oh = [rem].REM_OH_Ref AndAlso
               ah = [rem].REM_AH_Ref Then

                    tmpRem = [rem]
                    Exit For
                End If
            Next
        End If
        Return tmpRem
    End Function

    Private Shared Function RemRowsAreEqual(ByRef remRow1 As RiskEstimationMatrixRow, ByRef remRow2 As RiskEstimationMatrixRow) As Boolean
        Dim res As Boolean = False
        ' When remRow1 is Nothing the result stays False, even if remRow2 is also Nothing, so a
        ' Nothing pair still counts as a change.
        If IsNothing(remRow1) Then
            If Not IsNothing(remRow2) Then
                res = False
            End If
        Else
            ' Delegates to the row's own Equals.
            res = remRow1.Equals(remRow2)
        End If
        Return res
    End Function


End Class
