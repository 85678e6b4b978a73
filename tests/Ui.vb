' Answers the program's modal windows in place of a user: each message box, input box or file
' dialog takes the next of Answers (a button's text, the text to type or the file to pick).
Module Ui
    Public Answers As New Queue(Of String)
    Public Shown As New List(Of String)
    Private WithEvents _timer As New Timer With {.Interval = 100}

    Sub Start()
        _timer.Start()
    End Sub

    ''' <summary>Queues the answers for the next windows, in order.</summary>
    Sub Reply(ParamArray replies() As String)
        For Each r As String In replies
            Answers.Enqueue(r)
        Next
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs) Handles _timer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            Dim a As String = If(Answers.Count > 0, Answers.Dequeue(), "Cancel")
            Dim buttons = Controls(f).OfType(Of Button)().ToList()
            Select Case f.GetType().Name
                Case "MessageBoxForm"
                    Shown.Add(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f).ToString())
                Case "DialogForm"
                    Controls(f).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = a
                    a = If(a = "Cancel", a, buttons.First(Function(b) b.Text = "Open" OrElse b.Text = "Save").Text)
                Case Else
                    Controls(f).OfType(Of TextBox)().First().Text = a
                    a = If(a = "Cancel", a, "OK")
            End Select
            Dim button As Button = If(buttons.FirstOrDefault(Function(b) b.Text = a), buttons.First())
            button.PerformClick()
        Next
    End Sub

    Private Function Controls(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(k) {k}.Concat(Controls(k)))
    End Function

    ''' <summary>Lets the windows work until the condition holds, failing after some seconds.</summary>
    Sub WaitFor(condition As Func(Of Boolean), what As String, Optional seconds As Integer = 10)
        Dim until As Date = Now.AddSeconds(seconds)
        Do Until condition()
            If Now > until Then Throw New Exception("timed out waiting for " & what)
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    Sub Check(condition As Boolean, what As String)
        If Not condition Then Throw New Exception(what)
    End Sub
End Module

Module Menus
    ''' <summary>Picks a menu item as a mouse click does, raising its menu's ItemClicked.</summary>
    Sub Pick(item As ToolStripItem)
        Dim onItemClicked = GetType(ToolStrip).GetMethod("OnItemClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        onItemClicked.Invoke(item.Owner, {New ToolStripItemClickedEventArgs(item)})
    End Sub
End Module
