<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEsxi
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEsxi))
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtEsxiVersion = New System.Windows.Forms.TextBox()
        Me.txtModel = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtMemory = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtCpu = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCores = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtHostName = New System.Windows.Forms.TextBox()
        Me.txtCpuDescription = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtIpAddress = New System.Windows.Forms.TextBox()
        Me.txtServerID = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.txtAccountID = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtAccountName = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SplitContainer2 = New System.Windows.Forms.SplitContainer()
        Me.lstVMs = New System.Windows.Forms.ListView()
        Me.id_c_vm = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Name_c = New System.Windows.Forms.ColumnHeader()
        Me.GuestHeartbeatStatus = New System.Windows.Forms.ColumnHeader()
        Me.OverallStatus = New System.Windows.Forms.ColumnHeader()
        Me.ConfigStatus = New System.Windows.Forms.ColumnHeader()
        Me.OperatingSystem = New System.Windows.Forms.ColumnHeader()
        Me.Memory_c = New System.Windows.Forms.ColumnHeader()
        Me.CpuCore = New System.Windows.Forms.ColumnHeader()
        Me.SnapShowInfo = New System.Windows.Forms.ColumnHeader()
        Me.Pwr = New System.Windows.Forms.ColumnHeader()
        Me.Tools_c = New System.Windows.Forms.ColumnHeader()
        Me.UUid_VM = New System.Windows.Forms.ColumnHeader()
        Me.Relation_ID_VM = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.RightClickVM = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteSelectedToolStripVM = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblListCount_VM = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SplitContainer3 = New System.Windows.Forms.SplitContainer()
        Me.lstDataStore = New System.Windows.Forms.ListView()
        Me.id_c_ds = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Name_ds = New System.Windows.Forms.ColumnHeader()
        Me.Health_cc = New System.Windows.Forms.ColumnHeader()
        Me.Capacity = New System.Windows.Forms.ColumnHeader()
        Me.Free_ = New System.Windows.Forms.ColumnHeader()
        Me.UnUsed_ = New System.Windows.Forms.ColumnHeader()
        Me.Type_ = New System.Windows.Forms.ColumnHeader()
        Me.LastUpdate_c = New System.Windows.Forms.ColumnHeader()
        Me.DataStore_ID = New System.Windows.Forms.ColumnHeader()
        Me.RelationID_DS = New System.Windows.Forms.ColumnHeader()
        Me.StatusStrip3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblListCount_DataStore = New System.Windows.Forms.ToolStripStatusLabel()
        Me.SplitContainer4 = New System.Windows.Forms.SplitContainer()
        Me.lstSensors = New System.Windows.Forms.ListView()
        Me.id_c_sensor = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Type_c = New System.Windows.Forms.ColumnHeader()
        Me.Health_c = New System.Windows.Forms.ColumnHeader()
        Me.name_col = New System.Windows.Forms.ColumnHeader()
        Me.Value_c = New System.Windows.Forms.ColumnHeader()
        Me.RightClickSensor = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.DeleteSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblListCount_Sensor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel14 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblUuid = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lstEvents = New System.Windows.Forms.ListView()
        Me.Date_Event = New System.Windows.Forms.ColumnHeader()
        Me.Description_Event = New System.Windows.Forms.ColumnHeader()
        Me.StatusStrip4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblEvenCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.cmdRefreshEventList = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DeleteSelectedRelationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer2.Panel1.SuspendLayout()
        Me.SplitContainer2.Panel2.SuspendLayout()
        Me.SplitContainer2.SuspendLayout()
        Me.RightClickVM.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer3.Panel1.SuspendLayout()
        Me.SplitContainer3.Panel2.SuspendLayout()
        Me.SplitContainer3.SuspendLayout()
        Me.StatusStrip3.SuspendLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer4.Panel1.SuspendLayout()
        Me.SplitContainer4.Panel2.SuspendLayout()
        Me.SplitContainer4.SuspendLayout()
        Me.RightClickSensor.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.StatusStrip4.SuspendLayout()
        Me.SuspendLayout()
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.GroupBox1)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.SplitContainer2)
        Me.SplitContainer1.Size = New System.Drawing.Size(953, 709)
        Me.SplitContainer1.SplitterDistance = 152
        Me.SplitContainer1.TabIndex = 7
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtEsxiVersion)
        Me.GroupBox2.Controls.Add(Me.txtModel)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.txtMemory)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.txtCpu)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtCores)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtHostName)
        Me.GroupBox2.Controls.Add(Me.txtCpuDescription)
        Me.GroupBox2.Location = New System.Drawing.Point(5, 64)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(939, 78)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Server Specifications"
        '
        'txtEsxiVersion
        '
        Me.txtEsxiVersion.Location = New System.Drawing.Point(720, 44)
        Me.txtEsxiVersion.Name = "txtEsxiVersion"
        Me.txtEsxiVersion.ReadOnly = True
        Me.txtEsxiVersion.Size = New System.Drawing.Size(207, 20)
        Me.txtEsxiVersion.TabIndex = 11
        Me.txtEsxiVersion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtModel
        '
        Me.txtModel.Location = New System.Drawing.Point(64, 18)
        Me.txtModel.Name = "txtModel"
        Me.txtModel.ReadOnly = True
        Me.txtModel.Size = New System.Drawing.Size(226, 20)
        Me.txtModel.TabIndex = 0
        Me.txtModel.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Memory"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(14, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(36, 13)
        Me.Label12.TabIndex = 32
        Me.Label12.Text = "Model"
        '
        'txtMemory
        '
        Me.txtMemory.Location = New System.Drawing.Point(64, 44)
        Me.txtMemory.Name = "txtMemory"
        Me.txtMemory.ReadOnly = True
        Me.txtMemory.Size = New System.Drawing.Size(226, 20)
        Me.txtMemory.TabIndex = 1
        Me.txtMemory.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(316, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(29, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "CPU"
        '
        'txtCpu
        '
        Me.txtCpu.Location = New System.Drawing.Point(406, 18)
        Me.txtCpu.Name = "txtCpu"
        Me.txtCpu.ReadOnly = True
        Me.txtCpu.Size = New System.Drawing.Size(76, 20)
        Me.txtCpu.TabIndex = 3
        Me.txtCpu.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(499, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(61, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Total Cores"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(672, 47)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(42, 13)
        Me.Label8.TabIndex = 10
        Me.Label8.Text = "Version"
        '
        'txtCores
        '
        Me.txtCores.Location = New System.Drawing.Point(566, 18)
        Me.txtCores.Name = "txtCores"
        Me.txtCores.ReadOnly = True
        Me.txtCores.Size = New System.Drawing.Size(76, 20)
        Me.txtCores.TabIndex = 5
        Me.txtCores.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(679, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Name"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(316, 21)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(84, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "Sockets / Cores"
        '
        'txtHostName
        '
        Me.txtHostName.Location = New System.Drawing.Point(720, 18)
        Me.txtHostName.Name = "txtHostName"
        Me.txtHostName.ReadOnly = True
        Me.txtHostName.Size = New System.Drawing.Size(207, 20)
        Me.txtHostName.TabIndex = 9
        Me.txtHostName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCpuDescription
        '
        Me.txtCpuDescription.Location = New System.Drawing.Point(353, 44)
        Me.txtCpuDescription.Name = "txtCpuDescription"
        Me.txtCpuDescription.ReadOnly = True
        Me.txtCpuDescription.Size = New System.Drawing.Size(289, 20)
        Me.txtCpuDescription.TabIndex = 7
        Me.txtCpuDescription.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtIpAddress)
        Me.GroupBox1.Controls.Add(Me.txtServerID)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtUserName)
        Me.GroupBox1.Controls.Add(Me.txtAccountID)
        Me.GroupBox1.Controls.Add(Me.txtPassword)
        Me.GroupBox1.Controls.Add(Me.txtAccountName)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(5, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(939, 53)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Connection Information"
        '
        'txtIpAddress
        '
        Me.txtIpAddress.Location = New System.Drawing.Point(64, 19)
        Me.txtIpAddress.Name = "txtIpAddress"
        Me.txtIpAddress.Size = New System.Drawing.Size(126, 20)
        Me.txtIpAddress.TabIndex = 0
        '
        'txtServerID
        '
        Me.txtServerID.Location = New System.Drawing.Point(873, 20)
        Me.txtServerID.Name = "txtServerID"
        Me.txtServerID.ReadOnly = True
        Me.txtServerID.Size = New System.Drawing.Size(54, 20)
        Me.txtServerID.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(815, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 13)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Server ID:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(41, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(17, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "IP"
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(250, 19)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(57, 20)
        Me.txtUserName.TabIndex = 1
        '
        'txtAccountID
        '
        Me.txtAccountID.Location = New System.Drawing.Point(754, 20)
        Me.txtAccountID.Name = "txtAccountID"
        Me.txtAccountID.ReadOnly = True
        Me.txtAccountID.Size = New System.Drawing.Size(54, 20)
        Me.txtAccountID.TabIndex = 5
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(313, 19)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(75, 20)
        Me.txtPassword.TabIndex = 2
        '
        'txtAccountName
        '
        Me.txtAccountName.Location = New System.Drawing.Point(464, 20)
        Me.txtAccountName.Name = "txtAccountName"
        Me.txtAccountName.ReadOnly = True
        Me.txtAccountName.Size = New System.Drawing.Size(205, 20)
        Me.txtAccountName.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(414, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(47, 13)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "Account"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(217, 22)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(27, 13)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "N/P"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(708, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Acc.ID"
        '
        'SplitContainer2
        '
        Me.SplitContainer2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer2.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer2.Name = "SplitContainer2"
        Me.SplitContainer2.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer2.Panel1
        '
        Me.SplitContainer2.Panel1.Controls.Add(Me.lstVMs)
        Me.SplitContainer2.Panel1.Controls.Add(Me.StatusStrip1)
        '
        'SplitContainer2.Panel2
        '
        Me.SplitContainer2.Panel2.Controls.Add(Me.SplitContainer3)
        Me.SplitContainer2.Size = New System.Drawing.Size(953, 553)
        Me.SplitContainer2.SplitterDistance = 195
        Me.SplitContainer2.TabIndex = 2
        '
        'lstVMs
        '
        Me.lstVMs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.id_c_vm, Me.Name_c, Me.GuestHeartbeatStatus, Me.OverallStatus, Me.ConfigStatus, Me.OperatingSystem, Me.Memory_c, Me.CpuCore, Me.SnapShowInfo, Me.Pwr, Me.Tools_c, Me.UUid_VM, Me.Relation_ID_VM})
        Me.lstVMs.ContextMenuStrip = Me.RightClickVM
        Me.lstVMs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstVMs.FullRowSelect = True
        Me.lstVMs.HideSelection = False
        Me.lstVMs.Location = New System.Drawing.Point(0, 0)
        Me.lstVMs.Name = "lstVMs"
        Me.lstVMs.Size = New System.Drawing.Size(953, 173)
        Me.lstVMs.TabIndex = 1
        Me.lstVMs.UseCompatibleStateImageBehavior = False
        Me.lstVMs.View = System.Windows.Forms.View.Details
        '
        'id_c_vm
        '
        Me.id_c_vm.Text = "ID"
        Me.id_c_vm.Width = 0
        '
        'Name_c
        '
        Me.Name_c.Text = "Name"
        Me.Name_c.Width = 160
        '
        'GuestHeartbeatStatus
        '
        Me.GuestHeartbeatStatus.Text = "Heartbeat"
        Me.GuestHeartbeatStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GuestHeartbeatStatus.Width = 61
        '
        'OverallStatus
        '
        Me.OverallStatus.Text = "Overall"
        Me.OverallStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.OverallStatus.Width = 46
        '
        'ConfigStatus
        '
        Me.ConfigStatus.Text = "Config Stat"
        Me.ConfigStatus.Width = 66
        '
        'OperatingSystem
        '
        Me.OperatingSystem.Text = "Operating System"
        Me.OperatingSystem.Width = 212
        '
        'Memory_c
        '
        Me.Memory_c.Text = "Memory"
        Me.Memory_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Memory_c.Width = 68
        '
        'CpuCore
        '
        Me.CpuCore.Text = "CPU/Core"
        Me.CpuCore.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CpuCore.Width = 75
        '
        'SnapShowInfo
        '
        Me.SnapShowInfo.Text = "SnapShot"
        Me.SnapShowInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SnapShowInfo.Width = 113
        '
        'Pwr
        '
        Me.Pwr.Text = "Pwr"
        Me.Pwr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tools_c
        '
        Me.Tools_c.Text = "Tools"
        Me.Tools_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tools_c.Width = 69
        '
        'UUid_VM
        '
        Me.UUid_VM.Text = "UUID"
        Me.UUid_VM.Width = 0
        '
        'Relation_ID_VM
        '
        Me.Relation_ID_VM.Text = "RelationID"
        Me.Relation_ID_VM.Width = 0
        '
        'RightClickVM
        '
        Me.RightClickVM.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteSelectedToolStripVM, Me.DeleteSelectedRelationToolStripMenuItem})
        Me.RightClickVM.Name = "RightClickSensor"
        Me.RightClickVM.Size = New System.Drawing.Size(201, 70)
        '
        'DeleteSelectedToolStripVM
        '
        Me.DeleteSelectedToolStripVM.Name = "DeleteSelectedToolStripVM"
        Me.DeleteSelectedToolStripVM.Size = New System.Drawing.Size(200, 22)
        Me.DeleteSelectedToolStripVM.Text = "Delete Selected VM"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.lblListCount_VM})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 173)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(953, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(61, 17)
        Me.ToolStripStatusLabel3.Text = "VM Count"
        '
        'lblListCount_VM
        '
        Me.lblListCount_VM.Name = "lblListCount_VM"
        Me.lblListCount_VM.Size = New System.Drawing.Size(13, 17)
        Me.lblListCount_VM.Text = "0"
        '
        'SplitContainer3
        '
        Me.SplitContainer3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer3.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer3.Name = "SplitContainer3"
        Me.SplitContainer3.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer3.Panel1
        '
        Me.SplitContainer3.Panel1.Controls.Add(Me.lstDataStore)
        Me.SplitContainer3.Panel1.Controls.Add(Me.StatusStrip3)
        '
        'SplitContainer3.Panel2
        '
        Me.SplitContainer3.Panel2.Controls.Add(Me.SplitContainer4)
        Me.SplitContainer3.Size = New System.Drawing.Size(953, 354)
        Me.SplitContainer3.SplitterDistance = 78
        Me.SplitContainer3.TabIndex = 7
        '
        'lstDataStore
        '
        Me.lstDataStore.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.id_c_ds, Me.Name_ds, Me.Health_cc, Me.Capacity, Me.Free_, Me.UnUsed_, Me.Type_, Me.LastUpdate_c, Me.DataStore_ID, Me.RelationID_DS})
        Me.lstDataStore.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstDataStore.FullRowSelect = True
        Me.lstDataStore.HideSelection = False
        Me.lstDataStore.Location = New System.Drawing.Point(0, 0)
        Me.lstDataStore.Name = "lstDataStore"
        Me.lstDataStore.Size = New System.Drawing.Size(953, 56)
        Me.lstDataStore.TabIndex = 7
        Me.lstDataStore.UseCompatibleStateImageBehavior = False
        Me.lstDataStore.View = System.Windows.Forms.View.Details
        '
        'id_c_ds
        '
        Me.id_c_ds.DisplayIndex = 8
        Me.id_c_ds.Text = "id"
        Me.id_c_ds.Width = 0
        '
        'Name_ds
        '
        Me.Name_ds.DisplayIndex = 0
        Me.Name_ds.Text = "Name"
        Me.Name_ds.Width = 150
        '
        'Health_cc
        '
        Me.Health_cc.DisplayIndex = 1
        Me.Health_cc.Text = "Health"
        Me.Health_cc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Health_cc.Width = 110
        '
        'Capacity
        '
        Me.Capacity.DisplayIndex = 2
        Me.Capacity.Text = "Capacity"
        Me.Capacity.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Capacity.Width = 85
        '
        'Free_
        '
        Me.Free_.DisplayIndex = 3
        Me.Free_.Text = "Free"
        Me.Free_.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Free_.Width = 139
        '
        'UnUsed_
        '
        Me.UnUsed_.DisplayIndex = 4
        Me.UnUsed_.Text = "UnUsed"
        Me.UnUsed_.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.UnUsed_.Width = 146
        '
        'Type_
        '
        Me.Type_.DisplayIndex = 5
        Me.Type_.Text = "Type"
        Me.Type_.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Type_.Width = 88
        '
        'LastUpdate_c
        '
        Me.LastUpdate_c.DisplayIndex = 6
        Me.LastUpdate_c.Text = "Last Update"
        Me.LastUpdate_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LastUpdate_c.Width = 144
        '
        'DataStore_ID
        '
        Me.DataStore_ID.DisplayIndex = 7
        Me.DataStore_ID.Text = "DataStore_ID"
        Me.DataStore_ID.Width = 0
        '
        'RelationID_DS
        '
        Me.RelationID_DS.Text = "RelationID"
        Me.RelationID_DS.Width = 0
        '
        'StatusStrip3
        '
        Me.StatusStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel10, Me.lblListCount_DataStore})
        Me.StatusStrip3.Location = New System.Drawing.Point(0, 56)
        Me.StatusStrip3.Name = "StatusStrip3"
        Me.StatusStrip3.Size = New System.Drawing.Size(953, 22)
        Me.StatusStrip3.TabIndex = 6
        Me.StatusStrip3.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(97, 17)
        Me.ToolStripStatusLabel10.Text = "Data Store Count"
        '
        'lblListCount_DataStore
        '
        Me.lblListCount_DataStore.Name = "lblListCount_DataStore"
        Me.lblListCount_DataStore.Size = New System.Drawing.Size(13, 17)
        Me.lblListCount_DataStore.Text = "0"
        '
        'SplitContainer4
        '
        Me.SplitContainer4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer4.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer4.Name = "SplitContainer4"
        Me.SplitContainer4.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer4.Panel1
        '
        Me.SplitContainer4.Panel1.Controls.Add(Me.lstSensors)
        Me.SplitContainer4.Panel1.Controls.Add(Me.StatusStrip2)
        '
        'SplitContainer4.Panel2
        '
        Me.SplitContainer4.Panel2.Controls.Add(Me.lstEvents)
        Me.SplitContainer4.Panel2.Controls.Add(Me.StatusStrip4)
        Me.SplitContainer4.Panel2Collapsed = True
        Me.SplitContainer4.Size = New System.Drawing.Size(953, 272)
        Me.SplitContainer4.SplitterDistance = 158
        Me.SplitContainer4.TabIndex = 7
        '
        'lstSensors
        '
        Me.lstSensors.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.id_c_sensor, Me.Type_c, Me.Health_c, Me.name_col, Me.Value_c})
        Me.lstSensors.ContextMenuStrip = Me.RightClickSensor
        Me.lstSensors.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstSensors.FullRowSelect = True
        Me.lstSensors.HideSelection = False
        Me.lstSensors.Location = New System.Drawing.Point(0, 0)
        Me.lstSensors.Name = "lstSensors"
        Me.lstSensors.Size = New System.Drawing.Size(953, 250)
        Me.lstSensors.TabIndex = 0
        Me.lstSensors.UseCompatibleStateImageBehavior = False
        Me.lstSensors.View = System.Windows.Forms.View.Details
        '
        'id_c_sensor
        '
        Me.id_c_sensor.Text = "id"
        Me.id_c_sensor.Width = 0
        '
        'Type_c
        '
        Me.Type_c.Text = "Type"
        Me.Type_c.Width = 128
        '
        'Health_c
        '
        Me.Health_c.Text = "Health"
        Me.Health_c.Width = 80
        '
        'name_col
        '
        Me.name_col.Text = "Name"
        Me.name_col.Width = 443
        '
        'Value_c
        '
        Me.Value_c.Text = "Value"
        Me.Value_c.Width = 257
        '
        'RightClickSensor
        '
        Me.RightClickSensor.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DeleteSelectedToolStripMenuItem})
        Me.RightClickSensor.Name = "RightClickSensor"
        Me.RightClickSensor.Size = New System.Drawing.Size(155, 26)
        '
        'DeleteSelectedToolStripMenuItem
        '
        Me.DeleteSelectedToolStripMenuItem.Name = "DeleteSelectedToolStripMenuItem"
        Me.DeleteSelectedToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.DeleteSelectedToolStripMenuItem.Text = "Delete Selected"
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel9, Me.lblListCount_Sensor, Me.ToolStripStatusLabel12, Me.ToolStripStatusLabel14, Me.lblUuid})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 250)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(953, 22)
        Me.StatusStrip2.TabIndex = 6
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(78, 17)
        Me.ToolStripStatusLabel9.Text = "Sensor Count"
        '
        'lblListCount_Sensor
        '
        Me.lblListCount_Sensor.Name = "lblListCount_Sensor"
        Me.lblListCount_Sensor.Size = New System.Drawing.Size(13, 17)
        Me.lblListCount_Sensor.Text = "0"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel12.Text = "|"
        '
        'ToolStripStatusLabel14
        '
        Me.ToolStripStatusLabel14.Name = "ToolStripStatusLabel14"
        Me.ToolStripStatusLabel14.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel14.Text = "UUID"
        '
        'lblUuid
        '
        Me.lblUuid.Name = "lblUuid"
        Me.lblUuid.Size = New System.Drawing.Size(13, 17)
        Me.lblUuid.Text = "0"
        '
        'lstEvents
        '
        Me.lstEvents.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Date_Event, Me.Description_Event})
        Me.lstEvents.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstEvents.FullRowSelect = True
        Me.lstEvents.HideSelection = False
        Me.lstEvents.Location = New System.Drawing.Point(0, 0)
        Me.lstEvents.Name = "lstEvents"
        Me.lstEvents.Size = New System.Drawing.Size(150, 24)
        Me.lstEvents.TabIndex = 8
        Me.lstEvents.UseCompatibleStateImageBehavior = False
        Me.lstEvents.View = System.Windows.Forms.View.Details
        '
        'Date_Event
        '
        Me.Date_Event.Text = "Date"
        Me.Date_Event.Width = 139
        '
        'Description_Event
        '
        Me.Description_Event.Text = "Description"
        Me.Description_Event.Width = 756
        '
        'StatusStrip4
        '
        Me.StatusStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel11, Me.lblEvenCount, Me.ToolStripStatusLabel13, Me.cmdRefreshEventList})
        Me.StatusStrip4.Location = New System.Drawing.Point(0, 24)
        Me.StatusStrip4.Name = "StatusStrip4"
        Me.StatusStrip4.Size = New System.Drawing.Size(150, 22)
        Me.StatusStrip4.TabIndex = 7
        Me.StatusStrip4.Text = "StatusStrip4"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(72, 17)
        Me.ToolStripStatusLabel11.Text = "Event Count"
        '
        'lblEvenCount
        '
        Me.lblEvenCount.Name = "lblEvenCount"
        Me.lblEvenCount.Size = New System.Drawing.Size(13, 17)
        Me.lblEvenCount.Text = "0"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel13.Text = "|"
        '
        'cmdRefreshEventList
        '
        Me.cmdRefreshEventList.Name = "cmdRefreshEventList"
        Me.cmdRefreshEventList.Size = New System.Drawing.Size(67, 15)
        Me.cmdRefreshEventList.Text = "Refresh List"
        '
        'DeleteSelectedRelationToolStripMenuItem
        '
        Me.DeleteSelectedRelationToolStripMenuItem.Name = "DeleteSelectedRelationToolStripMenuItem"
        Me.DeleteSelectedRelationToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.DeleteSelectedRelationToolStripMenuItem.Text = "Delete Selected Relation"
        '
        'frmEsxi
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(953, 709)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEsxi"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Esxi Server"
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.SplitContainer2.Panel1.ResumeLayout(False)
        Me.SplitContainer2.Panel1.PerformLayout()
        Me.SplitContainer2.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer2.ResumeLayout(False)
        Me.RightClickVM.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.SplitContainer3.Panel1.ResumeLayout(False)
        Me.SplitContainer3.Panel1.PerformLayout()
        Me.SplitContainer3.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer3.ResumeLayout(False)
        Me.StatusStrip3.ResumeLayout(False)
        Me.StatusStrip3.PerformLayout()
        Me.SplitContainer4.Panel1.ResumeLayout(False)
        Me.SplitContainer4.Panel1.PerformLayout()
        Me.SplitContainer4.Panel2.ResumeLayout(False)
        Me.SplitContainer4.Panel2.PerformLayout()
        CType(Me.SplitContainer4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer4.ResumeLayout(False)
        Me.RightClickSensor.ResumeLayout(False)
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.StatusStrip4.ResumeLayout(False)
        Me.StatusStrip4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents txtEsxiVersion As TextBox
    Friend WithEvents txtModel As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents txtMemory As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtCpu As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents txtCores As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtHostName As TextBox
    Friend WithEvents txtCpuDescription As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtServerID As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents txtUserName As TextBox
    Friend WithEvents txtAccountID As TextBox
    Friend WithEvents txtPassword As TextBox
    Friend WithEvents txtAccountName As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents SplitContainer2 As SplitContainer
    Friend WithEvents lstVMs As ListView
    Friend WithEvents Name_c As ColumnHeader
    Friend WithEvents GuestHeartbeatStatus As ColumnHeader
    Friend WithEvents OverallStatus As ColumnHeader
    Friend WithEvents ConfigStatus As ColumnHeader
    Friend WithEvents OperatingSystem As ColumnHeader
    Friend WithEvents Memory_c As ColumnHeader
    Friend WithEvents CpuCore As ColumnHeader
    Friend WithEvents SnapShowInfo As ColumnHeader
    Friend WithEvents Pwr As ColumnHeader
    Friend WithEvents Tools_c As ColumnHeader
    Friend WithEvents UUid_VM As ColumnHeader
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents lblListCount_VM As ToolStripStatusLabel
    Friend WithEvents SplitContainer3 As SplitContainer
    Friend WithEvents lstDataStore As ListView
    Friend WithEvents Name_ds As ColumnHeader
    Friend WithEvents Health_cc As ColumnHeader
    Friend WithEvents Capacity As ColumnHeader
    Friend WithEvents Free_ As ColumnHeader
    Friend WithEvents UnUsed_ As ColumnHeader
    Friend WithEvents Type_ As ColumnHeader
    Friend WithEvents LastUpdate_c As ColumnHeader
    Friend WithEvents DataStore_ID As ColumnHeader
    Friend WithEvents StatusStrip3 As StatusStrip
    Friend WithEvents ToolStripStatusLabel10 As ToolStripStatusLabel
    Friend WithEvents lblListCount_DataStore As ToolStripStatusLabel
    Friend WithEvents SplitContainer4 As SplitContainer
    Friend WithEvents lstSensors As ListView
    Friend WithEvents Type_c As ColumnHeader
    Friend WithEvents Health_c As ColumnHeader
    Friend WithEvents name_col As ColumnHeader
    Friend WithEvents Value_c As ColumnHeader
    Friend WithEvents StatusStrip2 As StatusStrip
    Friend WithEvents ToolStripStatusLabel9 As ToolStripStatusLabel
    Friend WithEvents lblListCount_Sensor As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel12 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel14 As ToolStripStatusLabel
    Friend WithEvents lblUuid As ToolStripStatusLabel
    Friend WithEvents lstEvents As ListView
    Friend WithEvents Date_Event As ColumnHeader
    Friend WithEvents Description_Event As ColumnHeader
    Friend WithEvents StatusStrip4 As StatusStrip
    Friend WithEvents ToolStripStatusLabel11 As ToolStripStatusLabel
    Friend WithEvents lblEvenCount As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel13 As ToolStripStatusLabel
    Friend WithEvents cmdRefreshEventList As ToolStripStatusLabel
    Friend WithEvents txtIpAddress As TextBox
    Friend WithEvents id_c_vm As ColumnHeader
    Friend WithEvents id_c_ds As ColumnHeader
    Friend WithEvents id_c_sensor As ColumnHeader
    Friend WithEvents RightClickSensor As ContextMenuStrip
    Friend WithEvents DeleteSelectedToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RightClickVM As ContextMenuStrip
    Friend WithEvents DeleteSelectedToolStripVM As ToolStripMenuItem
    Friend WithEvents Relation_ID_VM As ColumnHeader
    Friend WithEvents RelationID_DS As ColumnHeader
    Friend WithEvents DeleteSelectedRelationToolStripMenuItem As ToolStripMenuItem
End Class
