''' <summary>
''' Settings form that fills its controls from the stored update interval and run-on-startup flag on
''' Load, and writes them back on Save, adding or removing a value under the machine-wide Run
''' registry key when the flag changes. Closing the form only hides the settings view; the Startup
''' notify icon shows a background balloon, and only the exit button ends the application.
''' </summary>
Public Class Main
    Private Sub Main_Close(sender As Object, e As EventArgs) Handles Me.FormClosed
        Startup.NotifyIcon.BalloonTipText = "Application running in background!"
        Startup.NotifyIcon.ShowBalloonTip(2000)
    End Sub

    Private Sub Main_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        lblLastUpdateDisplay.Text = My.Settings.LastUpdateDisplay
        If My.Settings.LastUpdateDisplay = "N/A" Then
            lblUpdateStatus.Text = "Never Updated!"
            picUpdateStatus.Image = My.Resources.Never
        End If
        ' An interval string other than these four leaves every radio button unchecked.
        If My.Settings.UpdateInterval = "daily" Then
            rbtnDaily.Checked = True
        ElseIf My.Settings.UpdateInterval = "weekly" Then
            rbtnWeekly.Checked = True
        ElseIf My.Settings.UpdateInterval = "monthly" Then
            rbtnMonthly.Checked = True
        ElseIf My.Settings.UpdateInterval = "startup" Then
            rbtnStartup.Checked = True
        End If
        ' RunOnStartup is treated as a 0/1 flag; any other value leaves the checkbox at its
        ' designer default.
        If My.Settings.RunOnStartup = 1 Then
            chkStartup.Checked = True
        ElseIf My.Settings.RunOnStartup = 0 Then
            chkStartup.Checked = False
        End If
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Application.Exit()
    End Sub

    Private Sub btnSave_Click(sender As Object, e As EventArgs) Handles btnSave.Click
        If rbtnDaily.Checked Then
            My.Settings.UpdateInterval = "daily"
        ElseIf rbtnWeekly.Checked Then
            My.Settings.UpdateInterval = "weekly"
        ElseIf rbtnMonthly.Checked Then
            My.Settings.UpdateInterval = "monthly"
        ElseIf rbtnStartup.Checked Then
            My.Settings.UpdateInterval = "startup"
        End If
        ' The registry is touched only when the checkbox disagrees with the stored flag, so
        ' repeated saves don't rewrite or delete the Run value twice.
        If chkStartup.Checked And My.Settings.RunOnStartup = 0 Then
            Using runKey = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                runKey.SetValue(Application.ProductName, Application.ExecutablePath)
            End Using
            My.Settings.RunOnStartup = 1
        ElseIf Not chkStartup.Checked And My.Settings.RunOnStartup = 1 Then
            Using runKey = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\Run", True)
                runKey.DeleteValue(Application.ProductName)
            End Using
            My.Settings.RunOnStartup = 0
        End If
        My.Settings.Save()
        ' Close raises FormClosed, whose background balloon is then replaced by this saved
        ' message.
        Close()
        Startup.NotifyIcon.BalloonTipText = "Settings Saved!"
        Startup.NotifyIcon.ShowBalloonTip(3000)
    End Sub

    Private Sub lblGalviTo_LinkClicked(sender As Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles lblGalviTo.LinkClicked
        Process.Start("http://www.toolsblog.example")
    End Sub

End Class
