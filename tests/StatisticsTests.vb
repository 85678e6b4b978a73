''' <summary>
''' Seeds the log with two breaks from now and one from ten days back, then checks the Statistics
''' list, grades, summary and deletion.
''' </summary>
Public Class StatisticsTests
    ' The last seven days are listed and graded; selected rows are deleted from the log.
    Public Shared Sub GradesTheWeekAndDeletesRows()
        Dim sql As String = "INSERT INTO log(sn, starttime, endtime, prompt, shouldduration, actualduration) VALUES(@0, @1, @1, 'Drink', 100, @2)"
        Declarer.ss.Modify(sql, 1, Format(Now, "yyyy-MM-dd HH:mm:ss"), 95)
        Declarer.ss.Modify(sql, 2, Format(Now, "yyyy-MM-dd HH:mm:ss"), 50)
        Declarer.ss.Modify(sql, 3, Format(Now.AddDays(-10), "yyyy-MM-dd HH:mm:ss"), 100)
        Dim f As New Statistics()
        f.Show()
        Check(f.tlv.Items.Count = 2, "only the last seven days")
        ' Finds a row by its sn Tag; Single fails the test if none or several match.
        Dim row = Function(sn As Integer) f.tlv.Items.Cast(Of ListViewItem).Single(Function(i) CInt(i.Tag) = sn)
        Check(row(1).Text = SelfService.Translate("excellent") AndAlso row(2).Text = SelfService.Translate("poor"), "each break is graded")
        ' 72 fits the mean of 95/100 and 50/100, which is 72.5, without its fraction.
        Check(f.lScore.Text = "72" AndAlso f.lGrade.Text = SelfService.Translate("average_rate") AndAlso f.lTimes.Text = "2", f.lScore.Text)
        row(2).Selected = True
        Ui.Reply("Yes")
        f.bDel.PerformClick()
        ' Row 3, kept out of the list, survives with row 1, so only the selected row went.
        Check(Declarer.ss.Retrieve1V("SELECT GROUP_CONCAT(sn) FROM log") = "1,3" AndAlso f.tlv.Items.Count = 1, "the row is deleted")
    End Sub
End Class
