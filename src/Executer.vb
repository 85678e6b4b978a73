' The second worker thread: takes the earliest break of the queue when no Break window is open
' and shows it over the TransparentBg backdrop; while reminders are off, it drops due breaks.
Public Module Executer
    Public Sub Start()
        Do
            Try
                If Not executing Then
                    Dim dt As DataTable = ss.RetrieveSet("SELECT starttime, prompt, pic, duration FROM queue ORDER BY starttime LIMIT 1")
                    If dt.Rows.Count > 0 Then
                        Dim r As DataRow = dt.Rows(0)
                        If Not onOff Then
                            ss.Modify("DELETE FROM queue WHERE starttime = @0 AND prompt = @1", r(0), r(1))
                            ss.Modify("DELETE FROM todaybreaks WHERE starttime = @0 AND prompt = @1", r(0), r(1))
                        Else
                            currentBreak = String.Join("|", r(1), r(2), r(3), r(0))
                            ' My.Forms belongs to each thread, so the windows are made on the main
                            ' window's thread.
                            Application.OpenForms("Main").BeginInvoke(New MethodInvoker(AddressOf ShowBreak))
                            executing = True
                        End If
                    End If
                End If
            Catch ex As Exception
                ' As in the forms, an error stops the program only under a Debug start path. A
                ' When filter would keep the thread running on Mono after an Abort inside the Try.
                If startPath Like "*Debug" Then Throw
            End Try
            Threading.Thread.Sleep(1000)
        Loop
    End Sub

    Private Sub ShowBreak()
        My.Forms.TransparentBg.Show()
        My.Forms.Break.Show(My.Forms.TransparentBg)
    End Sub
End Module
