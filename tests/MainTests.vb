' The settings window and the tray as the program joins them. test.sh gives these tests their own
' registry and settings folders.
Public Class MainTests
    ''' <summary>
    ''' The program's startup entry lives under this key of LocalMachine as a value named
    ''' ProductName, which Save is expected to write or delete.
    ''' </summary>
    Private Const RunKey = "SOFTWARE\Microsoft\Windows\CurrentVersion\Run"
    ' Application.ProductName in the program's own code: with no entry assembly, Mono names the caller's.
    Private Const ProductName = "MSEUpdateUtility"

    ''' <summary>
    ''' Deleting the XDG_DATA_HOME folder drops any saved settings and Reload reads the defaults
    ''' back, so each test starts clean; the Run value is deleted too, with False meaning no error
    ''' when it is absent.
    ''' </summary>
    Public Sub New()
        If IO.Directory.Exists(Environ("XDG_DATA_HOME")) Then IO.Directory.Delete(Environ("XDG_DATA_HOME"), True)
        My.Settings.Reload()
        My.Computer.Registry.LocalMachine.OpenSubKey(RunKey, True).DeleteValue(ProductName, False)
    End Sub

    ''' <summary>
    ''' A new Main rather than My.Forms.Main, so each test's Load runs on its own window when it is
    ''' shown.
    ''' </summary>
    Private Function ShownMain() As Main
        Dim form As New Main
        form.Show()
        Return form
    End Function

    <Fact>
    Public Sub LoadShowsNeverUpdatedAndTheStoredInterval()
        My.Settings.UpdateInterval = "monthly"
        Dim form = ShownMain()
        ' LastUpdateDisplay still holds its default "N/A", so the window reports that no update
        ' has been made.
        Assert.Equal("Never Updated!", form.lblUpdateStatus.Text)
        Assert.Equal("N/A", form.lblLastUpdateDisplay.Text)
        Assert.True(form.rbtnMonthly.Checked)
        Assert.False(form.chkStartup.Checked)
        form.Close()
    End Sub

    <Fact>
    Public Sub SaveStoresTheIntervalAndSetsTheRunValueBothWays()
        Dim form = ShownMain()
        form.rbtnWeekly.Checked = True
        form.chkStartup.Checked = True
        form.btnSave.PerformClick()
        ' Save closes and disposes the window and confirms through the tray icon's balloon.
        Assert.True(form.IsDisposed)
        Assert.Equal("Settings Saved!", Startup.NotifyIcon.BalloonTipText)
        Dim run = My.Computer.Registry.LocalMachine.OpenSubKey(RunKey)
        Assert.Equal(Application.ExecutablePath, run.GetValue(ProductName))
        Assert.Equal("weekly", My.Settings.UpdateInterval)
        Assert.Equal(1, My.Settings.RunOnStartup)

        form = ShownMain()
        form.chkStartup.Checked = False
        form.btnSave.PerformClick()
        Assert.Null(My.Computer.Registry.LocalMachine.OpenSubKey(RunKey).GetValue(ProductName))
        Assert.Equal(0, My.Settings.RunOnStartup)
    End Sub

    <Fact>
    Public Sub SettingsLeftAsTheyWereRoundTripASave()
        Dim form = ShownMain()
        form.chkStartup.Checked = True
        form.btnSave.PerformClick()
        ' A second window, loaded from what the first saved and saved again unchanged; after
        ' reading back from disk, the default daily interval and the startup flag must still
        ' stand.
        ShownMain().btnSave.PerformClick()
        My.Settings.Reload()
        Assert.Equal("N/A", My.Settings.LastUpdateDisplay)
        Assert.Equal("daily", My.Settings.UpdateInterval)
        Assert.Equal(1, My.Settings.RunOnStartup)
    End Sub

    <Fact>
    Public Sub ClosingTheWindowLeavesTheProgramInTheBackground()
        ShownMain().Close()
        Assert.Equal("Application running in background!", Startup.NotifyIcon.BalloonTipText)
    End Sub

    <Fact>
    Public Sub TheTrayIconReopensTheSettingsWindow()
        Dim first = My.Forms.Main
        first.Show()
        ' Closing disposes the default instance, so the click below has My.Forms.Main create a new
        ' window, which NotSame checks.
        first.Close()
        Startup.NotifyIcon_Click(Nothing, EventArgs.Empty)
        Assert.NotSame(first, My.Forms.Main)
        Assert.True(My.Forms.Main.Visible)
        My.Forms.Main.Close()
    End Sub
End Class
