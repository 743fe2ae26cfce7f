<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmContacts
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmContacts))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblID = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblAccountID = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdOpen = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdReload = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdSave = New System.Windows.Forms.ToolStripButton()
        Me.cmdCancel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblState = New System.Windows.Forms.ToolStripLabel()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtMacAddress = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtIpPhoneInfo = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtCellPhone = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.txtPhoneExtension = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtEmailAddress = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtEmailUser = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtEmailPassword = New System.Windows.Forms.TextBox()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.txtAltEmailAddress = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtAltEmailUser = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtAltEmailPassword = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdAccountName = New System.Windows.Forms.Button()
        Me.txtAccountName = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtTitle = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtAnyDeskID = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtAnyDeskPassword = New System.Windows.Forms.TextBox()
        Me.GroupBox13 = New System.Windows.Forms.GroupBox()
        Me.cboDefaultConnectionMethode = New System.Windows.Forms.ComboBox()
        Me.LabelDefaultConnection = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtLmiID = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtLmiUserName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtLmiPassword = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.txtTeamViewerID = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtTeamViewerPassword = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtAmmyyID = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtAmmyyPassword = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtUltraVNCID = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtUltraVNCPassword = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.chkUseAccountIP = New System.Windows.Forms.CheckBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtInternetIPAddress = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtWindowsUser = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtWindowsPassword = New System.Windows.Forms.TextBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.lblAccountName = New System.Windows.Forms.Label()
        Me.lblFromAccountLABEL = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblID, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.lblAccountID, Me.ToolStripStatusLabel4, Me.lblStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 617)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1045, 22)
        Me.StatusStrip1.TabIndex = 71
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(21, 17)
        Me.ToolStripStatusLabel1.Text = "ID:"
        '
        'lblID
        '
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(29, 17)
        Me.lblID.Text = "N/A"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(69, 17)
        Me.ToolStripStatusLabel3.Text = "Account ID:"
        '
        'lblAccountID
        '
        Me.lblAccountID.Name = "lblAccountID"
        Me.lblAccountID.Size = New System.Drawing.Size(29, 17)
        Me.lblAccountID.Text = "N/A"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel4.Text = "|"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(39, 17)
        Me.lblStatus.Text = "Status"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdOpen, Me.toolStripSeparator, Me.cmdReload, Me.ToolStripSeparator1, Me.cmdEdit, Me.ToolStripSeparator4, Me.cmdSave, Me.cmdCancel, Me.ToolStripSeparator2, Me.lblState})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1045, 25)
        Me.ToolStrip1.TabIndex = 72
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdOpen
        '
        Me.cmdOpen.Image = CType(resources.GetObject("cmdOpen.Image"), System.Drawing.Image)
        Me.cmdOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(56, 22)
        Me.cmdOpen.Text = "&Open"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'cmdReload
        '
        Me.cmdReload.Image = CType(resources.GetObject("cmdReload.Image"), System.Drawing.Image)
        Me.cmdReload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReload.Name = "cmdReload"
        Me.cmdReload.Size = New System.Drawing.Size(63, 22)
        Me.cmdReload.Text = "&Reload"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'cmdEdit
        '
        Me.cmdEdit.Image = CType(resources.GetObject("cmdEdit.Image"), System.Drawing.Image)
        Me.cmdEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(47, 22)
        Me.cmdEdit.Text = "&Edit"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'cmdSave
        '
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(51, 22)
        Me.cmdSave.Text = "&Save"
        '
        'cmdCancel
        '
        Me.cmdCancel.Image = CType(resources.GetObject("cmdCancel.Image"), System.Drawing.Image)
        Me.cmdCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(63, 22)
        Me.cmdCancel.Text = "&Cancel"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'lblState
        '
        Me.lblState.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(29, 22)
        Me.lblState.Text = "N/A"
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label33)
        Me.GroupBox12.Controls.Add(Me.txtMacAddress)
        Me.GroupBox12.Controls.Add(Me.Label34)
        Me.GroupBox12.Controls.Add(Me.txtIpPhoneInfo)
        Me.GroupBox12.Controls.Add(Me.Label18)
        Me.GroupBox12.Controls.Add(Me.txtCellPhone)
        Me.GroupBox12.Controls.Add(Me.Label31)
        Me.GroupBox12.Controls.Add(Me.txtPhoneExtension)
        Me.GroupBox12.Location = New System.Drawing.Point(12, 400)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(329, 203)
        Me.GroupBox12.TabIndex = 76
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Phone Numbers"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(17, 77)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(71, 13)
        Me.Label33.TabIndex = 16
        Me.Label33.Text = "MAC Address"
        '
        'txtMacAddress
        '
        Me.txtMacAddress.Location = New System.Drawing.Point(114, 74)
        Me.txtMacAddress.Name = "txtMacAddress"
        Me.txtMacAddress.Size = New System.Drawing.Size(198, 20)
        Me.txtMacAddress.TabIndex = 2
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(17, 105)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(71, 13)
        Me.Label34.TabIndex = 15
        Me.Label34.Text = "IP Phone info"
        '
        'txtIpPhoneInfo
        '
        Me.txtIpPhoneInfo.Location = New System.Drawing.Point(114, 102)
        Me.txtIpPhoneInfo.Multiline = True
        Me.txtIpPhoneInfo.Name = "txtIpPhoneInfo"
        Me.txtIpPhoneInfo.Size = New System.Drawing.Size(198, 88)
        Me.txtIpPhoneInfo.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(17, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(58, 13)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "Cell Phone"
        '
        'txtCellPhone
        '
        Me.txtCellPhone.Location = New System.Drawing.Point(114, 20)
        Me.txtCellPhone.Name = "txtCellPhone"
        Me.txtCellPhone.Size = New System.Drawing.Size(198, 20)
        Me.txtCellPhone.TabIndex = 0
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(17, 51)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(63, 13)
        Me.Label31.TabIndex = 6
        Me.Label31.Text = "Extension #"
        '
        'txtPhoneExtension
        '
        Me.txtPhoneExtension.Location = New System.Drawing.Point(114, 48)
        Me.txtPhoneExtension.Name = "txtPhoneExtension"
        Me.txtPhoneExtension.Size = New System.Drawing.Size(198, 20)
        Me.txtPhoneExtension.TabIndex = 1
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label22)
        Me.GroupBox9.Controls.Add(Me.txtEmailAddress)
        Me.GroupBox9.Controls.Add(Me.Label23)
        Me.GroupBox9.Controls.Add(Me.txtEmailUser)
        Me.GroupBox9.Controls.Add(Me.Label24)
        Me.GroupBox9.Controls.Add(Me.txtEmailPassword)
        Me.GroupBox9.Location = New System.Drawing.Point(12, 170)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(329, 109)
        Me.GroupBox9.TabIndex = 74
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Email"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(17, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(73, 13)
        Me.Label22.TabIndex = 12
        Me.Label22.Text = "Email Address"
        '
        'txtEmailAddress
        '
        Me.txtEmailAddress.Location = New System.Drawing.Point(114, 19)
        Me.txtEmailAddress.Name = "txtEmailAddress"
        Me.txtEmailAddress.Size = New System.Drawing.Size(198, 20)
        Me.txtEmailAddress.TabIndex = 0
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(17, 48)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(57, 13)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "Email User"
        '
        'txtEmailUser
        '
        Me.txtEmailUser.Location = New System.Drawing.Point(114, 45)
        Me.txtEmailUser.Name = "txtEmailUser"
        Me.txtEmailUser.Size = New System.Drawing.Size(198, 20)
        Me.txtEmailUser.TabIndex = 1
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(17, 74)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(81, 13)
        Me.Label24.TabIndex = 8
        Me.Label24.Text = "Email Password"
        '
        'txtEmailPassword
        '
        Me.txtEmailPassword.Location = New System.Drawing.Point(114, 71)
        Me.txtEmailPassword.Name = "txtEmailPassword"
        Me.txtEmailPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtEmailPassword.Size = New System.Drawing.Size(198, 20)
        Me.txtEmailPassword.TabIndex = 2
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label25)
        Me.GroupBox10.Controls.Add(Me.txtAltEmailAddress)
        Me.GroupBox10.Controls.Add(Me.Label26)
        Me.GroupBox10.Controls.Add(Me.txtAltEmailUser)
        Me.GroupBox10.Controls.Add(Me.Label27)
        Me.GroupBox10.Controls.Add(Me.txtAltEmailPassword)
        Me.GroupBox10.Location = New System.Drawing.Point(12, 285)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(329, 109)
        Me.GroupBox10.TabIndex = 75
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Email Alternate"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(17, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(73, 13)
        Me.Label25.TabIndex = 12
        Me.Label25.Text = "Email Address"
        '
        'txtAltEmailAddress
        '
        Me.txtAltEmailAddress.Location = New System.Drawing.Point(114, 19)
        Me.txtAltEmailAddress.Name = "txtAltEmailAddress"
        Me.txtAltEmailAddress.Size = New System.Drawing.Size(198, 20)
        Me.txtAltEmailAddress.TabIndex = 0
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(17, 48)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(57, 13)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "Email User"
        '
        'txtAltEmailUser
        '
        Me.txtAltEmailUser.Location = New System.Drawing.Point(114, 45)
        Me.txtAltEmailUser.Name = "txtAltEmailUser"
        Me.txtAltEmailUser.Size = New System.Drawing.Size(198, 20)
        Me.txtAltEmailUser.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(17, 74)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(81, 13)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "Email Password"
        '
        'txtAltEmailPassword
        '
        Me.txtAltEmailPassword.Location = New System.Drawing.Point(114, 71)
        Me.txtAltEmailPassword.Name = "txtAltEmailPassword"
        Me.txtAltEmailPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtAltEmailPassword.Size = New System.Drawing.Size(198, 20)
        Me.txtAltEmailPassword.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdAccountName)
        Me.GroupBox2.Controls.Add(Me.txtAccountName)
        Me.GroupBox2.Controls.Add(Me.Label36)
        Me.GroupBox2.Controls.Add(Me.txtTitle)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtFirstName)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtLastName)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 28)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(329, 136)
        Me.GroupBox2.TabIndex = 73
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "User Info"
        '
        'cmdAccountName
        '
        Me.cmdAccountName.Location = New System.Drawing.Point(81, 20)
        Me.cmdAccountName.Name = "cmdAccountName"
        Me.cmdAccountName.Size = New System.Drawing.Size(27, 23)
        Me.cmdAccountName.TabIndex = 8
        Me.cmdAccountName.Text = "<>"
        Me.cmdAccountName.UseVisualStyleBackColor = True
        '
        'txtAccountName
        '
        Me.txtAccountName.Location = New System.Drawing.Point(114, 22)
        Me.txtAccountName.Name = "txtAccountName"
        Me.txtAccountName.ReadOnly = True
        Me.txtAccountName.Size = New System.Drawing.Size(198, 20)
        Me.txtAccountName.TabIndex = 7
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(17, 26)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(47, 13)
        Me.Label36.TabIndex = 6
        Me.Label36.Text = "Account"
        '
        'txtTitle
        '
        Me.txtTitle.Location = New System.Drawing.Point(114, 49)
        Me.txtTitle.Name = "txtTitle"
        Me.txtTitle.Size = New System.Drawing.Size(198, 20)
        Me.txtTitle.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(17, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(27, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Title"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(17, 78)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "First Name"
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(114, 75)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(198, 20)
        Me.txtFirstName.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(17, 104)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Last Name"
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(114, 101)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(198, 20)
        Me.txtLastName.TabIndex = 2
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Controls.Add(Me.txtAnyDeskID)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Controls.Add(Me.txtAnyDeskPassword)
        Me.GroupBox7.Location = New System.Drawing.Point(357, 28)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(329, 109)
        Me.GroupBox7.TabIndex = 81
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "AnyDesk info"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(111, 71)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(170, 26)
        Me.Label21.TabIndex = 10
        Me.Label21.Text = "Enter Default to use default the " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "default funny Zaldatia password"
        '
        'txtAnyDeskID
        '
        Me.txtAnyDeskID.Location = New System.Drawing.Point(114, 19)
        Me.txtAnyDeskID.Name = "txtAnyDeskID"
        Me.txtAnyDeskID.Size = New System.Drawing.Size(198, 20)
        Me.txtAnyDeskID.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(17, 22)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(18, 13)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "ID"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(17, 48)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 13)
        Me.Label19.TabIndex = 8
        Me.Label19.Text = "Password"
        '
        'txtAnyDeskPassword
        '
        Me.txtAnyDeskPassword.Location = New System.Drawing.Point(114, 45)
        Me.txtAnyDeskPassword.Name = "txtAnyDeskPassword"
        Me.txtAnyDeskPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtAnyDeskPassword.Size = New System.Drawing.Size(198, 20)
        Me.txtAnyDeskPassword.TabIndex = 1
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.cboDefaultConnectionMethode)
        Me.GroupBox13.Controls.Add(Me.LabelDefaultConnection)
        Me.GroupBox13.Location = New System.Drawing.Point(357, 547)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(329, 56)
        Me.GroupBox13.TabIndex = 82
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Default Connection Methode"
        '
        'cboDefaultConnectionMethode
        '
        Me.cboDefaultConnectionMethode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDefaultConnectionMethode.FormattingEnabled = True
        Me.cboDefaultConnectionMethode.Items.AddRange(New Object() {"Ammyy", "AnyDesk", "LogMeIn", "None", "RemoteDesktop", "TeamViewer", "UltraVNC", "vSphere", "WebBrowser", "Winbox"})
        Me.cboDefaultConnectionMethode.Location = New System.Drawing.Point(114, 22)
        Me.cboDefaultConnectionMethode.Name = "cboDefaultConnectionMethode"
        Me.cboDefaultConnectionMethode.Size = New System.Drawing.Size(204, 21)
        Me.cboDefaultConnectionMethode.Sorted = True
        Me.cboDefaultConnectionMethode.TabIndex = 7
        '
        'LabelDefaultConnection
        '
        Me.LabelDefaultConnection.AutoSize = True
        Me.LabelDefaultConnection.Location = New System.Drawing.Point(17, 26)
        Me.LabelDefaultConnection.Name = "LabelDefaultConnection"
        Me.LabelDefaultConnection.Size = New System.Drawing.Size(77, 13)
        Me.LabelDefaultConnection.TabIndex = 6
        Me.LabelDefaultConnection.Text = "Connect Using"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtLmiID)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtLmiUserName)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtLmiPassword)
        Me.GroupBox1.Location = New System.Drawing.Point(357, 151)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(329, 103)
        Me.GroupBox1.TabIndex = 77
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "LogMeIn Info"
        '
        'txtLmiID
        '
        Me.txtLmiID.Location = New System.Drawing.Point(114, 19)
        Me.txtLmiID.Name = "txtLmiID"
        Me.txtLmiID.Size = New System.Drawing.Size(198, 20)
        Me.txtLmiID.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "LMI ID"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(81, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "LMI User Name"
        '
        'txtLmiUserName
        '
        Me.txtLmiUserName.Location = New System.Drawing.Point(114, 45)
        Me.txtLmiUserName.Name = "txtLmiUserName"
        Me.txtLmiUserName.Size = New System.Drawing.Size(198, 20)
        Me.txtLmiUserName.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 74)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(74, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "LMI Password"
        '
        'txtLmiPassword
        '
        Me.txtLmiPassword.Location = New System.Drawing.Point(114, 71)
        Me.txtLmiPassword.Name = "txtLmiPassword"
        Me.txtLmiPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtLmiPassword.Size = New System.Drawing.Size(198, 20)
        Me.txtLmiPassword.TabIndex = 2
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtTeamViewerID)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtTeamViewerPassword)
        Me.GroupBox3.Location = New System.Drawing.Point(357, 264)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(329, 109)
        Me.GroupBox3.TabIndex = 78
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "TeamViewer Info"
        '
        'txtTeamViewerID
        '
        Me.txtTeamViewerID.Location = New System.Drawing.Point(114, 19)
        Me.txtTeamViewerID.Name = "txtTeamViewerID"
        Me.txtTeamViewerID.Size = New System.Drawing.Size(198, 20)
        Me.txtTeamViewerID.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 13)
        Me.Label7.TabIndex = 6
        Me.Label7.Text = "ID"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(17, 51)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 13)
        Me.Label10.TabIndex = 8
        Me.Label10.Text = "Password"
        '
        'txtTeamViewerPassword
        '
        Me.txtTeamViewerPassword.Location = New System.Drawing.Point(114, 48)
        Me.txtTeamViewerPassword.Name = "txtTeamViewerPassword"
        Me.txtTeamViewerPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtTeamViewerPassword.Size = New System.Drawing.Size(198, 20)
        Me.txtTeamViewerPassword.TabIndex = 1
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtAmmyyID)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.txtAmmyyPassword)
        Me.GroupBox4.Location = New System.Drawing.Point(357, 460)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(329, 77)
        Me.GroupBox4.TabIndex = 80
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Ammyy Info"
        '
        'txtAmmyyID
        '
        Me.txtAmmyyID.Location = New System.Drawing.Point(114, 19)
        Me.txtAmmyyID.Name = "txtAmmyyID"
        Me.txtAmmyyID.Size = New System.Drawing.Size(198, 20)
        Me.txtAmmyyID.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(17, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(18, 13)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "ID"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(17, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 13)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "Password"
        '
        'txtAmmyyPassword
        '
        Me.txtAmmyyPassword.Location = New System.Drawing.Point(114, 45)
        Me.txtAmmyyPassword.Name = "txtAmmyyPassword"
        Me.txtAmmyyPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtAmmyyPassword.Size = New System.Drawing.Size(198, 20)
        Me.txtAmmyyPassword.TabIndex = 1
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtUltraVNCID)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.txtUltraVNCPassword)
        Me.GroupBox5.Location = New System.Drawing.Point(357, 379)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(329, 75)
        Me.GroupBox5.TabIndex = 79
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "UltraVNC Info"
        '
        'txtUltraVNCID
        '
        Me.txtUltraVNCID.Location = New System.Drawing.Point(114, 17)
        Me.txtUltraVNCID.Name = "txtUltraVNCID"
        Me.txtUltraVNCID.Size = New System.Drawing.Size(198, 20)
        Me.txtUltraVNCID.TabIndex = 0
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(17, 20)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(18, 13)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "ID"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(17, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 13)
        Me.Label14.TabIndex = 8
        Me.Label14.Text = "Password"
        '
        'txtUltraVNCPassword
        '
        Me.txtUltraVNCPassword.Location = New System.Drawing.Point(114, 43)
        Me.txtUltraVNCPassword.Name = "txtUltraVNCPassword"
        Me.txtUltraVNCPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtUltraVNCPassword.Size = New System.Drawing.Size(198, 20)
        Me.txtUltraVNCPassword.TabIndex = 1
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chkUseAccountIP)
        Me.GroupBox6.Controls.Add(Me.Label35)
        Me.GroupBox6.Controls.Add(Me.Label20)
        Me.GroupBox6.Controls.Add(Me.txtInternetIPAddress)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.txtWindowsUser)
        Me.GroupBox6.Controls.Add(Me.Label16)
        Me.GroupBox6.Controls.Add(Me.txtWindowsPassword)
        Me.GroupBox6.Location = New System.Drawing.Point(703, 28)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(329, 131)
        Me.GroupBox6.TabIndex = 83
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Networking"
        '
        'chkUseAccountIP
        '
        Me.chkUseAccountIP.AutoSize = True
        Me.chkUseAccountIP.Location = New System.Drawing.Point(114, 47)
        Me.chkUseAccountIP.Name = "chkUseAccountIP"
        Me.chkUseAccountIP.Size = New System.Drawing.Size(101, 17)
        Me.chkUseAccountIP.TabIndex = 1
        Me.chkUseAccountIP.Text = "Use Account IP"
        Me.chkUseAccountIP.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(17, 49)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(60, 13)
        Me.Label35.TabIndex = 14
        Me.Label35.Text = "Account IP"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(17, 22)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(58, 13)
        Me.Label20.TabIndex = 12
        Me.Label20.Text = "IP Address"
        '
        'txtInternetIPAddress
        '
        Me.txtInternetIPAddress.Location = New System.Drawing.Point(114, 19)
        Me.txtInternetIPAddress.Name = "txtInternetIPAddress"
        Me.txtInternetIPAddress.Size = New System.Drawing.Size(198, 20)
        Me.txtInternetIPAddress.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(17, 74)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(76, 13)
        Me.Label15.TabIndex = 6
        Me.Label15.Text = "Windows User"
        '
        'txtWindowsUser
        '
        Me.txtWindowsUser.Location = New System.Drawing.Point(114, 71)
        Me.txtWindowsUser.Name = "txtWindowsUser"
        Me.txtWindowsUser.Size = New System.Drawing.Size(198, 20)
        Me.txtWindowsUser.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(17, 101)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(77, 13)
        Me.Label16.TabIndex = 8
        Me.Label16.Text = "Windows Pass"
        '
        'txtWindowsPassword
        '
        Me.txtWindowsPassword.Location = New System.Drawing.Point(114, 97)
        Me.txtWindowsPassword.Name = "txtWindowsPassword"
        Me.txtWindowsPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtWindowsPassword.Size = New System.Drawing.Size(198, 20)
        Me.txtWindowsPassword.TabIndex = 3
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txtNotes)
        Me.GroupBox8.Controls.Add(Me.cmdClose)
        Me.GroupBox8.Location = New System.Drawing.Point(703, 169)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(329, 434)
        Me.GroupBox8.TabIndex = 84
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Notes"
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(12, 18)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(305, 399)
        Me.txtNotes.TabIndex = 0
        Me.txtNotes.WordWrap = False
        '
        'lblAccountName
        '
        Me.lblAccountName.AutoSize = True
        Me.lblAccountName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccountName.Location = New System.Drawing.Point(786, 535)
        Me.lblAccountName.Name = "lblAccountName"
        Me.lblAccountName.Size = New System.Drawing.Size(33, 13)
        Me.lblAccountName.TabIndex = 90
        Me.lblAccountName.Text = "None"
        Me.lblAccountName.Visible = False
        '
        'lblFromAccountLABEL
        '
        Me.lblFromAccountLABEL.AutoSize = True
        Me.lblFromAccountLABEL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFromAccountLABEL.Location = New System.Drawing.Point(704, 535)
        Me.lblFromAccountLABEL.Name = "lblFromAccountLABEL"
        Me.lblFromAccountLABEL.Size = New System.Drawing.Size(76, 13)
        Me.lblFromAccountLABEL.TabIndex = 89
        Me.lblFromAccountLABEL.Text = "From Account:"
        Me.lblFromAccountLABEL.Visible = False
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(71, 87)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(144, 23)
        Me.cmdClose.TabIndex = 91
        Me.cmdClose.TabStop = False
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'frmContacts
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(1045, 639)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.lblAccountName)
        Me.Controls.Add(Me.lblFromAccountLABEL)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox13)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox12)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox10)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmContacts"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Contacts"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents lblID As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents cmdReload As ToolStripButton
    Friend WithEvents toolStripSeparator As ToolStripSeparator
    Friend WithEvents cmdEdit As ToolStripButton
    Friend WithEvents ToolStripSeparator4 As ToolStripSeparator
    Friend WithEvents cmdSave As ToolStripButton
    Friend WithEvents cmdCancel As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents lblState As ToolStripLabel
    Friend WithEvents GroupBox12 As GroupBox
    Friend WithEvents Label33 As Label
    Friend WithEvents txtMacAddress As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents txtIpPhoneInfo As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents txtCellPhone As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents txtPhoneExtension As TextBox
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents Label22 As Label
    Friend WithEvents txtEmailAddress As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents txtEmailUser As TextBox
    Friend WithEvents Label24 As Label
    Friend WithEvents txtEmailPassword As TextBox
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents Label25 As Label
    Friend WithEvents txtAltEmailAddress As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents txtAltEmailUser As TextBox
    Friend WithEvents Label27 As Label
    Friend WithEvents txtAltEmailPassword As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents cmdAccountName As Button
    Friend WithEvents txtAccountName As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents txtTitle As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtFirstName As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtLastName As TextBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label21 As Label
    Friend WithEvents txtAnyDeskID As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents Label19 As Label
    Friend WithEvents txtAnyDeskPassword As TextBox
    Friend WithEvents GroupBox13 As GroupBox
    Friend WithEvents cboDefaultConnectionMethode As ComboBox
    Friend WithEvents LabelDefaultConnection As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents txtLmiID As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtLmiUserName As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtLmiPassword As TextBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents txtTeamViewerID As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents txtTeamViewerPassword As TextBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents txtAmmyyID As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents txtAmmyyPassword As TextBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents txtUltraVNCID As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents txtUltraVNCPassword As TextBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents chkUseAccountIP As CheckBox
    Friend WithEvents Label35 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents txtInternetIPAddress As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents txtWindowsUser As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents txtWindowsPassword As TextBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents txtNotes As TextBox
    Friend WithEvents lblAccountName As Label
    Friend WithEvents lblFromAccountLABEL As Label
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents lblAccountID As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As ToolStripStatusLabel
    Friend WithEvents lblStatus As ToolStripStatusLabel
    Friend WithEvents cmdOpen As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents cmdClose As Button
End Class
