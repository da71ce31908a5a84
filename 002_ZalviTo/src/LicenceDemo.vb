''' <summary>
''' Implements ILicence with constants only: a fixed demo id, fixed key strings and a random check
''' that always succeeds, and this class never raises InvalidLicenceError.
''' </summary>
Public Class LicenceDemo
    Implements ILicence

    Public Function GetLicenceId() As String Implements ILicence.GetLicenceId
        Return "DEMO-00000000"
    End Function

    Public Function GetPrivateKey(pubKey As String) As String Implements ILicence.GetPrivateKey
        ' The pubKey argument is ignored, so every key gets this answer.
        Return "01234567"
    End Function

    Public Function GetRandomPublicKey() As String Implements ILicence.GetRandomPublicKey
        Return "01234567"
    End Function

    Public Event InvalidLicenceError As ILicence.InvalidLicenceErrorEventHandler Implements ILicence.InvalidLicenceError

    Public Function RandomCheck() As Boolean Implements ILicence.RandomCheck
        Return True
    End Function
End Class
