Public Class AboutTests
    ' Without a licence, About names the trial.
    Public Shared Sub ShowsTheTrial()
        Dim f As New About()
        f.Show()
        Check(f.lLicensed.Text = SelfService.Nosa("trial_version") AndAlso f.lCUName.Text = SelfService.Nosa("pcwb_trial"), f.lLicensed.Text)
        Check(f.lLicenseType.Text = SelfService.Nosa("trial_version"), f.lLicenseType.Text)
    End Sub
End Class
