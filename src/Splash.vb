' Startup splash form that centres itself a little above and left of the middle of the screen. Its
' constructor sets the language from an ini file or saved settings, loads the language XML, copies
' the data file once from an older application-data folder, then opens the database. Any failure
' shows a message and ends the program.
Imports TSSFL.Utility

Public Class Splash

    Private Sub Splash_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Errors while positioning are ignored unless the startup folder path ends in "Debug".
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        With Screen.PrimaryScreen.WorkingArea
            ' The form sits at 0.382 of the free space: with a width of 1920 and a form of 500,
            ' Left is 1420 × 0.382 ≈ 542.
            Me.Left = (.Width - Me.Width) * 0.382
            Me.Top = (.Height - Me.Height) * 0.382
        End With
    End Sub

    Private Sub Me_SizeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        On Error Resume Next
        Me.ClientSize = Me.pbSplash.Size
    End Sub

    Sub New()
        On Error GoTo Failed
        InitializeComponent()

        startPath = Application.StartupPath

        ' The ini is read only while the saved language is empty.
        If My.Settings.lang.Length < 1 Then
            My.Settings.lang = TSSFL.Utility.TFile.ReadIni(String.Concat(startPath, "\lang.ini"), _
                "Language", "lang")
            My.Settings.Save()
        End If

        ' The language loads before the database steps, whose messages call Translate.
        xd.Load(String.Concat(startPath, "\langs\", My.Settings.lang, ".xml"))
        xeL = xd.Item("LANG_TEXT")

        Dim srcDb As String = String.Concat(Environment.GetFolderPath( _
            Environment.SpecialFolder.ApplicationData), "\TSSI\PC WorkBreak\pcwb.db")
        Dim destDb As String = String.Concat(Environment.GetFolderPath( _
            Environment.SpecialFolder.ApplicationData), _
            "\ZALVINIA\PC WorkBreak\pcwb.db")
        ' The copied_v6 flag makes this overwriting copy run only once.
        If FileIO.FileSystem.FileExists(srcDb) AndAlso Not My.Settings.copied_v6 Then
            FileIO.FileSystem.CopyFile(srcDb, destDb, True)
            My.Settings.copied_v6 = True
            My.Settings.Save()
        End If

        With ss
            .DbFile = destDb

            If Not FileIO.FileSystem.FileExists(.DbFile) Then
                MsgBox(String.Concat(Translate("database_lost"), vbNewLine, .DbFile, _
                       vbNewLine, Translate("stop_execution")), _
                       MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground)
                End
            End If

            .DbPwd = "<DB_PASSWORD>"
            ' A failed connection raises error 5 with the file path as its description.
            If Not .Connect() Then Err.Raise(5, , .DbFile)
        End With
        Exit Sub
Failed:
        ' A missing language file, a failed copy or a data file that does not open is reported,
        ' and the program ends, as it does without the database.
        MsgBox(String.Concat(Err.Description, vbNewLine, Translate("stop_execution")), _
               MsgBoxStyle.Critical + MsgBoxStyle.MsgBoxSetForeground)
        End
    End Sub
End Class
