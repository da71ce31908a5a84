Imports System.Drawing.Imaging
Imports System.IO


Namespace Utility
''' <summary>
''' Contains methods to convert System.Drawing.Image from/to base64 string version
''' </summary>
Friend Module ImageManipulatorExtensions
    ''' <summary>
    ''' Attempt to obtain a base64 string representing the raw Image.
    ''' The dimension of the new string is less than the image (most of the times)
    ''' </summary>
    ''' <returns>string base64</returns>
    <System.Runtime.CompilerServices.Extension()>
    Public Function ToBase64(ByVal this As Image) As String
        Return ToBase64(this, ImageFormat.Jpeg)
    End Function
    ''' <summary>
    ''' Attempt to obtain a base64 string representing the raw Image.
    ''' The dimension of the new string is less than the image (most of the times)
    ''' </summary>
    ''' <returns>string base64</returns>
    <System.Runtime.CompilerServices.Extension()>
    Public Function ToBase64(ByVal this As Image, format As ImageFormat) As String
        Dim MS As New MemoryStream
        this.Save(MS, format)
        Dim byteImage As Byte() = MS.ToArray
        Dim SigBase64 As String = Convert.ToBase64String(byteImage)
        MS.Close()
        Return SigBase64
    End Function

    <System.Runtime.CompilerServices.Extension()>
    Public Sub LoadFromBase64(ByRef this As Image, base64String As String)
        Dim imageBytes As Byte() = Convert.FromBase64String(base64String)
        Dim ms As New MemoryStream(imageBytes, 0, imageBytes.Length)
        ms.Write(imageBytes, 0, imageBytes.Length)
        this = Image.FromStream(ms, True)
    End Sub

End Module
End Namespace
