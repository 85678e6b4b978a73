' Options window where the user edits and saves the program's settings: autorun, start position,
' delay, daily no-break time periods, no-break weekdays and the start and end sounds. On load,
' LoadLangText translates the captions and builds the weekday list, and then LoadSettings fills
' the controls from My.Settings. The click handlers change only the controls until bSave_Click
' validates them and writes them back to My.Settings. The translated "sel_audio" text acts as the
' shared marker for "no sound chosen" in both sound text boxes. Every handler turns on On Error
' Resume Next unless startPath ends in "Debug".
Imports System.ComponentModel
Imports SelfService

Public Class Options

#Region " LOAD "
    ''' <summary>
    ''' Translates the form caption, every control that has an AccessibleName, and the controls one
    ''' level down inside group boxes, then rebuilds the weekday list. It must run before
    ''' LoadSettings, because LoadSettings checks clbDays items by index.
    ''' </summary>
    Private Sub LoadLangText()
        ' When startPath does not end in "Debug", a runtime error skips to the next statement
        ' instead of stopping the form.
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        Me.Text = Translate(AccessibleName)
        For Each c As Control In Controls
            If c.AccessibleName IsNot Nothing AndAlso c.AccessibleName.Length > 0 Then c.Text = Translate(c.AccessibleName)
            If TypeOf (c) Is GroupBox Then
                For Each cont As Control In c.Controls
                    If cont.AccessibleName IsNot Nothing AndAlso cont.AccessibleName.Length > 0 Then cont.Text = Translate(cont.AccessibleName)
                    If TypeOf (cont) Is Button Then
                        ' Only buttons inside group boxes get tooltips, and the text comes from
                        ' their AccessibleDescription.
                        If cont.AccessibleDescription IsNot Nothing AndAlso cont.AccessibleDescription.Length > 0 Then tt.SetToolTip(cont, Translate(cont.AccessibleDescription))
                    End If

                Next
            End If
        Next

        clbDays.Items.Clear()
        ' 3 to 9 April 2011 runs Sunday to Saturday, so item i is the localized name of Sunday
        ' plus i days, and the indexes go from 0 (Sunday) to 6 (Saturday).
        For i = 3 To 9 Step 1
            clbDays.Items.Add(Format$(New Date(2011, 4, i), "dddd"))
        Next
        ' Translated label widths differ from language to language, so the radio buttons and the
        ' delay box are placed 9 pixels after the label they follow.
        rbNormal.Left = lPos.Left + lPos.Width + 9
        rbTray.Left = rbNormal.Left + rbNormal.Width + 9
        nudDelay.Left = lDelay.Left + lDelay.Width + 9
    End Sub

#End Region

#Region " SOUNDS "
    Private Sub SelSound_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bSelStart.Click, bSelEnd.Click
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        Dim fOFD As New OpenFileDialog
        Dim selFile As String = String.Empty

        fOFD.Filter = Translate("audio") & "|*.wav"
        fOFD.Multiselect = False
        ' The dialog opens in the media folder under the Windows directory.
        fOFD.InitialDirectory = System.Environment.GetEnvironmentVariable("WinDir") & "\media"

        fOFD.ShowDialog()

        selFile = fOFD.FileName
        ' If the dialog is cancelled, FileName is empty and FileExists is false, so neither box
        ' changes and nothing plays.
        If FileIO.FileSystem.FileExists(selFile) Then
            Select Case CType(sender, Control).Name
                Case "bSelStart"
                    tbStart.Text = selFile
                Case "bSelEnd"
                    tbEnd.Text = selFile
            End Select
            ' Plays the new choice once as a preview.
            My.Computer.Audio.Play(selFile)
        End If
    End Sub
    Private Sub DelSound_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bDelStart.Click, bDelEnd.Click
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        Select Case CType(sender, Control).Name
            Case "bDelStart"
                ' Resetting to the "sel_audio" text is how a sound gets cleared, since that text
                ' stands for "no file".
                tbStart.Text = Translate("sel_audio")
            Case "bDelEnd"
                tbEnd.Text = Translate("sel_audio")
        End Select
    End Sub
    Private Sub PlaySound_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bPlayStart.Click, bPlayEnd.Click
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        Select Case CType(sender, Control).Name
            Case "bPlayStart"
                If tbStart.Text = Translate("sel_audio") Then
                    MsgBox(Translate("sel_audio"), MsgBoxStyle.Information) : Exit Sub
                ElseIf Not FileIO.FileSystem.FileExists(tbStart.Text) Then
                    tbStart.Text = Translate("sel_audio")
                    MsgBox(Translate("sound_not_exist"), MsgBoxStyle.Information) : Exit Sub

                Else : My.Computer.Audio.Play(tbStart.Text)
                End If
            Case "bPlayEnd"
                If tbEnd.Text = Translate("sel_audio") Then
                    MsgBox(Translate("sel_audio"), MsgBoxStyle.Information) : Exit Sub
                ElseIf Not FileIO.FileSystem.FileExists(tbEnd.Text) Then
                    tbEnd.Text = Translate("sel_audio")
                    MsgBox(Translate("sound_not_exist"), MsgBoxStyle.Information) : Exit Sub
                Else : My.Computer.Audio.Play(tbEnd.Text)
                End If
        End Select
    End Sub

    Private Sub StopPlay_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bStopStart.Click, bStopEnd.Click
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        My.Computer.Audio.Stop()
    End Sub
#End Region

#Region " SETTINGS "
    Private Sub LoadSettings()
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        cbAutoRun.Checked = My.Settings.autorun
        ' Any stored value other than "N" selects the tray option.
        If My.Settings.start_pos = "N" Then
            rbNormal.Checked = True
        Else : rbTray.Checked = True
        End If
        nudDelay.Value = My.Settings.delay
        lbNoBreak.Items.Clear()
        ' no_break_periods holds "HH:mm-HH:mm" entries joined with "|", and empty pieces are
        ' skipped.
        For Each str As String In Split(My.Settings.no_break_periods, "|")
            If str.Length > 0 Then lbNoBreak.Items.Add(str)
        Next
        For i As Integer = 0 To 6
            ' no_break_days holds day indexes joined with "|", and a day is checked when its digit
            ' appears in the string. For example, "0|6" checks Sunday and Saturday.
            If My.Settings.no_break_days.Replace(i.ToString, "").Length < My.Settings.no_break_days.Length Then
                clbDays.SetItemChecked(i, True)
            Else
                clbDays.SetItemChecked(i, False)
            End If
        Next

        cbUseSound.Checked = My.Settings.use_sound
        SetSoundButtonsEnable(My.Settings.use_sound)
        ' Paths saved as ".\sounds\..." are expanded against startPath. This undoes the shortening
        ' done in bSave_Click.
        tbStart.Text = My.Settings.start_sound.Replace(".\sounds\", startPath & "\sounds\")
        If Not FileIO.FileSystem.FileExists(tbStart.Text) Then tbStart.Text = Translate("sel_audio")
        tbEnd.Text = My.Settings.end_sound.Replace(".\sounds\", startPath & "\sounds\")
        If Not FileIO.FileSystem.FileExists(tbEnd.Text) Then tbEnd.Text = Translate("sel_audio")
    End Sub

    Private Sub Periods_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bAddPeriod.Click, bDelPeriod.Click, bClsPeriods.Click, bPredefinedPeriods.Click

        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        Select Case CType(sender, Control).Name
            Case "bAddPeriod"
                ' A period covering the whole day is refused.
                If dtpS.Text = "00:00" AndAlso dtpE.Text = "23:59" Then
                    MsgBox(Translate("whole_day"), MsgBoxStyle.Information)
                    dtpS.Select()
                    Exit Sub
                End If
                ' The pickers' text is taken as "HH:mm". Hours and minutes are read from the first
                ' and last two characters, on a fixed dummy date.
                Dim selStart As New Date(2010, 1, 1, CInt(Strings.Left(dtpS.Text, 2)), CInt(Strings.Right(dtpS.Text, 2)), 0)
                Dim selEnd As New Date(2010, 1, 1, CInt(Strings.Left(dtpE.Text, 2)), CInt(Strings.Right(dtpE.Text, 2)), 0)
                ' Periods shorter than 30 minutes are refused, and so is an end earlier than the
                ' start, because that gives a negative difference. For example, 22:00 to 01:00
                ' gives -1260.
                If DateDiff(DateInterval.Minute, selStart, selEnd) < 30 Then
                    MsgBox(Translate("period_small"), MsgBoxStyle.Information)
                    dtpS.Select()
                    Exit Sub
                End If
                For Each str In lbNoBreak.Items
                    ' Overlap is tested with string comparison, which orders zero-padded "HH:mm"
                    ' text the same way as the times. A new period 13:00-14:00 against
                    ' "12:00-13:29" is refused because 13:00 falls between "12:00" and "13:29".
                    ' Touching ends also count as an overlap.
                    If (dtpS.Text >= Split(str.ToString, "-")(0) AndAlso dtpS.Text <= Split(str.ToString, "-")(1)) _
                    OrElse (dtpE.Text >= Split(str.ToString, "-")(0) AndAlso dtpE.Text <= Split(str.ToString, "-")(1)) _
                    OrElse (Split(str.ToString, "-")(0) >= dtpS.Text AndAlso Split(str.ToString, "-")(0) <= dtpE.Text) _
                    OrElse (Split(str.ToString, "-")(1) >= dtpS.Text AndAlso Split(str.ToString, "-")(1) <= dtpE.Text) _
                    Then
                        MsgBox(Translate("period_cross"), MsgBoxStyle.Information)
                        dtpS.Select()
                        Exit Sub
                    End If
                Next
                lbNoBreak.Items.Add(dtpS.Text & "-" & dtpE.Text)
            Case "bDelPeriod"
                lbNoBreak.Items.Remove(Me.lbNoBreak.SelectedItem)
            Case "bClsPeriods"
                lbNoBreak.Items.Clear()
            Case "bPredefinedPeriods"
                lbNoBreak.Items.Clear()
                lbNoBreak.Items.Add("00:00-08:29")
                lbNoBreak.Items.Add("12:00-13:29")
                lbNoBreak.Items.Add("18:00-23:59")
        End Select
    End Sub

    ''' <summary>
    ''' This also runs on MouseUp and KeyUp, so a check made by click or key is tested at once.
    ''' </summary>
    Private Sub clbDays_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles clbDays.SelectedIndexChanged, clbDays.MouseUp, clbDays.KeyUp
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        If clbDays.GetItemChecked(clbDays.SelectedIndex) Then
            ' All seven days checked would leave no working day, so the item just checked is
            ' unchecked again.
            If clbDays.CheckedItems.Count > 6 Then
                MsgBox(Translate("all_days"), MsgBoxStyle.Information)
                clbDays.SetItemChecked(clbDays.SelectedIndex, False)
            End If
        End If
    End Sub

    Private Sub cbUseSound_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbUseSound.CheckedChanged
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        SetSoundButtonsEnable(cbUseSound.Checked)
    End Sub

    Private Sub SetSoundButtonsEnable(ByVal enable As Boolean)
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        bPredefinedSounds.Enabled = enable
        bSelStart.Enabled = enable : bSelEnd.Enabled = enable
        bDelStart.Enabled = enable : bDelEnd.Enabled = enable
        bPlayStart.Enabled = enable : bPlayEnd.Enabled = enable
        bStopStart.Enabled = enable : bStopEnd.Enabled = enable
    End Sub

    Private Sub bSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bSave.Click
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        If cbUseSound.Checked Then
            ' Saving with sound on needs at least one of the two sounds set, and either one may
            ' stay unset.
            If tbStart.Text = tbEnd.Text AndAlso tbStart.Text = Translate("sel_audio") Then
                MsgBox(Translate("sel_audio"), MsgBoxStyle.Information) : Exit Sub
            End If
            ' A typed or stale path that does not exist stops the save and clears that box.
            If tbStart.Text <> Translate("sel_audio") AndAlso Not FileIO.FileSystem.FileExists(tbStart.Text) Then
                MsgBox(tbStart.Text & vbCrLf & Translate("sound_not_exist"), MsgBoxStyle.Information)
                tbStart.Text = Translate("sel_audio")
                Exit Sub
            End If
            If tbEnd.Text <> Translate("sel_audio") AndAlso Not FileIO.FileSystem.FileExists(tbEnd.Text) Then
                MsgBox(tbEnd.Text & vbCrLf & Translate("sound_not_exist"), MsgBoxStyle.Information)
                tbEnd.Text = Translate("sel_audio")
                Exit Sub
            End If
        End If

        My.Settings.autorun = cbAutoRun.Checked
        If My.Settings.autorun Then
            ' Writing the executable path under the current user's Run key makes Windows start the
            ' program at logon.
            Microsoft.Win32.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\Run", "PC WorkBreak", Declarer.startPath & "\PC WorkBreak.exe", Microsoft.Win32.RegistryValueKind.String)
        Else
            Dim runKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Software\Microsoft\Windows\CurrentVersion\Run", True)
            ' Passing False means no error is raised if the value was never there.
            runKey.DeleteValue("PC WorkBreak", False)
            runKey.Close()
        End If

        ' Stored as "N" for normal and "T" for tray, which is what LoadSettings reads.
        My.Settings.start_pos = IIf(rbNormal.Checked, "N", "T").ToString

        My.Settings.delay = CInt(nudDelay.Value)

        If lbNoBreak.Items.Count < 1 Then
            My.Settings.no_break_periods = ""
        Else
            Dim sP As String = String.Empty
            For Each str In lbNoBreak.Items
                sP += str.ToString & "|"
            Next
            ' Drops the trailing "|". For example, two periods give "00:00-08:29|12:00-13:29".
            My.Settings.no_break_periods = sP.Substring(0, sP.Length - 1)
        End If

        Dim sD As String = String.Empty
        For i = 0 To 6
            If clbDays.GetItemChecked(i) Then sD += i.ToString & "|"
        Next
        ' Checked Sunday and Saturday give "0|6", and no checked days give an empty string.
        If sD.Length > 0 Then My.Settings.no_break_days = sD.Substring(0, sD.Length - 1) Else My.Settings.no_break_days = ""

        My.Settings.use_sound = cbUseSound.Checked
        ' The marker becomes an empty string, and the path is lowercased so that the
        ' startPath\sounds\ prefix matches and is stored as ".\sounds\". This keeps bundled sounds
        ' valid if the program folder moves.
        My.Settings.start_sound = tbStart.Text.Replace(Translate("sel_audio"), "").ToLower.Replace(Declarer.startPath.ToLower & "\sounds\", ".\sounds\")
        My.Settings.end_sound = tbEnd.Text.Replace(Translate("sel_audio"), "").ToLower.Replace(Declarer.startPath.ToLower & "\sounds\", ".\sounds\")

        My.Settings.Save()
        MsgBox(Translate("save_succ"), MsgBoxStyle.Information)
    End Sub

    Private Sub bPredefinedSounds_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bPredefinedSounds.Click
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' Each bundled file is used only if it exists, so a missing one leaves its box unchanged.
        If FileIO.FileSystem.FileExists(startPath & "\sounds\start.wav") Then tbStart.Text = startPath & "\sounds\start.wav"
        If FileIO.FileSystem.FileExists(startPath & "\sounds\end.wav") Then tbEnd.Text = startPath & "\sounds\end.wav"
    End Sub

    Private Sub bRestore_Click(ByVal sender As Object, ByVal e As EventArgs) Handles bRestore.Click
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' Both No and Cancel leave the settings as they are.
        If MsgBox(Translate("restore_set"), MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question) <> MsgBoxResult.Yes Then Exit Sub
        InitSettings()
        ' The controls are refilled from My.Settings after InitSettings has run, so the form shows
        ' the restored values. Nothing is saved until bSave is pressed.
        LoadSettings()
    End Sub

#End Region

    Private Sub Me_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        LoadLangText()
        LoadSettings()

    End Sub

    Private Sub Me_HelpButtonClicked(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.HelpButtonClicked
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' The title-bar help button and F1 both open the resource named by the u_options setting.
        OpenRes(My.Settings.u_options)
    End Sub

    Private Sub Me_HelpRequested(ByVal sender As Object, ByVal hlpevent As HelpEventArgs) Handles Me.HelpRequested
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        OpenRes(My.Settings.u_options)
    End Sub
End Class
