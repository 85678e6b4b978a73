''' <summary>
''' Opens an About window with no licence loaded and checks that its licence labels show the trial
''' texts.
''' </summary>
Public Class AboutTests
    ' Without a licence, About names the trial.
    Public Shared Sub ShowsTheTrial()
        Dim f As New About()
        f.Show()
        Check(f.lLicensed.Text = SelfService.Translate("trial_version") AndAlso f.lCUName.Text = SelfService.Translate("pcwb_trial"), f.lLicensed.Text)
        ' DisplayLicense writes this label for About windows.
        Check(f.lLicenseType.Text = SelfService.Translate("trial_version"), f.lLicenseType.Text)
    End Sub
End Class
