''' <summary>
''' Shared text that XmlCrypto's shared constructor hashes into its TripleDES key.
''' </summary>
Public Class MyNumbers
    Public Shared Code3D As String = "0000-0000"
End Class
