''' <summary>
''' Checks startup behavior. The built executable, run under mono, must keep running. A form started
''' without settings must show the defaults and count down once a second. The About menu, a tab
''' change and Exit must behave as a user sees them.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub ProgramRunsItsMainFormThroughMyApplication()
        Dim start As New ProcessStartInfo("mono", IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ZenveTia.exe")) With {.UseShellExecute = False, .RedirectStandardError = True}
        Using program = Process.Start(start)
            Dim ended = program.WaitForExit(8000)
            If Not ended Then program.Kill()
            ' If the program exits within 8 seconds, the test fails with its error output; a
            ' program still running is killed and the test passes.
            Assert.False(ended, program.StandardError.ReadToEnd())
        End Using
    End Sub

    <Fact>
    Public Sub StartWithoutSettingsShowsDefaultsAndCountsDown()
        IO.File.Delete(SettingsFile)
        Dim f = StartForm()
        Try
            Assert.Equal("00:05:00", f.lblCountdown.Text)
            Assert.Equal({"300", "25", "60.000", "80.000", "1800"}, {f.txtPollRate.Text, f.txtMailPort.Text, f.txtLowTemp.Text, f.txtHighTemp.Text, f.txtAlertThrottle.Text})
            Assert.False(f.txtMailUserName.Visible)
            ' The countdown must drop from 00:05:00 by one second within Pump's five-second limit.
            Pump(Function() f.lblCountdown.Text = "00:04:59")
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsSplashTabChangeClearsStatusAndExitCloses()
        Dim f = StartForm()
        Dim said = CloseModals(Sub() f.AboutToolStripMenuItem.PerformClick())
        Assert.Single(said)
        ' The About dialog's title and control texts come back through CloseModals.
        Assert.StartsWith("About Temperature Scan: ", said(0))
        Assert.Contains("Version 1.00", said(0))

        f.lblStatus.Text = "Settings Saved"
        f.TabControl1.SelectedIndex = 1
        Assert.Equal("", f.lblStatus.Text)

        f.ExitToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub

End Class
