<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txtAlertThrottle = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtRecipient = New System.Windows.Forms.TextBox
        Me.cmdRemove = New System.Windows.Forms.Button
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.lstRecipients = New System.Windows.Forms.ListBox
        Me.txtMailSubject = New System.Windows.Forms.TextBox
        Me.txtMailPassword = New System.Windows.Forms.TextBox
        Me.txtMailUserName = New System.Windows.Forms.TextBox
        Me.txtMailPort = New System.Windows.Forms.TextBox
        Me.txtFromEmail = New System.Windows.Forms.TextBox
        Me.txtMailServer = New System.Windows.Forms.TextBox
        Me.txtPollRate = New System.Windows.Forms.TextBox
        Me.txtHighTemp = New System.Windows.Forms.TextBox
        Me.txtLowTemp = New System.Windows.Forms.TextBox
        Me.txtLogFile = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblPassword = New System.Windows.Forms.Label
        Me.lblUsername = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.chkAuthentication = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdSaveSettings = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cmdOpenFileDialog = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkLogReadings = New System.Windows.Forms.CheckBox
        Me.chkRunOnStartup = New System.Windows.Forms.CheckBox
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.dgReadings = New System.Windows.Forms.DataGridView
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblCountdown = New System.Windows.Forms.Label
        Me.cmdGetTemperature = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.TempDate = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TempCelsius = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TempFahrenheit = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.TempAlert = New System.Windows.Forms.DataGridViewCheckBoxColumn
        Me.MenuStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgReadings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.HelpToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(510, 24)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(35, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem})
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(40, 20)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(115, 22)
        Me.AboutToolStripMenuItem.Text = "&About..."
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 391)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(510, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(0, 17)
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.DefaultExt = "csv"
        Me.SaveFileDialog1.Filter = "Comma Seperated|*.csv"
        Me.SaveFileDialog1.Title = "Choose Log File Location"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtAlertThrottle)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Panel1)
        Me.TabPage2.Controls.Add(Me.txtMailSubject)
        Me.TabPage2.Controls.Add(Me.txtMailPassword)
        Me.TabPage2.Controls.Add(Me.txtMailUserName)
        Me.TabPage2.Controls.Add(Me.txtMailPort)
        Me.TabPage2.Controls.Add(Me.txtFromEmail)
        Me.TabPage2.Controls.Add(Me.txtMailServer)
        Me.TabPage2.Controls.Add(Me.txtPollRate)
        Me.TabPage2.Controls.Add(Me.txtHighTemp)
        Me.TabPage2.Controls.Add(Me.txtLowTemp)
        Me.TabPage2.Controls.Add(Me.txtLogFile)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.lblPassword)
        Me.TabPage2.Controls.Add(Me.lblUsername)
        Me.TabPage2.Controls.Add(Me.Label8)
        Me.TabPage2.Controls.Add(Me.Label7)
        Me.TabPage2.Controls.Add(Me.chkAuthentication)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.cmdSaveSettings)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.cmdOpenFileDialog)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.chkLogReadings)
        Me.TabPage2.Controls.Add(Me.chkRunOnStartup)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(502, 341)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Settings"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txtAlertThrottle
        '
        Me.txtAlertThrottle.Location = New System.Drawing.Point(128, 149)
        Me.txtAlertThrottle.Name = "txtAlertThrottle"
        Me.txtAlertThrottle.Size = New System.Drawing.Size(55, 20)
        Me.txtAlertThrottle.TabIndex = 32
        Me.txtAlertThrottle.Text = "1800"
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(7, 148)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(126, 20)
        Me.Label10.TabIndex = 91
        Me.Label10.Text = "Alert Throttle Seconds:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(5, 172)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(153, 20)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Alert Notification Recipients:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtRecipient)
        Me.Panel1.Controls.Add(Me.cmdRemove)
        Me.Panel1.Controls.Add(Me.cmdAdd)
        Me.Panel1.Controls.Add(Me.lstRecipients)
        Me.Panel1.Location = New System.Drawing.Point(6, 195)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(488, 100)
        Me.Panel1.TabIndex = 990
        '
        'txtRecipient
        '
        Me.txtRecipient.Location = New System.Drawing.Point(3, 12)
        Me.txtRecipient.Name = "txtRecipient"
        Me.txtRecipient.Size = New System.Drawing.Size(173, 20)
        Me.txtRecipient.TabIndex = 70
        '
        'cmdRemove
        '
        Me.cmdRemove.Location = New System.Drawing.Point(182, 38)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(57, 20)
        Me.cmdRemove.TabIndex = 80
        Me.cmdRemove.Text = "Remove"
        Me.cmdRemove.UseVisualStyleBackColor = True
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(182, 12)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(57, 20)
        Me.cmdAdd.TabIndex = 75
        Me.cmdAdd.Text = "Add"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'lstRecipients
        '
        Me.lstRecipients.FormattingEnabled = True
        Me.lstRecipients.Location = New System.Drawing.Point(251, 12)
        Me.lstRecipients.Name = "lstRecipients"
        Me.lstRecipients.Size = New System.Drawing.Size(223, 82)
        Me.lstRecipients.TabIndex = 85
        '
        'txtMailSubject
        '
        Me.txtMailSubject.Location = New System.Drawing.Point(331, 92)
        Me.txtMailSubject.Multiline = True
        Me.txtMailSubject.Name = "txtMailSubject"
        Me.txtMailSubject.Size = New System.Drawing.Size(151, 20)
        Me.txtMailSubject.TabIndex = 50
        '
        'txtMailPassword
        '
        Me.txtMailPassword.Location = New System.Drawing.Point(331, 169)
        Me.txtMailPassword.Name = "txtMailPassword"
        Me.txtMailPassword.Size = New System.Drawing.Size(151, 20)
        Me.txtMailPassword.TabIndex = 65
        '
        'txtMailUserName
        '
        Me.txtMailUserName.Location = New System.Drawing.Point(331, 143)
        Me.txtMailUserName.Name = "txtMailUserName"
        Me.txtMailUserName.Size = New System.Drawing.Size(151, 20)
        Me.txtMailUserName.TabIndex = 60
        '
        'txtMailPort
        '
        Me.txtMailPort.Location = New System.Drawing.Point(331, 43)
        Me.txtMailPort.Name = "txtMailPort"
        Me.txtMailPort.Size = New System.Drawing.Size(51, 20)
        Me.txtMailPort.TabIndex = 40
        Me.txtMailPort.Text = "25"
        '
        'txtFromEmail
        '
        Me.txtFromEmail.Location = New System.Drawing.Point(331, 69)
        Me.txtFromEmail.Name = "txtFromEmail"
        Me.txtFromEmail.Size = New System.Drawing.Size(151, 20)
        Me.txtFromEmail.TabIndex = 45
        '
        'txtMailServer
        '
        Me.txtMailServer.Location = New System.Drawing.Point(331, 17)
        Me.txtMailServer.Name = "txtMailServer"
        Me.txtMailServer.Size = New System.Drawing.Size(151, 20)
        Me.txtMailServer.TabIndex = 35
        '
        'txtPollRate
        '
        Me.txtPollRate.Location = New System.Drawing.Point(128, 124)
        Me.txtPollRate.Name = "txtPollRate"
        Me.txtPollRate.Size = New System.Drawing.Size(55, 20)
        Me.txtPollRate.TabIndex = 30
        Me.txtPollRate.Text = "300"
        '
        'txtHighTemp
        '
        Me.txtHighTemp.Location = New System.Drawing.Point(128, 98)
        Me.txtHighTemp.Name = "txtHighTemp"
        Me.txtHighTemp.Size = New System.Drawing.Size(55, 20)
        Me.txtHighTemp.TabIndex = 25
        Me.txtHighTemp.Text = "80.000"
        '
        'txtLowTemp
        '
        Me.txtLowTemp.Location = New System.Drawing.Point(128, 72)
        Me.txtLowTemp.Name = "txtLowTemp"
        Me.txtLowTemp.Size = New System.Drawing.Size(55, 20)
        Me.txtLowTemp.TabIndex = 20
        Me.txtLowTemp.Text = "60.000"
        '
        'txtLogFile
        '
        Me.txtLogFile.Location = New System.Drawing.Point(57, 46)
        Me.txtLogFile.Name = "txtLogFile"
        Me.txtLogFile.Size = New System.Drawing.Size(126, 20)
        Me.txtLogFile.TabIndex = 15
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(256, 92)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(74, 20)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Mail Subject:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPassword
        '
        Me.lblPassword.Location = New System.Drawing.Point(256, 168)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(69, 20)
        Me.lblPassword.TabIndex = 21
        Me.lblPassword.Text = "Password:"
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUsername
        '
        Me.lblUsername.Location = New System.Drawing.Point(256, 142)
        Me.lblUsername.Name = "lblUsername"
        Me.lblUsername.Size = New System.Drawing.Size(69, 20)
        Me.lblUsername.TabIndex = 19
        Me.lblUsername.Text = "Username:"
        Me.lblUsername.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(256, 42)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 20)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Server Port:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(256, 68)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 20)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "From Email:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAuthentication
        '
        Me.chkAuthentication.AutoSize = True
        Me.chkAuthentication.Location = New System.Drawing.Point(259, 120)
        Me.chkAuthentication.Name = "chkAuthentication"
        Me.chkAuthentication.Size = New System.Drawing.Size(195, 17)
        Me.chkAuthentication.TabIndex = 55
        Me.chkAuthentication.Text = "Mail Server Requires Authentication"
        Me.chkAuthentication.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(256, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 20)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "Mail Server:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdSaveSettings
        '
        Me.cmdSaveSettings.Location = New System.Drawing.Point(396, 301)
        Me.cmdSaveSettings.Name = "cmdSaveSettings"
        Me.cmdSaveSettings.Size = New System.Drawing.Size(86, 25)
        Me.cmdSaveSettings.TabIndex = 90
        Me.cmdSaveSettings.Text = "Apply Settings"
        Me.cmdSaveSettings.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(7, 123)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(126, 20)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "Read Interval Seconds:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(7, 97)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(86, 20)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "High Temp (F):"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdOpenFileDialog
        '
        Me.cmdOpenFileDialog.Location = New System.Drawing.Point(189, 46)
        Me.cmdOpenFileDialog.Name = "cmdOpenFileDialog"
        Me.cmdOpenFileDialog.Size = New System.Drawing.Size(29, 20)
        Me.cmdOpenFileDialog.TabIndex = 6
        Me.cmdOpenFileDialog.Text = "..."
        Me.cmdOpenFileDialog.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(7, 71)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Low Temp (F):"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(7, 45)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Log File:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkLogReadings
        '
        Me.chkLogReadings.AutoSize = True
        Me.chkLogReadings.Location = New System.Drawing.Point(10, 20)
        Me.chkLogReadings.Name = "chkLogReadings"
        Me.chkLogReadings.Size = New System.Drawing.Size(123, 17)
        Me.chkLogReadings.TabIndex = 10
        Me.chkLogReadings.Text = "Log Readings to File"
        Me.chkLogReadings.UseVisualStyleBackColor = True
        '
        'chkRunOnStartup
        '
        Me.chkRunOnStartup.AutoSize = True
        Me.chkRunOnStartup.Location = New System.Drawing.Point(148, 20)
        Me.chkRunOnStartup.Name = "chkRunOnStartup"
        Me.chkRunOnStartup.Size = New System.Drawing.Size(98, 17)
        Me.chkRunOnStartup.TabIndex = 5
        Me.chkRunOnStartup.Text = "Run on Startup"
        Me.chkRunOnStartup.UseVisualStyleBackColor = True
        Me.chkRunOnStartup.Visible = False
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.dgReadings)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.lblCountdown)
        Me.TabPage1.Controls.Add(Me.cmdGetTemperature)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(502, 341)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Status"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'dgReadings
        '
        Me.dgReadings.AllowUserToAddRows = False
        Me.dgReadings.AllowUserToDeleteRows = False
        Me.dgReadings.AllowUserToOrderColumns = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LemonChiffon
        Me.dgReadings.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgReadings.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgReadings.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgReadings.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgReadings.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.TempDate, Me.TempCelsius, Me.TempFahrenheit, Me.TempAlert})
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgReadings.DefaultCellStyle = DataGridViewCellStyle5
        Me.dgReadings.Location = New System.Drawing.Point(6, 41)
        Me.dgReadings.Name = "dgReadings"
        Me.dgReadings.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgReadings.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.dgReadings.Size = New System.Drawing.Size(488, 294)
        Me.dgReadings.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(8, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Next Read:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCountdown
        '
        Me.lblCountdown.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCountdown.ForeColor = System.Drawing.Color.Black
        Me.lblCountdown.Location = New System.Drawing.Point(110, 12)
        Me.lblCountdown.Name = "lblCountdown"
        Me.lblCountdown.Size = New System.Drawing.Size(238, 23)
        Me.lblCountdown.TabIndex = 2
        Me.lblCountdown.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdGetTemperature
        '
        Me.cmdGetTemperature.Location = New System.Drawing.Point(419, 9)
        Me.cmdGetTemperature.Name = "cmdGetTemperature"
        Me.cmdGetTemperature.Size = New System.Drawing.Size(75, 26)
        Me.cmdGetTemperature.TabIndex = 0
        Me.cmdGetTemperature.Text = "Read Now"
        Me.cmdGetTemperature.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or (System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right)), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(0, 24)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(510, 367)
        Me.TabControl1.TabIndex = 4
        '
        'Timer1
        '
        Me.Timer1.Interval = 5000
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Temperature Scan"
        Me.NotifyIcon1.Visible = True
        '
        'TempDate
        '
        Me.TempDate.DataPropertyName = "TempDate"
        DataGridViewCellStyle3.Format = "G"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.TempDate.DefaultCellStyle = DataGridViewCellStyle3
        Me.TempDate.HeaderText = "Temperature Date"
        Me.TempDate.Name = "TempDate"
        Me.TempDate.ReadOnly = True
        Me.TempDate.Width = 132
        '
        'TempCelsius
        '
        Me.TempCelsius.DataPropertyName = "TempCelsius"
        Me.TempCelsius.HeaderText = "Celsius"
        Me.TempCelsius.Name = "TempCelsius"
        Me.TempCelsius.ReadOnly = True
        '
        'TempFahrenheit
        '
        Me.TempFahrenheit.DataPropertyName = "TempFahrenheit"
        Me.TempFahrenheit.HeaderText = "Fahrenheit"
        Me.TempFahrenheit.Name = "TempFahrenheit"
        Me.TempFahrenheit.ReadOnly = True
        '
        'TempAlert
        '
        Me.TempAlert.DataPropertyName = "TempAlert"
        Me.TempAlert.FalseValue = "0"
        Me.TempAlert.HeaderText = "Outside Range"
        Me.TempAlert.IndeterminateValue = "0"
        Me.TempAlert.Name = "TempAlert"
        Me.TempAlert.ReadOnly = True
        Me.TempAlert.TrueValue = "1"
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(510, 413)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Temperature Scan"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        CType(Me.dgReadings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtRecipient As System.Windows.Forms.TextBox
    Friend WithEvents cmdRemove As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents lstRecipients As System.Windows.Forms.ListBox
    Friend WithEvents txtMailSubject As System.Windows.Forms.TextBox
    Friend WithEvents txtMailPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtMailUserName As System.Windows.Forms.TextBox
    Friend WithEvents txtMailPort As System.Windows.Forms.TextBox
    Friend WithEvents txtFromEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtMailServer As System.Windows.Forms.TextBox
    Friend WithEvents txtPollRate As System.Windows.Forms.TextBox
    Friend WithEvents txtHighTemp As System.Windows.Forms.TextBox
    Friend WithEvents txtLowTemp As System.Windows.Forms.TextBox
    Friend WithEvents txtLogFile As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents lblUsername As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkAuthentication As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdSaveSettings As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdOpenFileDialog As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkLogReadings As System.Windows.Forms.CheckBox
    Friend WithEvents chkRunOnStartup As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents dgReadings As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblCountdown As System.Windows.Forms.Label
    Friend WithEvents cmdGetTemperature As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon
    Friend WithEvents txtAlertThrottle As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TempDate As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TempCelsius As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TempFahrenheit As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TempAlert As System.Windows.Forms.DataGridViewCheckBoxColumn

End Class
