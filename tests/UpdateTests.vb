' The updates on the chosen interval, through Startup and the updater's stand-in in stubs/ (test.sh
' points ProgramFiles there).
Public Class UpdateTests
    ''' <summary>
    ''' Same clean start of the settings as the window tests; the registry is not touched here.
    ''' </summary>
    Public Sub New()
        If IO.Directory.Exists(Environ("XDG_DATA_HOME")) Then IO.Directory.Delete(Environ("XDG_DATA_HOME"), True)
        My.Settings.Reload()
    End Sub

    <Fact>
    Public Sub AnUpdateIsDueOnceTheChosenIntervalHasPassed()
        Assert.True(Startup.UpdateDue("startup", CStr(Now), True))
        Assert.False(Startup.UpdateDue("startup", "N/A", False))
        Assert.True(Startup.UpdateDue("daily", "N/A", False))
        ' Only "startup" looks at atStart, so 23 hours is still short of a day.
        Assert.False(Startup.UpdateDue("daily", CStr(Now.AddHours(-23)), True))
        ' CStr drops fractions of a second, so the stored time falls just before the full day and
        ' the update comes out due.
        Assert.True(Startup.UpdateDue("daily", CStr(Now.AddDays(-1)), False))
        Assert.False(Startup.UpdateDue("weekly", CStr(Now.AddDays(-6)), False))
        Assert.True(Startup.UpdateDue("weekly", CStr(Now.AddDays(-7)), False))
        Assert.False(Startup.UpdateDue("monthly", CStr(Now.AddDays(-27)), False))
        Assert.True(Startup.UpdateDue("monthly", CStr(Now.AddMonths(-1)), False))
        ' An unknown interval matches no case and falls through to False.
        Assert.False(Startup.UpdateDue("hourly", "N/A", True))
    End Sub

    <Fact>
    Public Sub ADueUpdateIsRecordedAndShownByTheWindow()
        Startup.UpdateIfDue(True)
        ' Reload shows that the time reached disk through Save and was not only kept in memory.
        My.Settings.Reload()
        Assert.InRange(CDate(My.Settings.LastUpdateDisplay), Now.AddMinutes(-1), Now)
        Dim form As New Main
        form.Show()
        Assert.Equal("Update Completed...", form.lblUpdateStatus.Text)
        Assert.Equal(My.Settings.LastUpdateDisplay, form.lblLastUpdateDisplay.Text)
        form.Close()
    End Sub

    <Fact>
    Public Sub AFailedUpdateLeavesTheStatusAsItWas()
        Dim stubs = Environ("ProgramFiles")
        ' A start failure would throw out of the test, so this holds only if the updater found
        ' here runs and exits nonzero.
        Environment.SetEnvironmentVariable("ProgramFiles", AppDomain.CurrentDomain.BaseDirectory & "/../../../failing")
        Try
            Startup.UpdateIfDue(True)
        Finally
            ' Restored in Finally so later tests find the usual updater even if the call throws.
            Environment.SetEnvironmentVariable("ProgramFiles", stubs)
        End Try
        Assert.Equal("N/A", My.Settings.LastUpdateDisplay)
    End Sub
End Class
