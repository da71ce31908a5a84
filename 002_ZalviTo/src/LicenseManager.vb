''' <summary>
''' Exposes one shared ILicence, a LicenceRockey created once by the shared constructor before first
''' access.
''' </summary>
Public Class LicenseManager
    Private Shared s_Licence As ILicence

    Shared Sub New()
        s_Licence = New LicenceRockey(50448, 63226)
    End Sub

    Public Shared ReadOnly Property Licence As ILicence
        Get
            Return s_Licence
        End Get
    End Property
End Class
