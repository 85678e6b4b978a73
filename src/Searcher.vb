' The first worker thread: moves the breaks of today that have fallen due into the queue, and
' keeps nextBreak on the earliest break still to come.
Public Module Searcher
    Public Sub Start()
        Do
            Try
                Dim nowTime As String = Format(Now, "HH:mm")
                writingQueue = True
                ss.Modify("INSERT INTO queue(starttime, prompt, pic, duration) " & _
                          "SELECT starttime, prompt, pic, duration FROM todaybreaks t WHERE starttime <= @0 " & _
                          "AND NOT EXISTS (SELECT 1 FROM queue q WHERE q.starttime = t.starttime AND q.prompt = t.prompt)", nowTime)
                writingQueue = False
                Dim dt As DataTable = ss.RetrieveSet("SELECT starttime, prompt FROM todaybreaks WHERE starttime > @0 ORDER BY starttime LIMIT 1", nowTime)
                If dt.Rows.Count > 0 Then
                    nextBreak = dt.Rows(0)(0).ToString & " " & dt.Rows(0)(1).ToString
                Else
                    nextBreak = String.Empty
                End If
            Catch ex As Exception
                ' As in the forms, an error stops the program only under a Debug start path. A
                ' When filter would keep the thread running on Mono after an Abort inside the Try.
                If startPath Like "*Debug" Then Throw
                writingQueue = False
            End Try
            Threading.Thread.Sleep(1000)
        Loop
    End Sub
End Module
