' Drives the round main window: it puts the current language's text on its controls, tracks
' whether reminders are on in onOff, shows the next break from nextBreak, and routes each button
' and pop-up menu to dialogs, web pages, license entry, language switching or data backup and
' restore. LoadLangText runs first from Me_Load. bSwitch_Click and t_Tick repeat its tooltip and
' indicator logic, so a wording key changed there must be changed in those handlers too. The
' language names are matched in both LoadLangText and cmsLangs_ItemClicked. Minimizing and hiding
' leave only the tray icon, and the tray menu reuses the switch and close handlers.
Imports TSSFL.Utility.General

Public Class Main
    ''' <summary>
    ''' Applies the current language to controls, tooltips and menus, rebuilds the language menu
    ''' with the active language checked, and resets the indicator; onOff and nextBreak must already
    ''' hold their current values.
    ''' </summary>
    Public Sub LoadLangText()
        ' When startPath does not end in "Debug", On Error Resume Next skips any failing statement
        ' and carries on with the next one; under a path ending in "Debug" errors are raised
        ' normally. Each method here opens with this guard.
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim tsmi As ToolStripMenuItem
        Dim found As Boolean
        ' Only direct children of the form are visited, and only those whose AccessibleDescription
        ' holds a non-empty key get Translate's result as Text, so bIndicator and the image buttons
        ' keep their own text.
        For Each ctl As Control In Me.Controls
            If ctl.AccessibleDescription IsNot Nothing Then
                If ctl.AccessibleDescription.Length > 0 Then
                    ctl.Text = Translate(ctl.AccessibleDescription)
                End If
            End If
        Next
        ' The image buttons keep their tooltip key in Tag; an AccessibleDescription on them would
        ' make the loop above overwrite their Text.
        tt.SetToolTip(bMinimize, Translate(bMinimize.Tag.ToString()))
        tt.SetToolTip(bClose, Translate(bClose.Tag.ToString()))
        ' The tooltip comes from onOff rather than Tag, so it names the action the switch would
        ' take next: turn_off while on, turn_on while off.
        tt.SetToolTip(bSwitch, Translate(IIf(onOff, "turn_off", "turn_on").ToString()))
        tt.SetToolTip(bLang, Translate(bLang.Tag.ToString()))
        tt.SetToolTip(bHelp, Translate(bHelp.Tag.ToString()))
        tt.SetToolTip(bLicense, Translate(bLicense.Tag.ToString()))
        tt.SetToolTip(bTools, Translate(bTools.Tag.ToString()))
        ' cmsLicense, cmsTools and cmsTray hold only menu items, which is why these loops can type
        ' the loop variable as ToolStripMenuItem; a separator in any of them would break that
        ' cast.
        For Each item As ToolStripMenuItem In cmsLicense.Items
            If item.AccessibleDescription IsNot Nothing Then
                If item.AccessibleDescription.Length > 0 Then
                    item.Text = Translate(item.AccessibleDescription)
                End If
            End If
        Next
        For Each item As ToolStripMenuItem In cmsTools.Items
            If item.AccessibleDescription IsNot Nothing Then
                If item.AccessibleDescription.Length > 0 Then
                    item.Text = Translate(item.AccessibleDescription)
                End If
            End If
        Next
        For Each item As ToolStripMenuItem In cmsTray.Items
            If item.AccessibleDescription IsNot Nothing Then
                If item.AccessibleDescription.Length > 0 Then
                    item.Text = Translate(item.AccessibleDescription)
                End If
            End If
        Next
        ' tsmiOnOff has no AccessibleDescription, so the tray loop skips it and its caption is
        ' chosen here from onOff.
        tsmiOnOff.Text = Translate(IIf(onOff, "turn_off1", "turn_on1").ToString())
        ' cmsHelp mixes menu items with separators, so each entry is type-tested before the cast.
        For Each item As Object In cmsHelp.Items
            If TypeOf item Is ToolStripMenuItem Then
                tsmi = CType(item, ToolStripMenuItem)
                If tsmi.AccessibleDescription IsNot Nothing Then
                    If tsmi.AccessibleDescription.Length > 0 Then
                        tsmi.Text = Translate(tsmi.AccessibleDescription)
                    End If
                End If
            End If
        Next
        ' Clearing first keeps a repeated call from appending a second copy of the list. The
        ' native names must match the strings tested below and in cmsLangs_ItemClicked exactly,
        ' and only the last entry is translated.
        With cmsLangs
            .Items.Clear()
            .Items.Add("Deutsch")
            .Items.Add("English")
            .Items.Add("Español")
            .Items.Add("Español (México)")
            .Items.Add("Français")
            .Items.Add("Italiano")
            .Items.Add("Lietuvių")
            .Items.Add("Magyar")
            .Items.Add("Nederlands")
            .Items.Add("Polski")
            .Items.Add("Português (Brasil)")
            .Items.Add("Slovenščina")
            .Items.Add("Tiếng Việt")
            .Items.Add("Türkçe")
            .Items.Add("Русский")
            .Items.Add("Українська")
            .Items.Add("简体中文")
            .Items.Add("繁體中文")
            .Items.Add("日本語")
            .Items.Add("한국어")
            ' Adding the text "-" to a context menu's items creates a separator rather than a menu
            ' item.
            .Items.Add("-")
            .Items.Add(Translate("free_key"))
        End With
        For Each item As Object In cmsLangs.Items
            If TypeOf item Is ToolStripMenuItem Then
                tsmi = CType(item, ToolStripMenuItem)
                ' Maps the saved code to its menu label and checks that one item; "pt_br", for
                ' example, checks "Português (Brasil)". A new language needs an entry here, in the
                ' list above and in cmsLangs_ItemClicked.
                If (My.Settings.lang = "en" AndAlso tsmi.Text = "English") OrElse _
                    (My.Settings.lang = "es_mx" AndAlso tsmi.Text = "Español (México)") OrElse _
                    (My.Settings.lang = "it" AndAlso tsmi.Text = "Italiano") OrElse _
                    (My.Settings.lang = "lt" AndAlso tsmi.Text = "Lietuvių") OrElse _
                    (My.Settings.lang = "hu" AndAlso tsmi.Text = "Magyar") OrElse _
                    (My.Settings.lang = "pl" AndAlso tsmi.Text = "Polski") OrElse _
                    (My.Settings.lang = "pt_br" AndAlso tsmi.Text = "Português (Brasil)") OrElse _
                    (My.Settings.lang = "vi" AndAlso tsmi.Text = "Tiếng Việt") OrElse _
                    (My.Settings.lang = "ru" AndAlso tsmi.Text = "Русский") OrElse _
                    (My.Settings.lang = "nl" AndAlso tsmi.Text = "Nederlands") OrElse _
                    (My.Settings.lang = "sl" AndAlso tsmi.Text = "Slovenščina") OrElse _
                    (My.Settings.lang = "sc" AndAlso tsmi.Text = "简体中文") OrElse _
                    (My.Settings.lang = "de" AndAlso tsmi.Text = "Deutsch") OrElse _
                    (My.Settings.lang = "fr" AndAlso tsmi.Text = "Français") OrElse _
                    (My.Settings.lang = "uk" AndAlso tsmi.Text = "Українська") OrElse _
                    (My.Settings.lang = "es" AndAlso tsmi.Text = "Español") OrElse _
                    (My.Settings.lang = "tr" AndAlso tsmi.Text = "Türkçe") OrElse _
                    (My.Settings.lang = "ja" AndAlso tsmi.Text = "日本語") OrElse _
                    (My.Settings.lang = "ko" AndAlso tsmi.Text = "한국어") OrElse _
                    (My.Settings.lang = "tc" AndAlso tsmi.Text = "繁體中文") Then
                    tsmi.Checked = True
                    found = True
                    Exit For
                End If
            End If
        Next
        ' An empty or unrecognised code leaves nothing checked, so English is marked instead.
        If Not found Then
            For Each item As Object In cmsLangs.Items
                If TypeOf item Is ToolStripMenuItem Then
                    tsmi = CType(item, ToolStripMenuItem)
                    If tsmi.Text = "English" Then
                        tsmi.Checked = True
                        Exit For
                    End If
                End If
            Next
        End If
        ' Shows "none" when nextBreak is empty or reminders are off.
        If nextBreak.Length < 1 Then
            bIndicator.Text = Translate("next_break") + ": " + Translate("none")
        ElseIf onOff Then
            ' The first six characters are shown as they are and the rest goes to Translate as a
            ' key: "123456abc" displays "123456" followed by Translate's text for "abc".
            bIndicator.Text = Translate("next_break") + ": " + Microsoft.VisualBasic.Left(nextBreak, 6) + Translate(nextBreak.Substring(6))
        Else
            bIndicator.Text = Translate("next_break") + ": " + Translate("none")
        End If
    End Sub

#Region "Minimize to the tray"
    ''' <summary>
    ''' Close() called from code, as bClose_Click does, also counts as UserClosing, so the prompt
    ''' appears there too. No or Cancel keeps the form open; other close reasons, such as Windows
    ''' shutting down, skip the prompt.
    ''' </summary>
    Private Sub Me_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If Not startPath Like "*Debug" Then On Error Resume Next
        If e.CloseReason = CloseReason.UserClosing Then
            If MsgBox(Translate("exit_prompt"), MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question) <> MsgBoxResult.Yes Then
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub Me_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Minimizing hides the window, leaving the tray icon; ni_MouseClick and the tray Show item
        ' restore it and reset WindowState.
        If WindowState = FormWindowState.Minimized Then Me.Hide()
    End Sub
