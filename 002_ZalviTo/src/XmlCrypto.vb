Imports System.Security.Cryptography
Imports System.Security.Cryptography.Xml
Imports System.Text
Imports System.Xml


''' <summary>
''' Decrypts XML Encryption content with one shared TripleDES provider, whose key and IV the shared
''' constructor sets once from SHA-1 hashes fitted to the algorithm's sizes. Decrypt replaces the
''' first EncryptedData element of the document in place with its plaintext.
''' </summary>
Public Class XmlCrypto
    Private Shared dk3 As New TripleDESCryptoServiceProvider

    Shared Sub New()
        dk3.Key = TruncateHash(MyNumbers.Code3D, dk3.KeySize \ 8)
        dk3.IV = TruncateHash("", dk3.BlockSize \ 8)
    End Sub


    Private Shared Function TruncateHash(ByVal key As String, ByVal length As Integer) As Byte()
        Dim sha1 As New SHA1CryptoServiceProvider
        ' Hash the key. 
        Dim keyBytes() As Byte = System.Text.Encoding.Unicode.GetBytes(key)
        Dim hash() As Byte = sha1.ComputeHash(keyBytes)
        ' Truncate or pad the hash. 
        ReDim Preserve hash(length - 1)
        Return hash
    End Function

    Public Shared Sub Decrypt(ByRef encryptedXml As XmlDocument)
        ' Only the first EncryptedData element is handled; any others stay encrypted.
        Dim EncryptedPart As XmlElement = encryptedXml.GetElementsByTagName("EncryptedData")(0)
        Dim EncryptedData As New EncryptedData
        EncryptedData.LoadXml(EncryptedPart)
        Dim edx As New EncryptedXml
        Dim decrypted() As Byte = edx.DecryptData(EncryptedData, dk3)
        edx.ReplaceData(EncryptedPart, decrypted)
    End Sub
    Public Shared Sub Encrypt(ByRef plainXml As XmlDocument)
    End Sub
End Class
