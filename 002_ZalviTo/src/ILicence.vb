''' <summary>
''' Licence contract: an invalid-licence event plus identifier, random check and key functions.
''' </summary>
Public Interface ILicence

    Event InvalidLicenceError()
    Function GetLicenceId() As String
    Function RandomCheck() As Boolean
    Function GetRandomPublicKey() As String
    Function GetPrivateKey(pubKey As String) As String

End Interface
