' Shows one scheduled break as a modal countdown form and records it in the log, queue and
' todaybreaks tables through ss. Load splits the shared currentBreak string on "|" into prompt,
' image path, duration in seconds and "HH:mm" start time, then inserts a log row. The timer counts
' the label down and ends the break at 00:00. Closing is allowed only after the stop button, the
' delay button or the timer sets _canClose. On close, the log row is finished or removed, and the
' break is dropped from the queue and either dropped from or rescheduled in todaybreaks.
Imports TSSFL.Utility

Partial Public Class Break
    Private Sub Me_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        ' Outside a path ending in "Debug", runtime errors are skipped and the next statement
        ' runs; the same guard opens every handler here.
        If Not startPath Like "*Debug" Then On Error Resume Next
        SelfService.OpenRes(My.Settings.u_break)
    End Sub

    Public Sub New()
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        LoadLangText()
    End Sub

    Private Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next
        l.Text = SelfService.Translate("time_remaining")
        b.Text = SelfService.Translate("stop")
        bDelay.Text = SelfService.Translate("delay")

        ' Places the countdown label 9 pixels to the right of the translated caption.
        lCountdown.Left = l.Left + l.Width + 9
    End Sub

    Private Sub Me_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim sQ As String

        If Not _delayed Then
            ' A sound path that starts with ".\sounds\" is turned into a path under startPath;
            ' ToLower also lowercases the rest of the path.
            Dim tstr As String = My.Settings.end_sound.ToLower.Replace(".\sounds\", startPath & "\sounds\")
            If FileIO.FileSystem.FileExists(tstr) Then My.Computer.Audio.Play(tstr)
        End If

        sQ = String.Empty
        If _delayed Then
            sQ = "DELETE FROM log WHERE sn = " & _currSN
        Else
            Dim currentTime As DateTime = Now

            ' The recorded duration is capped at the planned one: with a 300-second break closed
            ' 320 seconds after start, endtime becomes start plus 300 and actualduration becomes
            ' 300.
            If DateDiff(DateInterval.Second, _startTime, currentTime) > CInt(_currBreak(2)) Then
                sQ = "UPDATE log SET endtime = '" & Format(_startTime.AddSeconds(CInt(_currBreak(2))), "yyyy-MM-dd HH:mm:ss") & "', actualduration = " & _currBreak(2) & " WHERE sn = " & _currSN
            Else
                sQ = "UPDATE log SET endtime = '" & Format(currentTime, "yyyy-MM-dd HH:mm:ss") & "', actualduration = " & DateDiff(DateInterval.Second, _startTime, currentTime) & " WHERE sn = " & _currSN
            End If
        End If
        ss.Modify(sQ)

        ' Rows are matched on start time and prompt text, with single quotes doubled so they stay
        ' inside the SQL literals.
        sQ = "DELETE FROM queue WHERE starttime = '" & _currBreak(3).Replace("'", "''") & "' AND prompt = '" & _currBreak(0).Replace("'", "''") & "'"
        ' Waits by spinning until writingQueue is false before this queue row is deleted.
        Do Until Not writingQueue
        Loop
        ss.Modify(sQ)

        If _delayed Then
            ' Only hours and minutes are used, so the fixed date just carries the arithmetic:
            ' "23:50" with a 15-minute delay becomes "00:05".
            sQ = "UPDATE todaybreaks SET starttime = '" & Format(New Date(2014, 2, 18, CInt(_currBreak(3).Split(":"c)(0)), CInt(_currBreak(3).Split(":"c)(1)), 0).AddMinutes(My.Settings.delay), "HH:mm") & "' WHERE starttime = '" & _currBreak(3).Replace("'", "''") & "' AND prompt = '" & _currBreak(0).Replace("'", "''") & "'"
        Else
            sQ = "DELETE FROM todaybreaks WHERE starttime = '" & _currBreak(3).Replace("'", "''") & "' AND prompt = '" & _currBreak(0).Replace("'", "''") & "'"
        End If
        ss.Modify(sQ)

        ' Clears the flag that Load set while this break is on screen.
        executing = False

        MyBase.Dispose()
        My.Forms.TransparentBg.Close()
    End Sub

    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not startPath Like "*Debug" Then On Error Resume Next
        If Not _canClose Then
            e.Cancel = True
        End If
    End Sub

    Private Sub b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles b.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        _canClose = True
        Me.Close()
    End Sub

    Private Sub bDelay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bDelay.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        _canClose = True
        _delayed = True
        Me.Close()
    End Sub

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        executing = True

        Dim s As String
        _currBreak = Split(currentBreak, "|")

        s = My.Settings.start_sound.ToLower.Replace(".\sounds\", startPath & "\sounds\")
        If FileIO.FileSystem.FileExists(s) Then My.Computer.Audio.Play(s)

        lPrompt.Text = SelfService.Translate(_currBreak(0))
        s = _currBreak(1).Replace(".\pics\", startPath & "\pics\")
        If FileIO.FileSystem.FileExists(s) Then
            TImage.FitlyDisplayImage(pb, s)
        End If

        ' The new log key is one more than the largest sn, or 1 when the table is empty.
        _currSN = ss.Retrieve1V("SELECT IFNULL(MAX(sn), 0) + 1 FROM log")
        _startTime = Now

        s = "INSERT INTO log(sn, starttime, endtime, prompt, shouldduration, actualduration) " & _
            "SELECT " & _currSN & ", '" & Format(_startTime, "yyyy-MM-dd HH:mm:ss") & "', '" & _
                    Format(_startTime, "yyyy-MM-dd HH:mm:ss") & "', '" & _
                    _currBreak(0).Replace("'", "''") & "', " & _currBreak(2) & ", 0"
        ss.Modify(s)

        ' A duration of 300 seconds shows as "05:00".
        lCountdown.Text = Format(New DateTime(2011, 1, 1, 0, 0, 0).AddSeconds(CInt(_currBreak(2))), "mm:ss")
    End Sub

    Private Sub t_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t.Tick
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Reads minutes and seconds back from the label text and subtracts one second, so "05:00"
        ' becomes "04:59".
        lCountdown.Text = Format(New DateTime(2011, 1, 1, 0, CInt(Strings.Left(lCountdown.Text, 2)), CInt(Strings.Right(lCountdown.Text, 2))).AddSeconds(-1), "mm:ss")
        ' Reaching zero ends the break the same way as pressing the stop button.
        If lCountdown.Text = "00:00" Then Me.b_Click(Me.b, New EventArgs)
    End Sub

    Private _canClose As Boolean = False
    Private _currSN As String = String.Empty
    Private _startTime As Date
    Private _currBreak() As String
    Private _delayed As Boolean = False
End Class
