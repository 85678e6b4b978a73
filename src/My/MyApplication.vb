' Manages the application's lifetime: startup prepares settings, the pcwbwrapper helper process,
' the work tables and the worker threads, and shutdown tears them down. Startup clears the
' todaybreaks and queue tables and refills today's breaks before starting the Searcher and
' Executer threads, so those threads begin on freshly built data. A separate background thread
' checks the license and prompts the user without holding up startup. Every handler skips failing
' statements unless startPath ends in "Debug".
Imports System.Threading

Namespace My

    Partial Friend Class MyApplication

        Private Sub Me_Shutdown(sender As Object, e As EventArgs) Handles Me.Shutdown
            ' The On Error Resume Next inside this If covers the rest of the procedure, so outside
            ' a Debug folder any failing statement is skipped.
            If Not Declarer.startPath Like "*Debug" Then
                On Error Resume Next
            End If
            ' Abort only requests the stop, and the Join calls below wait until each thread has
            ' actually ended.
            Declarer.searcherThread.Abort()
            Declarer.executerThread.Abort()
            ' The workers are stopped before the data file closes, so no query of theirs is cut.
            Declarer.searcherThread.Join()
            Declarer.executerThread.Join()
            Declarer.ss.Disconnect()
            ' The name is compared in lower case, and Exit For means only the first matching
            ' process is killed.
            For Each proc As Process In Process.GetProcesses()
                If proc.ProcessName.ToLower() = "pcwbwrapper" Then
                    proc.Kill()
                    Exit For
                End If
            Next
        End Sub

        Private Sub Me_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
            If Not Declarer.startPath Like "*Debug" Then
                On Error Resume Next
            End If
            SelfService.UpgradeSettings()
            ' An empty start_pos is treated as unset, so the settings are initialised.
            If My.Settings.start_pos.Length < 1 Then
                SelfService.InitSettings()
            End If
            If Process.GetProcessesByName("pcwbwrapper").Length < 1 Then
                ' The helper gets this executable's name as its argument, and Wait=False returns
                ' immediately.
                Shell(Declarer.startPath & "\pcwbwrapper.exe " & Process.GetCurrentProcess().ProcessName & ".exe", AppWinStyle.MinimizedFocus, False, -1)
            End If
            Dim backThread As New Thread(AddressOf BackJobs)
            backThread.Start()
            Declarer.ss.Modify("DELETE FROM todaybreaks;")
            Declarer.ss.Modify("DELETE FROM queue;")
            SelfService.AddTodayBreaks()
            Declarer.searcherThread = New Thread(AddressOf Searcher.Start)
            Declarer.searcherThread.Start()
            Declarer.executerThread = New Thread(AddressOf Executer.Start)
            Declarer.executerThread.Start()
        End Sub

        Private Sub BackJobs()
            If Not Declarer.startPath Like "*Debug" Then
                On Error Resume Next
            End If
            Dim result As String = String.Empty
            ' The online check runs only on days 6, 12, 18, 24 and 30, so day 12 goes online while
            ' day 13 uses the saved payload.
            If TSSFL.Utility.General.InStrings(Now.Day.ToString(), New String() {"6", "12", "18", "24", "30"}) Then
                result = TSSFL.Utility.General.VerifyLicense(My.Settings.key, "PCWB", Declarer.licCompany, Declarer.licUser, Declarer.licenseType, Declarer.licensedPCs, Declarer.licExpire)
                Dim licData As String = Declarer.licCompany & "|!" & Declarer.licUser & "|!" & Declarer.licenseType & "|!" & Declarer.licensedPCs & "|!" & Declarer.licExpire
                ' The saved value is u_support, "/", and then the Base64 text of the five fields
                ' joined by "|!", and the offline branch strips that prefix back off.
                My.Settings.u_show_help = My.Settings.u_support & "/" & Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(licData))
                My.Settings.Save()
            Else
                result = TSSFL.Utility.General.OfflineVerify(My.Settings.u_show_help.Replace(My.Settings.u_support & "/", ""), Declarer.licCompany, Declarer.licUser, Declarer.licenseType, Declarer.licensedPCs, Declarer.licExpire)
            End If
            ' An empty result means nothing is shown, and of the other results only ERR_TIME and
            ' ERR_PCS prompt, with Yes clicking the buy menu item.
            If result.Length > 0 Then
                Select Case result
                    Case "ERR_TIME"
                        If MsgBox(SelfService.Translate("lic_expi") & vbCrLf & vbCrLf & SelfService.Translate("renew_lic"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxSetForeground) = MsgBoxResult.Yes Then
                            My.Forms.Main.tsmiLBuy.PerformClick()
                        End If
                    Case "ERR_PCS"
                        If MsgBox(SelfService.Translate("used_up_pcs"), MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxSetForeground) = MsgBoxResult.Yes Then
                            My.Forms.Main.tsmiLBuy.PerformClick()
                        End If
                End Select
            End If
            ' This flag is set after the check whatever the result was.
            Declarer.verifiedKey = True
            SelfService.CheckLatestVer(True)
        End Sub

    End Class

End Namespace
