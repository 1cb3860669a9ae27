' Polls a USB temperature sensor on a one-second countdown timer. Each reading is recorded in
' Fahrenheit and Celsius in a grid, optionally appended to a CSV log file, and e-mailed to every
' listed recipient when it falls outside the configured range. Timer1_Tick counts intCountDown
' down from intPollInterval and calls GetReading at zero. GetReading reads the sensor through the
' probe object, or uses a fixed demo value when no sensor opens, then calls Analyze, Alert,
' LogReading and GenerateIcon in turn. Settings live in the form's controls and are written to and
' read from an XML file beside the executable; a failed reading stops the timer until SaveSettings
' re-enables it.
Imports System.Net.Mail
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Security.Cryptography

Public Class frmMain
    ''' <summary>
    ''' GetReading opens and closes the sensor through this object on every poll rather than holding
    ''' a handle between readings.
    ''' </summary>
    Private probe As New ThermoUSB()
    ''' <summary>
    ''' The executable's full path with ".Settings" appended, so each copy of the program keeps its
    ''' own settings file next to it.
    ''' </summary>
    Private SettingsPath As String = Application.ExecutablePath & ".Settings"
    ''' <summary>
    ''' Seconds between readings, taken from txtPollRate at load and on each save; Timer1_Tick
    ''' resets intCountDown to it after every reading.
    ''' </summary>
    Private intPollInterval As Integer
    ''' <summary>
    ''' Seconds left until the next reading; it drops by one on each tick and a reading starts when
    ''' it reaches zero.
    ''' </summary>
    Private intCountDown As Integer
    ''' <summary>
    ''' Most recent temperature in Fahrenheit, rounded to three decimals; Analyze, Alert, LogReading
    ''' and the tray text all read this field instead of taking the value as a parameter.
    ''' </summary>
    Private LastReading As Double
    Private LastReadDate As Date
    ''' <summary>
    ''' Time of the last e-mail sent; it starts at the default Date value, so the first out-of-range
    ''' reading always passes Alert's throttle check.
    ''' </summary>
    Private LastAlertDate As Date
    ''' <summary>
    ''' Set when no sensor could be opened and the reading is the fixed demo value; GetReading uses
    ''' it to show or clear the red status message.
    ''' </summary>
    Private DemoMode As Boolean
    ''' <summary>
    ''' Set by GetReading's error handler and checked by Timer1_Tick, which would otherwise
    ''' re-enable the timer that the handler just turned off.
    ''' </summary>
    Private ReadingFailed As Boolean
    ''' <summary>
    ''' In-memory history bound to dgReadings; GetReading trims it once it passes 1000 rows.
    ''' </summary>
    Private dtReadings As New dsSettings.ReadingsDataTable

    ''' <summary>
    ''' Win32 Sleep, used to block the UI thread while the sensor completes its measurement.
    ''' </summary>
    Private Declare Sub Sleep Lib "kernel32" Alias "Sleep" _
    (ByVal dwMilliseconds As Integer)

    ''' <summary>
    ''' Frees the unmanaged icon handle that Bitmap.GetHicon creates in GenerateIcon.
    ''' </summary>
    <DllImport("user32.dll")> _
    Private Shared Function DestroyIcon(ByVal handle As IntPtr) As Boolean
    End Function

    Private Sub frmMain_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Me.Close()
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim splash As frmSplash

        ' The main form stays hidden while the splash screen shows for three seconds; Update and
        ' DoEvents paint the splash before Thread.Sleep blocks the UI thread.
        Me.Hide()
        splash = New frmSplash
        splash.Show()
        splash.Update()
        Application.DoEvents()
        Threading.Thread.Sleep(3000)
        splash.Close()
        Me.Visible = True

        ' LoadSettings must run before the poll rate is read from txtPollRate.
        ' ToggleAuthentication runs after it so the credential fields match the loaded checkbox;
        ' with authentication off, they are hidden and emptied.
        LoadSettings()
        ToggleAuthentication()

        ' Both counters start at the full interval, so the first reading comes one whole interval
        ' after start-up rather than immediately.
        intPollInterval = txtPollRate.Text
        intCountDown = txtPollRate.Text

        SetLabel(lblCountdown, txtPollRate.Text, 0)

        Timer1.Interval = 1000
        Timer1.Enabled = True

        ' Minimizing raises frmMain_SizeChanged, which removes the form from the taskbar so it is
        ' reached through the tray icon.
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub GetTemperatureClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGetTemperature.Click
        GetReading()
    End Sub

    Private Sub cmdOpenFileDialog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOpenFileDialog.Click
        Dim dr As DialogResult

        dr = SaveFileDialog1.ShowDialog()

        If dr = Windows.Forms.DialogResult.OK Then
            txtLogFile.Text = SaveFileDialog1.FileName
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub cmdSaveSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveSettings.Click
        ' Validation must come first because SaveSettings converts the poll rate and mail port
        ' with CInt, which throws on non-numeric text.
        If ValidateSettings() Then
            SaveSettings()
            lblStatus.Text = "Settings Saved"
        End If
    End Sub

    Private Sub chkAuthentication_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAuthentication.CheckedChanged
        ToggleAuthentication()
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' Empty text and duplicates are added as well, and each entry later receives its own
        ' e-mail.
        lstRecipients.Items.Add(txtRecipient.Text)
        txtRecipient.Text = ""
    End Sub

    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        If lstRecipients.SelectedIndex >= 0 Then
            lstRecipients.Items.RemoveAt(lstRecipients.SelectedIndex)
        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        lblStatus.Text = ""
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        intCountDown = intCountDown - 1

        If intCountDown = 0 Then
            ' The timer is stopped while the blocking read runs, which includes a 2 second sleep,
            ' and restarted once the countdown has been reset to the full interval, unless the
            ' reading failed.
            Timer1.Enabled = False
            lblCountdown.Text = "Reading In Progress..."
            lblCountdown.ForeColor = Color.Red
            Me.Refresh()
            ReadingFailed = False
            GetReading()
            ' Reset to the full interval whether or not the reading succeeded, so a later restart
            ' counts a whole interval.
            intCountDown = intPollInterval
            lblCountdown.ForeColor = Color.Black
            ' When GetReading's handler has set ReadingFailed, the timer stays off until
            ' SaveSettings turns it on again.
            Timer1.Enabled = Not ReadingFailed
        End If

        SetLabel(lblCountdown, intCountDown, 0)
    End Sub

    Private Sub notifyIcon1_DoubleClick(ByVal Sender As Object, ByVal e As EventArgs) Handles NotifyIcon1.DoubleClick
        'Show the form when the user double clicks on the notify icon.

        'Set the WindowState to normal if the form is minimized.
        If (Me.WindowState = FormWindowState.Minimized) Then
            Me.WindowState = FormWindowState.Normal
        End If

        'Activate the form.
        Me.Activate()
    End Sub

    Private Sub notifyIcon1_Click(ByVal Sender As Object, ByVal e As EventArgs) Handles NotifyIcon1.Click
        'Show the form when the user clicks on the notify icon.

        'Set the WindowState to normal if the form is minimized.
        If (Me.WindowState = FormWindowState.Minimized) Then
            Me.WindowState = FormWindowState.Normal
        End If

        'Activate the form.
        Me.Activate()
    End Sub

    Private Sub frmMain_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        ' If minimized to system tray then don't show in program taskbar either
        If Me.WindowState = FormWindowState.Minimized Then
            Me.ShowInTaskbar = False
        Else
            Me.ShowInTaskbar = True
        End If
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Dim splash As New frmSplash()

        ' The splash form is reused as a modal About box, with its control box enabled so the user
        ' can close it.
        splash.ControlBox = True
        splash.Text = "About Temperature Scan"
        splash.ShowDialog()
    End Sub

    ''' <summary>
    ''' Takes one reading and passes it to the grid, the range check and e-mail alert, the optional
    ''' log file, the tray tooltip and icon, and the status label. Any exception, whether from the
    ''' sensor, mail sending or file logging, is caught here, shown to the user, and stops polling.
    ''' </summary>
    Public Sub GetReading()
        Dim val As Double
        Dim VoltageAtPin As Double
        Dim rawmeasurement As Integer
        Dim vendorId As Integer
        Dim productId As Integer
        Dim deviceName As System.Text.StringBuilder
        Dim param0 As Double, param1 As Double, param2 As Double
        Dim paramId As System.Text.StringBuilder

        Try
            deviceName = New System.Text.StringBuilder(260)
            ' Both IDs are parsed from hex strings and passed to every device call below.
            vendorId = System.Convert.ToInt32("08F7", 16) 'Vendor ID for USB = 08F7
            productId = System.Convert.ToInt32("0002", 16) ' Gets the temperature
            paramId = New System.Text.StringBuilder(50)

            ' Intializing the device
            probe.GoIO_Init()

            ' Updating the list of available devices, adds the product id so it searches directly for the device
            probe.GoIO_UpdateListOfAvailableDevices(vendorId, productId)

            ' Gets the name of the first device found
            probe.GoIO_GetNthAvailableDeviceName(deviceName, 260, vendorId, productId, 0)

            Dim sensor_handle As Integer
            sensor_handle = probe.GoIO_Sensor_Open(deviceName, vendorId, productId, 0)

            ' A handle below 1 means no sensor was opened. Instead of failing, the method switches
            ' to demo mode with a fixed 72.5 reading, so the rest of the pipeline still runs.
            If sensor_handle < 1 Then
                probe.GoIO_Uninit()
                DemoMode = True
                LastReading = Math.Round(72.5, 3)
                LastReadDate = Now()
            Else
                DemoMode = False

                ' Starts a single measurement
                probe.GoIO_Sensor_SendCmdAndGetResponse(sensor_handle, 24, 0, 0, 0, 0, 1000)

                ' Gives the device two seconds to finish measuring before the latest raw value is
                ' fetched; the whole form is frozen during this wait.
                Sleep(2000)

                rawmeasurement = probe.GoIO_Sensor_GetLatestRawMeasurement(sensor_handle)
                ' Calibration page 1 is selected and read before the raw count is converted to a
                ' voltage and then calibrated into the reading.
                probe.GoIO_Sensor_DDSMem_SetActiveCalPage(sensor_handle, 1)

                probe.GoIO_Sensor_DDSMem_GetCalPage(sensor_handle, 1, param0, param1, param2, paramId, 50)

                VoltageAtPin = probe.GoIO_Sensor_ConvertToVoltage(sensor_handle, rawmeasurement)
                val = probe.GoIO_Sensor_CalibrateData(sensor_handle, VoltageAtPin)

                ' The rest of the form treats this value as Fahrenheit: it is converted to Celsius
                ' for the grid and log, and the tooltip labels it (F).
                LastReading = Math.Round(val, 3)
                LastReadDate = Now()

                probe.GoIO_Sensor_Close(sensor_handle)
                probe.GoIO_Uninit()
            End If

            ' 1 when the reading is at or beyond a threshold, otherwise 0; it goes into the grid's
            ' fourth column.
            Dim intAnalyze As Integer = 0

            If Analyze(LastReading) = True Then
                intAnalyze = 1
            End If

            ' Four columns in order: read time, Celsius, Fahrenheit, alert flag. For the demo
            ' value 72.5 with thresholds 60 and 80, the row holds 22.5, 72.5 and 0.
            Dim strData(3) As String

            strData(0) = Now().ToString
            strData(1) = Math.Round(ConvertToCelsius(LastReading), 3).ToString
            strData(2) = Math.Round(LastReading, 3).ToString
            strData(3) = intAnalyze

            dtReadings.Rows.Add(strData)

            ' When a new row brings the count to 1001, PurgeData removes the 101 oldest rows,
            ' leaving 900.
            If dtReadings.Rows.Count > 1000 Then
                PurgeData()
            End If

            dgReadings.DataSource = dtReadings

            ' Alert applies its own throttle, so an out-of-range reading does not always send
            ' mail.
            If intAnalyze > 0 Then
                Alert()
            End If

            If chkLogReadings.Checked = True Then
                LogReading(txtLogFile.Text)
            End If

            ' Update Notificon Status Message and Icon
            NotifyIcon1.Text = "As of " & LastReadDate & ", " & LastReading & "(F)"
            NotifyIcon1.BalloonTipTitle = "Last Reading"
            NotifyIcon1.BalloonTipText = NotifyIcon1.Text

            ' The icon shows the reading rounded to a whole number. Math.Round rounds halves to
            ' even, so 72.5 is drawn as 72 and 73.5 as 74.
            GenerateIcon(Math.Round(LastReading, 0).ToString)

            If DemoMode Then
                lblStatus.Text = "RUNNING IN DEMO MODE"
                lblStatus.ForeColor = Color.Red
            Else
                ' The status text is cleared only while it still holds the demo message, so other
                ' messages such as "Settings Saved" stay in place.
                If lblStatus.Text = "RUNNING IN DEMO MODE" Then
                    lblStatus.Text = ""
                End If
                lblStatus.ForeColor = Color.Black
            End If

        Catch ex As Exception
            MsgBox("Stopping the timer, there was an error, you will need to apply the settings to restart the timer.  Error: " & ex.Message, MsgBoxStyle.OkOnly, "Error")
            Timer1.Enabled = False
            ReadingFailed = True
        End Try

    End Sub

    ''' <summary>
    ''' Removes 101 rows, indexes 0 through 100, by deleting row 0 each time, so the oldest readings
    ''' go first. GetReading calls it only above 1000 rows, so enough rows exist.
    ''' </summary>
    Public Sub PurgeData()
        Dim x As Integer = 0

        For x = 0 To 100
            dtReadings.Rows.RemoveAt(0)
        Next
    End Sub

    Public Function ConvertToCelsius(ByVal f As Double) As Double
        Dim c As Double

        ' 72.5 F gives 40.5 * 5/9 = 22.5 C.
        c = 5 / 9 * (f - 32)

        Return c
    End Function

    ''' <summary>
    ''' Rebuilds the whole settings file from the controls: one Settings row plus one Recipients row
    ''' per list entry, written as XML without a schema so LoadSettings can read it back with
    ''' IgnoreSchema. It also resets the countdown and enables Timer1, which is how polling resumes
    ''' after a failed reading.
    ''' </summary>
    Public Sub SaveSettings()
        Dim ds As New dsSettings
        Dim dsRow As dsSettings.SettingsRow = ds.Settings.NewSettingsRow()
        Dim strRecipient As String

        ' Check states are stored as "True" or "False" strings; LoadSettings converts them back
        ' when assigning to Checked.
        dsRow.RunAtStartup = chkRunOnStartup.Checked.ToString
        dsRow.LogReadings = chkLogReadings.Checked.ToString
        dsRow.LogFile = txtLogFile.Text

        dsRow.HighTemp = txtHighTemp.Text
        dsRow.LowTemp = txtLowTemp.Text
        dsRow.PollInterval = CInt(txtPollRate.Text)

        dsRow.MailServer = txtMailServer.Text
        dsRow.MailPort = CInt(txtMailPort.Text)
        dsRow.MailFrom = txtFromEmail.Text
        dsRow.MailSubject = txtMailSubject.Text
        dsRow.MailAuth = chkAuthentication.Checked.ToString
        dsRow.MailUserName = txtMailUserName.Text
        ' The password is kept protected for the current user, not as plain text.
        dsRow.MailPassword = Convert.ToBase64String(ProtectedData.Protect(System.Text.Encoding.UTF8.GetBytes(txtMailPassword.Text), Nothing, DataProtectionScope.CurrentUser))
        dsRow.AlertThrottle = txtAlertThrottle.Text

        ds.Settings.AddSettingsRow(dsRow)

        For Each strRecipient In lstRecipients.Items
            ds.Recipients.AddRecipientsRow(strRecipient)
        Next

        ' Replaces any existing file at SettingsPath.
        ds.WriteXml(SettingsPath, XmlWriteMode.IgnoreSchema)

        ' The new interval takes effect at once, because the countdown restarts from the full
        ' value.
        intCountDown = txtPollRate.Text
        intPollInterval = txtPollRate.Text

        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Copies the first Settings row from the XML file into the controls. Null fields are skipped
    ''' so those controls keep their current values, and nothing happens when the file does not
    ''' exist.
    ''' </summary>
    Public Sub LoadSettings()
        Dim fi As FileInfo
        Dim dr As DataRow

        fi = New FileInfo(SettingsPath)

        If fi.Exists Then
            Dim ds As New dsSettings, dsRow As dsSettings.SettingsRow

            ds.ReadXml(SettingsPath, XmlReadMode.IgnoreSchema)

            If ds.Settings.Rows.Count > 0 Then
                dsRow = ds.Settings.Rows(0)

                If dsRow.IsRunAtStartupNull = False Then
                    chkRunOnStartup.Checked = dsRow.RunAtStartup
                End If

                If dsRow.IsLogReadingsNull = False Then
                    chkLogReadings.Checked = dsRow.LogReadings
                End If

                If dsRow.IsLogFileNull = False Then
                    txtLogFile.Text = dsRow.LogFile
                End If

                If dsRow.IsHighTempNull = False Then
                    txtHighTemp.Text = dsRow.HighTemp
                End If

                If dsRow.IsLowTempNull = False Then
                    txtLowTemp.Text = dsRow.LowTemp
                End If

                If dsRow.IsPollIntervalNull = False Then
                    txtPollRate.Text = dsRow.PollInterval
                End If

                If dsRow.IsMailServerNull = False Then
                    txtMailServer.Text = dsRow.MailServer
                End If

                If dsRow.IsMailPortNull = False Then
                    txtMailPort.Text = dsRow.MailPort
                End If

                If dsRow.IsMailFromNull = False Then
                    txtFromEmail.Text = dsRow.MailFrom
                End If

                If dsRow.IsMailSubjectNull = False Then
                    txtMailSubject.Text = dsRow.MailSubject
                End If

                If dsRow.IsMailAuthNull = False Then
                    ' If this changes the check state, CheckedChanged runs ToggleAuthentication,
                    ' which may clear the credential boxes before they are filled below.
                    chkAuthentication.Checked = dsRow.MailAuth
                End If

                If dsRow.IsMailUserNameNull = False Then
                    txtMailUserName.Text = dsRow.MailUserName
                End If

                If dsRow.IsMailPasswordNull = False Then
                    ' A file saved before the password was protected holds it as plain text.
                    Try
                        ' Reverses SaveSettings: base64 decode, unprotect for the current user,
                        ' then UTF-8 decode. A value that is not valid base64 or was not protected
                        ' by this user fails here and reaches the catch.
                        txtMailPassword.Text = System.Text.Encoding.UTF8.GetString(ProtectedData.Unprotect(Convert.FromBase64String(dsRow.MailPassword), Nothing, DataProtectionScope.CurrentUser))
                    Catch ex As Exception
                        txtMailPassword.Text = dsRow.MailPassword
                    End Try
                End If

                If dsRow.IsAlertThrottleNull = False Then
                    txtAlertThrottle.Text = dsRow.AlertThrottle
                End If
            End If

            If ds.Recipients.Rows.Count > 0 Then
                For Each dr In ds.Recipients.Rows
                    ' Entries with an empty address are skipped.
                    If dr.Item("EmailAddress").ToString() <> "" Then
                        lstRecipients.Items.Add(dr.Item("EmailAddress"))
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the username and password fields only while authentication is checked. Unchecking also
    ''' empties them, so a later SaveSettings stores blank credentials.
    ''' </summary>
    Public Sub ToggleAuthentication()
        If chkAuthentication.Checked = True Then
            txtMailUserName.Visible = True
            txtMailPassword.Visible = True

            lblUsername.Visible = True
            lblPassword.Visible = True
        Else
            txtMailUserName.Visible = False
            txtMailPassword.Visible = False

            lblUsername.Visible = False
            lblPassword.Visible = False

            txtMailUserName.Text = ""
            txtMailPassword.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Checks the settings in a fixed order and stops at the first problem, showing a message and
    ''' returning False. Numbers are checked by assigning the text to numeric variables, where a
    ''' failed implicit conversion throws and is caught.
    ''' </summary>
    Public Function ValidateSettings() As Boolean
        If chkLogReadings.Checked Then
            ' Only the length of the name is checked: fewer than four characters is rejected, and
            ' the path itself is not examined.
            If txtLogFile.Text.Length < 4 Then
                MsgBox("You've chosen to log the readings to a file, however the filename is invalid.", MsgBoxStyle.OkOnly, "Settings Error")
                Return False
            End If
        End If

        If chkAuthentication.Checked = True Then
            If (txtMailUserName.Text = "") Or (txtMailPassword.Text = "") Then
                MsgBox("You've chosen a mail server that requires authentication, but the username or password is missing.", MsgBoxStyle.OkOnly, "Settings Error")
                Return False
            End If
        End If

        Dim dblLow As Double

        Try
            dblLow = txtLowTemp.Text
        Catch ex As Exception
            MsgBox("You have an invalid number for the low temp.", MsgBoxStyle.OkOnly, "Settings Error")
            Return False
        End Try

        Dim dblHigh As Double

        Try
            dblHigh = txtHighTemp.Text
        Catch ex As Exception
            MsgBox("You have an invalid number in the high temp.", MsgBoxStyle.OkOnly, "Settings Error")
            Return False
        End Try

        Dim iRate As Integer

        Try
            ' Text with a fraction, such as 7.6, converts by rounding to 8 instead of failing.
            iRate = txtPollRate.Text

            If iRate < 5 Then
                MsgBox("You must select a read interval no less than 5 seconds.", MsgBoxStyle.OkOnly, "Settings Error")
                Return False
            End If
        Catch ex As Exception
            MsgBox("You have an invalid number for the reading interval.", MsgBoxStyle.OkOnly, "Settings Error")
            Return False
        End Try

        Dim iPort As Integer

        Try
            iPort = txtMailPort.Text

            If iPort < 1 Then
                MsgBox("You must select a mail port > 0.", MsgBoxStyle.OkOnly, "Settings Error")
                Return False
            End If
        Catch ex As Exception
            MsgBox("You have an invalid number for the mail port.", MsgBoxStyle.OkOnly, "Settings Error")
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Formats m minus c seconds as hh:mm:ss, with Int truncating the divisions. For 3725 seconds:
    ''' hours Int(3725/3600) = 1, minutes Int(3725/60) Mod 60 = 62 Mod 60 = 2, seconds 3725 Mod 60 =
    ''' 5, giving "01:02:05". Every caller passes 0 for c.
    ''' </summary>
    Private Sub SetLabel(ByRef lbl As Label, ByVal m As Long, ByVal c As Long)
        lbl.Text = Format(Int((m - c) / 3600), "00") & ":" & Format(Int((m - c) / 60) Mod 60, "00") & ":" & Format(((m - c) Mod 60), "00")
    End Sub

    ''' <summary>
    ''' Compares the reading with the threshold text converted to Double, and both bounds are
    ''' inclusive. With low 60 and high 80, readings of 60 and 80 return True and 72.5 returns
    ''' False. Threshold text that is not a number throws into GetReading's handler.
    ''' </summary>
    Private Function Analyze(ByVal dblReading As Double) As Boolean
        If (dblReading >= txtHighTemp.Text) Or (dblReading <= txtLowTemp.Text) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' The throttle check is made once before the loop, so either every recipient is mailed or none
    ''' are. A send failure propagates to GetReading, and recipients later in the list are not
    ''' mailed.
    ''' </summary>
    Private Sub Alert()
        If DateDiff(DateInterval.Second, LastAlertDate, Now()) > CType(txtAlertThrottle.Text, Integer) Then
            Dim oMM As MailMessage
            Dim strMailRecipient As String

            For Each strMailRecipient In lstRecipients.Items
                oMM = New MailMessage(txtFromEmail.Text, strMailRecipient)

                oMM.IsBodyHtml = False
                oMM.Subject = txtMailSubject.Text
                oMM.Body = "Temperature read at " & LastReadDate.ToString() & " was " & LastReading & ".  Specified threshold range " & txtLowTemp.Text & " to " & txtHighTemp.Text

                ' A new SMTP client is built for each recipient from the server and port boxes.
                Dim oMailClient As New SmtpClient(txtMailServer.Text, CType(txtMailPort.Text, Integer))

                If chkAuthentication.Checked = True Then
                    oMailClient.Credentials = New System.Net.NetworkCredential(txtMailUserName.Text, txtMailPassword.Text)
                End If

                oMailClient.Send(oMM)
                ' Updated after each successful send, so the throttle window starts from the last
                ' message.
                LastAlertDate = Now()
                oMailClient.Dispose()
                oMM.Dispose()
            Next
        End If
    End Sub

    ''' <summary>
    ''' Draws the given text in red 10-point Arial on a 16 by 16 bitmap and sets it as the tray
    ''' icon.
    ''' </summary>
    Public Sub GenerateIcon(ByVal strRead As String)
        Dim iBmp = New Bitmap(16, 16)
        Dim textBrush As New SolidBrush(Color.Red)
        Dim myfont As Font
        Dim g As Graphics = Graphics.FromImage(iBmp)
        Dim iconHandle As IntPtr
        Dim re As Icon

        myfont = New Font("Arial", 10)
        g.DrawString(strRead, myfont, textBrush, 0, 0)

        ' Icon.FromHandle does not take ownership of the handle that GetHicon creates, which is
        ' why DestroyIcon is called below.
        iconHandle = iBmp.GetHicon
        re = Icon.FromHandle(iconHandle)
        NotifyIcon1.Icon = re

        DestroyIcon(iconHandle)
        g.Dispose()
        myfont.Dispose()
        textBrush.Dispose()
        iBmp.Dispose()
    End Sub

    ''' <summary>
    ''' Appends one comma-separated line per reading and creates the file if it is missing. The
    ''' fields are read time, Celsius, Fahrenheit, and True or False from Analyze; unlike the grid,
    ''' Celsius is written without rounding.
    ''' </summary>
    Public Sub LogReading(ByVal strFile As String)
        Using sw As New StreamWriter(strFile, True)
            sw.WriteLine(LastReadDate & "," & ConvertToCelsius(LastReading) & "," & LastReading & "," & Analyze(LastReading).ToString)
        End Using
    End Sub

End Class
