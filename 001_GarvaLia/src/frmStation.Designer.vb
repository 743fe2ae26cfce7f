Partial Class frmStation
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Basic_Information = New System.Windows.Forms.TabPage()
        Me.Other_Information = New System.Windows.Forms.TabPage()
        Me.Networking = New System.Windows.Forms.TabPage()
        Me.Users_And_Dates = New System.Windows.Forms.TabPage()
        Me.Configuration = New System.Windows.Forms.TabPage()
        Me.Mikrotik_p = New System.Windows.Forms.TabPage()
        Me.Health_tab = New System.Windows.Forms.TabPage()
        Me.Tasks_tab = New System.Windows.Forms.TabPage()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.cmdReload2 = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFriendlyName = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtAccount = New System.Windows.Forms.TextBox()
        Me.cmdAccount = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtComputerName = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtManufacturer = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtComputerModel = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtOperatingSystem = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtOSVersion = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtSystemType = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCpuName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtCpuIdentifier = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCpuSpeed = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtTotalMemory = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtFreeMemory = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtWindowsKey = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtOfficeVersion = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtOfficeKey = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtUpTime = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtUpTimeInSeconds = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtAnyDeskID = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtAnyDeskName = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtAnyDeskVersion = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtRunningVersion = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtIloResult = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtIloLastRead = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lstHardDrives = New System.Windows.Forms.ListView()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lstProcesses = New System.Windows.Forms.ListView()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lstServices = New System.Windows.Forms.ListView()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.lstActiveSessions = New System.Windows.Forms.ListView()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.txtWindowsUpdateLog = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.txtInternalIP = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtExternalIP = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtIspName = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtIspCity = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtLocation = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.txtInternetSpeed = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.txtStationLocalID = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtLastCheckedIn = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtDateCreated = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtCreatedBy = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtDateModified = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.txtModifiedBy = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.txtConfigFriendlyName = New System.Windows.Forms.TextBox()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.txtConfigAccountName = New System.Windows.Forms.TextBox()
        Me.lblConfigAccountID = New System.Windows.Forms.Label()
        Me.cmdConfigAccount = New System.Windows.Forms.Button()
        Me.cmdConfigAccountClear = New System.Windows.Forms.Button()
        Me.cmdAccountSave = New System.Windows.Forms.Button()
        Me.chkConfigMonitorThisStation = New System.Windows.Forms.CheckBox()
        Me.chkConfigAlwaysON = New System.Windows.Forms.CheckBox()
        Me.chkConfigSendToStation = New System.Windows.Forms.CheckBox()
        Me.chkConfigAnyDeskUpdate = New System.Windows.Forms.CheckBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.cboConfigReportToServer = New System.Windows.Forms.ComboBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtConfigHardDrives = New System.Windows.Forms.TextBox()
        Me.cmdDefaultDrives = New System.Windows.Forms.Button()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.chkConfigHdAuto = New System.Windows.Forms.CheckBox()
        Me.chkHdAutoClear = New System.Windows.Forms.CheckBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtConfigProcessMonitor = New System.Windows.Forms.TextBox()
        Me.cmdDefaultProcess = New System.Windows.Forms.Button()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtConfigServiceMonitor = New System.Windows.Forms.TextBox()
        Me.cmdDefaultService = New System.Windows.Forms.Button()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.cboConfigServiceInterval = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.chkConfig_WU_Control = New System.Windows.Forms.CheckBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.cboConfig_WU_Day = New System.Windows.Forms.ComboBox()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.cboConfig_WU_Time = New System.Windows.Forms.ComboBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cboRebootDay = New System.Windows.Forms.ComboBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.cboRebootTime = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.chkConfigIloRead = New System.Windows.Forms.CheckBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtConfigIloUrl = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.txtConfigIloUser = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.txtConfigIloPassword = New System.Windows.Forms.TextBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.cboConfigIloVersion = New System.Windows.Forms.ComboBox()
        Me.TextBox19 = New System.Windows.Forms.TextBox()
        Me.TextBox20 = New System.Windows.Forms.TextBox()
        Me.TextBox25 = New System.Windows.Forms.TextBox()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.txtMikrotik_Model = New System.Windows.Forms.TextBox()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txtMikrotik_Firmware = New System.Windows.Forms.TextBox()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.txtMikrotik_SerialNumber = New System.Windows.Forms.TextBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.txtMikrotik_ExternalIP = New System.Windows.Forms.TextBox()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txtMikrotik_RemoteRequest = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txtMikrotik_Cloud = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.lblMikrotik_LastRead = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.txtMikrotik_IpServices = New System.Windows.Forms.TextBox()
        Me.chkSfc = New System.Windows.Forms.CheckBox()
        Me.GroupBoxSfc = New System.Windows.Forms.GroupBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.cboSfc_Hour = New System.Windows.Forms.ComboBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.cboSfcMinute = New System.Windows.Forms.ComboBox()
        Me.Sfc_Wait = New System.Windows.Forms.PictureBox()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.lblSfcLastRun = New System.Windows.Forms.Label()
        Me.txtSfcResult = New System.Windows.Forms.TextBox()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdTask_New = New System.Windows.Forms.ToolStripButton()
        Me.cmdTask_OpenEdit = New System.Windows.Forms.ToolStripButton()
        Me.cmdTask_Delete = New System.Windows.Forms.ToolStripButton()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.lstTasks = New System.Windows.Forms.ListView()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.txtTaskTask = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.txtTaskResult = New System.Windows.Forms.TextBox()
        Me.ID_c = New System.Windows.Forms.ColumnHeader()
        Me.DateToRun_c = New System.Windows.Forms.ColumnHeader()
        Me.TaskName_c = New System.Windows.Forms.ColumnHeader()
        Me.Task_c = New System.Windows.Forms.ColumnHeader()
        Me.Result_c = New System.Windows.Forms.ColumnHeader()
        Me.CommandType = New System.Windows.Forms.ColumnHeader()
        Me.Date_Start = New System.Windows.Forms.ColumnHeader()
        Me.Date_End = New System.Windows.Forms.ColumnHeader()
        Me.ReportedToServer = New System.Windows.Forms.ColumnHeader()
        Me.Task_Ran = New System.Windows.Forms.ColumnHeader()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.Basic_Information.SuspendLayout()
        Me.Other_Information.SuspendLayout()
        Me.Networking.SuspendLayout()
        Me.Users_And_Dates.SuspendLayout()
        Me.Configuration.SuspendLayout()
        Me.Mikrotik_p.SuspendLayout()
        Me.Health_tab.SuspendLayout()
        Me.Tasks_tab.SuspendLayout()
        Me.GroupBoxSfc.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Basic_Information)
        Me.TabControl1.Controls.Add(Me.Other_Information)
        Me.TabControl1.Controls.Add(Me.Networking)
        Me.TabControl1.Controls.Add(Me.Users_And_Dates)
        Me.TabControl1.Controls.Add(Me.Configuration)
        Me.TabControl1.Controls.Add(Me.Mikrotik_p)
        Me.TabControl1.Controls.Add(Me.Health_tab)
        Me.TabControl1.Controls.Add(Me.Tasks_tab)
        Me.TabControl1.Location = New System.Drawing.Point(8, 8)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(860, 520)
        '
        'Basic_Information
        '
        Me.Basic_Information.Controls.Add(Me.Label1)
        Me.Basic_Information.Controls.Add(Me.txtFriendlyName)
        Me.Basic_Information.Controls.Add(Me.Label18)
        Me.Basic_Information.Controls.Add(Me.txtAccount)
        Me.Basic_Information.Controls.Add(Me.cmdAccount)
        Me.Basic_Information.Controls.Add(Me.Label17)
        Me.Basic_Information.Controls.Add(Me.txtComputerName)
        Me.Basic_Information.Controls.Add(Me.Label15)
        Me.Basic_Information.Controls.Add(Me.txtManufacturer)
        Me.Basic_Information.Controls.Add(Me.Label16)
        Me.Basic_Information.Controls.Add(Me.txtComputerModel)
        Me.Basic_Information.Controls.Add(Me.Label2)
        Me.Basic_Information.Controls.Add(Me.txtOperatingSystem)
        Me.Basic_Information.Controls.Add(Me.Label3)
        Me.Basic_Information.Controls.Add(Me.txtOSVersion)
        Me.Basic_Information.Controls.Add(Me.Label4)
        Me.Basic_Information.Controls.Add(Me.txtSystemType)
        Me.Basic_Information.Controls.Add(Me.Label7)
        Me.Basic_Information.Controls.Add(Me.txtCpuName)
        Me.Basic_Information.Controls.Add(Me.Label6)
        Me.Basic_Information.Controls.Add(Me.txtCpuIdentifier)
        Me.Basic_Information.Controls.Add(Me.Label5)
        Me.Basic_Information.Controls.Add(Me.txtCpuSpeed)
        Me.Basic_Information.Controls.Add(Me.Label10)
        Me.Basic_Information.Controls.Add(Me.txtTotalMemory)
        Me.Basic_Information.Controls.Add(Me.Label9)
        Me.Basic_Information.Controls.Add(Me.txtFreeMemory)
        Me.Basic_Information.Controls.Add(Me.Label12)
        Me.Basic_Information.Controls.Add(Me.txtWindowsKey)
        Me.Basic_Information.Controls.Add(Me.Label11)
        Me.Basic_Information.Controls.Add(Me.txtOfficeVersion)
        Me.Basic_Information.Controls.Add(Me.Label8)
        Me.Basic_Information.Controls.Add(Me.txtOfficeKey)
        Me.Basic_Information.Controls.Add(Me.Label13)
        Me.Basic_Information.Controls.Add(Me.txtUpTime)
        Me.Basic_Information.Controls.Add(Me.Label14)
        Me.Basic_Information.Controls.Add(Me.txtUpTimeInSeconds)
        Me.Basic_Information.Controls.Add(Me.Label19)
        Me.Basic_Information.Controls.Add(Me.txtAnyDeskID)
        Me.Basic_Information.Controls.Add(Me.Label20)
        Me.Basic_Information.Controls.Add(Me.txtAnyDeskName)
        Me.Basic_Information.Controls.Add(Me.Label21)
        Me.Basic_Information.Controls.Add(Me.txtAnyDeskVersion)
        Me.Basic_Information.Controls.Add(Me.Label60)
        Me.Basic_Information.Controls.Add(Me.txtRunningVersion)
        Me.Basic_Information.Name = "Basic_Information"
        Me.Basic_Information.Text = "Basic Information"
        '
        'Other_Information
        '
        Me.Other_Information.Controls.Add(Me.Label28)
        Me.Other_Information.Controls.Add(Me.txtIloResult)
        Me.Other_Information.Controls.Add(Me.Label29)
        Me.Other_Information.Controls.Add(Me.txtIloLastRead)
        Me.Other_Information.Controls.Add(Me.Label24)
        Me.Other_Information.Controls.Add(Me.lstHardDrives)
        Me.Other_Information.Controls.Add(Me.Label26)
        Me.Other_Information.Controls.Add(Me.lstProcesses)
        Me.Other_Information.Controls.Add(Me.Label23)
        Me.Other_Information.Controls.Add(Me.lstServices)
        Me.Other_Information.Controls.Add(Me.Label22)
        Me.Other_Information.Controls.Add(Me.lstActiveSessions)
        Me.Other_Information.Controls.Add(Me.Label61)
        Me.Other_Information.Controls.Add(Me.txtDescription)
        Me.Other_Information.Controls.Add(Me.Label64)
        Me.Other_Information.Controls.Add(Me.txtWindowsUpdateLog)
        Me.Other_Information.Name = "Other_Information"
        Me.Other_Information.Text = "Other Information"
        '
        'Networking
        '
        Me.Networking.Controls.Add(Me.Label35)
        Me.Networking.Controls.Add(Me.txtInternalIP)
        Me.Networking.Controls.Add(Me.Label34)
        Me.Networking.Controls.Add(Me.txtExternalIP)
        Me.Networking.Controls.Add(Me.Label33)
        Me.Networking.Controls.Add(Me.txtIspName)
        Me.Networking.Controls.Add(Me.Label31)
        Me.Networking.Controls.Add(Me.txtIspCity)
        Me.Networking.Controls.Add(Me.Label25)
        Me.Networking.Controls.Add(Me.txtLocation)
        Me.Networking.Controls.Add(Me.Label30)
        Me.Networking.Controls.Add(Me.txtInternetSpeed)
        Me.Networking.Name = "Networking"
        Me.Networking.Text = "Networking"
        '
        'Users_And_Dates
        '
        Me.Users_And_Dates.Controls.Add(Me.Label40)
        Me.Users_And_Dates.Controls.Add(Me.txtStationLocalID)
        Me.Users_And_Dates.Controls.Add(Me.Label36)
        Me.Users_And_Dates.Controls.Add(Me.txtLastCheckedIn)
        Me.Users_And_Dates.Controls.Add(Me.Label42)
        Me.Users_And_Dates.Controls.Add(Me.txtDateCreated)
        Me.Users_And_Dates.Controls.Add(Me.Label39)
        Me.Users_And_Dates.Controls.Add(Me.txtCreatedBy)
        Me.Users_And_Dates.Controls.Add(Me.Label41)
        Me.Users_And_Dates.Controls.Add(Me.txtDateModified)
        Me.Users_And_Dates.Controls.Add(Me.Label38)
        Me.Users_And_Dates.Controls.Add(Me.txtModifiedBy)
        Me.Users_And_Dates.Name = "Users_And_Dates"
        Me.Users_And_Dates.Text = "Users And Dates"
        '
        'Configuration
        '
        Me.Configuration.Controls.Add(Me.Label46)
        Me.Configuration.Controls.Add(Me.txtConfigFriendlyName)
        Me.Configuration.Controls.Add(Me.Label62)
        Me.Configuration.Controls.Add(Me.txtConfigAccountName)
        Me.Configuration.Controls.Add(Me.lblConfigAccountID)
        Me.Configuration.Controls.Add(Me.cmdConfigAccount)
        Me.Configuration.Controls.Add(Me.cmdConfigAccountClear)
        Me.Configuration.Controls.Add(Me.cmdAccountSave)
        Me.Configuration.Controls.Add(Me.chkConfigMonitorThisStation)
        Me.Configuration.Controls.Add(Me.chkConfigAlwaysON)
        Me.Configuration.Controls.Add(Me.chkConfigSendToStation)
        Me.Configuration.Controls.Add(Me.chkConfigAnyDeskUpdate)
        Me.Configuration.Controls.Add(Me.Label50)
        Me.Configuration.Controls.Add(Me.cboConfigReportToServer)
        Me.Configuration.Controls.Add(Me.Label51)
        Me.Configuration.Controls.Add(Me.Label43)
        Me.Configuration.Controls.Add(Me.txtConfigHardDrives)
        Me.Configuration.Controls.Add(Me.cmdDefaultDrives)
        Me.Configuration.Controls.Add(Me.Label54)
        Me.Configuration.Controls.Add(Me.chkConfigHdAuto)
        Me.Configuration.Controls.Add(Me.chkHdAutoClear)
        Me.Configuration.Controls.Add(Me.Label49)
        Me.Configuration.Controls.Add(Me.txtConfigProcessMonitor)
        Me.Configuration.Controls.Add(Me.cmdDefaultProcess)
        Me.Configuration.Controls.Add(Me.Label48)
        Me.Configuration.Controls.Add(Me.txtConfigServiceMonitor)
        Me.Configuration.Controls.Add(Me.cmdDefaultService)
        Me.Configuration.Controls.Add(Me.Label44)
        Me.Configuration.Controls.Add(Me.cboConfigServiceInterval)
        Me.Configuration.Controls.Add(Me.Label47)
        Me.Configuration.Controls.Add(Me.Label45)
        Me.Configuration.Controls.Add(Me.chkConfig_WU_Control)
        Me.Configuration.Controls.Add(Me.Label37)
        Me.Configuration.Controls.Add(Me.cboConfig_WU_Day)
        Me.Configuration.Controls.Add(Me.Label63)
        Me.Configuration.Controls.Add(Me.cboConfig_WU_Time)
        Me.Configuration.Controls.Add(Me.Label52)
        Me.Configuration.Controls.Add(Me.Label32)
        Me.Configuration.Controls.Add(Me.cboRebootDay)
        Me.Configuration.Controls.Add(Me.Label53)
        Me.Configuration.Controls.Add(Me.cboRebootTime)
        Me.Configuration.Controls.Add(Me.Label55)
        Me.Configuration.Controls.Add(Me.chkConfigIloRead)
        Me.Configuration.Controls.Add(Me.Label58)
        Me.Configuration.Controls.Add(Me.txtConfigIloUrl)
        Me.Configuration.Controls.Add(Me.Label57)
        Me.Configuration.Controls.Add(Me.txtConfigIloUser)
        Me.Configuration.Controls.Add(Me.Label56)
        Me.Configuration.Controls.Add(Me.txtConfigIloPassword)
        Me.Configuration.Controls.Add(Me.Label59)
        Me.Configuration.Controls.Add(Me.cboConfigIloVersion)
        Me.Configuration.Controls.Add(Me.TextBox19)
        Me.Configuration.Controls.Add(Me.TextBox20)
        Me.Configuration.Controls.Add(Me.TextBox25)
        Me.Configuration.Name = "Configuration"
        Me.Configuration.Text = "Configuration"
        '
        'Mikrotik_p
        '
        Me.Mikrotik_p.Controls.Add(Me.Label65)
        Me.Mikrotik_p.Controls.Add(Me.txtMikrotik_Model)
        Me.Mikrotik_p.Controls.Add(Me.Label66)
        Me.Mikrotik_p.Controls.Add(Me.txtMikrotik_Firmware)
        Me.Mikrotik_p.Controls.Add(Me.Label67)
        Me.Mikrotik_p.Controls.Add(Me.txtMikrotik_SerialNumber)
        Me.Mikrotik_p.Controls.Add(Me.Label68)
        Me.Mikrotik_p.Controls.Add(Me.txtMikrotik_ExternalIP)
        Me.Mikrotik_p.Controls.Add(Me.Label69)
        Me.Mikrotik_p.Controls.Add(Me.txtMikrotik_RemoteRequest)
        Me.Mikrotik_p.Controls.Add(Me.Label71)
        Me.Mikrotik_p.Controls.Add(Me.txtMikrotik_Cloud)
        Me.Mikrotik_p.Controls.Add(Me.Label72)
        Me.Mikrotik_p.Controls.Add(Me.lblMikrotik_LastRead)
        Me.Mikrotik_p.Controls.Add(Me.Label70)
        Me.Mikrotik_p.Controls.Add(Me.txtMikrotik_IpServices)
        Me.Mikrotik_p.Name = "Mikrotik_p"
        Me.Mikrotik_p.Text = "Mikrotik"
        '
        'Health_tab
        '
        Me.Health_tab.Controls.Add(Me.chkSfc)
        Me.Health_tab.Controls.Add(Me.GroupBoxSfc)
        Me.Health_tab.Controls.Add(Me.Sfc_Wait)
        Me.Health_tab.Controls.Add(Me.Label102)
        Me.Health_tab.Controls.Add(Me.lblSfcLastRun)
        Me.Health_tab.Controls.Add(Me.txtSfcResult)
        Me.Health_tab.Name = "Health_tab"
        Me.Health_tab.Text = "Health"
        '
        'Tasks_tab
        '
        Me.Tasks_tab.Controls.Add(Me.ToolStrip1)
        Me.Tasks_tab.Controls.Add(Me.Label75)
        Me.Tasks_tab.Controls.Add(Me.lstTasks)
        Me.Tasks_tab.Controls.Add(Me.GroupBox4)
        Me.Tasks_tab.Name = "Tasks_tab"
        Me.Tasks_tab.Text = "Tasks"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(8, 541)
        Me.Label27.Name = "Label27"
        Me.Label27.Text = "ID"
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(32, 538)
        Me.txtID.Name = "txtID"
        Me.txtID.ReadOnly = True
        Me.txtID.Size = New System.Drawing.Size(260, 20)
        '
        'lblStatus
        '
        Me.lblStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatus.Location = New System.Drawing.Point(300, 538)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(320, 20)
        '
        'cmdReload2
        '
        Me.cmdReload2.Location = New System.Drawing.Point(630, 536)
        Me.cmdReload2.Name = "cmdReload2"
        Me.cmdReload2.Size = New System.Drawing.Size(75, 23)
        Me.cmdReload2.Text = "Reload"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(712, 536)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSave.Text = "Save"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(794, 536)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.Text = "Close"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "Friendly Name"
        '
        'txtFriendlyName
        '
        Me.txtFriendlyName.Location = New System.Drawing.Point(128, 8)
        Me.txtFriendlyName.Name = "txtFriendlyName"
        Me.txtFriendlyName.Size = New System.Drawing.Size(250, 20)
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(8, 37)
        Me.Label18.Name = "Label18"
        Me.Label18.Text = "Account"
        '
        'txtAccount
        '
        Me.txtAccount.Location = New System.Drawing.Point(128, 34)
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Size = New System.Drawing.Size(212, 20)
        '
        'cmdAccount
        '
        Me.cmdAccount.Location = New System.Drawing.Point(342, 33)
        Me.cmdAccount.Name = "cmdAccount"
        Me.cmdAccount.Size = New System.Drawing.Size(36, 22)
        Me.cmdAccount.Text = "..."
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(8, 63)
        Me.Label17.Name = "Label17"
        Me.Label17.Text = "Computer Name"
        '
        'txtComputerName
        '
        Me.txtComputerName.Location = New System.Drawing.Point(128, 60)
        Me.txtComputerName.Name = "txtComputerName"
        Me.txtComputerName.Size = New System.Drawing.Size(250, 20)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(8, 89)
        Me.Label15.Name = "Label15"
        Me.Label15.Text = "Manufacturer"
        '
        'txtManufacturer
        '
        Me.txtManufacturer.Location = New System.Drawing.Point(128, 86)
        Me.txtManufacturer.Name = "txtManufacturer"
        Me.txtManufacturer.Size = New System.Drawing.Size(250, 20)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 115)
        Me.Label16.Name = "Label16"
        Me.Label16.Text = "Model"
        '
        'txtComputerModel
        '
        Me.txtComputerModel.Location = New System.Drawing.Point(128, 112)
        Me.txtComputerModel.Name = "txtComputerModel"
        Me.txtComputerModel.Size = New System.Drawing.Size(250, 20)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 141)
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "Operating System"
        '
        'txtOperatingSystem
        '
        Me.txtOperatingSystem.Location = New System.Drawing.Point(128, 138)
        Me.txtOperatingSystem.Name = "txtOperatingSystem"
        Me.txtOperatingSystem.Size = New System.Drawing.Size(250, 20)
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 167)
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "OS Version"
        '
        'txtOSVersion
        '
        Me.txtOSVersion.Location = New System.Drawing.Point(128, 164)
        Me.txtOSVersion.Name = "txtOSVersion"
        Me.txtOSVersion.Size = New System.Drawing.Size(250, 20)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 193)
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "System Type"
        '
        'txtSystemType
        '
        Me.txtSystemType.Location = New System.Drawing.Point(128, 190)
        Me.txtSystemType.Name = "txtSystemType"
        Me.txtSystemType.Size = New System.Drawing.Size(250, 20)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(8, 219)
        Me.Label7.Name = "Label7"
        Me.Label7.Text = "CPU Name"
        '
        'txtCpuName
        '
        Me.txtCpuName.Location = New System.Drawing.Point(128, 216)
        Me.txtCpuName.Name = "txtCpuName"
        Me.txtCpuName.Size = New System.Drawing.Size(250, 20)
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 245)
        Me.Label6.Name = "Label6"
        Me.Label6.Text = "CPU Identifier"
        '
        'txtCpuIdentifier
        '
        Me.txtCpuIdentifier.Location = New System.Drawing.Point(128, 242)
        Me.txtCpuIdentifier.Name = "txtCpuIdentifier"
        Me.txtCpuIdentifier.Size = New System.Drawing.Size(250, 20)
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 271)
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "CPU Speed"
        '
        'txtCpuSpeed
        '
        Me.txtCpuSpeed.Location = New System.Drawing.Point(128, 268)
        Me.txtCpuSpeed.Name = "txtCpuSpeed"
        Me.txtCpuSpeed.Size = New System.Drawing.Size(250, 20)
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(420, 11)
        Me.Label10.Name = "Label10"
        Me.Label10.Text = "Total Memory"
        '
        'txtTotalMemory
        '
        Me.txtTotalMemory.Location = New System.Drawing.Point(540, 8)
        Me.txtTotalMemory.Name = "txtTotalMemory"
        Me.txtTotalMemory.Size = New System.Drawing.Size(250, 20)
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(420, 37)
        Me.Label9.Name = "Label9"
        Me.Label9.Text = "Free Memory"
        '
        'txtFreeMemory
        '
        Me.txtFreeMemory.Location = New System.Drawing.Point(540, 34)
        Me.txtFreeMemory.Name = "txtFreeMemory"
        Me.txtFreeMemory.Size = New System.Drawing.Size(250, 20)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(420, 63)
        Me.Label12.Name = "Label12"
        Me.Label12.Text = "Windows Key"
        '
        'txtWindowsKey
        '
        Me.txtWindowsKey.Location = New System.Drawing.Point(540, 60)
        Me.txtWindowsKey.Name = "txtWindowsKey"
        Me.txtWindowsKey.Size = New System.Drawing.Size(250, 20)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(420, 89)
        Me.Label11.Name = "Label11"
        Me.Label11.Text = "Office Version"
        '
        'txtOfficeVersion
        '
        Me.txtOfficeVersion.Location = New System.Drawing.Point(540, 86)
        Me.txtOfficeVersion.Name = "txtOfficeVersion"
        Me.txtOfficeVersion.Size = New System.Drawing.Size(250, 20)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(420, 115)
        Me.Label8.Name = "Label8"
        Me.Label8.Text = "Office Key"
        '
        'txtOfficeKey
        '
        Me.txtOfficeKey.Location = New System.Drawing.Point(540, 112)
        Me.txtOfficeKey.Name = "txtOfficeKey"
        Me.txtOfficeKey.Size = New System.Drawing.Size(250, 20)
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(420, 141)
        Me.Label13.Name = "Label13"
        Me.Label13.Text = "Up Time"
        '
        'txtUpTime
        '
        Me.txtUpTime.Location = New System.Drawing.Point(540, 138)
        Me.txtUpTime.Name = "txtUpTime"
        Me.txtUpTime.Size = New System.Drawing.Size(250, 20)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(420, 167)
        Me.Label14.Name = "Label14"
        Me.Label14.Text = "Up Time (seconds)"
        '
        'txtUpTimeInSeconds
        '
        Me.txtUpTimeInSeconds.Location = New System.Drawing.Point(540, 164)
        Me.txtUpTimeInSeconds.Name = "txtUpTimeInSeconds"
        Me.txtUpTimeInSeconds.Size = New System.Drawing.Size(250, 20)
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(420, 193)
        Me.Label19.Name = "Label19"
        Me.Label19.Text = "AnyDesk ID"
        '
        'txtAnyDeskID
        '
        Me.txtAnyDeskID.Location = New System.Drawing.Point(540, 190)
        Me.txtAnyDeskID.Name = "txtAnyDeskID"
        Me.txtAnyDeskID.Size = New System.Drawing.Size(250, 20)
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(420, 219)
        Me.Label20.Name = "Label20"
        Me.Label20.Text = "AnyDesk Name"
        '
        'txtAnyDeskName
        '
        Me.txtAnyDeskName.Location = New System.Drawing.Point(540, 216)
        Me.txtAnyDeskName.Name = "txtAnyDeskName"
        Me.txtAnyDeskName.Size = New System.Drawing.Size(250, 20)
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(420, 245)
        Me.Label21.Name = "Label21"
        Me.Label21.Text = "AnyDesk Version"
        '
        'txtAnyDeskVersion
        '
        Me.txtAnyDeskVersion.Location = New System.Drawing.Point(540, 242)
        Me.txtAnyDeskVersion.Name = "txtAnyDeskVersion"
        Me.txtAnyDeskVersion.Size = New System.Drawing.Size(250, 20)
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(420, 271)
        Me.Label60.Name = "Label60"
        Me.Label60.Text = "Running Version"
        '
        'txtRunningVersion
        '
        Me.txtRunningVersion.Location = New System.Drawing.Point(540, 268)
        Me.txtRunningVersion.Name = "txtRunningVersion"
        Me.txtRunningVersion.Size = New System.Drawing.Size(250, 20)
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(8, 11)
        Me.Label28.Name = "Label28"
        Me.Label28.Text = "ILO Result"
        '
        'txtIloResult
        '
        Me.txtIloResult.Location = New System.Drawing.Point(108, 8)
        Me.txtIloResult.Name = "txtIloResult"
        Me.txtIloResult.Size = New System.Drawing.Size(700, 20)
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(8, 37)
        Me.Label29.Name = "Label29"
        Me.Label29.Text = "ILO Last Read"
        '
        'txtIloLastRead
        '
        Me.txtIloLastRead.Location = New System.Drawing.Point(108, 34)
        Me.txtIloLastRead.Name = "txtIloLastRead"
        Me.txtIloLastRead.Size = New System.Drawing.Size(700, 20)
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(8, 62)
        Me.Label24.Name = "Label24"
        Me.Label24.Text = "Hard Drives"
        '
        'lstHardDrives
        '
        Me.lstHardDrives.Columns.Add("Hard Drive", 200)
        Me.lstHardDrives.Columns.Add("Status", 190)
        Me.lstHardDrives.FullRowSelect = True
        Me.lstHardDrives.Location = New System.Drawing.Point(8, 78)
        Me.lstHardDrives.Name = "lstHardDrives"
        Me.lstHardDrives.Size = New System.Drawing.Size(410, 128)
        Me.lstHardDrives.View = System.Windows.Forms.View.Details
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(428, 62)
        Me.Label26.Name = "Label26"
        Me.Label26.Text = "Processes"
        '
        'lstProcesses
        '
        Me.lstProcesses.Columns.Add("Process", 200)
        Me.lstProcesses.Columns.Add("Status", 190)
        Me.lstProcesses.FullRowSelect = True
        Me.lstProcesses.Location = New System.Drawing.Point(428, 78)
        Me.lstProcesses.Name = "lstProcesses"
        Me.lstProcesses.Size = New System.Drawing.Size(410, 128)
        Me.lstProcesses.View = System.Windows.Forms.View.Details
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(8, 212)
        Me.Label23.Name = "Label23"
        Me.Label23.Text = "Services"
        '
        'lstServices
        '
        Me.lstServices.Columns.Add("Service", 200)
        Me.lstServices.Columns.Add("Status", 190)
        Me.lstServices.FullRowSelect = True
        Me.lstServices.Location = New System.Drawing.Point(8, 228)
        Me.lstServices.Name = "lstServices"
        Me.lstServices.Size = New System.Drawing.Size(410, 128)
        Me.lstServices.View = System.Windows.Forms.View.Details
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(428, 212)
        Me.Label22.Name = "Label22"
        Me.Label22.Text = "Active Sessions"
        '
        'lstActiveSessions
        '
        Me.lstActiveSessions.Columns.Add("Session", 200)
        Me.lstActiveSessions.Columns.Add("Status", 190)
        Me.lstActiveSessions.FullRowSelect = True
        Me.lstActiveSessions.Location = New System.Drawing.Point(428, 228)
        Me.lstActiveSessions.Name = "lstActiveSessions"
        Me.lstActiveSessions.Size = New System.Drawing.Size(410, 128)
        Me.lstActiveSessions.View = System.Windows.Forms.View.Details
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(8, 362)
        Me.Label61.Name = "Label61"
        Me.Label61.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(8, 378)
        Me.txtDescription.Multiline = True
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(410, 110)
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(428, 362)
        Me.Label64.Name = "Label64"
        Me.Label64.Text = "Windows Update Log"
        '
        'txtWindowsUpdateLog
        '
        Me.txtWindowsUpdateLog.Location = New System.Drawing.Point(428, 378)
        Me.txtWindowsUpdateLog.Multiline = True
        Me.txtWindowsUpdateLog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtWindowsUpdateLog.Name = "txtWindowsUpdateLog"
        Me.txtWindowsUpdateLog.Size = New System.Drawing.Size(410, 110)
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(8, 11)
        Me.Label35.Name = "Label35"
        Me.Label35.Text = "Internal IP"
        '
        'txtInternalIP
        '
        Me.txtInternalIP.Location = New System.Drawing.Point(128, 8)
        Me.txtInternalIP.Name = "txtInternalIP"
        Me.txtInternalIP.Size = New System.Drawing.Size(250, 20)
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(8, 37)
        Me.Label34.Name = "Label34"
        Me.Label34.Text = "External IP"
        '
        'txtExternalIP
        '
        Me.txtExternalIP.Location = New System.Drawing.Point(128, 34)
        Me.txtExternalIP.Name = "txtExternalIP"
        Me.txtExternalIP.Size = New System.Drawing.Size(250, 20)
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(8, 63)
        Me.Label33.Name = "Label33"
        Me.Label33.Text = "ISP Name"
        '
        'txtIspName
        '
        Me.txtIspName.Location = New System.Drawing.Point(128, 60)
        Me.txtIspName.Name = "txtIspName"
        Me.txtIspName.Size = New System.Drawing.Size(250, 20)
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(8, 89)
        Me.Label31.Name = "Label31"
        Me.Label31.Text = "ISP City"
        '
        'txtIspCity
        '
        Me.txtIspCity.Location = New System.Drawing.Point(128, 86)
        Me.txtIspCity.Name = "txtIspCity"
        Me.txtIspCity.Size = New System.Drawing.Size(250, 20)
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(8, 115)
        Me.Label25.Name = "Label25"
        Me.Label25.Text = "Location"
        '
        'txtLocation
        '
        Me.txtLocation.Location = New System.Drawing.Point(128, 112)
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(250, 20)
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(8, 141)
        Me.Label30.Name = "Label30"
        Me.Label30.Text = "Internet Speed"
        '
        'txtInternetSpeed
        '
        Me.txtInternetSpeed.Location = New System.Drawing.Point(128, 138)
        Me.txtInternetSpeed.Name = "txtInternetSpeed"
        Me.txtInternetSpeed.Size = New System.Drawing.Size(250, 20)
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(8, 11)
        Me.Label40.Name = "Label40"
        Me.Label40.Text = "Station Local ID"
        '
        'txtStationLocalID
        '
        Me.txtStationLocalID.Location = New System.Drawing.Point(128, 8)
        Me.txtStationLocalID.Name = "txtStationLocalID"
        Me.txtStationLocalID.Size = New System.Drawing.Size(250, 20)
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(8, 37)
        Me.Label36.Name = "Label36"
        Me.Label36.Text = "Last Checked In"
        '
        'txtLastCheckedIn
        '
        Me.txtLastCheckedIn.Location = New System.Drawing.Point(128, 34)
        Me.txtLastCheckedIn.Name = "txtLastCheckedIn"
        Me.txtLastCheckedIn.Size = New System.Drawing.Size(250, 20)
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(8, 63)
        Me.Label42.Name = "Label42"
        Me.Label42.Text = "Date Created"
        '
        'txtDateCreated
        '
        Me.txtDateCreated.Location = New System.Drawing.Point(128, 60)
        Me.txtDateCreated.Name = "txtDateCreated"
        Me.txtDateCreated.Size = New System.Drawing.Size(250, 20)
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(8, 89)
        Me.Label39.Name = "Label39"
        Me.Label39.Text = "Created By"
        '
        'txtCreatedBy
        '
        Me.txtCreatedBy.Location = New System.Drawing.Point(128, 86)
        Me.txtCreatedBy.Name = "txtCreatedBy"
        Me.txtCreatedBy.Size = New System.Drawing.Size(250, 20)
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(8, 115)
        Me.Label41.Name = "Label41"
        Me.Label41.Text = "Date Modified"
        '
        'txtDateModified
        '
        Me.txtDateModified.Location = New System.Drawing.Point(128, 112)
        Me.txtDateModified.Name = "txtDateModified"
        Me.txtDateModified.Size = New System.Drawing.Size(250, 20)
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(8, 141)
        Me.Label38.Name = "Label38"
        Me.Label38.Text = "Modified By"
        '
        'txtModifiedBy
        '
        Me.txtModifiedBy.Location = New System.Drawing.Point(128, 138)
        Me.txtModifiedBy.Name = "txtModifiedBy"
        Me.txtModifiedBy.Size = New System.Drawing.Size(250, 20)
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(8, 11)
        Me.Label46.Name = "Label46"
        Me.Label46.Text = "Friendly Name"
        '
        'txtConfigFriendlyName
        '
        Me.txtConfigFriendlyName.Location = New System.Drawing.Point(138, 8)
        Me.txtConfigFriendlyName.Name = "txtConfigFriendlyName"
        Me.txtConfigFriendlyName.Size = New System.Drawing.Size(270, 20)
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(8, 37)
        Me.Label62.Name = "Label62"
        Me.Label62.Text = "Account"
        '
        'txtConfigAccountName
        '
        Me.txtConfigAccountName.Location = New System.Drawing.Point(138, 34)
        Me.txtConfigAccountName.Name = "txtConfigAccountName"
        Me.txtConfigAccountName.ReadOnly = True
        Me.txtConfigAccountName.Size = New System.Drawing.Size(270, 20)
        '
        'lblConfigAccountID
        '
        Me.lblConfigAccountID.AutoSize = True
        Me.lblConfigAccountID.Location = New System.Drawing.Point(138, 57)
        Me.lblConfigAccountID.Name = "lblConfigAccountID"
        Me.lblConfigAccountID.Text = ""
        '
        'cmdConfigAccount
        '
        Me.cmdConfigAccount.Location = New System.Drawing.Point(138, 72)
        Me.cmdConfigAccount.Name = "cmdConfigAccount"
        Me.cmdConfigAccount.Size = New System.Drawing.Size(36, 23)
        Me.cmdConfigAccount.Text = "..."
        '
        'cmdConfigAccountClear
        '
        Me.cmdConfigAccountClear.Location = New System.Drawing.Point(180, 72)
        Me.cmdConfigAccountClear.Name = "cmdConfigAccountClear"
        Me.cmdConfigAccountClear.Size = New System.Drawing.Size(60, 23)
        Me.cmdConfigAccountClear.Text = "Clear"
        '
        'cmdAccountSave
        '
        Me.cmdAccountSave.Location = New System.Drawing.Point(246, 72)
        Me.cmdAccountSave.Name = "cmdAccountSave"
        Me.cmdAccountSave.Size = New System.Drawing.Size(162, 23)
        Me.cmdAccountSave.Text = "Link Station to Account"
        '
        'chkConfigMonitorThisStation
        '
        Me.chkConfigMonitorThisStation.AutoSize = True
        Me.chkConfigMonitorThisStation.Location = New System.Drawing.Point(138, 102)
        Me.chkConfigMonitorThisStation.Name = "chkConfigMonitorThisStation"
        Me.chkConfigMonitorThisStation.Text = "Monitor This Station"
        '
        'chkConfigAlwaysON
        '
        Me.chkConfigAlwaysON.AutoSize = True
        Me.chkConfigAlwaysON.Location = New System.Drawing.Point(138, 124)
        Me.chkConfigAlwaysON.Name = "chkConfigAlwaysON"
        Me.chkConfigAlwaysON.Text = "Always ON"
        '
        'chkConfigSendToStation
        '
        Me.chkConfigSendToStation.AutoSize = True
        Me.chkConfigSendToStation.Location = New System.Drawing.Point(138, 146)
        Me.chkConfigSendToStation.Name = "chkConfigSendToStation"
        Me.chkConfigSendToStation.Text = "Send Configuration to Station"
        '
        'chkConfigAnyDeskUpdate
        '
        Me.chkConfigAnyDeskUpdate.AutoSize = True
        Me.chkConfigAnyDeskUpdate.Location = New System.Drawing.Point(138, 168)
        Me.chkConfigAnyDeskUpdate.Name = "chkConfigAnyDeskUpdate"
        Me.chkConfigAnyDeskUpdate.Text = "Update AnyDesk"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(8, 193)
        Me.Label50.Name = "Label50"
        Me.Label50.Text = "Report to Server Every"
        '
        'cboConfigReportToServer
        '
        Me.cboConfigReportToServer.Items.AddRange(New Object() {"5", "10", "15", "30", "60"})
        Me.cboConfigReportToServer.Location = New System.Drawing.Point(138, 190)
        Me.cboConfigReportToServer.Name = "cboConfigReportToServer"
        Me.cboConfigReportToServer.Size = New System.Drawing.Size(80, 20)
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(222, 193)
        Me.Label51.Name = "Label51"
        Me.Label51.Text = "minutes"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(8, 219)
        Me.Label43.Name = "Label43"
        Me.Label43.Text = "Hard Drives"
        '
        'txtConfigHardDrives
        '
        Me.txtConfigHardDrives.Location = New System.Drawing.Point(138, 216)
        Me.txtConfigHardDrives.Name = "txtConfigHardDrives"
        Me.txtConfigHardDrives.Size = New System.Drawing.Size(200, 20)
        '
        'cmdDefaultDrives
        '
        Me.cmdDefaultDrives.Location = New System.Drawing.Point(340, 215)
        Me.cmdDefaultDrives.Name = "cmdDefaultDrives"
        Me.cmdDefaultDrives.Size = New System.Drawing.Size(68, 23)
        Me.cmdDefaultDrives.Text = "Default"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(138, 242)
        Me.Label54.Name = "Label54"
        Me.Label54.Text = "(items separated by commas)"
        '
        'chkConfigHdAuto
        '
        Me.chkConfigHdAuto.AutoSize = True
        Me.chkConfigHdAuto.Location = New System.Drawing.Point(138, 260)
        Me.chkConfigHdAuto.Name = "chkConfigHdAuto"
        Me.chkConfigHdAuto.Text = "Find Drives Automatically"
        '
        'chkHdAutoClear
        '
        Me.chkHdAutoClear.AutoSize = True
        Me.chkHdAutoClear.Location = New System.Drawing.Point(310, 260)
        Me.chkHdAutoClear.Name = "chkHdAutoClear"
        Me.chkHdAutoClear.Text = "Auto Clear"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(8, 287)
        Me.Label49.Name = "Label49"
        Me.Label49.Text = "Processes to Monitor"
        '
        'txtConfigProcessMonitor
        '
        Me.txtConfigProcessMonitor.Location = New System.Drawing.Point(138, 284)
        Me.txtConfigProcessMonitor.Name = "txtConfigProcessMonitor"
        Me.txtConfigProcessMonitor.Size = New System.Drawing.Size(200, 20)
        '
        'cmdDefaultProcess
        '
        Me.cmdDefaultProcess.Location = New System.Drawing.Point(340, 283)
        Me.cmdDefaultProcess.Name = "cmdDefaultProcess"
        Me.cmdDefaultProcess.Size = New System.Drawing.Size(68, 23)
        Me.cmdDefaultProcess.Text = "Default"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(8, 313)
        Me.Label48.Name = "Label48"
        Me.Label48.Text = "Services to Monitor"
        '
        'txtConfigServiceMonitor
        '
        Me.txtConfigServiceMonitor.Location = New System.Drawing.Point(138, 310)
        Me.txtConfigServiceMonitor.Name = "txtConfigServiceMonitor"
        Me.txtConfigServiceMonitor.Size = New System.Drawing.Size(200, 20)
        '
        'cmdDefaultService
        '
        Me.cmdDefaultService.Location = New System.Drawing.Point(340, 309)
        Me.cmdDefaultService.Name = "cmdDefaultService"
        Me.cmdDefaultService.Size = New System.Drawing.Size(68, 23)
        Me.cmdDefaultService.Text = "Default"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(8, 339)
        Me.Label44.Name = "Label44"
        Me.Label44.Text = "Services Interval"
        '
        'cboConfigServiceInterval
        '
        Me.cboConfigServiceInterval.Items.AddRange(New Object() {"1", "5", "10", "15", "30", "60"})
        Me.cboConfigServiceInterval.Location = New System.Drawing.Point(138, 336)
        Me.cboConfigServiceInterval.Name = "cboConfigServiceInterval"
        Me.cboConfigServiceInterval.Size = New System.Drawing.Size(80, 20)
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(222, 339)
        Me.Label47.Name = "Label47"
        Me.Label47.Text = "minutes"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(440, 8)
        Me.Label45.Name = "Label45"
        Me.Label45.Text = "Windows Update"
        '
        'chkConfig_WU_Control
        '
        Me.chkConfig_WU_Control.AutoSize = True
        Me.chkConfig_WU_Control.Location = New System.Drawing.Point(540, 6)
        Me.chkConfig_WU_Control.Name = "chkConfig_WU_Control"
        Me.chkConfig_WU_Control.Text = "Control Windows Update"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(440, 35)
        Me.Label37.Name = "Label37"
        Me.Label37.Text = "Day"
        '
        'cboConfig_WU_Day
        '
        Me.cboConfig_WU_Day.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboConfig_WU_Day.Items.AddRange(New Object() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"})
        Me.cboConfig_WU_Day.Location = New System.Drawing.Point(540, 32)
        Me.cboConfig_WU_Day.Name = "cboConfig_WU_Day"
        Me.cboConfig_WU_Day.Size = New System.Drawing.Size(120, 20)
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(440, 61)
        Me.Label63.Name = "Label63"
        Me.Label63.Text = "Time"
        '
        'cboConfig_WU_Time
        '
        Me.cboConfig_WU_Time.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboConfig_WU_Time.Items.AddRange(New Object() {"00:00", "01:00", "02:00", "03:00", "04:00", "05:00", "06:00", "07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00"})
        Me.cboConfig_WU_Time.Location = New System.Drawing.Point(540, 58)
        Me.cboConfig_WU_Time.Name = "cboConfig_WU_Time"
        Me.cboConfig_WU_Time.Size = New System.Drawing.Size(120, 20)
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(440, 92)
        Me.Label52.Name = "Label52"
        Me.Label52.Text = "Reboot"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(440, 113)
        Me.Label32.Name = "Label32"
        Me.Label32.Text = "Day"
        '
        'cboRebootDay
        '
        Me.cboRebootDay.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRebootDay.Items.AddRange(New Object() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"})
        Me.cboRebootDay.Location = New System.Drawing.Point(540, 110)
        Me.cboRebootDay.Name = "cboRebootDay"
        Me.cboRebootDay.Size = New System.Drawing.Size(120, 20)
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(440, 139)
        Me.Label53.Name = "Label53"
        Me.Label53.Text = "Time"
        '
        'cboRebootTime
        '
        Me.cboRebootTime.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRebootTime.Items.AddRange(New Object() {"00:00", "01:00", "02:00", "03:00", "04:00", "05:00", "06:00", "07:00", "08:00", "09:00", "10:00", "11:00", "12:00", "13:00", "14:00", "15:00", "16:00", "17:00", "18:00", "19:00", "20:00", "21:00", "22:00", "23:00"})
        Me.cboRebootTime.Location = New System.Drawing.Point(540, 136)
        Me.cboRebootTime.Name = "cboRebootTime"
        Me.cboRebootTime.Size = New System.Drawing.Size(120, 20)
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(440, 170)
        Me.Label55.Name = "Label55"
        Me.Label55.Text = "ILO"
        '
        'chkConfigIloRead
        '
        Me.chkConfigIloRead.AutoSize = True
        Me.chkConfigIloRead.Location = New System.Drawing.Point(540, 168)
        Me.chkConfigIloRead.Name = "chkConfigIloRead"
        Me.chkConfigIloRead.Text = "Read ILO"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(440, 195)
        Me.Label58.Name = "Label58"
        Me.Label58.Text = "ILO URL"
        '
        'txtConfigIloUrl
        '
        Me.txtConfigIloUrl.Location = New System.Drawing.Point(540, 192)
        Me.txtConfigIloUrl.Name = "txtConfigIloUrl"
        Me.txtConfigIloUrl.Size = New System.Drawing.Size(290, 20)
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(440, 221)
        Me.Label57.Name = "Label57"
        Me.Label57.Text = "ILO User"
        '
        'txtConfigIloUser
        '
        Me.txtConfigIloUser.Location = New System.Drawing.Point(540, 218)
        Me.txtConfigIloUser.Name = "txtConfigIloUser"
        Me.txtConfigIloUser.Size = New System.Drawing.Size(290, 20)
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(440, 247)
        Me.Label56.Name = "Label56"
        Me.Label56.Text = "ILO Password"
        '
        'txtConfigIloPassword
        '
        Me.txtConfigIloPassword.Location = New System.Drawing.Point(540, 244)
        Me.txtConfigIloPassword.Name = "txtConfigIloPassword"
        Me.txtConfigIloPassword.Size = New System.Drawing.Size(290, 20)
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(440, 273)
        Me.Label59.Name = "Label59"
        Me.Label59.Text = "ILO Version"
        '
        'cboConfigIloVersion
        '
        Me.cboConfigIloVersion.Items.AddRange(New Object() {"2", "3", "4", "5"})
        Me.cboConfigIloVersion.Location = New System.Drawing.Point(540, 270)
        Me.cboConfigIloVersion.Name = "cboConfigIloVersion"
        Me.cboConfigIloVersion.Size = New System.Drawing.Size(80, 20)
        '
        'TextBox19
        '
        Me.TextBox19.Location = New System.Drawing.Point(440, 300)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(100, 20)
        Me.TextBox19.Visible = False
        '
        'TextBox20
        '
        Me.TextBox20.Location = New System.Drawing.Point(440, 326)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(100, 20)
        Me.TextBox20.Visible = False
        '
        'TextBox25
        '
        Me.TextBox25.Location = New System.Drawing.Point(440, 352)
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.Size = New System.Drawing.Size(100, 20)
        Me.TextBox25.Visible = False
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(8, 11)
        Me.Label65.Name = "Label65"
        Me.Label65.Text = "Model"
        '
        'txtMikrotik_Model
        '
        Me.txtMikrotik_Model.Location = New System.Drawing.Point(128, 8)
        Me.txtMikrotik_Model.Name = "txtMikrotik_Model"
        Me.txtMikrotik_Model.Size = New System.Drawing.Size(250, 20)
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(8, 37)
        Me.Label66.Name = "Label66"
        Me.Label66.Text = "Firmware"
        '
        'txtMikrotik_Firmware
        '
        Me.txtMikrotik_Firmware.Location = New System.Drawing.Point(128, 34)
        Me.txtMikrotik_Firmware.Name = "txtMikrotik_Firmware"
        Me.txtMikrotik_Firmware.Size = New System.Drawing.Size(250, 20)
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(8, 63)
        Me.Label67.Name = "Label67"
        Me.Label67.Text = "Serial Number"
        '
        'txtMikrotik_SerialNumber
        '
        Me.txtMikrotik_SerialNumber.Location = New System.Drawing.Point(128, 60)
        Me.txtMikrotik_SerialNumber.Name = "txtMikrotik_SerialNumber"
        Me.txtMikrotik_SerialNumber.Size = New System.Drawing.Size(250, 20)
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(8, 89)
        Me.Label68.Name = "Label68"
        Me.Label68.Text = "External IP"
        '
        'txtMikrotik_ExternalIP
        '
        Me.txtMikrotik_ExternalIP.Location = New System.Drawing.Point(128, 86)
        Me.txtMikrotik_ExternalIP.Name = "txtMikrotik_ExternalIP"
        Me.txtMikrotik_ExternalIP.Size = New System.Drawing.Size(250, 20)
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(8, 115)
        Me.Label69.Name = "Label69"
        Me.Label69.Text = "Remote Request"
        '
        'txtMikrotik_RemoteRequest
        '
        Me.txtMikrotik_RemoteRequest.Location = New System.Drawing.Point(128, 112)
        Me.txtMikrotik_RemoteRequest.Name = "txtMikrotik_RemoteRequest"
        Me.txtMikrotik_RemoteRequest.Size = New System.Drawing.Size(250, 20)
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(8, 141)
        Me.Label71.Name = "Label71"
        Me.Label71.Text = "Cloud"
        '
        'txtMikrotik_Cloud
        '
        Me.txtMikrotik_Cloud.Location = New System.Drawing.Point(128, 138)
        Me.txtMikrotik_Cloud.Name = "txtMikrotik_Cloud"
        Me.txtMikrotik_Cloud.Size = New System.Drawing.Size(250, 20)
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(8, 167)
        Me.Label72.Name = "Label72"
        Me.Label72.Text = "Last Read"
        '
        'lblMikrotik_LastRead
        '
        Me.lblMikrotik_LastRead.AutoSize = True
        Me.lblMikrotik_LastRead.Location = New System.Drawing.Point(128, 167)
        Me.lblMikrotik_LastRead.Name = "lblMikrotik_LastRead"
        Me.lblMikrotik_LastRead.Text = ""
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(8, 193)
        Me.Label70.Name = "Label70"
        Me.Label70.Text = "IP Services"
        '
        'txtMikrotik_IpServices
        '
        Me.txtMikrotik_IpServices.Location = New System.Drawing.Point(128, 190)
        Me.txtMikrotik_IpServices.Multiline = True
        Me.txtMikrotik_IpServices.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMikrotik_IpServices.Name = "txtMikrotik_IpServices"
        Me.txtMikrotik_IpServices.Size = New System.Drawing.Size(500, 160)
        '
        'chkSfc
        '
        Me.chkSfc.AutoSize = True
        Me.chkSfc.Location = New System.Drawing.Point(8, 8)
        Me.chkSfc.Name = "chkSfc"
        Me.chkSfc.Text = "Run System File Check (SFC)"
        '
        'GroupBoxSfc
        '
        Me.GroupBoxSfc.Controls.Add(Me.Label105)
        Me.GroupBoxSfc.Controls.Add(Me.cboSfc_Hour)
        Me.GroupBoxSfc.Controls.Add(Me.Label106)
        Me.GroupBoxSfc.Controls.Add(Me.cboSfcMinute)
        Me.GroupBoxSfc.Location = New System.Drawing.Point(8, 34)
        Me.GroupBoxSfc.Name = "GroupBoxSfc"
        Me.GroupBoxSfc.Size = New System.Drawing.Size(300, 56)
        Me.GroupBoxSfc.Text = "Schedule"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(10, 25)
        Me.Label105.Name = "Label105"
        Me.Label105.Text = "Hour"
        '
        'cboSfc_Hour
        '
        Me.cboSfc_Hour.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23"})
        Me.cboSfc_Hour.Location = New System.Drawing.Point(50, 22)
        Me.cboSfc_Hour.Name = "cboSfc_Hour"
        Me.cboSfc_Hour.Size = New System.Drawing.Size(60, 20)
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(150, 25)
        Me.Label106.Name = "Label106"
        Me.Label106.Text = "Minute"
        '
        'cboSfcMinute
        '
        Me.cboSfcMinute.Items.AddRange(New Object() {"00", "15", "30", "45"})
        Me.cboSfcMinute.Location = New System.Drawing.Point(200, 22)
        Me.cboSfcMinute.Name = "cboSfcMinute"
        Me.cboSfcMinute.Size = New System.Drawing.Size(60, 20)
        '
        'Sfc_Wait
        '
        Me.Sfc_Wait.Location = New System.Drawing.Point(320, 50)
        Me.Sfc_Wait.Name = "Sfc_Wait"
        Me.Sfc_Wait.Size = New System.Drawing.Size(32, 32)
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(8, 104)
        Me.Label102.Name = "Label102"
        Me.Label102.Text = "Last Run"
        '
        'lblSfcLastRun
        '
        Me.lblSfcLastRun.AutoSize = True
        Me.lblSfcLastRun.Location = New System.Drawing.Point(80, 104)
        Me.lblSfcLastRun.Name = "lblSfcLastRun"
        Me.lblSfcLastRun.Text = ""
        '
        'txtSfcResult
        '
        Me.txtSfcResult.Location = New System.Drawing.Point(8, 126)
        Me.txtSfcResult.Multiline = True
        Me.txtSfcResult.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSfcResult.Name = "txtSfcResult"
        Me.txtSfcResult.Size = New System.Drawing.Size(830, 300)
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdTask_New, Me.cmdTask_OpenEdit, Me.cmdTask_Delete})
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'cmdTask_New
        '
        Me.cmdTask_New.Name = "cmdTask_New"
        Me.cmdTask_New.Text = "New"
        '
        'cmdTask_OpenEdit
        '
        Me.cmdTask_OpenEdit.Name = "cmdTask_OpenEdit"
        Me.cmdTask_OpenEdit.Text = "Open/Edit"
        '
        'cmdTask_Delete
        '
        Me.cmdTask_Delete.Name = "cmdTask_Delete"
        Me.cmdTask_Delete.Text = "Delete"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(8, 30)
        Me.Label75.Name = "Label75"
        Me.Label75.Text = "Tasks"
        '
        'lstTasks
        '
        Me.lstTasks.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ID_c, Me.DateToRun_c, Me.TaskName_c, Me.Task_c, Me.Result_c, Me.CommandType, Me.Date_Start, Me.Date_End, Me.ReportedToServer, Me.Task_Ran})
        Me.lstTasks.FullRowSelect = True
        Me.lstTasks.Location = New System.Drawing.Point(8, 46)
        Me.lstTasks.Name = "lstTasks"
        Me.lstTasks.Size = New System.Drawing.Size(830, 250)
        Me.lstTasks.View = System.Windows.Forms.View.Details
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label73)
        Me.GroupBox4.Controls.Add(Me.txtTaskTask)
        Me.GroupBox4.Controls.Add(Me.Label74)
        Me.GroupBox4.Controls.Add(Me.txtTaskResult)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 302)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(830, 180)
        Me.GroupBox4.Text = "Selected Task"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(10, 20)
        Me.Label73.Name = "Label73"
        Me.Label73.Text = "Task"
        '
        'txtTaskTask
        '
        Me.txtTaskTask.Location = New System.Drawing.Point(10, 36)
        Me.txtTaskTask.Multiline = True
        Me.txtTaskTask.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTaskTask.Name = "txtTaskTask"
        Me.txtTaskTask.Size = New System.Drawing.Size(400, 136)
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(420, 20)
        Me.Label74.Name = "Label74"
        Me.Label74.Text = "Result"
        '
        'txtTaskResult
        '
        Me.txtTaskResult.Location = New System.Drawing.Point(420, 36)
        Me.txtTaskResult.Multiline = True
        Me.txtTaskResult.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTaskResult.Name = "txtTaskResult"
        Me.txtTaskResult.Size = New System.Drawing.Size(400, 136)
        '
        'ID_c
        '
        Me.ID_c.Width = 90
        Me.ID_c.Text = "ID"
        '
        'DateToRun_c
        '
        Me.DateToRun_c.Width = 90
        Me.DateToRun_c.Text = "Date To Run"
        '
        'TaskName_c
        '
        Me.TaskName_c.Width = 90
        Me.TaskName_c.Text = "Task Name"
        '
        'Task_c
        '
        Me.Task_c.Width = 90
        Me.Task_c.Text = "Task"
        '
        'Result_c
        '
        Me.Result_c.Width = 90
        Me.Result_c.Text = "Result"
        '
        'CommandType
        '
        Me.CommandType.Width = 90
        Me.CommandType.Text = "Command Type"
        '
        'Date_Start
        '
        Me.Date_Start.Width = 90
        Me.Date_Start.Text = "Date Start"
        '
        'Date_End
        '
        Me.Date_End.Width = 90
        Me.Date_End.Text = "Date End"
        '
        'ReportedToServer
        '
        Me.ReportedToServer.Width = 90
        Me.ReportedToServer.Text = "Reported To Server"
        '
        'Task_Ran
        '
        Me.Task_Ran.Width = 90
        Me.Task_Ran.Text = "Task Ran"
        '
        'frmStation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(876, 568)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.cmdReload2)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdCancel)
        Me.Name = "frmStation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Station"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBoxSfc.ResumeLayout(False)
        Me.GroupBoxSfc.PerformLayout()
        Me.Tasks_tab.ResumeLayout(False)
        Me.Tasks_tab.PerformLayout()
        Me.Health_tab.ResumeLayout(False)
        Me.Health_tab.PerformLayout()
        Me.Mikrotik_p.ResumeLayout(False)
        Me.Mikrotik_p.PerformLayout()
        Me.Configuration.ResumeLayout(False)
        Me.Configuration.PerformLayout()
        Me.Users_And_Dates.ResumeLayout(False)
        Me.Users_And_Dates.PerformLayout()
        Me.Networking.ResumeLayout(False)
        Me.Networking.PerformLayout()
        Me.Other_Information.ResumeLayout(False)
        Me.Other_Information.PerformLayout()
        Me.Basic_Information.ResumeLayout(False)
        Me.Basic_Information.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents txtFriendlyName As TextBox
    Friend WithEvents txtOperatingSystem As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtOSVersion As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtSystemType As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtCpuSpeed As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtCpuIdentifier As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtCpuName As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtFreeMemory As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtTotalMemory As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtOfficeKey As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtOfficeVersion As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtWindowsKey As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txtUpTime As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txtUpTimeInSeconds As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents txtManufacturer As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents txtComputerModel As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents txtComputerName As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents txtAccount As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents Basic_Information As TabPage
    Friend WithEvents Other_Information As TabPage
    Friend WithEvents txtIloLastRead As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents txtIloResult As TextBox
    Friend WithEvents Label28 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label23 As Label
    Friend WithEvents Networking As TabPage
    Friend WithEvents txtLocation As TextBox
    Friend WithEvents Label25 As Label
    Friend WithEvents txtInternetSpeed As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents txtIspCity As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents txtIspName As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents txtExternalIP As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents txtInternalIP As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents Users_And_Dates As TabPage
    Friend WithEvents txtLastCheckedIn As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents txtStationLocalID As TextBox
    Friend WithEvents Label40 As Label
    Friend WithEvents txtDateModified As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents txtDateCreated As TextBox
    Friend WithEvents Label42 As Label
    Friend WithEvents txtModifiedBy As TextBox
    Friend WithEvents Label38 As Label
    Friend WithEvents txtCreatedBy As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents Configuration As TabPage
    Friend WithEvents Label45 As Label
    Friend WithEvents Label52 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents txtConfigIloPassword As TextBox
    Friend WithEvents Label56 As Label
    Friend WithEvents txtConfigIloUser As TextBox
    Friend WithEvents Label57 As Label
    Friend WithEvents txtConfigIloUrl As TextBox
    Friend WithEvents Label58 As Label
End Class
