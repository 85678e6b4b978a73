' Services that the forms and the start share: the texts of the loaded language, opening pages
' and files, the settings' first values, today's breaks, the update check, the wait label, the
' order page and the licence line.
Public Module SelfService

    ''' <summary>The text of key in the loaded language, matched without regard to case; the key itself when the language has no entry for it, such as a prompt the user typed.</summary>
    Public Function Translate(ByVal key As String) As String
        If xeL Is Nothing OrElse key Is Nothing Then Return String.Empty
        For Each node As Xml.XmlNode In xeL.ChildNodes
            If String.Equals(node.Name, key, StringComparison.OrdinalIgnoreCase) Then Return node.InnerText
        Next
        Return key
    End Function

    ''' <summary>Opens a web page, a file or a folder with the program the system gives it.</summary>
    Public Sub OpenRes(ByVal res As String)
        Process.Start(res)
    End Sub

    ''' <summary>Puts every user setting back to its first value and saves them.</summary>
    Public Sub InitSettings()
        With My.Settings
            .autorun = False
            .start_pos = "N"
            .delay = 2
            .no_break_periods = "00:00-08:29|12:00-13:29|18:00-23:59"
            .no_break_days = "0|6"
            .use_sound = True
            .start_sound = ".\sounds\start.wav"
            .end_sound = ".\sounds\end.wav"
            .Save()
        End With
    End Sub

    ''' <summary>Takes over the settings of an earlier version once.</summary>
    Public Sub UpgradeSettings()
        If Not My.Settings.upgraded Then
            My.Settings.Upgrade()
            My.Settings.upgraded = True
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds todaybreaks from the stored breaks: nothing on a no-break day; a fixed time still
    ''' to come today, or every frequency minutes from now to midnight; never in a no-break period.
    ''' </summary>
    Public Sub AddTodayBreaks()
        ss.Modify("DELETE FROM todaybreaks")
        If Split(My.Settings.no_break_days, "|").Contains(CInt(Now.DayOfWeek).ToString) Then Exit Sub
        Dim nowTime As Date = Now
        For Each ent As String In Split(ss.Retrieve1V("SELECT breaks FROM breaks"), "|||")
            Dim parts() As String = Split(ent, "|")
            If parts.Length < 4 Then Continue For
            Dim times As New List(Of String)
            If parts(3).Contains(":") Then
                If parts(3) > Format(nowTime, "HH:mm") Then times.Add(parts(3))
            Else
                Dim t As Date = nowTime.AddMinutes(CInt(parts(3)))
                Do While t.Date = nowTime.Date
                    times.Add(Format(t, "HH:mm"))
                    t = t.AddMinutes(CInt(parts(3)))
                Loop
            End If
            For Each tm As String In times
                If Not InNoBreakPeriod(tm) Then
                    ss.Modify("INSERT INTO todaybreaks(starttime, prompt, pic, duration) VALUES(@0, @1, @2, @3)", tm, parts(0), parts(1), CInt(parts(2)))
                End If
            Next
        Next
    End Sub

    ' Periods are "HH:mm-HH:mm" joined by "|"; both ends count as inside.
    Private Function InNoBreakPeriod(ByVal tm As String) As Boolean
        For Each p As String In Split(My.Settings.no_break_periods, "|")
            If p.Contains("-") AndAlso tm >= Split(p, "-")(0) AndAlso tm <= Split(p, "-")(1) Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Reads the newest version number from u_ver and offers the installer when it is newer. When
    ''' silent, only a newer version is reported.
    ''' </summary>
    Public Sub CheckLatestVer(ByVal silent As Boolean)
        Dim latest As Version
        Try
            Using wc As New Net.WebClient
                latest = New Version(wc.DownloadString(My.Settings.u_ver).Trim())
            End Using
        Catch ex As Exception
            If Not silent Then MsgBox(Translate("internet_err"), MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        If latest > Reflection.Assembly.GetExecutingAssembly().GetName().Version Then
            If MsgBox(Translate("new_version") & " " & latest.ToString, MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                OpenRes(My.Settings.u_installer)
            End If
        ElseIf Not silent Then
            MsgBox(Translate("latest_version"), MsgBoxStyle.Information)
        End If
    End Sub

    ''' <summary>Shows text in the form's progress label with the wait cursor until AfterPrompt.</summary>
    Public Sub WaitPrompt(ByVal text As String, ByVal frm As Form, ByVal label As Label)
        label.Text = text
        label.Visible = True
        label.BringToFront()
        frm.Cursor = Cursors.WaitCursor
        Application.DoEvents()
    End Sub

    Public Sub AfterPrompt(ByVal frm As Form, ByVal label As Label)
        label.Visible = False
        frm.Cursor = Cursors.Default
    End Sub

    ''' <summary>Opens the order page in the current language, where there is one.</summary>
    Public Sub Purchase()
        Select Case My.Settings.lang
            Case "de"
                OpenRes(My.Settings.u_order_de)
            Case "fr"
                OpenRes(My.Settings.u_order_fr)
            Case "sc"
                OpenRes(My.Settings.u_order_sc)
            Case "tc"
                OpenRes(My.Settings.u_order_tc)
            Case Else
                OpenRes(My.Settings.u_order)
        End Select
    End Sub

    ''' <summary>Writes the licence line of the main window or of About: the trial, or whom the licence is for.</summary>
    Public Sub DisplayLicense(ByVal frm As Form)
        Dim text As String = Translate("trial_version")
        If licenseType.Length > 0 Then text = Translate("licensed_to") & " " & IIf(licUser.Length > 0, licUser, licCompany).ToString
        If TypeOf frm Is Main Then
            CType(frm, Main).lLicense.Text = text
        ElseIf TypeOf frm Is About Then
            CType(frm, About).lLicenseType.Text = text
        End If
    End Sub

    ''' <summary>
    ''' Puts the newly loaded language on the main window; the dialogs are made anew, in the new
    ''' language, when they next open.
    ''' </summary>
    Public Sub ReloadInterfacesWithLang()
        My.Forms.Main.LoadLangText()
        My.Forms.Breaks = Nothing
        My.Forms.Options = Nothing
        My.Forms.Statistics = Nothing
        My.Forms.About = Nothing
    End Sub
End Module
