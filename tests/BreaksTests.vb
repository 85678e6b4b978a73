Public Class BreaksTests
    ' The stored breaks are listed; one is added, one deleted, and the list is saved with the
    ' built-in prompts kept as their keys.
    Public Shared Sub AddDeleteAndSave()
        Dim f As New Breaks()
        f.Show()
        Check(f.tlv.Items.Count = 4, "the stored breaks are listed")
        f.cbPrompt.Text = "Drink water"
        f.rbFrequency.Checked = True
        f.nudFrequency.Value = 30
        f.nudDuration.Value = 60
        f.bAdd.PerformClick()
        Check(f.tlv.Items.Count = 5, "the break is added")
        Dim gone As String = f.tlv.Items(0).Tag.ToString()
        f.tlv.Items(0).Selected = True
        f.bDel.PerformClick()
        Check(f.tlv.Items.Count = 4, "the break is deleted")
        f.bSave.PerformClick()
        Dim saved As String = Declarer.ss.Retrieve1V("SELECT breaks FROM breaks")
        Check(saved.Contains("Drink water|") AndAlso saved.Contains("|60|30") AndAlso saved.Contains("BP_BREAK.JPG|"), saved)
        Check(Not saved.Contains(gone) AndAlso Ui.Shown.Contains(SelfService.Translate("save_succ")), saved)
    End Sub

    ' Refused: a trial break over two minutes, an empty prompt, a prompt already listed in
    ' another case, a fixed time in a no-break period, and saving an empty list.
    Public Shared Sub RefusesInvalidBreaks()
        Dim f As New Breaks()
        f.Show()
        f.cbPrompt.Text = "Drink water"
        f.nudDuration.Value = 300
        Ui.Reply("No")
        f.bAdd.PerformClick()
        Check(f.nudDuration.Value = 120 AndAlso Ui.Shown.Last().Contains(SelfService.Translate("pcwb_trial")), "the trial keeps breaks to 120 seconds")
        f.cbPrompt.Text = " "
        f.bAdd.PerformClick()
        Check(Ui.Shown.Last() = SelfService.Translate("need_prompt"), "a prompt is needed")
        f.cbPrompt.Text = f.tlv.Items(0).Text.ToUpper()
        f.rbFrequency.Checked = True
        f.bAdd.PerformClick()
        Check(Ui.Shown.Last() = SelfService.Translate("break_exists"), "prompts are unique")
        f.cbPrompt.Text = "Drink water"
        f.rbTime.Checked = True
        f.dtpTime.Value = Today.AddHours(12.5)
        f.bAdd.PerformClick()
        Check(Ui.Shown.Last() = SelfService.Translate("no_break_times_limit") AndAlso f.tlv.Items.Count = 4, "12:30 lies in a no-break period")
        f.tlv.Items.Clear()
        f.bSave.PerformClick()
        Check(Ui.Shown.Last() = SelfService.Translate("no_break") AndAlso Declarer.ss.Retrieve1V("SELECT breaks FROM breaks").Length > 0, "an empty list is not saved")
    End Sub

    ' Today's breaks: a frequency repeats until midnight, nothing falls in a no-break period and
    ' a no-break day has none.
    Public Shared Sub TodaysBreaksKeepNoBreakDaysAndPeriods()
        Declarer.ss.Modify("UPDATE breaks SET breaks = 'Walk||30|10'")
        My.Settings.no_break_days = ""
        My.Settings.no_break_periods = ""
        SelfService.AddTodayBreaks()
        Dim expected As Integer = Enumerable.Range(1, 144).Count(Function(k) Now.AddMinutes(10 * k).Date = Today)
        Dim count As String = "SELECT COUNT(*) FROM todaybreaks"
        Check(Declarer.ss.Retrieve1V(count) = expected.ToString(), "every ten minutes until midnight")
        Check(Declarer.ss.Retrieve1V("SELECT MIN(starttime) FROM todaybreaks") > Format(Now, "HH:mm") OrElse expected = 0, "none is past")
        My.Settings.no_break_periods = Format(Now, "HH:mm") & "-23:59"
        SelfService.AddTodayBreaks()
        Check(Declarer.ss.Retrieve1V(count) = "0", "none in a no-break period")
        My.Settings.no_break_periods = ""
        My.Settings.no_break_days = CInt(Today.DayOfWeek).ToString()
        SelfService.AddTodayBreaks()
        Check(Declarer.ss.Retrieve1V(count) = "0", "none on a no-break day")
    End Sub
End Class
