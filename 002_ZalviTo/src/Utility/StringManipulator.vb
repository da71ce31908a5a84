Imports System.Text

Namespace Utility
''' <summary>
''' Encodes the string as ASCII, turning non-ASCII characters into "?", then passes the bytes to
''' CryptoUtility.ByteArrayToString.
''' </summary>
Friend Module StringManipulator
    Public Function StringToBase64(str As String)
        Return CryptoUtility.ByteArrayToString(Encoding.ASCII.GetBytes(str))
    End Function
End Module
End Namespace
