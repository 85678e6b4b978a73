' The dimmed backdrop that covers the screen behind the Break window while a break runs.
Public Class TransparentBg
    Inherits Form

    Public Sub New()
        FormBorderStyle = FormBorderStyle.None
        WindowState = FormWindowState.Maximized
        BackColor = Color.Black
        Opacity = 0.6
        ShowInTaskbar = False
        TopMost = True
    End Sub
End Class
