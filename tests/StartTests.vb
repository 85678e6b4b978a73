Public Class StartTests
    ' Splash reads the language and opens the data file; the start puts in the first settings and
    ' starts both workers; the end stops them and closes the data file.
    Public Shared Sub StartAndEnd()
        My.Settings.lang = ""
        My.Settings.start_pos = ""
        Declarer.ss.Disconnect()
        Dim s As New Splash()
        Check(My.Settings.lang = "en", "the language comes from lang.ini")
        Check(SelfService.Translate("next_break").Length > 0, "the language file is loaded")
        Check(Declarer.ss.Retrieve1V("SELECT COUNT(*) FROM breaks") = "1", "the data file is open")
        s.Dispose()
        Dim app As New My.MyApplication()
        Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
        GetType(My.MyApplication).GetMethod("Me_Startup", flags).Invoke(app, {Nothing, Nothing})
        Check(My.Settings.start_pos = "N" AndAlso My.Settings.no_break_days = "0|6", "the first settings are set")
        Check(Declarer.searcherThread.IsAlive AndAlso Declarer.executerThread.IsAlive, "both workers run")
        GetType(My.MyApplication).GetMethod("Me_Shutdown", flags).Invoke(app, {Nothing, Nothing})
        WaitFor(Function() Not Declarer.searcherThread.IsAlive AndAlso Not Declarer.executerThread.IsAlive, "the workers to stop")
        Dim closed As Boolean = False
        Try : Declarer.ss.Retrieve1V("SELECT 1") : Catch : closed = True : End Try
        Check(closed, "the data file is closed")
        ' Without its language file the start reports the error and ends the program, so this runs
        ' in a process of its own.
        Dim info As New ProcessStartInfo(Process.GetCurrentProcess().MainModule.FileName, """" & GetType(Runner).Assembly.Location & """ --no-language") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using child As Process = Process.Start(info)
            Dim said As String = child.StandardOutput.ReadToEnd()
            child.WaitForExit()
            Check(child.ExitCode = 0 AndAlso said.Contains("xx.xml") AndAlso said.Contains(SelfService.Translate("stop_execution")), "the start without its language file says: " & said)
        End Using
    End Sub
End Class
