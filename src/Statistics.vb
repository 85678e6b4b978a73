' Shows a dated log of timed sessions in a list and grades each one by how much of its planned
' duration was actually used. It then sums the shown rows into an overall grade and totals.
' Loading, date changes, the timer and deletion all lead to LoadLog, the last three through
' dtp_ValueChanged, which rebuilds the query from the two date pickers. Each item's Tag keeps its
' sn for deletion, and the duration subitems keep raw values in their Tags for the totals. The
' constructor must run InitializeComponent before LoadLangText, which needs the controls and their
' column Tags.
Imports TSSFL.FileDB
Imports TSSFL.UIControl
Imports SelfService

Public Class Statistics

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Unless startPath ends in Debug, any runtime error is skipped and the next statement
        ' runs; every handler here starts the same way.
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' The order matters: LoadLog uses ImageIndex 0 to 3 for excellent, good, average and poor.
        il.Images.Add(My.Resources.excellent)
        il.Images.Add(My.Resources.good)
        il.Images.Add(My.Resources.average)
        il.Images.Add(My.Resources.poor)

        ' Today minus six days through today gives a seven-day range.
        dtpF.Value = Now.AddDays(-6)
        dtpT.Value = Now

        ' Start times are compared as text with yyyy-MM-dd strings, so BETWEEN includes both end
        ' days.
        Dim strSql As String = "SELECT sn, starttime, endtime, prompt, shouldduration, actualduration FROM log " & _
                "WHERE SUBSTR(starttime, 0, 11) BETWEEN '" & Format(dtpF.Value, "yyyy-MM-dd") & "' AND '" & Format(dtpT.Value, "yyyy-MM-dd") & "'"
        LoadLog(strSql)
    End Sub

    Private Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next
        Me.Text = Translate(Me.Text)
        ' Each column header keeps its translation key in Tag, and LoadLog rebuilds the header
        ' text from it when it adds sort arrows.
        For Each ch As ColumnHeader In tlv.Columns
            ch.Text = Translate(ch.Tag.ToString)
        Next

        For Each ctl As Control In Me.Controls
            ctl.Text = Translate(ctl.Text)
            If TypeOf (ctl) Is GroupBox Then
                For Each subctl As Control In ctl.Controls
                    subctl.Text = Translate(subctl.Text)
                Next
            End If
        Next

        Dim i As Integer
        With tlv
            ' Free width left after the seven columns; 40 pixels are kept spare and the rest is
            ' shared out by the factors below, which add up to one. For width 1000 and columns
            ' summing 760, i becomes 200 and columns 1 to 6 grow by 20, 30, 30, 40, 40 and 40.
            i = .Width - .Columns(0).Width - .Columns(1).Width - .Columns(2).Width - .Columns(3).Width - .Columns(4).Width - .Columns(5).Width - .Columns(6).Width
            If i > 40 Then
                i -= 40
                .Columns(0).Width = .Columns(0).Width + i * 0
                .Columns(1).Width = .Columns(1).Width + i * 0.1
                .Columns(2).Width = .Columns(2).Width + i * 0.15
                .Columns(3).Width = .Columns(3).Width + i * 0.15
                .Columns(4).Width = .Columns(4).Width + i * 0.2
                .Columns(5).Width = .Columns(5).Width + i * 0.2
                .Columns(6).Width = .Columns(6).Width + i * 0.2
            End If
        End With
    End Sub

    Private Sub LoadLog(ByVal sql As String)
        If Not startPath Like "*Debug" Then On Error Resume Next
        tlv.Items.Clear()
        ' Sorting is turned off while rows are added, and a new comparer is set once they are all
        ' in.
        tlv.ListViewItemSorter = Nothing

        Dim dt As DataTable = ss.RetrieveSet(sql)
        Dim lvi As ListViewItem
        Dim score As Integer = 0
        For Each dr As DataRow In dt.Rows
            ' The share of planned duration actually used, as a percentage rounded to an integer:
            ' actual 1700 over planned 3000 gives 56.67, stored as 57, which falls in the poor
            ' case. The four cases cover every integer.
            score = CInt(dr(5)) * 100 / CInt(dr(4))
            Select Case score
                Case Is < 60
                    lvi = tlv.Items.Add(Translate("poor"))
                    lvi.ImageIndex = 3
                Case 60 To 79
                    lvi = tlv.Items.Add(Translate("average_rate"))
                    lvi.ImageIndex = 2
                Case 80 To 89
                    lvi = tlv.Items.Add(Translate("good"))
                    lvi.ImageIndex = 1
                Case Is >= 90
                    lvi = tlv.Items.Add(Translate("excellent"))
                    lvi.ImageIndex = 0
            End Select
            ' Read back by bDel_Click to build the list of rows to delete.
            lvi.Tag = dr(0) 'sn
            lvi.SubItems.Add(score.ToString)
            lvi.SubItems.Add(Format(CDate(dr(1)), "d") & " " & Format(CDate(dr(1)), "HH:mm:ss"))
            lvi.SubItems.Add(Format(CDate(dr(2)), "d") & " " & Format(CDate(dr(2)), "HH:mm:ss"))
            lvi.SubItems.Add(Translate(dr(3).ToString))
            ' Shown durations are divided by 60 and rounded to one decimal, so 5400 becomes 90.
            ' The raw values go in the subitem Tags so the totals are not built from rounded text.
            lvi.SubItems.Add(Math.Round(CInt(dr(4)) / 60, 1).ToString)
            lvi.SubItems(5).Tag = dr(4) 'should_duration
            lvi.SubItems.Add(Math.Round(CInt(dr(5)) / 60, 1).ToString)
            lvi.SubItems(6).Tag = dr(5) 'actual_duration
        Next

        For Each ch As ColumnHeader In tlv.Columns
            ch.Text = ch.Text.Replace(" ▼", "").Replace(" ▲", "")
        Next
        ' New rows start sorted by start time, newest first, with the arrow marking that column.
        tlv.Columns(2).Text = Translate(tlv.Columns(2).Tag.ToString) & " ▼"
        tlv.ListViewItemSorter = New ListViewItemComparer(2, SortOrder.Descending)


        If tlv.Items.Count > 0 Then
            Dim sSum As Integer = 0
            Dim aSum As Integer = 0
            For Each lvi In tlv.Items
                sSum += CInt(lvi.SubItems(5).Tag)
                aSum += CInt(lvi.SubItems(6).Tag)
            Next
            ' The overall score weighs each row by its planned duration rather than averaging the
            ' row scores: planned 600 and 1800 with actual 600 and 1200 gives 1800 * 100 / 2400 =
            ' 75, which is average.
            score = aSum * 100 / sSum
            lScore.Text = score.ToString

            Select Case score
                Case Is < 60
                    lGrade.Text = Translate("poor")
                    pb.Image = My.Resources.poor.ToBitmap
                Case 60 To 79
                    lGrade.Text = Translate("average_rate")
                    pb.Image = My.Resources.average.ToBitmap
                Case 80 To 89
                    lGrade.Text = Translate("good")
                    pb.Image = My.Resources.good.ToBitmap
                Case Is >= 90
                    lGrade.Text = Translate("excellent")
                    pb.Image = My.Resources.excellent.ToBitmap
            End Select

            lTimes.Text = tlv.Items.Count.ToString
            lSDuration.Text = Math.Round(sSum / 60, 1).ToString
            lADuration.Text = Math.Round(aSum / 60, 1).ToString
        Else
            ' With no rows the summary is blanked instead of graded.
            lScore.Text = ""
            pb.Image = Nothing
            lGrade.Text = ""
            lTimes.Text = ""
            lSDuration.Text = ""
            lADuration.Text = ""
        End If
        ' The summary labels are laid out left to right, each 9 pixels after the one before, so
        ' this runs after their texts are set.
        pb.Left = lGradeP.Left + lGradeP.Width + 9
        lGrade.Left = pb.Left + pb.Width + 9
        lScoreP.Left = lGrade.Left + lGrade.Width + 9
        lScore.Left = lScoreP.Left + lScoreP.Width + 9

        lTimesP.Left = lScore.Left + lScore.Width + 9
        lTimes.Left = lTimesP.Left + lTimesP.Width + 9

        lSDurationP.Left = lTimes.Left + lTimes.Width + 9
        lSDuration.Left = lSDurationP.Left + lSDurationP.Width + 9

        lADurationP.Left = lSDuration.Left + lSDuration.Width + 9
        lADuration.Left = lADurationP.Left + lADurationP.Width + 9
    End Sub

    Public Sub New()

        If Not startPath Like "*Debug" Then On Error Resume Next
        InitializeComponent()
        ' Runs after InitializeComponent because it reads the controls and column Tags that
        ' InitializeComponent creates.
        LoadLangText()
    End Sub

    Private Sub lv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles tlv.ColumnClick
        If Not startPath Like "*Debug" Then On Error Resume Next
        For Each ch As ColumnHeader In tlv.Columns
            ch.Text = ch.Text.Replace(" ▼", "").Replace(" ▲", "")
        Next

        ' Each click flips the list's Sorting between ascending and descending, whichever column
        ' was clicked, and only the clicked column gets the arrow.
        If tlv.Sorting = SortOrder.Ascending Then
            tlv.Sorting = SortOrder.Descending
            tlv.Columns.Item(e.Column).Text &= " ▼"
        Else
            tlv.Sorting = SortOrder.Ascending
            tlv.Columns.Item(e.Column).Text &= " ▲"
        End If
        tlv.ListViewItemSorter = New ListViewItemComparer(e.Column, tlv.Sorting)
    End Sub

    Private Sub t_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles t.Tick
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Each tick reloads the current date range by the same path as a date change.
        dtp_ValueChanged(dtpF, New EventArgs)
    End Sub

    Private Sub bDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bDel.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        If tlv.Items.Count < 1 Then Return
        If tlv.SelectedItems.Count > 0 Then
            ' Only Yes goes on; No and Cancel both leave the rows in place.
            If MsgBox(Translate("del_rows_prompt"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) <> MsgBoxResult.Yes Then
                Exit Sub
            End If
        Else
            MsgBox(Translate("sel_row_first"), MsgBoxStyle.Information)
            Exit Sub
        End If

        Dim sql As String = "DELETE FROM log WHERE sn IN("
        For Each lvi As ListViewItem In tlv.SelectedItems
            sql &= lvi.Tag.ToString & ", "
        Next
        ' Drops the trailing comma and space, so sn 3 and 7 give DELETE FROM log WHERE sn IN(3,
        ' 7).
        sql = sql.Substring(0, sql.Length - 2) & ")"
        ss.Modify(sql)
        ' Reloads so the list and totals no longer show the deleted rows.
        dtp_ValueChanged(dtpF, New EventArgs)
    End Sub

    Private Sub Me_HelpButtonClicked(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The help button and a help request both open the same resource.
        OpenRes(My.Settings.u_statistics)
    End Sub

    Private Sub Me_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        If Not startPath Like "*Debug" Then On Error Resume Next
        OpenRes(My.Settings.u_statistics)
    End Sub

    Private Sub dtp_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dtpF.ValueChanged, dtpT.ValueChanged
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim strSql As String = "SELECT sn, starttime, endtime, prompt, shouldduration, actualduration FROM log "
        strSql = strSql & "WHERE SUBSTR(starttime, 0, 11) BETWEEN '" & Format(dtpF.Value, "yyyy-MM-dd") & "' AND '" & Format(dtpT.Value, "yyyy-MM-dd") & "'"
        LoadLog(strSql)
    End Sub

    Private Sub tlv_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tlv.KeyUp
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The Delete key takes the same confirm-and-delete path as the button.
        If e.KeyCode = Keys.Delete Then
            bDel_Click(bDel, New EventArgs)
        End If
    End Sub
End Class
