<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.chkForceProtocols = New System.Windows.Forms.CheckBox()
        Me.GroupBoxForceProtocol = New System.Windows.Forms.GroupBox()
        Me.chkCertificate = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cboProtocol = New System.Windows.Forms.ComboBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.chkSecureConnection = New System.Windows.Forms.CheckBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.cmdOptions = New System.Windows.Forms.Button()
        Me.lblAppPath = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkMapDrives = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblRunningFrom = New System.Windows.Forms.Label()
        Me.txtWebService = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.optSoftPhone = New System.Windows.Forms.RadioButton()
        Me.GroupBoxTalkswitch = New System.Windows.Forms.GroupBox()
        Me.rbFortiNetPhone = New System.Windows.Forms.RadioButton()
        Me.rbYealinkPhone = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdClearCache = New System.Windows.Forms.Button()
        Me.txtPhonePassword = New System.Windows.Forms.TextBox()
        Me.txtPhonePrefix = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPhoneUserName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtPhoneIP = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBoxOther = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmdSoftPhoneBrowse = New System.Windows.Forms.Button()
        Me.txtSoftPhonePath = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmdPickProcessName = New System.Windows.Forms.Button()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtSoftPhoneProcessName = New System.Windows.Forms.TextBox()
        Me.optIpPhoneSelection = New System.Windows.Forms.RadioButton()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.cmdAnyDesk = New System.Windows.Forms.Button()
        Me.txtAnyDesk = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmdvSphere = New System.Windows.Forms.Button()
        Me.txtvSphere = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdUltraVNC = New System.Windows.Forms.Button()
        Me.txtUltraVNC = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdTeamViewer = New System.Windows.Forms.Button()
        Me.txtTeamViewer = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdAmmyy = New System.Windows.Forms.Button()
        Me.txtAmmyy = New System.Windows.Forms.TextBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.lblSelectedBrowser = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.rbOther = New System.Windows.Forms.RadioButton()
        Me.rbGoogleChrome = New System.Windows.Forms.RadioButton()
        Me.rbMozillaFirefox = New System.Windows.Forms.RadioButton()
        Me.rbInternetExplorer = New System.Windows.Forms.RadioButton()
        Me.cmdOther = New System.Windows.Forms.Button()
        Me.txtOther = New System.Windows.Forms.TextBox()
        Me.cmdGoogleChrome = New System.Windows.Forms.Button()
        Me.txtGoogleChrome = New System.Windows.Forms.TextBox()
        Me.cmdMozillaFirefox = New System.Windows.Forms.Button()
        Me.txtMozillaFirefox = New System.Windows.Forms.TextBox()
        Me.cmdInternetExplorer = New System.Windows.Forms.Button()
        Me.txtInternetExplorer = New System.Windows.Forms.TextBox()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.lblVersions = New System.Windows.Forms.Label()
        Me.cmdForceUpdate = New System.Windows.Forms.Button()
        Me.lblUpdateStatus = New System.Windows.Forms.Label()
        Me.cmdCheckForUpdates = New System.Windows.Forms.Button()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.lblTransparentLevel = New System.Windows.Forms.Label()
        Me.TrackBarTransparency = New System.Windows.Forms.TrackBar()
        Me.chkTransparent = New System.Windows.Forms.CheckBox()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.rbSaveToExeLocation = New System.Windows.Forms.RadioButton()
        Me.cmdLoadFromSharedLocation = New System.Windows.Forms.Button()
        Me.cmdLoadFromExeLocation = New System.Windows.Forms.Button()
        Me.rbSaveToSharedLocation = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtWebServiceSubFolder = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboWebServiceEncryption = New System.Windows.Forms.ComboBox()
        Me.cmdConnectWebService = New System.Windows.Forms.Button()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtSugarCRMSoapUrl = New System.Windows.Forms.TextBox()
        Me.GroupBoxREST = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmdConnectREST = New System.Windows.Forms.Button()
        Me.txtRESTAddress = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkOpen_Account = New System.Windows.Forms.CheckBox()
        Me.chkOpen_Cases = New System.Windows.Forms.CheckBox()
        Me.chkOpen_Purchases = New System.Windows.Forms.CheckBox()
        Me.chkOpen_Esxi = New System.Windows.Forms.CheckBox()
        Me.chkOpen_Backups = New System.Windows.Forms.CheckBox()
        Me.chkOpen_Tasks = New System.Windows.Forms.CheckBox()
        Me.chkOpen_Trackers = New System.Windows.Forms.CheckBox()
        Me.chkOpen_Stations = New System.Windows.Forms.CheckBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBoxForceProtocol.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBoxTalkswitch.SuspendLayout()
        Me.GroupBoxOther.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.TrackBarTransparency, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage7.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBoxREST.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Controls.Add(Me.TabPage6)
        Me.TabControl1.Controls.Add(Me.TabPage7)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(678, 345)
        Me.TabControl1.TabIndex = 9
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.chkForceProtocols)
        Me.TabPage1.Controls.Add(Me.GroupBoxForceProtocol)
        Me.TabPage1.Controls.Add(Me.cmdOptions)
        Me.TabPage1.Controls.Add(Me.lblAppPath)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.chkMapDrives)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Button1)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.lblRunningFrom)
        Me.TabPage1.Controls.Add(Me.txtWebService)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(670, 316)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Database Connection Settings"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'chkForceProtocols
        '
        Me.chkForceProtocols.AutoSize = True
        Me.chkForceProtocols.Location = New System.Drawing.Point(419, 78)
        Me.chkForceProtocols.Name = "chkForceProtocols"
        Me.chkForceProtocols.Size = New System.Drawing.Size(100, 17)
        Me.chkForceProtocols.TabIndex = 38
        Me.chkForceProtocols.Text = "Force Protocols"
        Me.chkForceProtocols.UseVisualStyleBackColor = True
        '
        'GroupBoxForceProtocol
        '
        Me.GroupBoxForceProtocol.Controls.Add(Me.chkCertificate)
        Me.GroupBoxForceProtocol.Controls.Add(Me.Label24)
        Me.GroupBoxForceProtocol.Controls.Add(Me.cboProtocol)
        Me.GroupBoxForceProtocol.Controls.Add(Me.Label25)
        Me.GroupBoxForceProtocol.Controls.Add(Me.chkSecureConnection)
        Me.GroupBoxForceProtocol.Controls.Add(Me.Label26)
        Me.GroupBoxForceProtocol.Location = New System.Drawing.Point(39, 78)
        Me.GroupBoxForceProtocol.Name = "GroupBoxForceProtocol"
        Me.GroupBoxForceProtocol.Size = New System.Drawing.Size(494, 138)
        Me.GroupBoxForceProtocol.TabIndex = 37
        Me.GroupBoxForceProtocol.TabStop = False
        '
        'chkCertificate
        '
        Me.chkCertificate.AutoSize = True
        Me.chkCertificate.Location = New System.Drawing.Point(180, 95)
        Me.chkCertificate.Name = "chkCertificate"
        Me.chkCertificate.Size = New System.Drawing.Size(131, 17)
        Me.chkCertificate.TabIndex = 37
        Me.chkCertificate.Text = "Accept Any Certificate"
        Me.chkCertificate.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(22, 96)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(87, 13)
        Me.Label24.TabIndex = 36
        Me.Label24.Text = "Ignore Certificate"
        '
        'cboProtocol
        '
        Me.cboProtocol.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProtocol.FormattingEnabled = True
        Me.cboProtocol.Items.AddRange(New Object() {"TLS 1.2", "TLS 1.3"})
        Me.cboProtocol.Location = New System.Drawing.Point(180, 57)
        Me.cboProtocol.Name = "cboProtocol"
        Me.cboProtocol.Size = New System.Drawing.Size(122, 21)
        Me.cboProtocol.TabIndex = 35
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(22, 60)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(79, 13)
        Me.Label25.TabIndex = 34
        Me.Label25.Text = "Select Protocol"
        '
        'chkSecureConnection
        '
        Me.chkSecureConnection.AutoSize = True
        Me.chkSecureConnection.Location = New System.Drawing.Point(180, 27)
        Me.chkSecureConnection.Name = "chkSecureConnection"
        Me.chkSecureConnection.Size = New System.Drawing.Size(156, 17)
        Me.chkSecureConnection.TabIndex = 33
        Me.chkSecureConnection.Text = "Make a Secure Connection"
        Me.chkSecureConnection.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(22, 28)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(128, 13)
        Me.Label26.TabIndex = 32
        Me.Label26.Text = "Make Secure Connection"
        '
        'cmdOptions
        '
        Me.cmdOptions.Location = New System.Drawing.Point(419, 248)
        Me.cmdOptions.Name = "cmdOptions"
        Me.cmdOptions.Size = New System.Drawing.Size(77, 23)
        Me.cmdOptions.TabIndex = 36
        Me.cmdOptions.Text = "Options"
        Me.cmdOptions.UseVisualStyleBackColor = True
        '
        'lblAppPath
        '
        Me.lblAppPath.AutoSize = True
        Me.lblAppPath.Location = New System.Drawing.Point(81, 291)
        Me.lblAppPath.Name = "lblAppPath"
        Me.lblAppPath.Size = New System.Drawing.Size(27, 13)
        Me.lblAppPath.TabIndex = 34
        Me.lblAppPath.Text = "N/A"
        Me.lblAppPath.Visible = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 291)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 33
        Me.Label8.Text = "App Path:"
        Me.Label8.Visible = False
        '
        'chkMapDrives
        '
        Me.chkMapDrives.AutoSize = True
        Me.chkMapDrives.Location = New System.Drawing.Point(13, 236)
        Me.chkMapDrives.Name = "chkMapDrives"
        Me.chkMapDrives.Size = New System.Drawing.Size(227, 17)
        Me.chkMapDrives.TabIndex = 0
        Me.chkMapDrives.Text = "Map all local drives when connecting RDP"
        Me.chkMapDrives.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(105, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(172, 13)
        Me.Label11.TabIndex = 32
        Me.Label11.Text = "Example: sugarcrm.company.example"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(325, 22)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(63, 22)
        Me.Button1.TabIndex = 2
        Me.Button1.Text = "&Connect"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(36, 27)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 13)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Web Service"
        '
        'lblRunningFrom
        '
        Me.lblRunningFrom.AutoSize = True
        Me.lblRunningFrom.Location = New System.Drawing.Point(10, 275)
        Me.lblRunningFrom.Name = "lblRunningFrom"
        Me.lblRunningFrom.Size = New System.Drawing.Size(27, 13)
        Me.lblRunningFrom.TabIndex = 32
        Me.lblRunningFrom.Text = "N/A"
        '
        'txtWebService
        '
        Me.txtWebService.Location = New System.Drawing.Point(108, 24)
        Me.txtWebService.Name = "txtWebService"
        Me.txtWebService.Size = New System.Drawing.Size(187, 20)
        Me.txtWebService.TabIndex = 0
        Me.txtWebService.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(10, 256)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(79, 13)
        Me.Label21.TabIndex = 31
        Me.Label21.Text = "Running From: "
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.optSoftPhone)
        Me.TabPage2.Controls.Add(Me.GroupBoxTalkswitch)
        Me.TabPage2.Controls.Add(Me.GroupBoxOther)
        Me.TabPage2.Controls.Add(Me.optIpPhoneSelection)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(670, 316)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Telephony Settings"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'optSoftPhone
        '
        Me.optSoftPhone.Appearance = System.Windows.Forms.Appearance.Button
        Me.optSoftPhone.Location = New System.Drawing.Point(17, 158)
        Me.optSoftPhone.Name = "optSoftPhone"
        Me.optSoftPhone.Size = New System.Drawing.Size(39, 143)
        Me.optSoftPhone.TabIndex = 31
        Me.optSoftPhone.Text = "S" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "f" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "t" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "h" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "n" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e"
        Me.optSoftPhone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optSoftPhone.UseVisualStyleBackColor = True
        '
        'GroupBoxTalkswitch
        '
        Me.GroupBoxTalkswitch.Controls.Add(Me.rbFortiNetPhone)
        Me.GroupBoxTalkswitch.Controls.Add(Me.rbYealinkPhone)
        Me.GroupBoxTalkswitch.Controls.Add(Me.Label9)
        Me.GroupBoxTalkswitch.Controls.Add(Me.Label4)
        Me.GroupBoxTalkswitch.Controls.Add(Me.cmdClearCache)
        Me.GroupBoxTalkswitch.Controls.Add(Me.txtPhonePassword)
        Me.GroupBoxTalkswitch.Controls.Add(Me.txtPhonePrefix)
        Me.GroupBoxTalkswitch.Controls.Add(Me.Label5)
        Me.GroupBoxTalkswitch.Controls.Add(Me.txtPhoneUserName)
        Me.GroupBoxTalkswitch.Controls.Add(Me.Label6)
        Me.GroupBoxTalkswitch.Controls.Add(Me.txtPhoneIP)
        Me.GroupBoxTalkswitch.Controls.Add(Me.Label7)
        Me.GroupBoxTalkswitch.Location = New System.Drawing.Point(62, 13)
        Me.GroupBoxTalkswitch.Name = "GroupBoxTalkswitch"
        Me.GroupBoxTalkswitch.Size = New System.Drawing.Size(508, 134)
        Me.GroupBoxTalkswitch.TabIndex = 3
        Me.GroupBoxTalkswitch.TabStop = False
        Me.GroupBoxTalkswitch.Text = "Your FortiNet Phone Info"
        '
        'rbFortiNetPhone
        '
        Me.rbFortiNetPhone.AutoSize = True
        Me.rbFortiNetPhone.Location = New System.Drawing.Point(287, 98)
        Me.rbFortiNetPhone.Name = "rbFortiNetPhone"
        Me.rbFortiNetPhone.Size = New System.Drawing.Size(96, 17)
        Me.rbFortiNetPhone.TabIndex = 33
        Me.rbFortiNetPhone.Text = "FortiNet Phone"
        Me.rbFortiNetPhone.UseVisualStyleBackColor = True
        '
        'rbYealinkPhone
        '
        Me.rbYealinkPhone.AutoSize = True
        Me.rbYealinkPhone.Checked = True
        Me.rbYealinkPhone.Location = New System.Drawing.Point(398, 98)
        Me.rbYealinkPhone.Name = "rbYealinkPhone"
        Me.rbYealinkPhone.Size = New System.Drawing.Size(94, 17)
        Me.rbYealinkPhone.TabIndex = 34
        Me.rbYealinkPhone.TabStop = True
        Me.rbYealinkPhone.Text = "Yealink Phone"
        Me.rbYealinkPhone.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(20, 98)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 3
        Me.Label9.Text = "Dialing Prefix"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(188, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 13)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Password"
        '
        'cmdClearCache
        '
        Me.cmdClearCache.Location = New System.Drawing.Point(417, 21)
        Me.cmdClearCache.Name = "cmdClearCache"
        Me.cmdClearCache.Size = New System.Drawing.Size(75, 23)
        Me.cmdClearCache.TabIndex = 32
        Me.cmdClearCache.Text = "Clear Cache"
        Me.cmdClearCache.UseVisualStyleBackColor = True
        '
        'txtPhonePassword
        '
        Me.txtPhonePassword.Location = New System.Drawing.Point(254, 58)
        Me.txtPhonePassword.Name = "txtPhonePassword"
        Me.txtPhonePassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPhonePassword.Size = New System.Drawing.Size(75, 20)
        Me.txtPhonePassword.TabIndex = 2
        Me.txtPhonePassword.Text = "PHONE_PASSWORD"
        Me.txtPhonePassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPhonePrefix
        '
        Me.txtPhonePrefix.Location = New System.Drawing.Point(94, 95)
        Me.txtPhonePrefix.Name = "txtPhonePrefix"
        Me.txtPhonePrefix.Size = New System.Drawing.Size(75, 20)
        Me.txtPhonePrefix.TabIndex = 4
        Me.txtPhonePrefix.Text = "9"
        Me.txtPhonePrefix.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(28, 61)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(60, 13)
        Me.Label5.TabIndex = 21
        Me.Label5.Text = "User Name"
        '
        'txtPhoneUserName
        '
        Me.txtPhoneUserName.Location = New System.Drawing.Point(94, 58)
        Me.txtPhoneUserName.Name = "txtPhoneUserName"
        Me.txtPhoneUserName.Size = New System.Drawing.Size(75, 20)
        Me.txtPhoneUserName.TabIndex = 1
        Me.txtPhoneUserName.Text = "admin"
        Me.txtPhoneUserName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(28, 26)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(51, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Phone IP"
        '
        'txtPhoneIP
        '
        Me.txtPhoneIP.Location = New System.Drawing.Point(94, 23)
        Me.txtPhoneIP.Name = "txtPhoneIP"
        Me.txtPhoneIP.Size = New System.Drawing.Size(107, 20)
        Me.txtPhoneIP.TabIndex = 0
        Me.txtPhoneIP.Text = "172.17.3.189"
        Me.txtPhoneIP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(207, 26)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(176, 13)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Just the address:port with no http://"
        '
        'GroupBoxOther
        '
        Me.GroupBoxOther.Controls.Add(Me.Label16)
        Me.GroupBoxOther.Controls.Add(Me.cmdSoftPhoneBrowse)
        Me.GroupBoxOther.Controls.Add(Me.txtSoftPhonePath)
        Me.GroupBoxOther.Controls.Add(Me.Label15)
        Me.GroupBoxOther.Controls.Add(Me.cmdPickProcessName)
        Me.GroupBoxOther.Controls.Add(Me.Label18)
        Me.GroupBoxOther.Controls.Add(Me.txtSoftPhoneProcessName)
        Me.GroupBoxOther.Location = New System.Drawing.Point(62, 158)
        Me.GroupBoxOther.Name = "GroupBoxOther"
        Me.GroupBoxOther.Size = New System.Drawing.Size(508, 143)
        Me.GroupBoxOther.TabIndex = 28
        Me.GroupBoxOther.TabStop = False
        Me.GroupBoxOther.Text = "Other Application (will use copy and paste)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(17, 108)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(395, 13)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "This will simply activate the application in question and paste the phone number i" & _
    "n."
        '
        'cmdSoftPhoneBrowse
        '
        Me.cmdSoftPhoneBrowse.Location = New System.Drawing.Point(434, 72)
        Me.cmdSoftPhoneBrowse.Name = "cmdSoftPhoneBrowse"
        Me.cmdSoftPhoneBrowse.Size = New System.Drawing.Size(58, 23)
        Me.cmdSoftPhoneBrowse.TabIndex = 21
        Me.cmdSoftPhoneBrowse.Text = "Browse"
        Me.cmdSoftPhoneBrowse.UseVisualStyleBackColor = True
        '
        'txtSoftPhonePath
        '
        Me.txtSoftPhonePath.Location = New System.Drawing.Point(56, 74)
        Me.txtSoftPhonePath.Name = "txtSoftPhonePath"
        Me.txtSoftPhonePath.Size = New System.Drawing.Size(372, 20)
        Me.txtSoftPhonePath.TabIndex = 20
        Me.txtSoftPhonePath.Text = "C:\Program Files (x86)\3CXPhone\3CXPhone.exe"
        Me.txtSoftPhonePath.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(15, 77)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 13)
        Me.Label15.TabIndex = 19
        Me.Label15.Text = "Path"
        '
        'cmdPickProcessName
        '
        Me.cmdPickProcessName.Location = New System.Drawing.Point(300, 33)
        Me.cmdPickProcessName.Name = "cmdPickProcessName"
        Me.cmdPickProcessName.Size = New System.Drawing.Size(192, 23)
        Me.cmdPickProcessName.TabIndex = 5
        Me.cmdPickProcessName.Text = "Pick Proccess Name"
        Me.cmdPickProcessName.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(15, 38)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "Name"
        '
        'txtSoftPhoneProcessName
        '
        Me.txtSoftPhoneProcessName.Location = New System.Drawing.Point(56, 35)
        Me.txtSoftPhoneProcessName.Name = "txtSoftPhoneProcessName"
        Me.txtSoftPhoneProcessName.Size = New System.Drawing.Size(238, 20)
        Me.txtSoftPhoneProcessName.TabIndex = 0
        Me.txtSoftPhoneProcessName.Text = "3CXPhone"
        Me.txtSoftPhoneProcessName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'optIpPhoneSelection
        '
        Me.optIpPhoneSelection.Appearance = System.Windows.Forms.Appearance.Button
        Me.optIpPhoneSelection.Location = New System.Drawing.Point(17, 13)
        Me.optIpPhoneSelection.Name = "optIpPhoneSelection"
        Me.optIpPhoneSelection.Size = New System.Drawing.Size(39, 134)
        Me.optIpPhoneSelection.TabIndex = 30
        Me.optIpPhoneSelection.Text = "H" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "r" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "d" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "P" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "h" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "o" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "n" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "e"
        Me.optIpPhoneSelection.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.optIpPhoneSelection.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(670, 316)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Paths and Other"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.cmdAnyDesk)
        Me.GroupBox1.Controls.Add(Me.txtAnyDesk)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.cmdvSphere)
        Me.GroupBox1.Controls.Add(Me.txtvSphere)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.cmdUltraVNC)
        Me.GroupBox1.Controls.Add(Me.txtUltraVNC)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.cmdTeamViewer)
        Me.GroupBox1.Controls.Add(Me.txtTeamViewer)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.cmdAmmyy)
        Me.GroupBox1.Controls.Add(Me.txtAmmyy)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(551, 278)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Program Location"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 222)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(50, 13)
        Me.Label17.TabIndex = 30
        Me.Label17.Text = "AnyDesk"
        '
        'cmdAnyDesk
        '
        Me.cmdAnyDesk.Location = New System.Drawing.Point(513, 238)
        Me.cmdAnyDesk.Name = "cmdAnyDesk"
        Me.cmdAnyDesk.Size = New System.Drawing.Size(21, 20)
        Me.cmdAnyDesk.TabIndex = 29
        Me.cmdAnyDesk.Text = "<"
        Me.cmdAnyDesk.UseVisualStyleBackColor = True
        '
        'txtAnyDesk
        '
        Me.txtAnyDesk.Location = New System.Drawing.Point(15, 238)
        Me.txtAnyDesk.Name = "txtAnyDesk"
        Me.txtAnyDesk.Size = New System.Drawing.Size(492, 20)
        Me.txtAnyDesk.TabIndex = 28
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 173)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 13)
        Me.Label12.TabIndex = 27
        Me.Label12.Text = "vSphere"
        '
        'cmdvSphere
        '
        Me.cmdvSphere.Location = New System.Drawing.Point(513, 189)
        Me.cmdvSphere.Name = "cmdvSphere"
        Me.cmdvSphere.Size = New System.Drawing.Size(21, 20)
        Me.cmdvSphere.TabIndex = 26
        Me.cmdvSphere.Text = "<"
        Me.cmdvSphere.UseVisualStyleBackColor = True
        '
        'txtvSphere
        '
        Me.txtvSphere.Location = New System.Drawing.Point(15, 189)
        Me.txtvSphere.Name = "txtvSphere"
        Me.txtvSphere.Size = New System.Drawing.Size(492, 20)
        Me.txtvSphere.TabIndex = 25
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 123)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(51, 13)
        Me.Label3.TabIndex = 24
        Me.Label3.Text = "UltraVNC"
        '
        'cmdUltraVNC
        '
        Me.cmdUltraVNC.Location = New System.Drawing.Point(513, 139)
        Me.cmdUltraVNC.Name = "cmdUltraVNC"
        Me.cmdUltraVNC.Size = New System.Drawing.Size(21, 20)
        Me.cmdUltraVNC.TabIndex = 5
        Me.cmdUltraVNC.Text = "<"
        Me.cmdUltraVNC.UseVisualStyleBackColor = True
        '
        'txtUltraVNC
        '
        Me.txtUltraVNC.Location = New System.Drawing.Point(15, 139)
        Me.txtUltraVNC.Name = "txtUltraVNC"
        Me.txtUltraVNC.Size = New System.Drawing.Size(492, 20)
        Me.txtUltraVNC.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "TeamViewer"
        '
        'cmdTeamViewer
        '
        Me.cmdTeamViewer.Location = New System.Drawing.Point(513, 88)
        Me.cmdTeamViewer.Name = "cmdTeamViewer"
        Me.cmdTeamViewer.Size = New System.Drawing.Size(21, 20)
        Me.cmdTeamViewer.TabIndex = 3
        Me.cmdTeamViewer.Text = "<"
        Me.cmdTeamViewer.UseVisualStyleBackColor = True
        '
        'txtTeamViewer
        '
        Me.txtTeamViewer.Location = New System.Drawing.Point(15, 88)
        Me.txtTeamViewer.Name = "txtTeamViewer"
        Me.txtTeamViewer.Size = New System.Drawing.Size(492, 20)
        Me.txtTeamViewer.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Ammyy"
        '
        'cmdAmmyy
        '
        Me.cmdAmmyy.Location = New System.Drawing.Point(513, 40)
        Me.cmdAmmyy.Name = "cmdAmmyy"
        Me.cmdAmmyy.Size = New System.Drawing.Size(21, 20)
        Me.cmdAmmyy.TabIndex = 1
        Me.cmdAmmyy.Text = "<"
        Me.cmdAmmyy.UseVisualStyleBackColor = True
        '
        'txtAmmyy
        '
        Me.txtAmmyy.Location = New System.Drawing.Point(15, 40)
        Me.txtAmmyy.Name = "txtAmmyy"
        Me.txtAmmyy.Size = New System.Drawing.Size(492, 20)
        Me.txtAmmyy.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox6)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(670, 316)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Web Browser"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.lblSelectedBrowser)
        Me.GroupBox6.Controls.Add(Me.Label13)
        Me.GroupBox6.Controls.Add(Me.rbOther)
        Me.GroupBox6.Controls.Add(Me.rbGoogleChrome)
        Me.GroupBox6.Controls.Add(Me.rbMozillaFirefox)
        Me.GroupBox6.Controls.Add(Me.rbInternetExplorer)
        Me.GroupBox6.Controls.Add(Me.cmdOther)
        Me.GroupBox6.Controls.Add(Me.txtOther)
        Me.GroupBox6.Controls.Add(Me.cmdGoogleChrome)
        Me.GroupBox6.Controls.Add(Me.txtGoogleChrome)
        Me.GroupBox6.Controls.Add(Me.cmdMozillaFirefox)
        Me.GroupBox6.Controls.Add(Me.txtMozillaFirefox)
        Me.GroupBox6.Controls.Add(Me.cmdInternetExplorer)
        Me.GroupBox6.Controls.Add(Me.txtInternetExplorer)
        Me.GroupBox6.Location = New System.Drawing.Point(16, 14)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(553, 216)
        Me.GroupBox6.TabIndex = 5
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Select Browser to use by Default"
        '
        'lblSelectedBrowser
        '
        Me.lblSelectedBrowser.AutoSize = True
        Me.lblSelectedBrowser.Location = New System.Drawing.Point(141, 181)
        Me.lblSelectedBrowser.Name = "lblSelectedBrowser"
        Me.lblSelectedBrowser.Size = New System.Drawing.Size(84, 13)
        Me.lblSelectedBrowser.TabIndex = 32
        Me.lblSelectedBrowser.Text = "Internet Explorer"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(33, 181)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(93, 13)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Selected Browser:"
        '
        'rbOther
        '
        Me.rbOther.AutoSize = True
        Me.rbOther.Location = New System.Drawing.Point(36, 141)
        Me.rbOther.Name = "rbOther"
        Me.rbOther.Size = New System.Drawing.Size(51, 17)
        Me.rbOther.TabIndex = 30
        Me.rbOther.Text = "Other"
        Me.rbOther.UseVisualStyleBackColor = True
        '
        'rbGoogleChrome
        '
        Me.rbGoogleChrome.AutoSize = True
        Me.rbGoogleChrome.Location = New System.Drawing.Point(36, 104)
        Me.rbGoogleChrome.Name = "rbGoogleChrome"
        Me.rbGoogleChrome.Size = New System.Drawing.Size(98, 17)
        Me.rbGoogleChrome.TabIndex = 29
        Me.rbGoogleChrome.Text = "Google Chrome"
        Me.rbGoogleChrome.UseVisualStyleBackColor = True
        '
        'rbMozillaFirefox
        '
        Me.rbMozillaFirefox.AutoSize = True
        Me.rbMozillaFirefox.Location = New System.Drawing.Point(36, 65)
        Me.rbMozillaFirefox.Name = "rbMozillaFirefox"
        Me.rbMozillaFirefox.Size = New System.Drawing.Size(91, 17)
        Me.rbMozillaFirefox.TabIndex = 28
        Me.rbMozillaFirefox.Text = "Mozilla Firefox"
        Me.rbMozillaFirefox.UseVisualStyleBackColor = True
        '
        'rbInternetExplorer
        '
        Me.rbInternetExplorer.AutoSize = True
        Me.rbInternetExplorer.Checked = True
        Me.rbInternetExplorer.Location = New System.Drawing.Point(36, 30)
        Me.rbInternetExplorer.Name = "rbInternetExplorer"
        Me.rbInternetExplorer.Size = New System.Drawing.Size(102, 17)
        Me.rbInternetExplorer.TabIndex = 27
        Me.rbInternetExplorer.TabStop = True
        Me.rbInternetExplorer.Text = "Internet Explorer"
        Me.rbInternetExplorer.UseVisualStyleBackColor = True
        '
        'cmdOther
        '
        Me.cmdOther.Location = New System.Drawing.Point(515, 140)
        Me.cmdOther.Name = "cmdOther"
        Me.cmdOther.Size = New System.Drawing.Size(21, 20)
        Me.cmdOther.TabIndex = 26
        Me.cmdOther.Text = "<"
        Me.cmdOther.UseVisualStyleBackColor = True
        '
        'txtOther
        '
        Me.txtOther.Location = New System.Drawing.Point(144, 140)
        Me.txtOther.Name = "txtOther"
        Me.txtOther.Size = New System.Drawing.Size(365, 20)
        Me.txtOther.TabIndex = 25
        '
        'cmdGoogleChrome
        '
        Me.cmdGoogleChrome.Location = New System.Drawing.Point(515, 103)
        Me.cmdGoogleChrome.Name = "cmdGoogleChrome"
        Me.cmdGoogleChrome.Size = New System.Drawing.Size(21, 20)
        Me.cmdGoogleChrome.TabIndex = 5
        Me.cmdGoogleChrome.Text = "<"
        Me.cmdGoogleChrome.UseVisualStyleBackColor = True
        '
        'txtGoogleChrome
        '
        Me.txtGoogleChrome.Location = New System.Drawing.Point(144, 103)
        Me.txtGoogleChrome.Name = "txtGoogleChrome"
        Me.txtGoogleChrome.Size = New System.Drawing.Size(365, 20)
        Me.txtGoogleChrome.TabIndex = 4
        '
        'cmdMozillaFirefox
        '
        Me.cmdMozillaFirefox.Location = New System.Drawing.Point(515, 64)
        Me.cmdMozillaFirefox.Name = "cmdMozillaFirefox"
        Me.cmdMozillaFirefox.Size = New System.Drawing.Size(21, 20)
        Me.cmdMozillaFirefox.TabIndex = 3
        Me.cmdMozillaFirefox.Text = "<"
        Me.cmdMozillaFirefox.UseVisualStyleBackColor = True
        '
        'txtMozillaFirefox
        '
        Me.txtMozillaFirefox.Location = New System.Drawing.Point(144, 64)
        Me.txtMozillaFirefox.Name = "txtMozillaFirefox"
        Me.txtMozillaFirefox.Size = New System.Drawing.Size(365, 20)
        Me.txtMozillaFirefox.TabIndex = 2
        '
        'cmdInternetExplorer
        '
        Me.cmdInternetExplorer.Location = New System.Drawing.Point(515, 29)
        Me.cmdInternetExplorer.Name = "cmdInternetExplorer"
        Me.cmdInternetExplorer.Size = New System.Drawing.Size(21, 20)
        Me.cmdInternetExplorer.TabIndex = 1
        Me.cmdInternetExplorer.Text = "<"
        Me.cmdInternetExplorer.UseVisualStyleBackColor = True
        '
        'txtInternetExplorer
        '
        Me.txtInternetExplorer.Location = New System.Drawing.Point(144, 29)
        Me.txtInternetExplorer.Name = "txtInternetExplorer"
        Me.txtInternetExplorer.Size = New System.Drawing.Size(365, 20)
        Me.txtInternetExplorer.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.lblVersions)
        Me.TabPage5.Controls.Add(Me.cmdForceUpdate)
        Me.TabPage5.Controls.Add(Me.lblUpdateStatus)
        Me.TabPage5.Controls.Add(Me.cmdCheckForUpdates)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(670, 316)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Update"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'lblVersions
        '
        Me.lblVersions.Location = New System.Drawing.Point(19, 162)
        Me.lblVersions.Name = "lblVersions"
        Me.lblVersions.Size = New System.Drawing.Size(546, 38)
        Me.lblVersions.TabIndex = 4
        Me.lblVersions.Text = "Label22"
        Me.lblVersions.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdForceUpdate
        '
        Me.cmdForceUpdate.Location = New System.Drawing.Point(173, 111)
        Me.cmdForceUpdate.Name = "cmdForceUpdate"
        Me.cmdForceUpdate.Size = New System.Drawing.Size(231, 26)
        Me.cmdForceUpdate.TabIndex = 2
        Me.cmdForceUpdate.Text = "Force Update"
        Me.cmdForceUpdate.UseVisualStyleBackColor = True
        '
        'lblUpdateStatus
        '
        Me.lblUpdateStatus.Location = New System.Drawing.Point(22, 232)
        Me.lblUpdateStatus.Name = "lblUpdateStatus"
        Me.lblUpdateStatus.Size = New System.Drawing.Size(543, 66)
        Me.lblUpdateStatus.TabIndex = 1
        Me.lblUpdateStatus.Text = "Update Status"
        Me.lblUpdateStatus.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdCheckForUpdates
        '
        Me.cmdCheckForUpdates.Location = New System.Drawing.Point(173, 79)
        Me.cmdCheckForUpdates.Name = "cmdCheckForUpdates"
        Me.cmdCheckForUpdates.Size = New System.Drawing.Size(231, 26)
        Me.cmdCheckForUpdates.TabIndex = 0
        Me.cmdCheckForUpdates.Text = "Check for Updates"
        Me.cmdCheckForUpdates.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.GroupBox3)
        Me.TabPage6.Controls.Add(Me.lblTransparentLevel)
        Me.TabPage6.Controls.Add(Me.TrackBarTransparency)
        Me.TabPage6.Controls.Add(Me.chkTransparent)
        Me.TabPage6.Location = New System.Drawing.Point(4, 25)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(670, 316)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Graphic Interface"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'lblTransparentLevel
        '
        Me.lblTransparentLevel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransparentLevel.Location = New System.Drawing.Point(522, 45)
        Me.lblTransparentLevel.Name = "lblTransparentLevel"
        Me.lblTransparentLevel.Size = New System.Drawing.Size(46, 28)
        Me.lblTransparentLevel.TabIndex = 2
        Me.lblTransparentLevel.Text = "50%"
        Me.lblTransparentLevel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TrackBarTransparency
        '
        Me.TrackBarTransparency.Location = New System.Drawing.Point(356, 48)
        Me.TrackBarTransparency.Maximum = 100
        Me.TrackBarTransparency.Minimum = 1
        Me.TrackBarTransparency.Name = "TrackBarTransparency"
        Me.TrackBarTransparency.Size = New System.Drawing.Size(160, 45)
        Me.TrackBarTransparency.TabIndex = 1
        Me.TrackBarTransparency.Value = 1
        '
        'chkTransparent
        '
        Me.chkTransparent.AutoSize = True
        Me.chkTransparent.Checked = True
        Me.chkTransparent.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTransparent.Location = New System.Drawing.Point(356, 25)
        Me.chkTransparent.Name = "chkTransparent"
        Me.chkTransparent.Size = New System.Drawing.Size(212, 17)
        Me.chkTransparent.TabIndex = 0
        Me.chkTransparent.Text = "Make Forms Transparent While Moving"
        Me.chkTransparent.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.rbSaveToExeLocation)
        Me.TabPage7.Controls.Add(Me.cmdLoadFromSharedLocation)
        Me.TabPage7.Controls.Add(Me.cmdLoadFromExeLocation)
        Me.TabPage7.Controls.Add(Me.rbSaveToSharedLocation)
        Me.TabPage7.Location = New System.Drawing.Point(4, 25)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(670, 316)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Config Save"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'rbSaveToExeLocation
        '
        Me.rbSaveToExeLocation.AutoSize = True
        Me.rbSaveToExeLocation.Location = New System.Drawing.Point(337, 93)
        Me.rbSaveToExeLocation.Name = "rbSaveToExeLocation"
        Me.rbSaveToExeLocation.Size = New System.Drawing.Size(191, 17)
        Me.rbSaveToExeLocation.TabIndex = 10
        Me.rbSaveToExeLocation.Text = "Save To EXE Folder (one per EXE)"
        Me.rbSaveToExeLocation.UseVisualStyleBackColor = True
        '
        'cmdLoadFromSharedLocation
        '
        Me.cmdLoadFromSharedLocation.Location = New System.Drawing.Point(64, 45)
        Me.cmdLoadFromSharedLocation.Name = "cmdLoadFromSharedLocation"
        Me.cmdLoadFromSharedLocation.Size = New System.Drawing.Size(236, 23)
        Me.cmdLoadFromSharedLocation.TabIndex = 7
        Me.cmdLoadFromSharedLocation.Text = "Load Settings From Shared Location"
        Me.cmdLoadFromSharedLocation.UseVisualStyleBackColor = True
        '
        'cmdLoadFromExeLocation
        '
        Me.cmdLoadFromExeLocation.Location = New System.Drawing.Point(64, 90)
        Me.cmdLoadFromExeLocation.Name = "cmdLoadFromExeLocation"
        Me.cmdLoadFromExeLocation.Size = New System.Drawing.Size(236, 23)
        Me.cmdLoadFromExeLocation.TabIndex = 8
        Me.cmdLoadFromExeLocation.Text = "Load Settings From EXE Folder"
        Me.cmdLoadFromExeLocation.UseVisualStyleBackColor = True
        '
        'rbSaveToSharedLocation
        '
        Me.rbSaveToSharedLocation.AutoSize = True
        Me.rbSaveToSharedLocation.Checked = True
        Me.rbSaveToSharedLocation.Location = New System.Drawing.Point(337, 48)
        Me.rbSaveToSharedLocation.Name = "rbSaveToSharedLocation"
        Me.rbSaveToSharedLocation.Size = New System.Drawing.Size(230, 17)
        Me.rbSaveToSharedLocation.TabIndex = 9
        Me.rbSaveToSharedLocation.TabStop = True
        Me.rbSaveToSharedLocation.Text = "Save To Shared Location (one for all users)"
        Me.rbSaveToSharedLocation.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.txtWebServiceSubFolder)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.cboWebServiceEncryption)
        Me.GroupBox2.Controls.Add(Me.cmdConnectWebService)
        Me.GroupBox2.Location = New System.Drawing.Point(735, 37)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(521, 136)
        Me.GroupBox2.TabIndex = 35
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(83, 105)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(118, 13)
        Me.Label23.TabIndex = 37
        Me.Label23.Text = "Example: sugarcrm/rest"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(14, 85)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(58, 13)
        Me.Label22.TabIndex = 36
        Me.Label22.Text = "Sub Folder"
        '
        'txtWebServiceSubFolder
        '
        Me.txtWebServiceSubFolder.Location = New System.Drawing.Point(86, 82)
        Me.txtWebServiceSubFolder.Name = "txtWebServiceSubFolder"
        Me.txtWebServiceSubFolder.Size = New System.Drawing.Size(187, 20)
        Me.txtWebServiceSubFolder.TabIndex = 35
        Me.txtWebServiceSubFolder.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(288, 24)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 13)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "Encryption"
        '
        'cboWebServiceEncryption
        '
        Me.cboWebServiceEncryption.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWebServiceEncryption.FormattingEnabled = True
        Me.cboWebServiceEncryption.Items.AddRange(New Object() {"SSL", "TLS"})
        Me.cboWebServiceEncryption.Location = New System.Drawing.Point(351, 20)
        Me.cboWebServiceEncryption.Name = "cboWebServiceEncryption"
        Me.cboWebServiceEncryption.Size = New System.Drawing.Size(77, 21)
        Me.cboWebServiceEncryption.TabIndex = 33
        '
        'cmdConnectWebService
        '
        Me.cmdConnectWebService.Location = New System.Drawing.Point(444, 19)
        Me.cmdConnectWebService.Name = "cmdConnectWebService"
        Me.cmdConnectWebService.Size = New System.Drawing.Size(63, 20)
        Me.cmdConnectWebService.TabIndex = 2
        Me.cmdConnectWebService.Text = "Connect"
        Me.cmdConnectWebService.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label20)
        Me.GroupBox7.Controls.Add(Me.txtSugarCRMSoapUrl)
        Me.GroupBox7.Location = New System.Drawing.Point(735, 272)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(521, 53)
        Me.GroupBox7.TabIndex = 32
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "SugarCRM Soap URL"
        Me.GroupBox7.Visible = False
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(13, 22)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 13)
        Me.Label20.TabIndex = 31
        Me.Label20.Text = "Address"
        '
        'txtSugarCRMSoapUrl
        '
        Me.txtSugarCRMSoapUrl.Location = New System.Drawing.Point(85, 19)
        Me.txtSugarCRMSoapUrl.Name = "txtSugarCRMSoapUrl"
        Me.txtSugarCRMSoapUrl.Size = New System.Drawing.Size(352, 20)
        Me.txtSugarCRMSoapUrl.TabIndex = 0
        '
        'GroupBoxREST
        '
        Me.GroupBoxREST.Controls.Add(Me.Label19)
        Me.GroupBoxREST.Controls.Add(Me.cmdConnectREST)
        Me.GroupBoxREST.Controls.Add(Me.txtRESTAddress)
        Me.GroupBoxREST.Location = New System.Drawing.Point(735, 192)
        Me.GroupBoxREST.Name = "GroupBoxREST"
        Me.GroupBoxREST.Size = New System.Drawing.Size(521, 53)
        Me.GroupBoxREST.TabIndex = 8
        Me.GroupBoxREST.TabStop = False
        Me.GroupBoxREST.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(13, 22)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(61, 13)
        Me.Label19.TabIndex = 31
        Me.Label19.Text = "REST Add."
        '
        'cmdConnectREST
        '
        Me.cmdConnectREST.Location = New System.Drawing.Point(443, 18)
        Me.cmdConnectREST.Name = "cmdConnectREST"
        Me.cmdConnectREST.Size = New System.Drawing.Size(63, 20)
        Me.cmdConnectREST.TabIndex = 2
        Me.cmdConnectREST.Text = "Connect"
        Me.cmdConnectREST.UseVisualStyleBackColor = True
        '
        'txtRESTAddress
        '
        Me.txtRESTAddress.Location = New System.Drawing.Point(85, 19)
        Me.txtRESTAddress.Name = "txtRESTAddress"
        Me.txtRESTAddress.Size = New System.Drawing.Size(352, 20)
        Me.txtRESTAddress.TabIndex = 0
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(120, 363)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(191, 39)
        Me.cmdCancel.TabIndex = 11
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(372, 363)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(191, 39)
        Me.cmdSave.TabIndex = 10
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.chkOpen_Tasks)
        Me.GroupBox3.Controls.Add(Me.chkOpen_Purchases)
        Me.GroupBox3.Controls.Add(Me.chkOpen_Backups)
        Me.GroupBox3.Controls.Add(Me.chkOpen_Cases)
        Me.GroupBox3.Controls.Add(Me.chkOpen_Stations)
        Me.GroupBox3.Controls.Add(Me.chkOpen_Account)
        Me.GroupBox3.Controls.Add(Me.chkOpen_Trackers)
        Me.GroupBox3.Controls.Add(Me.chkOpen_Esxi)
        Me.GroupBox3.Location = New System.Drawing.Point(22, 20)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(134, 270)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Open At Startup"
        '
        'chkOpen_Account
        '
        Me.chkOpen_Account.AutoSize = True
        Me.chkOpen_Account.Location = New System.Drawing.Point(26, 28)
        Me.chkOpen_Account.Name = "chkOpen_Account"
        Me.chkOpen_Account.Size = New System.Drawing.Size(71, 17)
        Me.chkOpen_Account.TabIndex = 0
        Me.chkOpen_Account.Text = "Accounts"
        Me.chkOpen_Account.UseVisualStyleBackColor = True
        '
        'chkOpen_Cases
        '
        Me.chkOpen_Cases.AutoSize = True
        Me.chkOpen_Cases.Location = New System.Drawing.Point(26, 51)
        Me.chkOpen_Cases.Name = "chkOpen_Cases"
        Me.chkOpen_Cases.Size = New System.Drawing.Size(55, 17)
        Me.chkOpen_Cases.TabIndex = 1
        Me.chkOpen_Cases.Text = "Cases"
        Me.chkOpen_Cases.UseVisualStyleBackColor = True
        '
        'chkOpen_Purchases
        '
        Me.chkOpen_Purchases.AutoSize = True
        Me.chkOpen_Purchases.Location = New System.Drawing.Point(26, 74)
        Me.chkOpen_Purchases.Name = "chkOpen_Purchases"
        Me.chkOpen_Purchases.Size = New System.Drawing.Size(76, 17)
        Me.chkOpen_Purchases.TabIndex = 2
        Me.chkOpen_Purchases.Text = "Purchases"
        Me.chkOpen_Purchases.UseVisualStyleBackColor = True
        '
        'chkOpen_Esxi
        '
        Me.chkOpen_Esxi.AutoSize = True
        Me.chkOpen_Esxi.Location = New System.Drawing.Point(26, 139)
        Me.chkOpen_Esxi.Name = "chkOpen_Esxi"
        Me.chkOpen_Esxi.Size = New System.Drawing.Size(45, 17)
        Me.chkOpen_Esxi.TabIndex = 7
        Me.chkOpen_Esxi.Text = "Esxi"
        Me.chkOpen_Esxi.UseVisualStyleBackColor = True
        '
        'chkOpen_Backups
        '
        Me.chkOpen_Backups.AutoSize = True
        Me.chkOpen_Backups.Location = New System.Drawing.Point(26, 185)
        Me.chkOpen_Backups.Name = "chkOpen_Backups"
        Me.chkOpen_Backups.Size = New System.Drawing.Size(68, 17)
        Me.chkOpen_Backups.TabIndex = 6
        Me.chkOpen_Backups.Text = "Backups"
        Me.chkOpen_Backups.UseVisualStyleBackColor = True
        '
        'chkOpen_Tasks
        '
        Me.chkOpen_Tasks.AutoSize = True
        Me.chkOpen_Tasks.Location = New System.Drawing.Point(26, 208)
        Me.chkOpen_Tasks.Name = "chkOpen_Tasks"
        Me.chkOpen_Tasks.Size = New System.Drawing.Size(55, 17)
        Me.chkOpen_Tasks.TabIndex = 5
        Me.chkOpen_Tasks.Text = "Tasks"
        Me.chkOpen_Tasks.UseVisualStyleBackColor = True
        '
        'chkOpen_Trackers
        '
        Me.chkOpen_Trackers.AutoSize = True
        Me.chkOpen_Trackers.Location = New System.Drawing.Point(26, 116)
        Me.chkOpen_Trackers.Name = "chkOpen_Trackers"
        Me.chkOpen_Trackers.Size = New System.Drawing.Size(68, 17)
        Me.chkOpen_Trackers.TabIndex = 4
        Me.chkOpen_Trackers.Text = "Trackers"
        Me.chkOpen_Trackers.UseVisualStyleBackColor = True
        '
        'chkOpen_Stations
        '
        Me.chkOpen_Stations.AutoSize = True
        Me.chkOpen_Stations.Location = New System.Drawing.Point(26, 162)
        Me.chkOpen_Stations.Name = "chkOpen_Stations"
        Me.chkOpen_Stations.Size = New System.Drawing.Size(64, 17)
        Me.chkOpen_Stations.TabIndex = 8
        Me.chkOpen_Stations.Text = "Stations"
        Me.chkOpen_Stations.UseVisualStyleBackColor = True
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(708, 412)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBoxREST)
        Me.Controls.Add(Me.GroupBox7)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Settings"
        Me.TopMost = True
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBoxForceProtocol.ResumeLayout(False)
        Me.GroupBoxForceProtocol.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBoxTalkswitch.ResumeLayout(False)
        Me.GroupBoxTalkswitch.PerformLayout()
        Me.GroupBoxOther.ResumeLayout(False)
        Me.GroupBoxOther.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.TrackBarTransparency, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBoxREST.ResumeLayout(False)
        Me.GroupBoxREST.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtSugarCRMSoapUrl As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxREST As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cmdConnectREST As System.Windows.Forms.Button
    Friend WithEvents txtRESTAddress As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents optSoftPhone As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBoxTalkswitch As System.Windows.Forms.GroupBox
    Friend WithEvents rbYealinkPhone As System.Windows.Forms.RadioButton
    Friend WithEvents rbFortiNetPhone As System.Windows.Forms.RadioButton
    Friend WithEvents cmdClearCache As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtPhonePrefix As System.Windows.Forms.TextBox
    Friend WithEvents txtPhonePassword As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPhoneUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPhoneIP As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxOther As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmdSoftPhoneBrowse As System.Windows.Forms.Button
    Friend WithEvents txtSoftPhonePath As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cmdPickProcessName As System.Windows.Forms.Button
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtSoftPhoneProcessName As System.Windows.Forms.TextBox
    Friend WithEvents optIpPhoneSelection As System.Windows.Forms.RadioButton
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents chkMapDrives As System.Windows.Forms.CheckBox
    Friend WithEvents lblRunningFrom As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents cmdAnyDesk As System.Windows.Forms.Button
    Friend WithEvents txtAnyDesk As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents cmdvSphere As System.Windows.Forms.Button
    Friend WithEvents txtvSphere As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdUltraVNC As System.Windows.Forms.Button
    Friend WithEvents txtUltraVNC As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdTeamViewer As System.Windows.Forms.Button
    Friend WithEvents txtTeamViewer As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdAmmyy As System.Windows.Forms.Button
    Friend WithEvents txtAmmyy As System.Windows.Forms.TextBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSelectedBrowser As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents rbOther As System.Windows.Forms.RadioButton
    Friend WithEvents rbGoogleChrome As System.Windows.Forms.RadioButton
    Friend WithEvents rbMozillaFirefox As System.Windows.Forms.RadioButton
    Friend WithEvents rbInternetExplorer As System.Windows.Forms.RadioButton
    Friend WithEvents cmdOther As System.Windows.Forms.Button
    Friend WithEvents txtOther As System.Windows.Forms.TextBox
    Friend WithEvents cmdGoogleChrome As System.Windows.Forms.Button
    Friend WithEvents txtGoogleChrome As System.Windows.Forms.TextBox
    Friend WithEvents cmdMozillaFirefox As System.Windows.Forms.Button
    Friend WithEvents txtMozillaFirefox As System.Windows.Forms.TextBox
    Friend WithEvents cmdInternetExplorer As System.Windows.Forms.Button
    Friend WithEvents txtInternetExplorer As System.Windows.Forms.TextBox
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents lblVersions As System.Windows.Forms.Label
    Friend WithEvents cmdForceUpdate As System.Windows.Forms.Button
    Friend WithEvents lblUpdateStatus As System.Windows.Forms.Label
    Friend WithEvents cmdCheckForUpdates As System.Windows.Forms.Button
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents lblTransparentLevel As System.Windows.Forms.Label
    Friend WithEvents TrackBarTransparency As System.Windows.Forms.TrackBar
    Friend WithEvents chkTransparent As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents rbSaveToExeLocation As System.Windows.Forms.RadioButton
    Friend WithEvents cmdLoadFromSharedLocation As System.Windows.Forms.Button
    Friend WithEvents cmdLoadFromExeLocation As System.Windows.Forms.Button
    Friend WithEvents rbSaveToSharedLocation As System.Windows.Forms.RadioButton
    Friend WithEvents lblAppPath As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents cboWebServiceEncryption As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmdConnectWebService As System.Windows.Forms.Button
    Friend WithEvents txtWebService As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtWebServiceSubFolder As System.Windows.Forms.TextBox
    Friend WithEvents cmdOptions As System.Windows.Forms.Button
    Friend WithEvents chkForceProtocols As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBoxForceProtocol As System.Windows.Forms.GroupBox
    Friend WithEvents chkCertificate As System.Windows.Forms.CheckBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cboProtocol As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents chkSecureConnection As System.Windows.Forms.CheckBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkOpen_Stations As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpen_Esxi As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpen_Backups As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpen_Tasks As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpen_Trackers As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpen_Purchases As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpen_Cases As System.Windows.Forms.CheckBox
    Friend WithEvents chkOpen_Account As System.Windows.Forms.CheckBox
End Class
