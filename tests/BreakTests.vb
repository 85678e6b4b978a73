Public Class BreakTests
    ' A break that falls due is queued and shown with its prompt and logged; stopping it logs
    ' its length and removes it from the queue and from today's breaks.
    Public Shared Sub DueBreakIsShownAndLogged()
        My.MyProject.Forms.Main.Show()
        Declarer.ss.Modify("INSERT INTO todaybreaks(starttime, prompt, pic, duration) VALUES(@0, 'BP_WALK.GIF', '.\pics\walk.gif', 30)", Format(Now, "HH:mm"))
        Declarer.searcherThread = New Threading.Thread(AddressOf Searcher.Start)
        Declarer.executerThread = New Threading.Thread(AddressOf Executer.Start)
        Declarer.searcherThread.Start()
        Declarer.executerThread.Start()
        WaitFor(Function() Application.OpenForms("Break") IsNot Nothing, "the break window")
        Dim b As Break = CType(Application.OpenForms("Break"), Break)
        Check(b.lPrompt.Text = SelfService.Translate("bp_walk.gif") AndAlso b.lCountdown.Text = "00:30", b.lPrompt.Text)
        Check(Declarer.ss.Retrieve1V("SELECT shouldduration FROM log") = "30", "the break is logged")
        b.b.PerformClick()
        WaitFor(Function() Not Declarer.executing, "the break to end")
        Check(Declarer.ss.Retrieve1V("SELECT COUNT(*) FROM queue") = "0" AndAlso Declarer.ss.Retrieve1V("SELECT COUNT(*) FROM todaybreaks") = "0", "the break is done")
        Check(CInt(Declarer.ss.Retrieve1V("SELECT actualduration FROM log")) < 30 AndAlso Application.OpenForms("TransparentBg") Is Nothing, "its length is logged")
    End Sub

    ' A typed prompt is shown as it is; delaying moves the break by the delay setting and leaves no log.
    Public Shared Sub DelayMovesTheBreak()
        Declarer.ss.Modify("INSERT INTO todaybreaks(starttime, prompt, pic, duration) VALUES('23:59', 'Drink', '', 30)")
        Declarer.currentBreak = "Drink||30|23:59"
        My.MyProject.Forms.TransparentBg.Show()
        My.MyProject.Forms.Break.Show(My.MyProject.Forms.TransparentBg)
        Check(My.MyProject.Forms.Break.lPrompt.Text = "Drink", My.MyProject.Forms.Break.lPrompt.Text)
        My.MyProject.Forms.Break.bDelay.PerformClick()
        Check(Declarer.ss.Retrieve1V("SELECT starttime FROM todaybreaks") = "00:01", "23:59 plus two minutes")
        Check(Declarer.ss.Retrieve1V("SELECT COUNT(*) FROM log") = "0" AndAlso Not Declarer.executing, "no log is kept")
    End Sub

    ' The countdown ends the break by itself, and no longer than planned is logged.
    Public Shared Sub CountdownEndsTheBreak()
        Declarer.currentBreak = "Drink||2|10:00"
        My.MyProject.Forms.TransparentBg.Show()
        My.MyProject.Forms.Break.Show(My.MyProject.Forms.TransparentBg)
        WaitFor(Function() Not Declarer.executing, "the countdown")
        Check(Declarer.ss.Retrieve1V("SELECT actualduration FROM log") = "2", "two seconds are logged")
    End Sub
End Class
