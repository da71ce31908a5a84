''' <summary>
''' Licence watchdog: at random intervals of at most five minutes it checks the licence and raises
''' CheckFailed when the check fails. A Windows Forms timer runs the check on the UI thread, where
''' the default form instances live.
''' </summary>
Public Class RandomLicenceChecks
#Region " SINGLETON "
    Private Shared Singleton As RandomLicenceChecks

    Private Sub New()
        RandomCheckTimer = New Timer()
        SetRandomInterval()
        RandomCheckTimer.Start()
    End Sub

    Public Shared Function Instance() As RandomLicenceChecks
        If IsNothing(Singleton) Then Singleton = New RandomLicenceChecks
        Return Singleton
    End Function
#End Region

    Public Event CheckFailed()

    Private WithEvents RandomCheckTimer As Timer
    Private ReadOnly Rnd As New Random

    Private Sub SetRandomInterval()
        RandomCheckTimer.Interval = Rnd.Next(1, 300) * 1000
    End Sub

    Private Sub RandomCheckTimer_Tick(sender As Object, e As EventArgs) Handles RandomCheckTimer.Tick
        SetRandomInterval()
        CheckLicence()
    End Sub

    Friend Sub CheckLicence()
        If Not LicenseManager.Licence.RandomCheck() Then RaiseEvent CheckFailed()
    End Sub
End Class
