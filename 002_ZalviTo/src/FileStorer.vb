''' <summary>
''' Loads and saves the DocumentModel as XML through FileCompressor, with an optional FileXmlCrypto
''' pass gated by a module flag that starts False. On load the buffer is rewound to 0 before parsing
''' and decryption runs before the model reads the XML; on save, encryption runs after serializing
''' and before compression.
''' </summary>
Public Module FileStorer

    Private _EncriptionEnabled As Boolean = False

    Public Function LoadDocumentModel(path As String) As [Lib].DocumentModel
        Dim xmlDoc As New Xml.XmlDocument
        Dim fileStream As IO.MemoryStream = FileCompressor.LoadStream(path)
        fileStream.Position = 0
        xmlDoc.Load(fileStream)
        If _EncriptionEnabled Then
            FileXmlCrypto.Decrypt(xmlDoc)
        End If

        Dim d As New [Lib].DocumentModel
        d.ReadXml(New Xml.XmlNodeReader(xmlDoc))
        Return d
    End Function

    Public Sub SaveDocumentModel(model As [Lib].DocumentModel, path As String)
        Dim xmlDoc As New Xml.XmlDocument
        xmlDoc.LoadXml(model.GetXml())
        If _EncriptionEnabled Then
            FileXmlCrypto.Encrypt(xmlDoc)
        End If

        Dim fileStream As IO.MemoryStream = New IO.MemoryStream()
        xmlDoc.Save(fileStream)

        FileCompressor.SaveStream(fileStream, path)
    End Sub
End Module
