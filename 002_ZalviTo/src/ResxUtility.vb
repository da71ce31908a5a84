' Reads resources embedded in an assembly that is loaded by name. The resource name is
' assemblyName, a dot and fileName, so "MyLib" with "logo.png" looks up "MyLib.logo.png". Any
' exception gives Nothing or False instead of propagating.
Imports System
Imports System.Collections.Generic
Imports System.IO
Imports System.Reflection

Public Class ResxUtility

    ''' <summary>
    ''' Returns Nothing when the resource is absent or the assembly fails to load. The caller
    ''' disposes the returned stream.
    ''' </summary>
    Public Shared Function GetEmbeddedFileStream(ByVal assemblyName As String, ByVal fileName As String) As Stream
        Try
            Dim stream As Stream = Assembly.Load(assemblyName).GetManifestResourceStream(assemblyName & "." & fileName)
            If Not IsNothing(stream) Then
                Return stream
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Return Nothing
        End Try
    End Function

    Public Shared Function CheckRisorsaIncorporata(ByVal assemblyName As String, ByVal fileName As String) As Boolean
        Try
            Dim asm As Assembly = Assembly.Load(assemblyName)
            Dim resn As List(Of String) = New List(Of String)
            resn.AddRange(asm.GetManifestResourceNames)
            ' The name must match an entry exactly; List.Contains uses the default string
            ' equality, which is case-sensitive.
            Return resn.Contains(assemblyName & "." & fileName)
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
