' Runs every Public Shared Sub of the classes whose names end in "Tests", each on a fresh data
' file and settings, and returns the number of failures.
Module Runner
    Public DbPath As String
    Public AppPath As String

    <STAThread>
    Function Main() As Integer
        ' The settings and the data file of a run go to a folder of their own.
        Dim home As String = IO.Path.Combine(IO.Path.GetTempPath(), "pcwb-tests-" & Process.GetCurrentProcess().Id)
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", IO.Path.Combine(home, "config"))
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", IO.Path.Combine(home, "data"))
        DbPath = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "ZALVINIA", "PC WorkBreak", "pcwb.db")
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(DbPath))
        AppPath = AppDomain.CurrentDomain.BaseDirectory.TrimEnd(IO.Path.DirectorySeparatorChar)
        Ui.Start()
        ' The run of its own that StartTests starts: a start without its language file, which
        ' ends the program.
        If Environment.GetCommandLineArgs().Contains("--no-language") Then
            AddHandler AppDomain.CurrentDomain.ProcessExit, Sub()
                                                                Console.Write(String.Join(vbNewLine, Ui.Shown))
                                                                IO.Directory.Delete(home, True)
                                                            End Sub
            Reset()
            My.Settings.lang = "xx"
            Dim s As New Splash()
            Return 1
        End If
        Dim failed As Integer = 0, passed As Integer = 0
        For Each t As Type In GetType(Runner).Assembly.GetTypes().Where(Function(x) x.Name.EndsWith("Tests")).OrderBy(Function(x) x.Name)
            For Each m As Reflection.MethodInfo In t.GetMethods(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
                Try
                    Reset()
                    m.Invoke(Nothing, Nothing)
                    passed += 1
                    Console.WriteLine("pass " & t.Name & "." & m.Name)
                Catch ex As Exception
                    failed += 1
                    Console.WriteLine("FAIL " & t.Name & "." & m.Name & ": " & If(ex.InnerException, ex).ToString())
                End Try
            Next
        Next
        Console.WriteLine(passed & " passed, " & failed & " failed")
        Declarer.ss.Disconnect()
        IO.Directory.Delete(home, True)
        Environment.Exit(failed)
        Return failed
    End Function

    ''' <summary>Closes every window, stops the workers and starts from a new data file and the first settings.</summary>
    Sub Reset()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        For Each th As Threading.Thread In {Declarer.searcherThread, Declarer.executerThread}
            If th IsNot Nothing Then th.Abort()
        Next
        Ui.Answers.Clear()
        Ui.Shown.Clear()
        Declarer.ss.Disconnect()
        IO.File.WriteAllText(DbPath, "")
        Declarer.ss.DbFile = DbPath
        Declarer.ss.Connect()
        Declarer.ss.Modify(IO.File.ReadAllText(IO.Path.Combine(AppPath, "pcwb.sql")))
        Declarer.startPath = AppPath
        SelfService.InitSettings()
        My.Settings.lang = "en"
        Declarer.xd.Load(IO.Path.Combine(AppPath, "langs", "en.xml"))
        Declarer.xeL = Declarer.xd.Item("LANG_TEXT")
        Declarer.onOff = True
        Declarer.executing = False
        Declarer.nextBreak = ""
        Declarer.licenseType = ""
    End Sub
End Module
