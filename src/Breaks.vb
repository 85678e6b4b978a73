' Drives a WinForms dialog for editing a list of break reminders and saving it to the breaks
' table. Each break is held in the ListView tlv as one row: the text is the prompt, Tag is the
' picture path, the duration column's Tag is seconds, and the schedule column's Tag is a clock
' time or a frequency. AddBreaks turns the stored string into rows, and bSave_Click packs the rows
' back into that string, so the two must agree on the format. Entries are joined with "|||" and
' fields with "|", which is why "|" is kept out of prompts. Every handler starts with On Error
' Resume Next unless startPath ends in "Debug", so outside such a path a failing statement is
' skipped and the handler carries on.
Imports TSSFL.UIControl
Imports TSSFL.Utility
Imports TSSFL.Core
Public Class Breaks

    Private Sub nudDuration_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles nudDuration.ValueChanged
        ' Under a startPath ending in "Debug" this guard is skipped and errors propagate;
        ' otherwise each failing statement is passed over silently, and every method below repeats
        ' this.
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' The duration is entered in seconds and shown in minutes rounded to one decimal, so 90
        ' displays as "= 1.5" followed by the translated word for minutes.
        lMinutes.Text = "= " & Math.Round(nudDuration.Value / 60, 1).ToString & " " & Translate("minutes")
    End Sub

    Private Sub cbPrompt_KeyPress(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.KeyPressEventArgs) _
                                  Handles cbPrompt.KeyPress
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' "|" is the field separator of the saved break string, and setting KeyChar to Chr(0)
        ' swallows the keystroke.
        If e.KeyChar = "|" Then e.KeyChar = Chr(0) 'sign | not permit into string
    End Sub

    Private Sub cbPrompt_SelectedIndexChanged(ByVal sender As Object, _
                                              ByVal e As System.EventArgs) _
                                              Handles cbPrompt.SelectedIndexChanged
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        Dim fn As String = String.Empty
        ' The indexes follow the item order set in LoadBuildinPrompts; typed text or index -1
        ' leaves fn empty, so FileExists fails and the picture is cleared.
        Select Case cbPrompt.SelectedIndex
            Case 0 : fn = startPath & "\pics\break.jpg"
            Case 1 : fn = startPath & "\pics\stretch.gif"
            Case 2 : fn = startPath & "\pics\walk.gif"
            Case 3 : fn = startPath & "\pics\eye-exercises.gif"
        End Select
        If FileIO.FileSystem.FileExists(fn) Then
            TImage.FitlyDisplayImage(pb, fn)
        Else
            pb.ImageLocation = ""
        End If
    End Sub

    Private Sub bSel_Click(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) _
                           Handles bSel.Click
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        Dim ofd As New OpenFileDialog
        ' The folder is lower-cased so it can be compared with the chosen file's lower-cased
        ' directory below.
        Dim dir As String = startPath.ToLower & "\pics"

        ofd.Filter = Translate("image") & "|*.gif;*.jpg;*.jpeg;*.bmp;*.wmf;*.png;*.ico"
        ofd.Multiselect = False
        ofd.InitialDirectory = dir
        ofd.ShowDialog()
        ' A cancelled dialog leaves FileName empty, which this length check catches.
        If ofd.FileName.Length > 0 Then
            If FileIO.FileSystem.FileExists(ofd.FileName) Then
                TImage.FitlyDisplayImage(pb, ofd.FileName)
                Dim fi As New IO.FileInfo(ofd.FileName)
                ' Only a picture picked from the program's own pics folder gets its built-in
                ' prompt, looked up as "bp_" plus the file name, and only a non-empty translation
                ' replaces the prompt text.
                If fi.DirectoryName.ToLower = dir Then
                    Dim p As String = Translate("bp_" & fi.Name.ToLower)
                    If p.Length > 0 Then cbPrompt.Text = p
                End If
            End If
        End If
    End Sub

    Private Sub bFull_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) _
                            Handles bFull.Click
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' ImageLocation can be Nothing or "" after bRemove_Click or a failed load, so both are
        ' checked before the file is opened.
        If pb.ImageLocation IsNot Nothing Then
            If pb.ImageLocation.Length > 0 Then
                If FileIO.FileSystem.FileExists(pb.ImageLocation) Then
                    TFile.ExecFileFolder(pb.ImageLocation)
                Else
                    MsgBox(Translate("dia_not_exists"), MsgBoxStyle.Information)
                    ' A picture that has disappeared from disk is dropped from the preview so the
                    ' stale path is not saved with a new break.
                    pb.ImageLocation = ""
                End If
            End If
        End If
    End Sub

    Private Sub rbTime_CheckedChanged(ByVal sender As System.Object, _
                                      ByVal e As System.EventArgs) _
                                      Handles rbTime.CheckedChanged
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' The two radio buttons choose between a fixed clock time and a repeat frequency, so only
        ' the matching input is enabled and focused.
        dtpTime.Enabled = rbTime.Checked
        nudFrequency.Enabled = Not rbTime.Checked
        If dtpTime.Enabled Then dtpTime.Select()
        If nudFrequency.Enabled Then nudFrequency.Select()
    End Sub

    Private Sub bAdd_Click(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) _
                           Handles bAdd.Click
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Without a license a duration over 120 seconds is refused whatever the user answers: the
        ' value is clamped to 120 and the add is abandoned, even after Purchase.
        If (licenseType.Length < 1) AndAlso (nudDuration.Value > 120) Then
            If MsgBox(Translate("dear_user") & vbNewLine & vbNewLine & _
                      Translate("pcwb_trial") & vbNewLine & vbNewLine & _
                      Translate("no_limit") & vbNewLine & vbNewLine & _
                      Translate("ask_purchase"), _
                      MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel) = _
                      MsgBoxResult.Yes Then
                Purchase()
            End If
            nudDuration.Value = 120
            nudDuration.Select()
            Exit Sub
        End If
        ' A pasted "|" passes cbPrompt_KeyPress, so it is taken out here too.
        Dim ptext As String = cbPrompt.Text.Replace("|", "").Trim
        If ptext.Length < 1 Then
            MsgBox(Translate("need_prompt"), MsgBoxStyle.Information)
            cbPrompt.Select()
            Exit Sub
        End If
        If rbTime.Checked Then
            Dim ent As String() = Split(My.Settings.no_break_periods, "|")
            For Each p As String In ent
                If p.Length > 0 Then
                    ' Each no-break period is stored as "start-end" and compared as text, bounds
                    ' included; e.g. with "12:00-13:00" a time of "12:30" falls inside and is
                    ' rejected. This relies on both sides using the same zero-padded clock format.
                    If (dtpTime.Text >= Split(p, "-")(0)) AndAlso (dtpTime.Text <= Split(p, "-")(1)) Then
                        MsgBox(Translate("no_break_times_limit"), _
                               MsgBoxStyle.Information)
                        dtpTime.Select()
                        Exit Sub
                    End If
                End If
            Next
        End If
        ' Prompts must be unique ignoring case and surrounding spaces, since the prompt text is
        ' what identifies a row.
        For Each li As ListViewItem In tlv.Items
            If li.Text.Trim.ToLower = ptext.ToLower Then
                MsgBox(Translate("break_exists"), MsgBoxStyle.Information)
                cbPrompt.Select()
                Exit Sub
            End If
        Next
        Dim picfn As String = String.Empty
        ' Paths under the program's pics folder are rewritten as ".\pics\..." so saved data
        ' survives a move of the install folder; bDiagram_Click expands ".\" back to startPath.
        picfn = pb.ImageLocation.ToLower
        ' Fields are prompt, picture, duration in seconds and either dtpTime.Text or the frequency
        ' number; IIf returns an Object, hence the ToString.
        AddBreaks(ptext & "|" & _
                  picfn.Replace(startPath.ToLower & "\pics\", ".\pics\") & "|" & _
                  nudDuration.Value.ToString & "|" & _
                  IIf(rbTime.Checked, dtpTime.Text, nudFrequency.Value).ToString)
    End Sub

    Private Sub bSave_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) _
                            Handles bSave.Click
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Saving an empty list is refused, so the packed string below always has at least one
        ' entry.
        If tlv.Items.Count < 1 Then
            MsgBox(Translate("no_break"), MsgBoxStyle.Information)
            cbPrompt.Select()
            Exit Sub
        End If
        WaitPrompt(Translate("saving"), Me, lProgress)
        Dim sqlst As String = String.Empty
        Dim prompt As String = String.Empty
        For Each li As ListViewItem In tlv.Items
            prompt = li.Text
            ' Display texts equal to the four built-in items are turned back into their
            ' language-neutral BP_ keys; AddBreaks recognises the "BP_*" pattern and translates
            ' them again on load.
            Select Case prompt
                Case cbPrompt.Items(0).ToString : prompt = "BP_BREAK.JPG"
                Case cbPrompt.Items(1).ToString : prompt = "BP_STRETCH.GIF"
                Case cbPrompt.Items(2).ToString : prompt = "BP_WALK.GIF"
                Case cbPrompt.Items(3).ToString : prompt = "BP_EYE-EXERCISES.GIF"
            End Select
            sqlst &= prompt & "|" & li.Tag.ToString & "|" & _
                     li.SubItems(1).Tag.ToString & "|" & _
                     li.SubItems(2).Tag.ToString & "|||"
        Next
        ' Every entry adds a trailing "|||", so the last three characters are cut off to leave
        ' separators only between entries.
        If sqlst.Length > 3 Then
            sqlst = sqlst.Substring(0, sqlst.Length - 3)
        End If
        ' Single quotes are doubled to keep the SQL literal intact; with no WHERE clause every row
        ' of the breaks table receives this string.
        ss.Modify("UPDATE breaks SET breaks = '" & _
                  sqlst.Replace("'", "''") & "'")
        ' AddTodayBreaks is called only after the UPDATE, and the WaitPrompt/AfterPrompt pair
        ' around the save shows progress in lProgress.
        AddTodayBreaks()
        AfterPrompt(Me, lProgress)
        MsgBox(Translate("save_succ"), MsgBoxStyle.Information)
    End Sub

    Sub New()
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Этот вызов является обязательным для конструктора.
        InitializeComponent()
        ' Добавьте все инициализирующие действия после вызова InitializeComponent().
        LoadLangText()
        ' Prompts are loaded after LoadLangText, and the default picture is shown without
        ' selecting a prompt item.
        LoadBuildinPrompts()
        If FileIO.FileSystem.FileExists(startPath & "\pics\break.jpg") Then
            TImage.FitlyDisplayImage(pb, startPath & "\pics\break.jpg")
        End If
    End Sub

    Private Sub LoadLangText()
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Form, column, control and group-box child texts are all passed through Translate; the
        ' loop reaches only direct children of a GroupBox.
        Me.Text = Translate(Me.Text)
        For Each col As ColumnHeader In tlv.Columns
            col.Text = Translate(col.Text)
        Next
        For Each c As Control In Me.Controls
            c.Text = Translate(c.Text)
            If TypeOf (c) Is GroupBox Then
                For Each gboxc As Control In c.Controls
                    gboxc.Text = Translate(gboxc.Text)
                Next
            End If
        Next
        rbTime.Text = Translate(rbTime.Text)
        rbFrequency.Text = Translate(rbFrequency.Text)
        tt.SetToolTip(bSel, Translate("sel_diagram"))
        tt.SetToolTip(bRemove, Translate("remove_diagram"))
        tt.SetToolTip(bFull, Translate("view_full"))
        tt.SetToolTip(bDel, Translate("remove_sel_rows"))
        tt.SetToolTip(bDiagram, Translate("view_dia"))
        tt.SetToolTip(bPredefined, Translate("load_pre_breaks"))
        ' Labels are right-aligned to a common edge 9 pixels past the wider label; e.g. widths 50
        ' and 70 give an edge at 79, so lPrompt starts at 29 and cbPrompt at 88.
        Dim maxlw As Integer = lPrompt.Width
        If lPic.Width > maxlw Then maxlw = lPic.Width
        lPrompt.Left = maxlw + 9 - lPrompt.Width
        cbPrompt.Left = lPrompt.Left + lPrompt.Width + 9
        cbPrompt.Width = gbSetter.Width - cbPrompt.Left - 9
        lPic.Left = maxlw + 9 - lPic.Width
        bSel.Left = lPic.Left + lPic.Width + 9
        bRemove.Left = bSel.Left + bSel.Width
        bFull.Left = bRemove.Left + bRemove.Width
        ' Spare ListView width, less a 40-pixel margin, is shared 40/30/30 among the columns; e.g.
        ' width 600 with columns 200, 100, 100 leaves 160, adding 64, 48 and 48.
        Dim w2w As Integer = tlv.Width - _
                             tlv.Columns(0).Width - _
                             tlv.Columns(1).Width - _
                             tlv.Columns(2).Width
        If w2w > 40 Then
            w2w -= 40
            tlv.Columns(0).Width += CInt(w2w * 0.4)
            tlv.Columns(1).Width += CInt(w2w * 0.3)
            tlv.Columns(2).Width += CInt(w2w * 0.3)
        End If
    End Sub

    Private Sub LoadBuildinPrompts()
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' The order here fixes the indexes used by cbPrompt_SelectedIndexChanged and the
        ' Items(0..3) checks in bSave_Click.
        cbPrompt.Items.Clear()
        cbPrompt.Items.Add(Translate("bp_break.jpg"))
        cbPrompt.Items.Add(Translate("bp_stretch.gif"))
        cbPrompt.Items.Add(Translate("bp_walk.gif"))
        cbPrompt.Items.Add(Translate("bp_eye-exercises.gif"))
    End Sub

    Private Sub LoadBreaks()
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Each row of the breaks table holds a whole packed break list, and every row is appended
        ' to the view.
        tlv.Items.Clear()
        Dim dt As DataTable = ss.RetrieveSet("SELECT breaks FROM breaks")
        For Each dr As DataRow In dt.Rows
            AddBreaks(dr(0).ToString)
        Next
    End Sub

    Private Sub AddBreaks(ByVal breaksSet As String)
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Split on "|||" first, then on "|"; e.g. "BP_WALK.GIF|.\pics\walk.gif|30|10:30" gives a
        ' translated prompt, the picture path as Tag, "0.5" minutes and a fixed time of 10:30.
        Dim ents() As String = Split(breaksSet, "|||")
        For Each ent As String In ents
            Dim parts() As String = Split(ent, "|")
            Dim li As ListViewItem = tlv.Items.Add( _
                            IIf(parts(0) Like "BP_*", Translate(parts(0)), parts(0)).ToString)
            li.Tag = parts(1)
            li.SubItems.Add(Math.Round(CInt(parts(2)) / 60, 1).ToString)
            li.SubItems(1).Tag = parts(2)
            ' The schedule type is read from the length: a value longer than three characters such
            ' as "10:30" is a clock time, while "36" is a frequency of every 36 minutes.
            If parts(3).Length > 3 Then
                li.SubItems.Add(Translate("fixed_time") & ": " & parts(3))
            Else
                li.SubItems.Add(Translate("fixed_frequency") & ": " & _
                                Translate("per") & " " & parts(3) & " " & _
                                Translate("minutes"))
            End If
            li.SubItems(2).Tag = parts(3)
        Next
    End Sub

    Private Sub lv_ColumnClick(ByVal sender As Object, _
                               ByVal e As System.Windows.Forms.ColumnClickEventArgs) _
                               Handles tlv.ColumnClick
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' The arrow marks are removed from every header so that only the clicked column shows one.
        For Each c As ColumnHeader In tlv.Columns
            c.Text = c.Text.Replace(" ▼", "").Replace(" ▲", "")
        Next
        ' The sort direction toggles for the whole list, not per column, so clicking a new column
        ' reverses whatever order was last used.
        If tlv.Sorting = Windows.Forms.SortOrder.Ascending Then
            tlv.Sorting = Windows.Forms.SortOrder.Descending
            tlv.Columns(e.Column).Text &= " ▼"
        Else
            tlv.Sorting = Windows.Forms.SortOrder.Ascending
            tlv.Columns(e.Column).Text &= " ▲"
        End If
        ' The comparer gets the clicked column index and the new order, and assigning it makes the
        ' ListView re-sort.
        tlv.ListViewItemSorter = New ListViewItemComparer(e.Column, tlv.Sorting)
    End Sub

    Private Sub bDiagram_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) _
                               Handles bDiagram.Click
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        If tlv.Items.Count > 0 Then
            If tlv.SelectedItems.Count < 1 Then
                MsgBox(Translate("sel_break_first"), MsgBoxStyle.Information)
                Exit Sub
            End If
            ' Only the first selected row is used; its Tag holds the picture path saved with the
            ' break.
            Dim diafn As String = tlv.SelectedItems(0).Tag.ToString.Trim
            If diafn.Length < 1 Then
                MsgBox(Translate("no_diagram"), MsgBoxStyle.Information)
                Exit Sub
            End If
            ' Relative paths written by bAdd_Click are expanded against startPath before the
            ' existence check.
            If Strings.Left(diafn, 1) = "." Then
                diafn = diafn.Replace(".\", startPath & "\")
            End If
            If FileIO.FileSystem.FileExists(diafn) Then
                TFile.ExecFileFolder(diafn)
            Else
                MsgBox(diafn & vbNewLine & Translate("dia_not_exists"), MsgBoxStyle.Information)
            End If
        End If
    End Sub

    Private Sub tlv_DoubleClick(ByVal sender As Object, _
                                ByVal e As System.EventArgs) _
                                Handles tlv.DoubleClick
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' A double-click on the list behaves exactly like the diagram button.
        bDiagram_Click(bDiagram, New System.EventArgs)
    End Sub

    Private Sub bDel_Click(ByVal sender As System.Object, _
                           ByVal e As System.EventArgs) _
                           Handles bDel.Click
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        If tlv.Items.Count > 0 Then
            If tlv.SelectedItems.Count < 1 Then
                MsgBox(Translate("sel_break_first"), MsgBoxStyle.Information)
                Exit Sub
            End If
            ' Removal only changes the view; nothing reaches the database until bSave_Click runs.
            For Each li As ListViewItem In tlv.SelectedItems
                tlv.Items.Remove(li)
            Next
        End If
    End Sub

    Private Sub bPredefined_Click(ByVal sender As System.Object, _
                                  ByVal e As System.EventArgs) _
                                  Handles bPredefined.Click
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        If MsgBox(Translate("load_pre_break"), _
                  MsgBoxStyle.Question Or MsgBoxStyle.YesNoCancel) = _
                  MsgBoxResult.Yes Then
            ' On Yes the current rows are replaced, not merged, by four built-in breaks in the
            ' same packed format that bSave_Click writes.
            tlv.Items.Clear()
            AddBreaks("BP_WALK.GIF|.\pics\walk.gif|30|10:30|||BP_EYE-EXERCISES.GIF|.\pics\eye-exercises.gif|120|15:30|||BP_BREAK.JPG|.\pics\break.jpg|30|36|||BP_STRETCH.GIF|.\pics\stretch.gif|60|66")
        End If
    End Sub

    Private Sub bRemove_Click(ByVal sender As System.Object, _
                              ByVal e As System.EventArgs) _
                              Handles bRemove.Click
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Clearing ImageLocation makes the next added break carry an empty picture path.
        pb.ImageLocation = ""
    End Sub

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Saved breaks are loaded in Load, after the constructor has translated texts and filled
        ' the built-in prompts, so BP_ keys are shown translated.
        LoadBreaks()
    End Sub

    Private Sub Me_HelpButtonClicked(ByVal sender As Object, _
                                     ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.HelpButtonClicked
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' The help button and F1 in Me_HelpRequested both open the same u_breaks resource through
        ' OpenRes.
        OpenRes(My.Settings.u_breaks)
    End Sub

    Private Sub Me_HelpRequested(sender As Object, hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        OpenRes(My.Settings.u_breaks)
    End Sub

    Private Sub tlv_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles tlv.KeyUp
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' The Delete key reuses the delete button's handler, including its prompt when nothing is
        ' selected.
        If e.KeyCode = Keys.Delete Then bDel_Click(bDel, New System.EventArgs)
    End Sub

    Private Sub pb_DoubleClick(sender As Object, e As System.EventArgs) Handles pb.DoubleClick
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Double-clicking the preview opens the picture the same way as the full-view button.
        bFull_Click(bFull, New System.EventArgs)
    End Sub
End Class
