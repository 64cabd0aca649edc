' The program's start: the tray icon and the settings window; the program runs on after the
' window closes, until Exit.
Module Startup
    Public WithEvents NotifyIcon As New NotifyIcon

    Sub Main()
        NotifyIcon.Icon = My.Forms.Main.Icon
        NotifyIcon.Text = Application.ProductName
        NotifyIcon.Visible = True
        My.Forms.Main.Show()
        Application.Run()
        NotifyIcon.Dispose()
    End Sub

    Sub NotifyIcon_Click(sender As Object, e As EventArgs) Handles NotifyIcon.Click
        My.Forms.Main.Show()
        My.Forms.Main.Activate()
    End Sub
End Module
