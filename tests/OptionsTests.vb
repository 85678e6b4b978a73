''' <summary>
''' Drives the Options window through its controls as a user would, then checks both what it shows
''' and what lands in My.Settings. Each test starts from the runner's first settings: three no-break
''' periods, with days 0 and 6 checked. Refusals are read back from the texts of the message boxes
''' shown.
''' </summary>
Public Class OptionsTests
    ' The settings are shown, changed and saved; Restore puts the first ones back.
    Public Shared Sub SaveAndRestore()
        Dim f As New Options()
        f.Show()
        Check(f.lbNoBreak.Items.Count = 3 AndAlso f.clbDays.GetItemChecked(0) AndAlso f.clbDays.GetItemChecked(6), "the first settings are shown")
        f.rbTray.Checked = True
        f.nudDelay.Value = 5
        ' Clearing first means the saved periods hold only the one added next.
        f.bClsPeriods.PerformClick()
        f.dtpS.Value = Today.AddHours(9)
        f.dtpE.Value = Today.AddHours(10)
        f.bAddPeriod.PerformClick()
        ' Unchecking day 0 leaves only 6 of the first days 0 and 6, hence the saved "6".
        f.clbDays.SetItemChecked(0, False)
        f.cbUseSound.Checked = False
        f.bSave.PerformClick()
        With My.Settings
            Check(.start_pos = "T" AndAlso .delay = 5 AndAlso .no_break_periods = "09:00-10:00" AndAlso .no_break_days = "6" AndAlso Not .use_sound, "the settings are saved")
        End With
        ' Queued before the click so that the confirmation Restore asks is answered Yes.
        Ui.Reply("Yes")
        f.bRestore.PerformClick()
        Check(f.rbNormal.Checked AndAlso f.nudDelay.Value = 2 AndAlso f.lbNoBreak.Items.Count = 3 AndAlso My.Settings.start_pos = "N", "the first settings are back")
    End Sub

    ' Refused: the whole day, a period under half an hour, one that crosses another, and saving
    ' with sounds on but none chosen.
    Public Shared Sub RefusesBadPeriodsAndMissingSounds()
        Dim f As New Options()
        f.Show()
        For Each p As String() In {({"00:00", "23:59", "whole_day"}), ({"09:00", "09:20", "period_small"}), ({"12:30", "14:00", "period_cross"})}
            f.dtpS.Value = Date.Parse(p(0))
            f.dtpE.Value = Date.Parse(p(1))
            f.bAddPeriod.PerformClick()
            ' A count still at 3 shows that each refusal left the first periods untouched.
            Check(Ui.Shown.Last() = SelfService.Translate(p(2)) AndAlso f.lbNoBreak.Items.Count = 3, p(2))
        Next
        f.bDelStart.PerformClick()
        f.bDelEnd.PerformClick()
        f.nudDelay.Value = 5
        ' With no reply queued, the refusal box is closed with Cancel or its first button.
        f.bSave.PerformClick()
        Check(Ui.Shown.Last() = SelfService.Translate("sel_audio") AndAlso My.Settings.delay = 2, "nothing is saved without a sound")
    End Sub
End Class
