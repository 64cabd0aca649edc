' The program's start: the tray icon, the settings window and the updates on the chosen interval;
' the program runs on after the window closes, until Exit.
Module Startup
    Public WithEvents NotifyIcon As New NotifyIcon
    Private WithEvents UpdateTimer As New Timer With {.Interval = 3600000}

    Sub Main()
        NotifyIcon.Icon = My.Forms.Main.Icon
        NotifyIcon.Text = Application.ProductName
        NotifyIcon.Visible = True
        UpdateIfDue(True)
        My.Forms.Main.Show()
        UpdateTimer.Start()
        Application.Run()
        NotifyIcon.Dispose()
    End Sub

    Sub NotifyIcon_Click(sender As Object, e As EventArgs) Handles NotifyIcon.Click
        My.Forms.Main.Show()
        My.Forms.Main.Activate()
    End Sub

    Private Sub UpdateTimer_Tick(sender As Object, e As EventArgs) Handles UpdateTimer.Tick
        UpdateIfDue(False)
    End Sub

    ' Runs the antivirus's definitions updater when an update is due, and records when it succeeded.
    Sub UpdateIfDue(atStart As Boolean)
        If Not UpdateDue(My.Settings.UpdateInterval, My.Settings.LastUpdateDisplay, atStart) Then Return
        Using updater = Process.Start(Environ("ProgramFiles") & "\Microsoft Security Client\MpCmdRun.exe", "-SignatureUpdate")
            updater.WaitForExit()
            If updater.ExitCode = 0 Then
                My.Settings.LastUpdateDisplay = CStr(Now)
                My.Settings.Save()
            End If
        End Using
    End Sub

    Function UpdateDue(interval As String, lastUpdate As String, atStart As Boolean) As Boolean
        If interval = "startup" Then Return atStart
        Dim last = If(lastUpdate = "N/A", Date.MinValue, CDate(lastUpdate))
        Select Case interval
            Case "daily" : Return Now >= last.AddDays(1)
            Case "weekly" : Return Now >= last.AddDays(7)
            Case "monthly" : Return Now >= last.AddMonths(1)
        End Select
        Return False
    End Function
End Module