#End Region

    ''' <summary>
    ''' Fires every 20 seconds, per t's Interval. Like LoadLangText, it shows "none" when nextBreak
    ''' is empty or reminders are off, and splits the value the same way.
    ''' </summary>
    Private Sub t_Tick(sender As System.Object, e As System.EventArgs) Handles t.Tick
        If Not startPath Like "*Debug" Then On Error Resume Next
        If nextBreak.Length < 1 OrElse Not onOff Then
            bIndicator.Text = Translate("next_break") + ": " + Translate("none")
        Else
            bIndicator.Text = Translate("next_break") + ": " + Microsoft.VisualBasic.Left(nextBreak, 6) + Translate(nextBreak.Substring(6))
        End If
    End Sub

    Private Sub Me_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        If Not startPath Like "*Debug" Then On Error Resume Next

        ' Text is applied before the form is shaped and placed, so the first display is already in
        ' the current language.
        LoadLangText()

        ' Clips the borderless 450 by 450 form to a 442-pixel circle at its top-left corner;
        ' points outside the circle are no longer part of the window.
        Dim oGP As System.Drawing.Drawing2D.GraphicsPath = New System.Drawing.Drawing2D.GraphicsPath()
        oGP.AddEllipse(New Rectangle(0, 0, 442, 442))
        Region = New Region(oGP)
        ' Places the form at 0.382 of the spare working-area width and height, overriding the
        ' designer's CenterScreen. With a 1920 by 1040 area, Left is CInt(1470 * 0.382) = 562 and
        ' Top is CInt(590 * 0.382) = 225.
        Left = CInt((Screen.PrimaryScreen.WorkingArea.Width - Width) * 0.382)
        Top = CInt((Screen.PrimaryScreen.WorkingArea.Height - Height) * 0.382)
    End Sub

    Private Sub bClose_Click(sender As System.Object, e As System.EventArgs) Handles bClose.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        Close()
    End Sub

    Private Sub bMinimize_Click(sender As System.Object, e As System.EventArgs) Handles bMinimize.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Hide leaves WindowState unchanged, unlike minimizing, but either way only the tray icon
        ' remains.
        Hide()
    End Sub

    Private Sub bOpt_Click(sender As System.Object, e As System.EventArgs) Handles bOpt.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Options, Breaks and Statistics open as modal default form instances, blocking the main
        ' window until each closes.
        Options.ShowDialog()
    End Sub

    Private Sub bBSet_Click(sender As System.Object, e As System.EventArgs) Handles bBSet.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        Breaks.ShowDialog()
    End Sub

    Private Sub bStatistics_Click(sender As System.Object, e As System.EventArgs) Handles bStatistics.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        Statistics.ShowDialog()
    End Sub

    ''' <summary>
    ''' Point within the form where the left button went down, kept so that the same point stays
    ''' under the cursor while dragging.
    ''' </summary>
    Private mouseOffset As Point
    ''' <summary>
    ''' Moves the borderless form to the cursor's screen position minus the stored offset. A press
    ''' at (10, 5) inside lEFN, which sits at (69, 139), stores (79, 144). With the cursor at (600,
    ''' 400), the form then moves to (521, 256).
    ''' </summary>
    Private Sub Main_MouseMove(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove, lEFN.MouseMove, lLicense.MouseMove
        If Not startPath Like "*Debug" Then On Error Resume Next
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim location As Point = Control.MousePosition
            location.Offset(-Me.mouseOffset.X, -Me.mouseOffset.Y)
            Me.Location = location
        End If
    End Sub

    Private Sub Main_MouseDown(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, lEFN.MouseDown, lLicense.MouseDown
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim c As Control = CType(sender, Control)
        ' Label mouse coordinates are relative to the label, so its Left and Top are added to turn
        ' them into form coordinates.
        If TypeOf sender Is Label Then
            Me.mouseOffset = New Point(e.X + c.Left, e.Y + c.Top)
        Else
            Me.mouseOffset = New Point(e.X, e.Y)
        End If
    End Sub

    Private Sub bHelp_Click(sender As System.Object, e As System.EventArgs) Handles bHelp.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Each image button opens its menu directly below itself, aligned to its left edge.
        cmsHelp.Show(bHelp, 0, bHelp.Height)
    End Sub

    Private Sub bLang_Click(sender As Object, e As System.EventArgs) Handles bLang.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        cmsLangs.Show(bLang, 0, bLang.Height)
    End Sub

    Private Sub bTools_Click(sender As System.Object, e As System.EventArgs) Handles bTools.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        cmsTools.Show(bTools, 0, bTools.Height)
    End Sub

    Private Sub bLicense_Click(sender As System.Object, e As System.EventArgs) Handles bLicense.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        cmsLicense.Show(bLicense, 0, bLicense.Height)
    End Sub

    Private Sub cmsHelp_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsHelp.ItemClicked
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The menu is hidden before the action runs, so it does not stay on screen behind a dialog
        ' or a page being opened.
        cmsHelp.Visible = False
        Select Case e.ClickedItem.Name
            Case "tsmiHHelp"
                OpenRes(My.Settings.u_help)
            Case "tsmiHVT"
                OpenRes(My.Settings.u_ytb)
            Case "tsmiNew"
                OpenRes(My.Settings.u_updates)
            Case "tsmiHRecommend"
                ' Only de, fr, sc and tc have their own pages; every other code, en included, gets
                ' the default link. The home, FAQ, support, company and key links use the same
                ' choice.
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_recommend_de)
                    Case "fr"
                        OpenRes(My.Settings.u_recommend_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_recommend_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_recommend_tc)
                    Case Else
                        OpenRes(My.Settings.u_recommend)
                End Select
            Case "tsmiHHome"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_home_de)
                    Case "fr"
                        OpenRes(My.Settings.u_home_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_home_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_home_tc)
                    Case Else
                        OpenRes(My.Settings.u_home)
                End Select
            Case "tsmiHFAQ"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_faq_de)
                    Case "fr"
                        OpenRes(My.Settings.u_faq_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_faq_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_faq_tc)
                    Case Else
                        OpenRes(My.Settings.u_faq)
                End Select
            Case "tsmiHAbout"
                About.ShowDialog()
            Case "tsmiHTrans"
                OpenRes(My.Settings.u_translate)
            Case "tsmiHSupport"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_support_de)
                    Case "fr"
                        OpenRes(My.Settings.u_support_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_support_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_support_tc)
                    Case Else
                        OpenRes(My.Settings.u_support)
                End Select
            Case "tsmiHTSS"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_company_de)
                    Case "fr"
                        OpenRes(My.Settings.u_company_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_company_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_company_tc)
                    Case Else
                        OpenRes(My.Settings.u_company)
                End Select
            Case "tsmiHLatest"
                ' CheckLatestVer runs between WaitPrompt and AfterPrompt, which both get this form
                ' and lProgress, so AfterPrompt waits until the check returns.
                WaitPrompt(Translate("check_update"), Me, lProgress)
                CheckLatestVer(False)
                AfterPrompt(Me, lProgress)
            Case "tsmiHFB"
                OpenRes(My.Settings.u_facebook)
            Case "tsmiHTwitter"
                OpenRes(My.Settings.u_twitter)
            Case "tsmiODL"
                ' Opens the folder that contains the file at ss.DbFile.
                OpenRes((New IO.FileInfo(ss.DbFile).DirectoryName))
        End Select
    End Sub

    Private Sub bSwitch_Click(sender As Object, e As EventArgs) Handles bSwitch.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The branches run before onOff flips at the end, so each one sets up the new state.
        ' Turning on leaves the indicator alone, and t's next tick refreshes it within 20 seconds.
        If onOff Then
            bSwitch.Image = My.Resources.off
            tt.SetToolTip(bSwitch, Translate("turn_on"))
            tsmiOnOff.Text = Translate("turn_on1")
            bIndicator.Text = Translate("next_break") + ": " + Translate("none")
        Else
            bSwitch.Image = My.Resources._on
            tt.SetToolTip(bSwitch, Translate("turn_off"))
            tsmiOnOff.Text = Translate("turn_off1")
        End If
        onOff = Not onOff
    End Sub

    Private Sub Me_HelpRequested(sender As Object, hlpevent As System.Windows.Forms.HelpEventArgs) Handles MyBase.HelpRequested
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' F1 opens the same page as the Online Help item, whose "F1" is only displayed text.
        OpenRes(My.Settings.u_help)
    End Sub

    Private Sub cmsLicense_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsLicense.ItemClicked
        If Not startPath Like "*Debug" Then On Error Resume Next
        cmsLicense.Visible = False
        Select Case e.ClickedItem.Name
            Case "tsmiLBuy"
                Purchase()
            Case "tsmiLInput"
                Dim key As String
                Dim msg As String
                ' Asks repeatedly until a key verifies; only ERR_KEY loops back for another try,
                ' and any other error leaves the method.
                Do
                    key = InputBox(Translate("input_key_prompt")).Trim()
                    ' A blank entry ends the method without a message; InputBox also returns an
                    ' empty string on Cancel.
                    If key.Length < 1 Then Exit Sub
                    WaitPrompt(Translate("verifying"), Me, lProgress)
                    ' An empty return means success; DisplayLicense runs after every attempt,
                    ' whether it worked or not.
                    msg = VerifyLicense(key, "PCWB", licCompany, licUser, licenseType, licensedPCs, licExpire)
                    AfterPrompt(Me, lProgress)
                    DisplayLicense(Me)
                    If msg.Length > 0 Then
                        If msg = "ERR_KEY" Then
                            MsgBox(Translate("error_key"), MsgBoxStyle.Exclamation)
                        ElseIf msg = "ERR_CONN" Then
                            MsgBox(Translate("internet_err"), MsgBoxStyle.Exclamation)
                            Exit Sub
                        ElseIf msg = "ERR_TIME" Then
                            ' Yes clicks tsmiLBuy in code, so the purchase path runs as if the
                            ' user had picked it.
                            If MsgBox(Translate("lic_expi") & vbNewLine & vbNewLine & Translate("renew_lic"), MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question) = MsgBoxResult.Yes Then tsmiLBuy.PerformClick()
                            Exit Sub
                        ElseIf msg = "ERR_PCS" Then
                            If MsgBox(Translate("used_up_pcs"), MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question) = MsgBoxResult.Yes Then tsmiLBuy.PerformClick()
                            Exit Sub
                        Else
                            Exit Sub
                        End If
                    Else
                        ' Joins the five license fields with "|!", as in "A|!B|!C|!D|!E", and
                        ' appends their UTF-8 Base64 form to the support address. Save persists it
                        ' together with the key before the congratulation appears.
                        Dim showmsg As String = licCompany + "|!" + licUser + "|!" + licenseType + "|!" + licensedPCs + "|!" + licExpire
                        My.Settings.u_show_help = My.Settings.u_support + "/" + Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(showmsg))
                        My.Settings.key = key
                        My.Settings.Save()
                        Exit Do
                    End If
                Loop
                MsgBox(Translate("congratulation"), MsgBoxStyle.Information)
            Case "tsmiLRetrieve"
                Select Case My.Settings.lang
                    Case "de"
                        OpenRes(My.Settings.u_key_de)
                    Case "fr"
                        OpenRes(My.Settings.u_key_fr)
                    Case "sc"
                        OpenRes(My.Settings.u_key_sc)
                    Case "tc"
                        OpenRes(My.Settings.u_key_tc)
                    Case Else
                        OpenRes(My.Settings.u_key)
                End Select
        End Select
    End Sub

    Private Sub lLicense_Click(sender As System.Object, e As System.EventArgs) Handles lLicense.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' lLicense also serves as a drag handle through Main_MouseDown and Main_MouseMove;
        ' clicking it starts the purchase.
        Purchase()
    End Sub

    Private Sub cmsLangs_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsLangs.ItemClicked
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' The old code is kept so the language file is reloaded only when the choice really
        ' changed.
        Dim ol As String = My.Settings.lang
        cmsLangs.Visible = False
        ' Matches on displayed text, which must equal the names added in LoadLangText. The
        ' free_key entry opens the translation page and leaves My.Settings.lang unchanged, so
        ' nothing reloads.
        Select Case e.ClickedItem.Text
            Case "English"
                My.Settings.lang = "en"
            Case "Español (México)"
                My.Settings.lang = "es_mx"
            Case "Italiano"
                My.Settings.lang = "it"
            Case "Lietuvių"
                My.Settings.lang = "lt"
            Case "Polski"
                My.Settings.lang = "pl"
            Case "Türkçe"
                My.Settings.lang = "tr"
            Case "Português (Brasil)"
                My.Settings.lang = "pt_br"
            Case "简体中文"
                My.Settings.lang = "sc"
            Case "繁體中文"
                My.Settings.lang = "tc"
            Case "Slovenščina"
                My.Settings.lang = "sl"
            Case "Magyar"
                My.Settings.lang = "hu"
            Case "Tiếng Việt"
                My.Settings.lang = "vi"
            Case "Deutsch"
                My.Settings.lang = "de"
            Case "Русский"
                My.Settings.lang = "ru"
            Case "Nederlands"
                My.Settings.lang = "nl"
            Case "Українська"
                My.Settings.lang = "uk"
            Case "Français"
                My.Settings.lang = "fr"
            Case "日本語"
                My.Settings.lang = "ja"
            Case "한국어"
                My.Settings.lang = "ko"
            Case "Español"
                My.Settings.lang = "es"
            Case Translate("free_key")
                OpenRes(My.Settings.u_translate)
        End Select
        My.Settings.Save()
        If ol <> My.Settings.lang Then
            ' Choosing Magyar loads startPath\langs\hu.xml into xd; its LANG_TEXT entry becomes
            ' xeL before ReloadInterfacesWithLang runs.
            xd.Load(startPath + "\langs\" + My.Settings.lang + ".xml")
            xeL = xd("LANG_TEXT")
            ReloadInterfacesWithLang()
        End If
    End Sub

    Private Sub ni_MouseClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles ni.MouseClick
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Only the left button restores the window; the right button is left to the cmsTray menu
        ' that the designer attaches to ni. WindowState is reset because Show alone would keep a
        ' minimized state.
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Show()
            WindowState = FormWindowState.Normal
            Activate()
        End If
    End Sub

    Private Sub cmsTray_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsTray.ItemClicked
        If Not startPath Like "*Debug" Then On Error Resume Next
        cmsTray.Visible = False
        Select Case e.ClickedItem.Name
            Case "tsmiShow"
                Show()
                WindowState = FormWindowState.Normal
                Activate()
            Case "tsmiOnOff"
                ' Reusing the button handlers gives these items the same behaviour as bSwitch and
                ' bClose, including the exit prompt.
                bSwitch_Click(bSwitch, New System.EventArgs())
            Case "tsmiExit"
                bClose_Click(bClose, New System.EventArgs())
        End Select
    End Sub

    Private Sub cmsTools_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsTools.ItemClicked
        If Not startPath Like "*Debug" Then On Error Resume Next
        cmsTools.Visible = False
        Select Case e.ClickedItem.Name
            Case "tsmiBR"
                ' Yes backs up, No restores and Cancel does nothing.
                Select Case MsgBox(Translate("back_restore_ask"), MsgBoxStyle.YesNoCancel + MsgBoxStyle.Information)
                    Case MsgBoxResult.Yes
                        Dim pd As New SaveFileDialog
                        pd.Filter = Translate("pcwb_filter")
                        ' Suggests a name ending in the current date as eight yyyyMMdd digits; the
                        ' file is copied without calling ss.Disconnect.
                        pd.FileName = "PCWBBackup_" + Format(Now(), "yyyyMMdd")
                        Select Case pd.ShowDialog
                            Case DialogResult.OK, DialogResult.Yes
                                FileCopy(ss.DbFile, pd.FileName)
                                MsgBox(Translate("back_succ"), MsgBoxStyle.Information)
                        End Select
                    Case MsgBoxResult.No
                        Dim pd As New OpenFileDialog
                        pd.Filter = Translate("pcwb_filter")
                        pd.Multiselect = False
                        ' The dialog result is ignored; a cancelled dialog leaves FileName empty,
                        ' which ends the restore.
                        pd.ShowDialog()
                        If pd.FileName.Length < 1 Then Exit Sub
                        If Not MsgBox(Translate("override"), MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question) = MsgBoxResult.Yes Then Exit Sub
                        ' Order matters: ss is disconnected before its file is overwritten, and a
                        ' .old copy is made first. If ss.Connect rejects the restored file, the
                        ' copy is put back and ss is reconnected. The .old file is deleted either
                        ' way.
                        ss.Disconnect()
                        FileCopy(ss.DbFile, ss.DbFile & ".old")
                        FileCopy(pd.FileName, ss.DbFile)
                        If ss.Connect() Then
                            MsgBox(Translate("restored_ok"), MsgBoxStyle.Information)
                        Else
                            FileCopy(ss.DbFile & ".old", ss.DbFile)
                            ss.Connect()
                            MsgBox(Translate("invalid_data"), MsgBoxStyle.Exclamation)
                        End If
                        Kill(ss.DbFile & ".old")
                End Select
        End Select
    End Sub

    Private Sub Me_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' With start_pos "T" the window hides as soon as it first appears, leaving only the tray
        ' icon.
        If My.Settings.start_pos = "T" Then Me.Hide()
    End Sub

    Private Sub tBg_Tick(sender As System.Object, e As System.EventArgs) Handles tBg.Tick
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Checks once a second, per tBg's Interval, until verifiedKey is True, then shows the
        ' license once and stops; later changes to verifiedKey are not picked up here.
        If verifiedKey Then
            DisplayLicense(Me)
            tBg.Stop()
        End If
    End Sub
End Class
