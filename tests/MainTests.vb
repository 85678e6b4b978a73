Public Class MainTests
    ' The switch turns reminders off and on again; while off, the indicator shows none and a due
    ' break is dropped without a window.
    Public Shared Sub SwitchOffDropsDueBreaks()
        Dim m As Main = My.MyProject.Forms.Main
        m.Show()
        Declarer.nextBreak = "10:30 BP_WALK.GIF"
        m.LoadLangText()
        Check(m.bIndicator.Text.EndsWith("10:30 " & SelfService.Translate("bp_walk.gif")), m.bIndicator.Text)
        m.bSwitch.PerformClick()
        Check(Not Declarer.onOff AndAlso m.tsmiOnOff.Text = SelfService.Translate("turn_on1"), "reminders are off")
        Check(m.bIndicator.Text.EndsWith(SelfService.Translate("none")), m.bIndicator.Text)
        For Each table As String In {"queue", "todaybreaks"}
            Declarer.ss.Modify("INSERT INTO " & table & "(starttime, prompt, pic, duration) VALUES('00:00', 'Drink', '', 30)")
        Next
        Declarer.executerThread = New Threading.Thread(AddressOf Executer.Start)
        Declarer.executerThread.Start()
        WaitFor(Function() Declarer.ss.Retrieve1V("SELECT COUNT(*) FROM todaybreaks") = "0", "the due break to be dropped")
        Check(Declarer.ss.Retrieve1V("SELECT COUNT(*) FROM queue") = "0" AndAlso Application.OpenForms("Break") Is Nothing, "no break is shown")
        m.cmsTray.Show(m, Point.Empty)
        Pick(m.tsmiOnOff)
        Check(Declarer.onOff AndAlso m.tsmiOnOff.Text = SelfService.Translate("turn_off1"), "the tray item turns reminders on")
    End Sub

    ' Picking a language saves it, loads its file and checks it in the menu.
    Public Shared Sub LanguageMenuLoadsTheLanguage()
        Dim m As Main = My.MyProject.Forms.Main
        m.Show()
        m.bLang.PerformClick()
        Pick(m.cmsLangs.Items.Cast(Of ToolStripItem).First(Function(i) i.Text = "Deutsch"))
        Check(My.Settings.lang = "de" AndAlso Declarer.xd.BaseURI.EndsWith("de.xml"), "German is loaded")
        Check(m.cmsLangs.Items.OfType(Of ToolStripMenuItem).Single(Function(i) i.Checked).Text = "Deutsch", "German is checked")
    End Sub

    ' A backup copies the data file, and a restore from it brings its data back.
    Public Shared Sub BackupAndRestore()
        Dim m As Main = My.MyProject.Forms.Main
        m.Show()
        Dim backup As String = IO.Path.Combine(IO.Path.GetTempPath(), "pcwb-backup-" & Process.GetCurrentProcess().Id & ".db")
        Ui.Reply("Yes", backup, "OK")
        m.bTools.PerformClick()
        Pick(m.tsmiBR)
        Check(IO.File.Exists(backup) AndAlso Ui.Shown.Contains(SelfService.Translate("back_succ")), "the backup is made")
        Dim before As String = Declarer.ss.Retrieve1V("SELECT breaks FROM breaks")
        Declarer.ss.Modify("UPDATE breaks SET breaks = 'Drink||30|10'")
        Ui.Reply("No", backup, "Yes", "OK")
        m.bTools.PerformClick()
        Pick(m.tsmiBR)
        Check(Ui.Shown.Contains(SelfService.Translate("restored_ok")), "the restore is reported")
        Check(Declarer.ss.Retrieve1V("SELECT breaks FROM breaks") = before, "the backed-up breaks are back")
        IO.File.Delete(backup)
    End Sub

    ' A file that is no data file is refused, and the data file in use is put back.
    Public Shared Sub RestoreRefusesOtherFiles()
        Dim m As Main = My.MyProject.Forms.Main
        m.Show()
        Dim other As String = IO.Path.Combine(IO.Path.GetTempPath(), "pcwb-other-" & Process.GetCurrentProcess().Id & ".db")
        IO.File.WriteAllText(other, "not a data file")
        Ui.Reply("No", other, "Yes", "OK")
        m.bTools.PerformClick()
        Pick(m.tsmiBR)
        Check(Ui.Shown.Contains(SelfService.Translate("invalid_data")), "the file is refused")
        Check(Declarer.ss.Retrieve1V("SELECT COUNT(*) FROM breaks") = "1", "the data file in use is back")
        Check(Not IO.File.Exists(Declarer.ss.DbFile & ".old"), "the spare copy is removed")
        IO.File.Delete(other)
    End Sub

    ' A key is sent to the licence server; a refused one is reported, nothing is saved and the
    ' program stays a trial.
    Public Shared Sub RefusedKeyKeepsTheTrial()
        Dim m As Main = My.MyProject.Forms.Main
        m.Show()
        Ui.Reply("ABCD-EFGH-1234", "OK")
        m.bLicense.PerformClick()
        Pick(m.tsmiLInput)
        Check(Ui.Shown.Contains(SelfService.Translate("error_key")), "the key is refused")
        Check(My.Settings.key = "" AndAlso Declarer.licenseType = "", "no licence is taken")
        Check(m.lLicense.Text = SelfService.Translate("trial_version"), m.lLicense.Text)
    End Sub
End Class
