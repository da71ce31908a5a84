Public Class LicenceTests
    ''' <summary>
    ''' The one test that starts the watchdog: with no dongle the licence check fails and the
    ''' watchdog raises CheckFailed.
    ''' </summary>
    <Fact>
    Public Sub WithoutDongleTheWatchdogRefuses()
        Assert.False(LicenseManager.Licence.RandomCheck())
        Assert.Equal(String.Empty, LicenseManager.Licence.GetLicenceId())
        Dim failed As Boolean = False
        AddHandler RandomLicenceChecks.Instance.CheckFailed, Sub() failed = True
        RandomLicenceChecks.Instance.CheckLicence()
        Assert.True(failed)
    End Sub
End Class
