' Compares two DataSets for equal content by walking down three levels: tables by position, then
' rows by position, then cells by column index. Comparison stops at the first difference found.
' Because of Option Compare Text, cells holding strings are compared without regard to case.
Option Compare Text

#Region "Imports"

Imports System.Data
Imports System

#End Region

Public Class DatasetAnalizer

#Region "Public Shared Methods"

    ''' <summary>
    ''' Tables are paired by index, not by name, so the same tables in a different order give False.
    ''' Two DataSets with no tables are equal.
    ''' </summary>
    Public Shared Function DataSetsAreEqual(ByVal ds1 As DataSet, ByVal ds2 As DataSet) As Boolean
        If (ds1.Tables.Count <> ds2.Tables.Count) Then
            Return False
        End If
        For i As Integer = 0 To ds1.Tables.Count - 1
            If Not DataTablesAreEqual(ds1.Tables(i), ds2.Tables(i)) Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary>
    ''' Only the column count is checked; column names and types are not. Rows are paired by index,
    ''' so equal rows in a different order give False.
    ''' </summary>
    Public Shared Function DataTablesAreEqual(ByVal tab1 As DataTable, ByVal tab2 As DataTable) As Boolean
        If (tab1.Rows.Count <> tab2.Rows.Count) Then
            Return False
        End If
        If (tab1.Columns.Count <> tab2.Columns.Count) Then
            Return False
        End If
        For i As Integer = 0 To tab1.Rows.Count - 1
            If Not DataRowsAreEqual(tab1.Rows(i), tab2.Rows(i)) Then
                Return False
            End If
        Next
        Return True
    End Function

#End Region

#Region "Private Shared Methods"

    ''' <summary>
    ''' Two DBNull cells count as equal, and a DBNull against any value is unequal. Other cells are
    ''' compared late-bound with &lt;&gt;.
    ''' </summary>
    Private Shared Function DataRowsAreEqual(ByVal row1 As DataRow, ByVal row2 As DataRow) As Boolean
        If (row1.Table.Columns.Count <> row1.Table.Columns.Count) Then
            Return False
        Else
            Try
                For columnIndex As Integer = 0 To row1.Table.Columns.Count - 1
                    If IsDBNull(row1(columnIndex)) Then
                        If Not IsDBNull(row2(columnIndex)) Then
                            Return False
                        End If
                    Else
                        If IsDBNull(row2(columnIndex)) Then
                            Return False
                        Else
                            ' Under Option Compare Text, "Rossi" and "ROSSI" compare as equal
                            ' here.
                            If row1(columnIndex) <> row2(columnIndex) Then
                                Return False
                            End If
                        End If
                    End If

                Next
            Catch ex As Exception
                Throw ex
            End Try
            Return True
        End If
    End Function

#End Region

End Class
