Option Explicit On

Imports System.Text

Public Module FileXmlCrypto

    ''' <summary>
    ''' SHA-1 gives 20 bytes, and ReDim Preserve cuts or zero-pads them to length. For a 192-bit
    ''' 3DES key, 24 bytes are needed: the hash plus four zero bytes.
    ''' </summary>
    Private Function TruncateHash(key As String, length As Integer) As Byte()
        Dim sha1 As New Security.Cryptography.SHA1CryptoServiceProvider()

        ' Hash the key
        Dim keyBytes As Byte() = Text.Encoding.Unicode.GetBytes(key)
        Dim hash As Byte() = sha1.ComputeHash(keyBytes)

        ' Truncate or pad the hash
        ReDim Preserve hash(length - 1)
        Return hash
    End Function

    Private Function Get3desProvider(pubKey As String) As Security.Cryptography.TripleDESCryptoServiceProvider
        ' Get the private key, if it exists
        Dim key As New Security.Cryptography.TripleDESCryptoServiceProvider
        ' The key is derived from the public key alone, so on load the same public key must
        ' map to the same private key.
        Dim privateKey As String = LicenseManager.Licence.GetPrivateKey(pubKey)

        ' Settare le proprietà della chiave
        key.Key = TruncateHash(privateKey, key.KeySize \ 8)
        ' On decrypt this IV is not used, because EncryptedXml.DecryptData reads the IV stored
        ' at the front of the cipher value.
        key.GenerateIV()

        Return key
    End Function

    Friend Sub Decrypt(ByRef xmlDoc As Xml.XmlDocument)
        ' An empty PublicKey marks the file as not encrypted and leaves the document
        ' unchanged.
        Dim pubKey As String = xmlDoc.DocumentElement.Attributes("PublicKey").Value
        If String.IsNullOrEmpty(pubKey) Then
            Exit Sub
        End If

        Decrypt(xmlDoc, Get3desProvider(pubKey))
    End Sub

    ''' <summary>
    ''' Only the first EncryptedData element is decrypted. Encrypt writes exactly one, as the
    ''' document root.
    ''' </summary>
    Private Sub Decrypt(ByRef xmlDoc As Xml.XmlDocument, dk3 As Security.Cryptography.TripleDESCryptoServiceProvider)

        ' Find the EncryptedData element in the XmlDocument.
        Dim encryptedElement As Xml.XmlElement = CType(xmlDoc.GetElementsByTagName("EncryptedData")(0), Xml.XmlElement)

        ' Create a new EncryptedData object.
        Dim edElement As New Security.Cryptography.Xml.EncryptedData()

        ' Load the XmlElement into the EncryptedData object.
        edElement.LoadXml(encryptedElement)

        ' Create a new EncryptedXml object.
        Dim exml As New Security.Cryptography.Xml.EncryptedXml()

        ' Decrypt the element using the symmetric key.
        Dim rgbOutput As Byte() = exml.DecryptData(edElement, dk3)

        ' Replace the encryptedData element with the plaintext XML element.
        exml.ReplaceData(encryptedElement, rgbOutput)

    End Sub

    ''' <summary>
    ''' The attribute is added after the root has been replaced. It then sits on the
    ''' EncryptedData root, where Decrypt looks for it.
    ''' </summary>
    Friend Sub Encrypt(ByRef xmlDoc As Xml.XmlDocument)
        ' Get the private key, if it exists
        Dim pubKey As String = LicenseManager.Licence.GetRandomPublicKey()

        Encrypt(xmlDoc, Get3desProvider(pubKey))

        'adding the public key attribute
        Dim pk As Xml.XmlAttribute = xmlDoc.CreateAttribute("PublicKey")
        pk.Value = pubKey
        xmlDoc.DocumentElement.Attributes.Append(pk)
    End Sub

    Private Sub Encrypt(ByRef xmlDoc As Xml.XmlDocument, dk3 As Security.Cryptography.TripleDESCryptoServiceProvider)

        ' Create an EncryptedXml object.
        Dim exml As New Security.Cryptography.Xml.EncryptedXml(xmlDoc)

        ' Encrypt the element.
        dk3.GenerateIV()
        Dim elementToEncrypt As Xml.XmlElement = xmlDoc.DocumentElement
        ' False encrypts the whole element, not just its content, which matches the #Element
        ' type below. ReplaceElement with False likewise swaps out the element itself.
        Dim rgbOutput As Byte() = exml.EncryptData(elementToEncrypt, dk3, False)

        ' Construct an EncryptedData object and populate it with the desired encryption information.
        Dim edElement As New Security.Cryptography.Xml.EncryptedData()
        edElement.Type = "http://www.w3.org/2001/04/xmlenc#Element"
        edElement.EncryptionMethod = New Security.Cryptography.Xml.EncryptionMethod("http://www.w3.org/2001/04/xmlenc#tripledes-cbc")
        edElement.CipherData = New Security.Cryptography.Xml.CipherData()
        edElement.CipherData.CipherValue = rgbOutput

        ' This setting specifies that the encrypted XML element is to replace the specified element.
        Security.Cryptography.Xml.EncryptedXml.ReplaceElement(elementToEncrypt, edElement, False)

    End Sub
End Module
