Imports System.IO

Public Class ReadingTests
    Implements IDisposable

    ''' <summary>
    ''' Each Fact gets a new class instance, so every test has its own empty probe and log files.
    ''' </summary>
    Private ReadOnly probeFile As String = Path.GetTempFileName()
    Private ReadOnly logFile As String = Path.GetTempFileName()
    Private ReadOnly f As ZenveTia.frmMain

    Public Sub New()
        ' Deleting the settings file before the form starts makes it load the defaults, a range of
        ' 60 to 80 and a 300-second interval, which the expected flags and countdown below rely
        ' on.
        File.Delete(SettingsFile)
        f = StartForm()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
        ' Clearing the variable keeps a later test class from reading this class's probe file.
        Environment.SetEnvironmentVariable("GOIO_PROBE", Nothing)
        File.Delete(probeFile)
        File.Delete(logFile)
    End Sub

    ''' <summary>Attaches the stand-in probe sensing the given temperature (none: no probe) and clicks Read Now.</summary>
    Private Function ReadNow(ByVal probe As String) As DataRow
        ' With Nothing, WriteAllText leaves the file empty and the variable is cleared, so the
        ' read runs in demo mode.
        File.WriteAllText(probeFile, probe)
        Environment.SetEnvironmentVariable("GOIO_PROBE", If(probe Is Nothing, Nothing, probeFile))
        f.TabControl1.SelectedIndex = 0
        ' The read must open no modal window, and the newest grid row is the one this click added.
        Assert.Empty(CloseModals(Sub() f.cmdGetTemperature.PerformClick()))
        Dim rows = DirectCast(f.dgReadings.DataSource, DataTable).Rows
        Return rows(rows.Count - 1)
    End Function

    <Fact>
    Public Sub ReadNowWithProbeAddsFlaggedRowAndTrayReading()
        Dim row = ReadNow("85.2")
        ' 85.2 F gives (85.2 − 32) × 5 / 9 = 29.5555…, which the row holds as 29.556. It lies
        ' above the default high of 80, so the alert is 1.
        Assert.Equal({29.556, 85.2, 1.0}, {row("TempCelsius"), row("TempFahrenheit"), CDbl(row("TempAlert"))})
        Assert.Matches("^As of .+, 85.2\(F\)$", f.NotifyIcon1.Text)
        Assert.Equal("", f.lblStatus.Text)

        Dim icon = f.NotifyIcon1.Icon.ToBitmap()
        ' Scans the 256 pixels of a 16×16 icon for any visible pixel with red above 128.
        Dim redPixels = Enumerable.Range(0, 256).Count(Function(i) icon.GetPixel(i Mod 16, i \ 16).R > 128 AndAlso icon.GetPixel(i Mod 16, i \ 16).A > 0)
        Assert.True(redPixels > 0)
    End Sub

    <Fact>
    Public Sub BothRangeBoundsAreInclusive()
        ' A reading equal to either bound is flagged, while 70, inside the range, is not.
        Assert.Equal(1, ReadNow("80")("TempAlert"))
        Assert.Equal(1, ReadNow("60")("TempAlert"))
        Assert.Equal(0, ReadNow("70")("TempAlert"))
    End Sub

    <Fact>
    Public Sub NoProbeRunsDemoMode()
        Dim row = ReadNow(Nothing)
        ' Demo mode reads 72.5 F, which is 22.5 C and inside 60 to 80, so there is no alert.
        Assert.Equal({22.5, 72.5, 0.0}, {row("TempCelsius"), row("TempFahrenheit"), CDbl(row("TempAlert"))})
        Assert.Equal("RUNNING IN DEMO MODE", f.lblStatus.Text)
    End Sub

    <Fact>
    Public Sub LoggingAppendsEachReadingToTheChosenFile()
        f.SaveFileDialog1.FileName = logFile
        File.Delete(logFile)
        f.TabControl1.SelectedIndex = 1
        ' CloseModals accepts the save dialog, so its preset FileName lands in txtLogFile.
        CloseModals(Sub() f.cmdOpenFileDialog.PerformClick())
        Assert.Equal(logFile, f.txtLogFile.Text)

        ' The existing line must survive, so logging appends. The demo read happens while logging
        ' is still off and must add no line.
        File.WriteAllText(logFile, "kept" & vbCrLf)
        ReadNow(Nothing)
        f.chkLogReadings.Checked = True
        ReadNow("85.2")
        ReadNow("70")
        Dim lines = File.ReadAllLines(logFile)
        Assert.Equal(3, lines.Length)
        Assert.Equal("kept", lines(0))
        ' Each log line holds the time, the unrounded Celsius value, Fahrenheit and the flag. 70 F
        ' gives 21.111… C.
        Assert.Matches("^[^,]+,29\.555\d+,85\.2,True$", lines(1))
        Assert.Matches("^[^,]+,21\.111\d+,70,False$", lines(2))
    End Sub

    <Fact>
    Public Sub PurgeDropsTheOldest101RowsPast1000()
        Dim readings = DirectCast(Field(f, "dtReadings"), DataTable)
        For i = 0 To 999
            ' Fahrenheit carries the index i, so the rows that survive the purge can be
            ' identified.
            readings.Rows.Add(Now, 0, i, 0)
        Next
        ReadNow(Nothing)
        ' 1000 rows plus one reading make 1001. Dropping the oldest 101 leaves 900, and the first
        ' survivor is the row added with index 101.
        Assert.Equal(900, readings.Rows.Count)
        Assert.Equal(101.0, readings.Rows(0)("TempFahrenheit"))
    End Sub

    <Fact>
    Public Sub TimerReadsAtZeroAndStartsAgainFromTheInterval()
        Environment.SetEnvironmentVariable("GOIO_PROBE", Nothing)
        ' A countdown of 2 reaches zero within Pump's limit instead of after five minutes.
        SetField(f, "intCountDown", 2)
        Pump(Function() f.dgReadings.DataSource IsNot Nothing)
        Assert.Equal(1, DirectCast(f.dgReadings.DataSource, DataTable).Rows.Count)
        ' After the read, the countdown restarts from the default 300 seconds.
        Assert.Equal("00:05:00", f.lblCountdown.Text)
        Assert.True(f.Timer1.Enabled)

        f.chkLogReadings.Checked = True
        ' The log path lies under an existing file, so the append fails. The test expects a single
        ' error message, the row still added, the countdown reset and the timer stopped.
        f.txtLogFile.Text = Path.Combine(logFile, "readings.csv")
        SetField(f, "intCountDown", 2)
        Dim said = CloseModals(Sub() Pump(Function() DirectCast(f.dgReadings.DataSource, DataTable).Rows.Count = 2 AndAlso f.lblCountdown.Text = "00:05:00"))
        Assert.StartsWith("Error: Stopping the timer", said.Single())
        Assert.False(f.Timer1.Enabled)
    End Sub
End Class
