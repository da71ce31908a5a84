''' <summary>
''' Licence on the Rockey4ND dongle. The two numbers given to the constructor are the dongle's basic
''' passwords. The adapter's Rockey4ndError is passed on as InvalidLicenceError.
''' </summary>
Friend Class LicenceRockey
    Inherits Rockey4ndAdapter
    Implements ILicence

    ' The dongle module that enables the program.
    Private Const ProgramModule As UInt16 = 0

    Public Sub New(password1 As UInt16, password2 As UInt16)
        Pwb1 = password1
        Pwb2 = password2
    End Sub

    Public Event InvalidLicenceError As ILicence.InvalidLicenceErrorEventHandler Implements ILicence.InvalidLicenceError

    Private Sub Adapter_Rockey4ndError() Handles MyBase.Rockey4ndError
        RaiseEvent InvalidLicenceError()
    End Sub

    ''' <summary>
    ''' The id of the first dongle found, as 8 upper-case hex digits; empty without a dongle.
    ''' </summary>
    Public Function GetLicenceId() As String Implements ILicence.GetLicenceId
        If CountKeys() = 0 Then Return String.Empty
        Return UIarrRy4ID(0).ToString("X8")
    End Function

    Public Function RandomCheck() As Boolean Implements ILicence.RandomCheck
        Return CountKeys() > 0 AndAlso CheckModule(ProgramModule)
    End Function

    Public Function GetRandomPublicKey() As String Implements ILicence.GetRandomPublicKey
        If Not RandomCheck() Then Return String.Empty
        Return GetRandomUInt().ToString("X8")
    End Function

    Public Function GetPrivateKey(pubKey As String) As String Implements ILicence.GetPrivateKey
        If Not RandomCheck() Then Return String.Empty
        Dim seed As UInt32 = Convert.ToUInt32(pubKey, 16)
        Return String.Concat(GetSeedCodes(seed).Select(Function(c) c.ToString("X4")))
    End Function
End Class
