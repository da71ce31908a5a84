Imports System.Drawing.Imaging
Imports System.IO


Namespace Utility
Public Module ImageManipulator
    ''' <summary>
    ''' Dimension of the base64 string is less than the original size of the image
    ''' </summary>
    Public Function ImageToBase64(ByVal image As Image)
        Return ImageToBase64(image, ImageFormat.Jpeg)
    End Function
    ''' <summary>
    ''' Dimension of the base64 string is less than the original size of the image
    ''' </summary>
    Public Function ImageToBase64(ByVal image As Image, format As ImageFormat)
        Dim MS As New MemoryStream
        image.Save(MS, format)
        Dim byteImage As Byte() = MS.ToArray
        Dim SigBase64 As String = Convert.ToBase64String(byteImage)
        MS.Close()
        Return SigBase64
    End Function
    Public Function Base64ToImage(base64String As String) As Image
        Dim imageBytes As Byte() = Convert.FromBase64String(base64String)
        Dim ms As New MemoryStream(imageBytes, 0, imageBytes.Length)
        ms.Write(imageBytes, 0, imageBytes.Length)
        Return Image.FromStream(ms, True)
    End Function
End Module
End Namespace
