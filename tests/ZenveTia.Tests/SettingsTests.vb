Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports netDumbster.smtp

''' <summary>
''' Each test starts on the settings tab with no settings file and no probe, so reads return the
''' demo 72.5 and Apply writes a fresh file that Dispose removes.
''' </summary>
Public Class SettingsTests
    Implements IDisposable

    Private ReadOnly f As ZenveTia.frmMain

    Public Sub New()
        File.Delete(SettingsFile)
        ' Without the variable, alert reads use demo mode, giving the 72.5 that ReadOutOfRange
        ' counts on.
        Environment.SetEnvironmentVariable("GOIO_PROBE", Nothing)
        f = StartForm()
        f.TabControl1.SelectedIndex = 1
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        f.Close()
        File.Delete(SettingsFile)
    End Sub

    Private Sub AddRecipient(ByVal address As String)
        f.txtRecipient.Text = address
        ' Add is expected to empty the entry box and skip a blank entry, as the tests below check.
        f.cmdAdd.PerformClick()
    End Sub

    Private Function Apply() As List(Of String)
        ' Returns the text of every modal window the Apply click opened; an empty list means it
        ' was accepted silently.
        Return CloseModals(Sub() f.cmdSaveSettings.PerformClick())
    End Function

    ''' <summary>Reads in demo mode (72.5), which a high temp of 70 puts out of range.</summary>
    Private Sub ReadOutOfRange(ByVal server As SimpleSmtpServer, ByVal port As Integer)
        f.txtMailServer.Text = "localhost"
        ' Assigning the integer to Text relies on implicit conversion.
        f.txtMailPort.Text = port
        f.txtFromEmail.Text = "scan@example.com"
        f.txtMailSubject.Text = "Temperature alert"
        f.txtHighTemp.Text = "70"
        f.TabControl1.SelectedIndex = 0
        ' Joining with | puts the text of any unexpected modal into the failure message.
        Assert.Equal("", String.Join("|", CloseModals(Sub() f.cmdGetTemperature.PerformClick())))
        Dim until = Now.AddSeconds(3)
        ' Mail may arrive after the click returns, so this waits up to 3 seconds for one message
        ' per recipient. It asserts nothing and leaves the count to the caller.
        Do While Now < until AndAlso server.ReceivedEmailCount < f.lstRecipients.Items.Count
            Threading.Thread.Sleep(50)
        Loop
    End Sub

    <Fact>
    Public Sub AlertMailsEachRecipientOnceWithinTheThrottle()
        ' A random port avoids clashing with anything already listening.
        Using server = Configuration.Configure().WithRandomPort().Build()
            AddRecipient("one@example.com")
            AddRecipient("two@example.com")
            ReadOutOfRange(server, server.Configuration.Port)
            Assert.Equal(2, server.ReceivedEmailCount)
            ' Sorting by recipient makes the comparison independent of delivery order.
            Dim mails = server.ReceivedEmail.OrderBy(Function(m) m.ToAddresses(0).Address).ToList()
            Assert.Equal({"one@example.com", "two@example.com"}, mails.Select(Function(m) m.ToAddresses(0).Address))
            For Each message In mails
                Assert.Equal("scan@example.com", message.FromAddress.Address)
                Assert.Equal("Temperature alert", message.Headers("Subject"))
                ' The low bound shows the default text 60.000, and the high bound shows the 70
                ' just typed.
                Assert.Matches("^Temperature read at .+ was 72\.5\.  Specified threshold range 60\.000 to 70$", message.MessageParts(0).BodyData.Trim())
            Next

            ' A second out-of-range read right away, well inside the default throttle of 1800,
            ' must send no further mail.
            ReadOutOfRange(server, server.Configuration.Port)
            Assert.Equal(2, server.ReceivedEmailCount)
        End Using
    End Sub

    ''' <summary>Relays one SMTP session to the server and keeps the lines that the client sent.</summary>
    Private Function Relay(ByVal serverPort As Integer, ByVal clientLines As List(Of String)) As Integer
        ' Port 0 lets the operating system choose a free port, which the function returns at the
        ' end.
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Task.Run(Sub()
                     ' The relay accepts one client and then stops listening, so it serves a
                     ' single session.
                     Using client = listener.AcceptTcpClient(), server As New TcpClient("localhost", serverPort)
                         listener.Stop()
                         ' Server replies are copied back to the client in the background,
                         ' unrecorded. The loop below records each client line and forwards it
                         ' with the CRLF ending SMTP needs.
                         server.GetStream().CopyToAsync(client.GetStream())
                         Dim reader As New StreamReader(client.GetStream())
                         Dim writer As New StreamWriter(server.GetStream()) With {.AutoFlush = True, .NewLine = vbCrLf}
                         Dim line = reader.ReadLine()
                         Do While line IsNot Nothing
                             ' Locked because the test thread reads the list while this task may
                             ' still be adding to it.
                             SyncLock clientLines
                                 clientLines.Add(line)
                             End SyncLock
                             writer.WriteLine(line)
                             line = reader.ReadLine()
                         Loop
                     End Using
                 End Sub)
        ' The listener is already started, so a connection made before the task accepts it waits
        ' in the queue.
        Return DirectCast(listener.LocalEndpoint, IPEndPoint).Port
    End Function

    <Fact>
    Public Sub AlertLogsInWithTheCredentialsWhenAuthenticationIsOn()
        Using server = Configuration.Configure().WithRandomPort().Build()
            Dim clientLines As New List(Of String)
            f.chkAuthentication.Checked = True
            f.txtMailUserName.Text = "scanner"
            f.txtMailPassword.Text = "secret"
            AddRecipient("one@example.com")
            ' The form talks to the relay, which passes the session on to the real server.
            ReadOutOfRange(server, Relay(server.Configuration.Port, clientLines))
            Assert.Equal(1, server.ReceivedEmailCount)
            SyncLock clientLines
                Dim auth = clientLines.Single(Function(l) l.StartsWith("AUTH ")).Split(" "c)
                Assert.Equal("PLAIN", auth(1))
                ' The AUTH PLAIN payload is base64 of an empty identity, a NUL, the username, a
                ' NUL and the password.
                Assert.Equal(vbNullChar & "scanner" & vbNullChar & "secret", Text.Encoding.UTF8.GetString(Convert.FromBase64String(auth(2))))
            End SyncLock
        End Using
    End Sub

    <Fact>
    Public Sub ApplySavesSettingsAndTheNextStartLoadsThem()
        f.chkLogReadings.Checked = True
        f.txtLogFile.Text = "/tmp/readings.csv"
        f.txtHighTemp.Text = "90.5"
        f.txtLowTemp.Text = "50"
        f.txtPollRate.Text = "60"
        f.txtMailServer.Text = "localhost"
        f.txtMailPort.Text = "2525"
        f.txtFromEmail.Text = "scan@example.com"
        f.txtMailSubject.Text = "Temperature alert"
        f.chkAuthentication.Checked = True
        f.txtMailUserName.Text = "scanner"
        f.txtMailPassword.Text = "secret"
        f.txtAlertThrottle.Text = "600"
        AddRecipient("one@example.com")
        ' The blank entry must not be added; the reloaded list holds only the two addresses.
        AddRecipient("")
        AddRecipient("two@example.com")
        Assert.Empty(Apply())
        Assert.Equal("Settings Saved", f.lblStatus.Text)
        ' Apply puts the new 60-second interval into effect at once.
        Assert.Equal(60, Field(f, "intCountDown"))
        ' The password must not appear as plain text in the file, yet the next start restores it.
        Assert.DoesNotContain("secret", File.ReadAllText(SettingsFile))

        ' The second form reads the file that Apply just wrote.
        Dim g = StartForm()
        g.TabControl1.SelectedIndex = 1
        Try
            ' 60 seconds shows as 00:01:00.
            Assert.Equal("00:01:00", g.lblCountdown.Text)
            Assert.True(g.chkLogReadings.Checked)
            Assert.True(g.chkAuthentication.Checked)
            ' Authentication saved as checked also shows the credential boxes on load.
            Assert.True(g.txtMailUserName.Visible)
            Assert.Equal({"/tmp/readings.csv", "90.5", "50", "60", "localhost", "2525", "scan@example.com", "Temperature alert", "scanner", "secret", "600"},
                         {g.txtLogFile.Text, g.txtHighTemp.Text, g.txtLowTemp.Text, g.txtPollRate.Text, g.txtMailServer.Text, g.txtMailPort.Text, g.txtFromEmail.Text, g.txtMailSubject.Text, g.txtMailUserName.Text, g.txtMailPassword.Text, g.txtAlertThrottle.Text})
            Assert.Equal({"one@example.com", "two@example.com"}, g.lstRecipients.Items.Cast(Of String)())
        Finally
            g.Close()
        End Try
    End Sub

    <Fact>
    Public Sub ApplyRefusesEachInvalidEntryWithItsMessageAndSavesNothing()
        Dim cases = New Dictionary(Of String, Action) From {
            {"the filename is invalid", Sub()
                                            f.chkLogReadings.Checked = True
                                            f.txtLogFile.Text = "a.c"
                                        End Sub},
            {"the username or password is missing", Sub()
                                                        f.chkAuthentication.Checked = True
                                                        ' A username is given but the password is left
                                                        ' empty.
                                                        f.txtMailUserName.Text = "scanner"
                                                    End Sub},
            {"invalid number for the low temp", Sub() f.txtLowTemp.Text = "cold"},
            {"invalid number in the high temp", Sub() f.txtHighTemp.Text = "hot"},
            {"no less than 5 seconds", Sub() f.txtPollRate.Text = "4"},
            {"invalid number for the reading interval", Sub() f.txtPollRate.Text = "soon"},
            {"mail port > 0", Sub() f.txtMailPort.Text = "0"},
            {"invalid number for the mail port", Sub() f.txtMailPort.Text = "smtp"}}
        For Each refusal In cases
            ' Each case first resets every field to a valid value, so only its own entry is wrong.
            ' The refused Apply must show exactly one message and write no settings file.
            f.chkLogReadings.Checked = False
            f.chkAuthentication.Checked = False
            f.txtLowTemp.Text = "60"
            f.txtHighTemp.Text = "80"
            f.txtPollRate.Text = "300"
            f.txtMailPort.Text = "25"
            refusal.Value.Invoke()
            Dim said = Apply()
            Assert.Single(said)
            Assert.StartsWith("Settings Error: ", said(0))
            Assert.Contains(refusal.Key, said(0))
            Assert.False(File.Exists(SettingsFile), refusal.Key)
        Next
    End Sub

    <Fact>
    Public Sub AuthenticationToggleAndRecipientsList()
        f.chkAuthentication.Checked = True
        Assert.True(f.txtMailUserName.Visible AndAlso f.txtMailPassword.Visible AndAlso f.lblUsername.Visible)
        f.txtMailUserName.Text = "scanner"
        f.txtMailPassword.Text = "secret"
        f.chkAuthentication.Checked = False
        Assert.False(f.txtMailUserName.Visible OrElse f.txtMailPassword.Visible OrElse f.lblPassword.Visible)
        ' Turning authentication off also clears both credential boxes.
        Assert.Equal("", f.txtMailUserName.Text & f.txtMailPassword.Text)

        AddRecipient("one@example.com")
        AddRecipient("two@example.com")
        ' Add empties the entry box after adding.
        Assert.Equal("", f.txtRecipient.Text)
        f.lstRecipients.SelectedIndex = 0
        f.cmdRemove.PerformClick()
        Assert.Equal({"two@example.com"}, f.lstRecipients.Items.Cast(Of String)())
        ' Once the selected item is gone, a second Remove leaves the list unchanged.
        f.cmdRemove.PerformClick()
        Assert.Equal({"two@example.com"}, f.lstRecipients.Items.Cast(Of String)())
    End Sub
End Class
