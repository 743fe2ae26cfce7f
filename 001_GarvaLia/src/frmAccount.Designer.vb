Partial Class frmAccount
    Inherits System.Windows.Forms.Form

    'NOTE: THE FOLLOWING PROCEDURE IS REQUIRED BY THE WINDOWS FORM DESIGNER
    'IT MAY BE MODIFIED USING THE WINDOWS FORM DESIGNER.  
    'DO NOT MODIFY IT USING THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAccount))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtReferenceNumber = New System.Windows.Forms.TextBox()
        Me.LabelProfileType = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCountry = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtProvince = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtCity = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPager = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtCellular = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtData = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtOther = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtOtherName = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtPagerName = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtCellularName = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtDataExtension = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtPollerID = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdGetDirection = New System.Windows.Forms.Button()
        Me.txtPostalCode = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.cboRelated = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.cboCompany = New System.Windows.Forms.ComboBox()
        Me.cboProfileType = New System.Windows.Forms.ComboBox()
        Me.rbCustomerNo = New System.Windows.Forms.RadioButton()
        Me.rbCustomerYes = New System.Windows.Forms.RadioButton()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdOpen = New System.Windows.Forms.ToolStripButton()
        Me.cmdReload = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdEdit = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdHelp = New System.Windows.Forms.ToolStripButton()
        Me.lblState = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdRemote = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Contacts = New System.Windows.Forms.TabPage()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lstContacts = New System.Windows.Forms.ListView()
        Me.ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Position = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.FirstName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LastName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Ext = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Cellular = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.pEmail = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.UserName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AnyDesk = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.rcContactList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenInSugarRemoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblContactListCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.cmdContactNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdContactReload = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdConactEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdContactDelete = New System.Windows.Forms.ToolStripButton()
        Me.MiscEntries = New System.Windows.Forms.TabPage()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.StatusStrip3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblMiscListCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lstMisc = New System.Windows.Forms.ListView()
        Me.ID_col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Descriptor_col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Value1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Value2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Value3 = New System.Windows.Forms.ColumnHeader()
        Me.RelationID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.rcMiscList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.MiscList_DeleteThisRelationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CancelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.cmdMiscNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdMiscReload = New System.Windows.Forms.ToolStripButton()
        Me.cmdMiscOpen = New System.Windows.Forms.ToolStripButton()
        Me.cmdMiscDelete = New System.Windows.Forms.ToolStripButton()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.RemoteInfo = New System.Windows.Forms.TabPage()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.txtServerUser = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.txtServerPass = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.txtAnyDeskID = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtAnyDeskPass = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txtTvID = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.txtTvPass = New System.Windows.Forms.TextBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.txtAmmyID = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.txtAmmyyPass = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtLmiUser = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.txtLmiPass = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.txtLmiAddress = New System.Windows.Forms.TextBox()
        Me.txtLmiAccountUser = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtLmiAccountPass = New System.Windows.Forms.TextBox()
        Me.InternetInfo = New System.Windows.Forms.TabPage()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.Primary = New System.Windows.Forms.TabPage()
        Me.txtInternetLogonPass_P = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.txtIp_P = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtInternetLogonName_P = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.txtDns_P = New System.Windows.Forms.TextBox()
        Me.txtDomain_P = New System.Windows.Forms.TextBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.txtHs_P = New System.Windows.Forms.TextBox()
        Me.Secondary = New System.Windows.Forms.TabPage()
        Me.txtInternetLogonPass_S = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.txtIp_S = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.txtInternetLogonName_S = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtDns_S = New System.Windows.Forms.TextBox()
        Me.txtDomain_S = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.txtHs_S = New System.Windows.Forms.TextBox()
        Me.Wireless = New System.Windows.Forms.TabPage()
        Me.txtInternetLogonPass_W = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.txtIp_W = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.txtInternetLogonName_W = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.txtDns_W = New System.Windows.Forms.TextBox()
        Me.txtDomain_W = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.txtHs_W = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.txtInternetMemo = New System.Windows.Forms.TextBox()
        Me.Stations = New System.Windows.Forms.TabPage()
        Me.lstStations = New System.Windows.Forms.ListView()
        Me.col_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_Account_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_Station_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_AnyDesk_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_Up_Since = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_Last_Check_In = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_Hard_Drive = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_Processes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_Services = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_ILO = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.col_Version = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ActiveCases = New System.Windows.Forms.TabPage()
        Me.lstActiveCases = New System.Windows.Forms.ListView()
        Me.StatusStrip4 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblListCountOfActiveCases = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip4 = New System.Windows.Forms.ToolStrip()
        Me.cmdActiveCasesNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdActiveCasesReload = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdActiveCasesEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblID = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.cmdPhone = New System.Windows.Forms.Button()
        Me.CallCellularNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Contacts.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.rcContactList.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.MiscEntries.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.StatusStrip3.SuspendLayout()
        Me.rcMiscList.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.RemoteInfo.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.InternetInfo.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.Primary.SuspendLayout()
        Me.Secondary.SuspendLayout()
        Me.Wireless.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.Stations.SuspendLayout()
        Me.ActiveCases.SuspendLayout()
        Me.StatusStrip4.SuspendLayout()
        Me.ToolStrip4.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Reference Num."
        '
        'txtReferenceNumber
        '
        Me.txtReferenceNumber.Location = New System.Drawing.Point(108, 27)
        Me.txtReferenceNumber.Name = "txtReferenceNumber"
        Me.txtReferenceNumber.Size = New System.Drawing.Size(179, 20)
        Me.txtReferenceNumber.TabIndex = 1
        '
        'LabelProfileType
        '
        Me.LabelProfileType.AutoSize = True
        Me.LabelProfileType.Location = New System.Drawing.Point(22, 56)
        Me.LabelProfileType.Name = "LabelProfileType"
        Me.LabelProfileType.Size = New System.Drawing.Size(63, 13)
        Me.LabelProfileType.TabIndex = 2
        Me.LabelProfileType.Text = "Profile Type"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(108, 79)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(179, 20)
        Me.txtName.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 82)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Name"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 108)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Company"
        '
        'txtCountry
        '
        Me.txtCountry.Location = New System.Drawing.Point(94, 131)
        Me.txtCountry.Name = "txtCountry"
        Me.txtCountry.Size = New System.Drawing.Size(213, 20)
        Me.txtCountry.TabIndex = 19
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(24, 134)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Country"
        '
        'txtProvince
        '
        Me.txtProvince.Location = New System.Drawing.Point(94, 105)
        Me.txtProvince.Name = "txtProvince"
        Me.txtProvince.Size = New System.Drawing.Size(213, 20)
        Me.txtProvince.TabIndex = 17
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(24, 108)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(49, 13)
        Me.Label7.TabIndex = 16
        Me.Label7.Text = "Province"
        '
        'txtCity
        '
        Me.txtCity.Location = New System.Drawing.Point(94, 79)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(213, 20)
        Me.txtCity.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(24, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(24, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "City"
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.LemonChiffon
        Me.txtAddress.Location = New System.Drawing.Point(94, 27)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(213, 20)
        Me.txtAddress.TabIndex = 11
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(24, 30)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 10
        Me.Label10.Text = "Address"
        '
        'txtPager
        '
        Me.txtPager.Location = New System.Drawing.Point(72, 131)
        Me.txtPager.Name = "txtPager"
        Me.txtPager.Size = New System.Drawing.Size(100, 20)
        Me.txtPager.TabIndex = 29
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(25, 134)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 13)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Pager"
        '
        'txtCellular
        '
        Me.txtCellular.Location = New System.Drawing.Point(72, 105)
        Me.txtCellular.Name = "txtCellular"
        Me.txtCellular.Size = New System.Drawing.Size(100, 20)
        Me.txtCellular.TabIndex = 27
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(25, 108)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 13)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Cellular"
        '
        'txtData
        '
        Me.txtData.Location = New System.Drawing.Point(72, 79)
        Me.txtData.Name = "txtData"
        Me.txtData.Size = New System.Drawing.Size(100, 20)
        Me.txtData.TabIndex = 25
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(25, 82)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(30, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "Data"
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(72, 53)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(100, 20)
        Me.txtFax.TabIndex = 23
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(25, 56)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 13)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Fax"
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(72, 27)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(100, 20)
        Me.txtPhone.TabIndex = 21
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(25, 30)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(38, 13)
        Me.Label15.TabIndex = 20
        Me.Label15.Text = "Phone"
        '
        'txtOther
        '
        Me.txtOther.Location = New System.Drawing.Point(72, 157)
        Me.txtOther.Name = "txtOther"
        Me.txtOther.Size = New System.Drawing.Size(100, 20)
        Me.txtOther.TabIndex = 31
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(25, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 13)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "Other"
        '
        'txtOtherName
        '
        Me.txtOtherName.Location = New System.Drawing.Point(256, 157)
        Me.txtOtherName.Name = "txtOtherName"
        Me.txtOtherName.Size = New System.Drawing.Size(100, 20)
        Me.txtOtherName.TabIndex = 43
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(203, 160)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(35, 13)
        Me.Label16.TabIndex = 42
        Me.Label16.Text = "Name"
        '
        'txtPagerName
        '
        Me.txtPagerName.Location = New System.Drawing.Point(256, 131)
        Me.txtPagerName.Name = "txtPagerName"
        Me.txtPagerName.Size = New System.Drawing.Size(100, 20)
        Me.txtPagerName.TabIndex = 41
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(203, 134)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 13)
        Me.Label17.TabIndex = 40
        Me.Label17.Text = "Name"
        '
        'txtCellularName
        '
        Me.txtCellularName.Location = New System.Drawing.Point(256, 105)
        Me.txtCellularName.Name = "txtCellularName"
        Me.txtCellularName.Size = New System.Drawing.Size(100, 20)
        Me.txtCellularName.TabIndex = 39
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(203, 108)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(35, 13)
        Me.Label18.TabIndex = 38
        Me.Label18.Text = "Name"
        '
        'txtDataExtension
        '
        Me.txtDataExtension.Location = New System.Drawing.Point(256, 79)
        Me.txtDataExtension.Name = "txtDataExtension"
        Me.txtDataExtension.Size = New System.Drawing.Size(100, 20)
        Me.txtDataExtension.TabIndex = 37
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(215, 82)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(22, 13)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "Ext"
        '
        'txtPollerID
        '
        Me.txtPollerID.Location = New System.Drawing.Point(256, 53)
        Me.txtPollerID.Name = "txtPollerID"
        Me.txtPollerID.Size = New System.Drawing.Size(100, 20)
        Me.txtPollerID.TabIndex = 35
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(203, 56)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(47, 13)
        Me.Label20.TabIndex = 34
        Me.Label20.Text = "Poller ID"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.cmdPhone)
        Me.GroupBox1.Controls.Add(Me.txtPhone)
        Me.GroupBox1.Controls.Add(Me.txtOtherName)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.txtPagerName)
        Me.GroupBox1.Controls.Add(Me.txtFax)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtCellularName)
        Me.GroupBox1.Controls.Add(Me.txtData)
        Me.GroupBox1.Controls.Add(Me.Label18)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtDataExtension)
        Me.GroupBox1.Controls.Add(Me.txtCellular)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtPollerID)
        Me.GroupBox1.Controls.Add(Me.txtPager)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtOther)
        Me.GroupBox1.Location = New System.Drawing.Point(653, 30)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(378, 196)
        Me.GroupBox1.TabIndex = 44
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Phone Info"
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox2.Controls.Add(Me.cmdGetDirection)
        Me.GroupBox2.Controls.Add(Me.txtPostalCode)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.txtAddress)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtCountry)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtProvince)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtCity)
        Me.GroupBox2.Location = New System.Drawing.Point(319, 30)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(328, 196)
        Me.GroupBox2.TabIndex = 45
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Address"
        '
        'cmdGetDirection
        '
        Me.cmdGetDirection.Location = New System.Drawing.Point(206, 155)
        Me.cmdGetDirection.Name = "cmdGetDirection"
        Me.cmdGetDirection.Size = New System.Drawing.Size(101, 23)
        Me.cmdGetDirection.TabIndex = 22
        Me.cmdGetDirection.Text = "Get Directions"
        Me.cmdGetDirection.UseVisualStyleBackColor = True
        '
        'txtPostalCode
        '
        Me.txtPostalCode.Location = New System.Drawing.Point(94, 157)
        Me.txtPostalCode.Name = "txtPostalCode"
        Me.txtPostalCode.Size = New System.Drawing.Size(106, 20)
        Me.txtPostalCode.TabIndex = 21
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(24, 160)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 13)
        Me.Label22.TabIndex = 20
        Me.Label22.Text = "Postal Code"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox3.Controls.Add(Me.cboRelated)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.cboCompany)
        Me.GroupBox3.Controls.Add(Me.cboProfileType)
        Me.GroupBox3.Controls.Add(Me.rbCustomerNo)
        Me.GroupBox3.Controls.Add(Me.rbCustomerYes)
        Me.GroupBox3.Controls.Add(Me.Label54)
        Me.GroupBox3.Controls.Add(Me.txtReferenceNumber)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.LabelProfileType)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.txtName)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 30)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(309, 196)
        Me.GroupBox3.TabIndex = 46
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Identifiers"
        '
        'cboRelated
        '
        Me.cboRelated.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboRelated.FormattingEnabled = True
        Me.cboRelated.Location = New System.Drawing.Point(108, 162)
        Me.cboRelated.Name = "cboRelated"
        Me.cboRelated.Size = New System.Drawing.Size(179, 21)
        Me.cboRelated.TabIndex = 14
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(22, 165)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(44, 13)
        Me.Label34.TabIndex = 13
        Me.Label34.Text = "Related"
        '
        'cboCompany
        '
        Me.cboCompany.FormattingEnabled = True
        Me.cboCompany.Location = New System.Drawing.Point(108, 105)
        Me.cboCompany.Name = "cboCompany"
        Me.cboCompany.Size = New System.Drawing.Size(179, 21)
        Me.cboCompany.TabIndex = 12
        '
        'cboProfileType
        '
        Me.cboProfileType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProfileType.FormattingEnabled = True
        Me.cboProfileType.Items.AddRange(New Object() {"Analyst", "Competitor", "Customer", "Ebay", "Entretien_Voitures", "Fabrikam_Customers", "Home", "Integrator", "Investor", "McDonalds_Office", "McDonalds_Restaurant", "Nettoyeur_Contoso", "None", "Notary", "Other", "Partner", "Press", "Prospect", "Reseller", "Service_Provider", "Store", "Supplier", "Tim_Horton_s"})
        Me.cboProfileType.Location = New System.Drawing.Point(108, 53)
        Me.cboProfileType.Name = "cboProfileType"
        Me.cboProfileType.Size = New System.Drawing.Size(179, 21)
        Me.cboProfileType.TabIndex = 11
        '
        'rbCustomerNo
        '
        Me.rbCustomerNo.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbCustomerNo.Checked = True
        Me.rbCustomerNo.Location = New System.Drawing.Point(199, 132)
        Me.rbCustomerNo.Name = "rbCustomerNo"
        Me.rbCustomerNo.Size = New System.Drawing.Size(88, 24)
        Me.rbCustomerNo.TabIndex = 10
        Me.rbCustomerNo.TabStop = True
        Me.rbCustomerNo.Text = "No"
        Me.rbCustomerNo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbCustomerNo.UseVisualStyleBackColor = True
        '
        'rbCustomerYes
        '
        Me.rbCustomerYes.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbCustomerYes.Location = New System.Drawing.Point(108, 132)
        Me.rbCustomerYes.Name = "rbCustomerYes"
        Me.rbCustomerYes.Size = New System.Drawing.Size(88, 24)
        Me.rbCustomerYes.TabIndex = 9
        Me.rbCustomerYes.Text = "Yes"
        Me.rbCustomerYes.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.rbCustomerYes.UseVisualStyleBackColor = True
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(22, 134)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(51, 13)
        Me.Label54.TabIndex = 8
        Me.Label54.Text = "Customer"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNew, Me.cmdOpen, Me.cmdReload, Me.ToolStripSeparator2, Me.cmdEdit, Me.toolStripSeparator, Me.cmdSave, Me.ToolStripSeparator4, Me.cmdPrint, Me.ToolStripSeparator3, Me.cmdHelp, Me.lblState, Me.ToolStripSeparator1, Me.cmdRemote, Me.ToolStripSeparator15})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1036, 25)
        Me.ToolStrip1.TabIndex = 47
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(51, 22)
        Me.cmdNew.Text = "&New"
        '
        'cmdOpen
        '
        Me.cmdOpen.Image = CType(resources.GetObject("cmdOpen.Image"), System.Drawing.Image)
        Me.cmdOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(56, 22)
        Me.cmdOpen.Text = "&Open"
        '
        'cmdReload
        '
        Me.cmdReload.Image = CType(resources.GetObject("cmdReload.Image"), System.Drawing.Image)
        Me.cmdReload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReload.Name = "cmdReload"
        Me.cmdReload.Size = New System.Drawing.Size(63, 22)
        Me.cmdReload.Text = "&Reload"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'cmdEdit
        '
        Me.cmdEdit.Image = CType(resources.GetObject("cmdEdit.Image"), System.Drawing.Image)
        Me.cmdEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(47, 22)
        Me.cmdEdit.Text = "&Edit"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'cmdSave
        '
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(51, 22)
        Me.cmdSave.Text = "&Save"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'cmdPrint
        '
        Me.cmdPrint.Image = CType(resources.GetObject("cmdPrint.Image"), System.Drawing.Image)
        Me.cmdPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(52, 22)
        Me.cmdPrint.Text = "&Print"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'cmdHelp
        '
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(52, 22)
        Me.cmdHelp.Text = "He&lp"
        '
        'lblState
        '
        Me.lblState.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(33, 22)
        Me.lblState.Text = "State"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'cmdRemote
        '
        Me.cmdRemote.Image = CType(resources.GetObject("cmdRemote.Image"), System.Drawing.Image)
        Me.cmdRemote.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdRemote.Name = "cmdRemote"
        Me.cmdRemote.Size = New System.Drawing.Size(98, 22)
        Me.cmdRemote.Text = "SugarRemote"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Contacts)
        Me.TabControl1.Controls.Add(Me.MiscEntries)
        Me.TabControl1.Controls.Add(Me.RemoteInfo)
        Me.TabControl1.Controls.Add(Me.InternetInfo)
        Me.TabControl1.Controls.Add(Me.Stations)
        Me.TabControl1.Controls.Add(Me.ActiveCases)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(3, 16)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1021, 316)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.FillToRight
        Me.TabControl1.TabIndex = 48
        '
        'Contacts
        '
        Me.Contacts.BackColor = System.Drawing.SystemColors.Control
        Me.Contacts.Controls.Add(Me.Panel1)
        Me.Contacts.Controls.Add(Me.StatusStrip2)
        Me.Contacts.Controls.Add(Me.ToolStrip2)
        Me.Contacts.Location = New System.Drawing.Point(4, 22)
        Me.Contacts.Name = "Contacts"
        Me.Contacts.Padding = New System.Windows.Forms.Padding(3)
        Me.Contacts.Size = New System.Drawing.Size(1013, 290)
        Me.Contacts.TabIndex = 0
        Me.Contacts.Text = "Contacts For this Account"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lstContacts)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 28)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1007, 237)
        Me.Panel1.TabIndex = 50
        '
        'lstContacts
        '
        Me.lstContacts.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ID, Me.Position, Me.FirstName, Me.LastName, Me.Ext, Me.Cellular, Me.pEmail, Me.UserName, Me.AnyDesk})
        Me.lstContacts.ContextMenuStrip = Me.rcContactList
        Me.lstContacts.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstContacts.FullRowSelect = True
        Me.lstContacts.GridLines = True
        Me.lstContacts.Location = New System.Drawing.Point(0, 0)
        Me.lstContacts.Name = "lstContacts"
        Me.lstContacts.Size = New System.Drawing.Size(1007, 237)
        Me.lstContacts.TabIndex = 0
        Me.lstContacts.UseCompatibleStateImageBehavior = False
        Me.lstContacts.View = System.Windows.Forms.View.Details
        '
        'ID
        '
        Me.ID.Text = "ID"
        Me.ID.Width = 0
        '
        'Position
        '
        Me.Position.Text = "Position"
        Me.Position.Width = 100
        '
        'FirstName
        '
        Me.FirstName.Text = "First Name"
        Me.FirstName.Width = 134
        '
        'LastName
        '
        Me.LastName.Text = "Last Name"
        Me.LastName.Width = 148
        '
        'Ext
        '
        Me.Ext.Text = "Ext."
        Me.Ext.Width = 56
        '
        'Cellular
        '
        Me.Cellular.Text = "Cellular"
        Me.Cellular.Width = 119
        '
        'pEmail
        '
        Me.pEmail.Text = "Email"
        Me.pEmail.Width = 202
        '
        'UserName
        '
        Me.UserName.Text = "User name"
        Me.UserName.Width = 109
        '
        'AnyDesk
        '
        Me.AnyDesk.Text = "AnyDesk"
        Me.AnyDesk.Width = 110
        '
        'rcContactList
        '
        Me.rcContactList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenInSugarRemoteToolStripMenuItem, Me.ToolStripMenuItem2, Me.CallCellularNumberToolStripMenuItem})
        Me.rcContactList.Name = "rcContactList"
        Me.rcContactList.Size = New System.Drawing.Size(191, 76)
        '
        'OpenInSugarRemoteToolStripMenuItem
        '
        Me.OpenInSugarRemoteToolStripMenuItem.Name = "OpenInSugarRemoteToolStripMenuItem"
        Me.OpenInSugarRemoteToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.OpenInSugarRemoteToolStripMenuItem.Text = "Open in SugarRemote"
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel4, Me.lblContactListCount})
        Me.StatusStrip2.Location = New System.Drawing.Point(3, 265)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(1007, 22)
        Me.StatusStrip2.TabIndex = 49
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel4.Text = "List Count:"
        '
        'lblContactListCount
        '
        Me.lblContactListCount.Name = "lblContactListCount"
        Me.lblContactListCount.Size = New System.Drawing.Size(13, 17)
        Me.lblContactListCount.Text = "0"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdContactNew, Me.cmdContactReload, Me.ToolStripSeparator5, Me.cmdConactEdit, Me.ToolStripSeparator6, Me.cmdContactDelete})
        Me.ToolStrip2.Location = New System.Drawing.Point(3, 3)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1007, 25)
        Me.ToolStrip2.TabIndex = 48
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'cmdContactNew
        '
        Me.cmdContactNew.Image = CType(resources.GetObject("cmdContactNew.Image"), System.Drawing.Image)
        Me.cmdContactNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdContactNew.Name = "cmdContactNew"
        Me.cmdContactNew.Size = New System.Drawing.Size(51, 22)
        Me.cmdContactNew.Text = "New"
        '
        'cmdContactReload
        '
        Me.cmdContactReload.Image = CType(resources.GetObject("cmdContactReload.Image"), System.Drawing.Image)
        Me.cmdContactReload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdContactReload.Name = "cmdContactReload"
        Me.cmdContactReload.Size = New System.Drawing.Size(63, 22)
        Me.cmdContactReload.Text = "Reload"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'cmdConactEdit
        '
        Me.cmdConactEdit.Image = CType(resources.GetObject("cmdConactEdit.Image"), System.Drawing.Image)
        Me.cmdConactEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdConactEdit.Name = "cmdConactEdit"
        Me.cmdConactEdit.Size = New System.Drawing.Size(47, 22)
        Me.cmdConactEdit.Text = "Edit"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'cmdContactDelete
        '
        Me.cmdContactDelete.Image = CType(resources.GetObject("cmdContactDelete.Image"), System.Drawing.Image)
        Me.cmdContactDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdContactDelete.Name = "cmdContactDelete"
        Me.cmdContactDelete.Size = New System.Drawing.Size(60, 22)
        Me.cmdContactDelete.Text = "Delete"
        '
        'MiscEntries
        '
        Me.MiscEntries.BackColor = System.Drawing.SystemColors.Control
        Me.MiscEntries.Controls.Add(Me.SplitContainer1)
        Me.MiscEntries.Location = New System.Drawing.Point(4, 22)
        Me.MiscEntries.Name = "MiscEntries"
        Me.MiscEntries.Size = New System.Drawing.Size(1013, 290)
        Me.MiscEntries.TabIndex = 2
        Me.MiscEntries.Text = "Miscellaneous And Notes"
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.StatusStrip3)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lstMisc)
        Me.SplitContainer1.Panel1.Controls.Add(Me.ToolStrip3)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.GroupBox8)
        Me.SplitContainer1.Size = New System.Drawing.Size(1013, 290)
        Me.SplitContainer1.SplitterDistance = 484
        Me.SplitContainer1.TabIndex = 0
        '
        'StatusStrip3
        '
        Me.StatusStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel5, Me.lblMiscListCount})
        Me.StatusStrip3.Location = New System.Drawing.Point(0, 268)
        Me.StatusStrip3.Name = "StatusStrip3"
        Me.StatusStrip3.Size = New System.Drawing.Size(484, 22)
        Me.StatusStrip3.TabIndex = 1
        Me.StatusStrip3.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel5.Text = "List Count:"
        '
        'lblMiscListCount
        '
        Me.lblMiscListCount.Name = "lblMiscListCount"
        Me.lblMiscListCount.Size = New System.Drawing.Size(13, 17)
        Me.lblMiscListCount.Text = "0"
        '
        'lstMisc
        '
        Me.lstMisc.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ID_col, Me.Descriptor_col, Me.Value1, Me.Value2, Me.Value3, Me.RelationID})
        Me.lstMisc.ContextMenuStrip = Me.rcMiscList
        Me.lstMisc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstMisc.FullRowSelect = True
        Me.lstMisc.GridLines = True
        Me.lstMisc.Location = New System.Drawing.Point(0, 25)
        Me.lstMisc.Name = "lstMisc"
        Me.lstMisc.Size = New System.Drawing.Size(484, 265)
        Me.lstMisc.TabIndex = 0
        Me.lstMisc.UseCompatibleStateImageBehavior = False
        Me.lstMisc.View = System.Windows.Forms.View.Details
        '
        'ID_col
        '
        Me.ID_col.Text = "ID"
        Me.ID_col.Width = 0
        '
        'Descriptor_col
        '
        Me.Descriptor_col.Text = "Descriptor"
        Me.Descriptor_col.Width = 135
        '
        'Value1
        '
        Me.Value1.Text = "Value_1"
        Me.Value1.Width = 147
        '
        'Value2
        '
        Me.Value2.Text = "Value_2"
        Me.Value2.Width = 133
        '
        'Value3
        '
        Me.Value3.Text = "Value_3"
        '
        'RelationID
        '
        Me.RelationID.Text = "RelationID"
        Me.RelationID.Width = 0
        '
        'rcMiscList
        '
        Me.rcMiscList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MiscList_DeleteThisRelationToolStripMenuItem, Me.ToolStripMenuItem1, Me.CancelToolStripMenuItem})
        Me.rcMiscList.Name = "rcMiscList"
        Me.rcMiscList.Size = New System.Drawing.Size(178, 54)
        '
        'MiscList_DeleteThisRelationToolStripMenuItem
        '
        Me.MiscList_DeleteThisRelationToolStripMenuItem.Name = "MiscList_DeleteThisRelationToolStripMenuItem"
        Me.MiscList_DeleteThisRelationToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.MiscList_DeleteThisRelationToolStripMenuItem.Text = "Delete This Relation"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(174, 6)
        '
        'CancelToolStripMenuItem
        '
        Me.CancelToolStripMenuItem.Name = "CancelToolStripMenuItem"
        Me.CancelToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.CancelToolStripMenuItem.Text = "Cancel"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdMiscNew, Me.cmdMiscReload, Me.cmdMiscOpen, Me.cmdMiscDelete})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(484, 25)
        Me.ToolStrip3.TabIndex = 0
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'cmdMiscNew
        '
        Me.cmdMiscNew.Image = CType(resources.GetObject("cmdMiscNew.Image"), System.Drawing.Image)
        Me.cmdMiscNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdMiscNew.Name = "cmdMiscNew"
        Me.cmdMiscNew.Size = New System.Drawing.Size(51, 22)
        Me.cmdMiscNew.Text = "New"
        '
        'cmdMiscReload
        '
        Me.cmdMiscReload.Image = CType(resources.GetObject("cmdMiscReload.Image"), System.Drawing.Image)
        Me.cmdMiscReload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdMiscReload.Name = "cmdMiscReload"
        Me.cmdMiscReload.Size = New System.Drawing.Size(63, 22)
        Me.cmdMiscReload.Text = "Reload"
        '
        'cmdMiscOpen
        '
        Me.cmdMiscOpen.Image = CType(resources.GetObject("cmdMiscOpen.Image"), System.Drawing.Image)
        Me.cmdMiscOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdMiscOpen.Name = "cmdMiscOpen"
        Me.cmdMiscOpen.Size = New System.Drawing.Size(81, 22)
        Me.cmdMiscOpen.Text = "Open/Edit"
        '
        'cmdMiscDelete
        '
        Me.cmdMiscDelete.Image = CType(resources.GetObject("cmdMiscDelete.Image"), System.Drawing.Image)
        Me.cmdMiscDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdMiscDelete.Name = "cmdMiscDelete"
        Me.cmdMiscDelete.Size = New System.Drawing.Size(60, 22)
        Me.cmdMiscDelete.Text = "Delete"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.txtNotes)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox8.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(525, 290)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Notes"
        '
        'txtNotes
        '
        Me.txtNotes.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtNotes.Location = New System.Drawing.Point(3, 16)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(519, 271)
        Me.txtNotes.TabIndex = 0
        '
        'RemoteInfo
        '
        Me.RemoteInfo.BackColor = System.Drawing.SystemColors.Control
        Me.RemoteInfo.Controls.Add(Me.GroupBox10)
        Me.RemoteInfo.Controls.Add(Me.GroupBox7)
        Me.RemoteInfo.Controls.Add(Me.GroupBox6)
        Me.RemoteInfo.Controls.Add(Me.GroupBox5)
        Me.RemoteInfo.Controls.Add(Me.GroupBox4)
        Me.RemoteInfo.Location = New System.Drawing.Point(4, 22)
        Me.RemoteInfo.Name = "RemoteInfo"
        Me.RemoteInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.RemoteInfo.Size = New System.Drawing.Size(1013, 290)
        Me.RemoteInfo.TabIndex = 1
        Me.RemoteInfo.Text = "Remote Control Information"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.txtServerUser)
        Me.GroupBox10.Controls.Add(Me.Label21)
        Me.GroupBox10.Controls.Add(Me.Label55)
        Me.GroupBox10.Controls.Add(Me.txtServerPass)
        Me.GroupBox10.Location = New System.Drawing.Point(21, 24)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(214, 82)
        Me.GroupBox10.TabIndex = 41
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Server Credentials"
        '
        'txtServerUser
        '
        Me.txtServerUser.Location = New System.Drawing.Point(58, 19)
        Me.txtServerUser.Name = "txtServerUser"
        Me.txtServerUser.Size = New System.Drawing.Size(146, 20)
        Me.txtServerUser.TabIndex = 27
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(11, 22)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(29, 13)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "User"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(11, 48)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(33, 13)
        Me.Label55.TabIndex = 28
        Me.Label55.Text = "Pass."
        '
        'txtServerPass
        '
        Me.txtServerPass.Location = New System.Drawing.Point(58, 45)
        Me.txtServerPass.Name = "txtServerPass"
        Me.txtServerPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtServerPass.Size = New System.Drawing.Size(146, 20)
        Me.txtServerPass.TabIndex = 29
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.txtAnyDeskID)
        Me.GroupBox7.Controls.Add(Me.Label30)
        Me.GroupBox7.Controls.Add(Me.Label33)
        Me.GroupBox7.Controls.Add(Me.txtAnyDeskPass)
        Me.GroupBox7.Location = New System.Drawing.Point(21, 132)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(214, 82)
        Me.GroupBox7.TabIndex = 39
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "AnyDesk"
        '
        'txtAnyDeskID
        '
        Me.txtAnyDeskID.Location = New System.Drawing.Point(58, 19)
        Me.txtAnyDeskID.Name = "txtAnyDeskID"
        Me.txtAnyDeskID.Size = New System.Drawing.Size(146, 20)
        Me.txtAnyDeskID.TabIndex = 27
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(11, 22)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(18, 13)
        Me.Label30.TabIndex = 26
        Me.Label30.Text = "ID"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(11, 48)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(41, 13)
        Me.Label33.TabIndex = 28
        Me.Label33.Text = "Passw."
        '
        'txtAnyDeskPass
        '
        Me.txtAnyDeskPass.Location = New System.Drawing.Point(58, 45)
        Me.txtAnyDeskPass.Name = "txtAnyDeskPass"
        Me.txtAnyDeskPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtAnyDeskPass.Size = New System.Drawing.Size(146, 20)
        Me.txtAnyDeskPass.TabIndex = 29
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtTvID)
        Me.GroupBox6.Controls.Add(Me.Label25)
        Me.GroupBox6.Controls.Add(Me.Label29)
        Me.GroupBox6.Controls.Add(Me.txtTvPass)
        Me.GroupBox6.Location = New System.Drawing.Point(543, 26)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(214, 82)
        Me.GroupBox6.TabIndex = 39
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "TeamViewer"
        '
        'txtTvID
        '
        Me.txtTvID.Location = New System.Drawing.Point(58, 19)
        Me.txtTvID.Name = "txtTvID"
        Me.txtTvID.Size = New System.Drawing.Size(142, 20)
        Me.txtTvID.TabIndex = 27
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(11, 22)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(18, 13)
        Me.Label25.TabIndex = 26
        Me.Label25.Text = "ID"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(11, 48)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(41, 13)
        Me.Label29.TabIndex = 28
        Me.Label29.Text = "Passw."
        '
        'txtTvPass
        '
        Me.txtTvPass.Location = New System.Drawing.Point(58, 45)
        Me.txtTvPass.Name = "txtTvPass"
        Me.txtTvPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtTvPass.Size = New System.Drawing.Size(142, 20)
        Me.txtTvPass.TabIndex = 29
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtAmmyID)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.txtAmmyyPass)
        Me.GroupBox5.Location = New System.Drawing.Point(776, 26)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(214, 82)
        Me.GroupBox5.TabIndex = 38
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Ammyy"
        '
        'txtAmmyID
        '
        Me.txtAmmyID.Location = New System.Drawing.Point(58, 19)
        Me.txtAmmyID.Name = "txtAmmyID"
        Me.txtAmmyID.Size = New System.Drawing.Size(142, 20)
        Me.txtAmmyID.TabIndex = 27
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(11, 22)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(18, 13)
        Me.Label31.TabIndex = 26
        Me.Label31.Text = "ID"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(11, 48)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(41, 13)
        Me.Label32.TabIndex = 28
        Me.Label32.Text = "Passw."
        '
        'txtAmmyyPass
        '
        Me.txtAmmyyPass.Location = New System.Drawing.Point(58, 45)
        Me.txtAmmyyPass.Name = "txtAmmyyPass"
        Me.txtAmmyyPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtAmmyyPass.Size = New System.Drawing.Size(142, 20)
        Me.txtAmmyyPass.TabIndex = 29
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtLmiUser)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.txtLmiPass)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.txtLmiAddress)
        Me.GroupBox4.Controls.Add(Me.txtLmiAccountUser)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.txtLmiAccountPass)
        Me.GroupBox4.Location = New System.Drawing.Point(297, 24)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(214, 190)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "LogMeIn"
        '
        'txtLmiUser
        '
        Me.txtLmiUser.Location = New System.Drawing.Point(58, 101)
        Me.txtLmiUser.Name = "txtLmiUser"
        Me.txtLmiUser.Size = New System.Drawing.Size(141, 20)
        Me.txtLmiUser.TabIndex = 33
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(11, 104)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(29, 13)
        Me.Label26.TabIndex = 32
        Me.Label26.Text = "User"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(11, 130)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(41, 13)
        Me.Label27.TabIndex = 34
        Me.Label27.Text = "Passw."
        '
        'txtLmiPass
        '
        Me.txtLmiPass.Location = New System.Drawing.Point(58, 127)
        Me.txtLmiPass.Name = "txtLmiPass"
        Me.txtLmiPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtLmiPass.Size = New System.Drawing.Size(141, 20)
        Me.txtLmiPass.TabIndex = 35
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(11, 156)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(18, 13)
        Me.Label28.TabIndex = 36
        Me.Label28.Text = "ID"
        '
        'txtLmiAddress
        '
        Me.txtLmiAddress.Location = New System.Drawing.Point(58, 153)
        Me.txtLmiAddress.Name = "txtLmiAddress"
        Me.txtLmiAddress.Size = New System.Drawing.Size(141, 20)
        Me.txtLmiAddress.TabIndex = 37
        '
        'txtLmiAccountUser
        '
        Me.txtLmiAccountUser.Location = New System.Drawing.Point(58, 21)
        Me.txtLmiAccountUser.Name = "txtLmiAccountUser"
        Me.txtLmiAccountUser.Size = New System.Drawing.Size(141, 20)
        Me.txtLmiAccountUser.TabIndex = 27
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(11, 24)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(47, 13)
        Me.Label23.TabIndex = 26
        Me.Label23.Text = "Account"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(11, 50)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(41, 13)
        Me.Label24.TabIndex = 28
        Me.Label24.Text = "Passw."
        '
        'txtLmiAccountPass
        '
        Me.txtLmiAccountPass.Location = New System.Drawing.Point(58, 47)
        Me.txtLmiAccountPass.Name = "txtLmiAccountPass"
        Me.txtLmiAccountPass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtLmiAccountPass.Size = New System.Drawing.Size(141, 20)
        Me.txtLmiAccountPass.TabIndex = 29
        '
        'InternetInfo
        '
        Me.InternetInfo.BackColor = System.Drawing.SystemColors.Control
        Me.InternetInfo.Controls.Add(Me.GroupBox11)
        Me.InternetInfo.Controls.Add(Me.GroupBox9)
        Me.InternetInfo.Location = New System.Drawing.Point(4, 22)
        Me.InternetInfo.Name = "InternetInfo"
        Me.InternetInfo.Size = New System.Drawing.Size(1013, 290)
        Me.InternetInfo.TabIndex = 3
        Me.InternetInfo.Text = "Internet Information"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TabControl2)
        Me.GroupBox11.Location = New System.Drawing.Point(20, 29)
        Me.GroupBox11.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox11.Size = New System.Drawing.Size(394, 258)
        Me.GroupBox11.TabIndex = 2
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Internet Info"
        '
        'TabControl2
        '
        Me.TabControl2.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl2.Controls.Add(Me.Primary)
        Me.TabControl2.Controls.Add(Me.Secondary)
        Me.TabControl2.Controls.Add(Me.Wireless)
        Me.TabControl2.ItemSize = New System.Drawing.Size(46, 21)
        Me.TabControl2.Location = New System.Drawing.Point(28, 22)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.Padding = New System.Drawing.Point(25, 3)
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(362, 230)
        Me.TabControl2.TabIndex = 0
        '
        'Primary
        '
        Me.Primary.BackColor = System.Drawing.SystemColors.Control
        Me.Primary.Controls.Add(Me.txtInternetLogonPass_P)
        Me.Primary.Controls.Add(Me.Label36)
        Me.Primary.Controls.Add(Me.txtIp_P)
        Me.Primary.Controls.Add(Me.Label37)
        Me.Primary.Controls.Add(Me.txtInternetLogonName_P)
        Me.Primary.Controls.Add(Me.Label38)
        Me.Primary.Controls.Add(Me.Label39)
        Me.Primary.Controls.Add(Me.txtDns_P)
        Me.Primary.Controls.Add(Me.txtDomain_P)
        Me.Primary.Controls.Add(Me.Label40)
        Me.Primary.Controls.Add(Me.Label41)
        Me.Primary.Controls.Add(Me.txtHs_P)
        Me.Primary.Location = New System.Drawing.Point(4, 25)
        Me.Primary.Name = "Primary"
        Me.Primary.Padding = New System.Windows.Forms.Padding(3)
        Me.Primary.Size = New System.Drawing.Size(354, 201)
        Me.Primary.TabIndex = 0
        Me.Primary.Text = "Primary"
        '
        'txtInternetLogonPass_P
        '
        Me.txtInternetLogonPass_P.Location = New System.Drawing.Point(122, 169)
        Me.txtInternetLogonPass_P.Name = "txtInternetLogonPass_P"
        Me.txtInternetLogonPass_P.Size = New System.Drawing.Size(213, 20)
        Me.txtInternetLogonPass_P.TabIndex = 33
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(34, 172)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(53, 13)
        Me.Label36.TabIndex = 32
        Me.Label36.Text = "Password"
        '
        'txtIp_P
        '
        Me.txtIp_P.Location = New System.Drawing.Point(122, 39)
        Me.txtIp_P.Name = "txtIp_P"
        Me.txtIp_P.Size = New System.Drawing.Size(213, 20)
        Me.txtIp_P.TabIndex = 23
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(34, 42)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(58, 13)
        Me.Label37.TabIndex = 22
        Me.Label37.Text = "IP Address"
        '
        'txtInternetLogonName_P
        '
        Me.txtInternetLogonName_P.Location = New System.Drawing.Point(122, 143)
        Me.txtInternetLogonName_P.Name = "txtInternetLogonName_P"
        Me.txtInternetLogonName_P.Size = New System.Drawing.Size(213, 20)
        Me.txtInternetLogonName_P.TabIndex = 31
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(34, 68)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(30, 13)
        Me.Label38.TabIndex = 24
        Me.Label38.Text = "DNS"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(34, 146)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(33, 13)
        Me.Label39.TabIndex = 30
        Me.Label39.Text = "Login"
        '
        'txtDns_P
        '
        Me.txtDns_P.Location = New System.Drawing.Point(122, 65)
        Me.txtDns_P.Name = "txtDns_P"
        Me.txtDns_P.Size = New System.Drawing.Size(213, 20)
        Me.txtDns_P.TabIndex = 25
        '
        'txtDomain_P
        '
        Me.txtDomain_P.Location = New System.Drawing.Point(122, 117)
        Me.txtDomain_P.Name = "txtDomain_P"
        Me.txtDomain_P.Size = New System.Drawing.Size(213, 20)
        Me.txtDomain_P.TabIndex = 29
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(34, 94)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(61, 13)
        Me.Label40.TabIndex = 26
        Me.Label40.Text = "Phone Line"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(34, 120)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(43, 13)
        Me.Label41.TabIndex = 28
        Me.Label41.Text = "Domain"
        '
        'txtHs_P
        '
        Me.txtHs_P.Location = New System.Drawing.Point(122, 91)
        Me.txtHs_P.Name = "txtHs_P"
        Me.txtHs_P.Size = New System.Drawing.Size(213, 20)
        Me.txtHs_P.TabIndex = 27
        '
        'Secondary
        '
        Me.Secondary.Controls.Add(Me.txtInternetLogonPass_S)
        Me.Secondary.Controls.Add(Me.Label42)
        Me.Secondary.Controls.Add(Me.txtIp_S)
        Me.Secondary.Controls.Add(Me.Label43)
        Me.Secondary.Controls.Add(Me.txtInternetLogonName_S)
        Me.Secondary.Controls.Add(Me.Label44)
        Me.Secondary.Controls.Add(Me.Label45)
        Me.Secondary.Controls.Add(Me.txtDns_S)
        Me.Secondary.Controls.Add(Me.txtDomain_S)
        Me.Secondary.Controls.Add(Me.Label46)
        Me.Secondary.Controls.Add(Me.Label47)
        Me.Secondary.Controls.Add(Me.txtHs_S)
        Me.Secondary.Location = New System.Drawing.Point(4, 25)
        Me.Secondary.Name = "Secondary"
        Me.Secondary.Padding = New System.Windows.Forms.Padding(3)
        Me.Secondary.Size = New System.Drawing.Size(354, 201)
        Me.Secondary.TabIndex = 1
        Me.Secondary.Text = "Secondary"
        '
        'txtInternetLogonPass_S
        '
        Me.txtInternetLogonPass_S.Location = New System.Drawing.Point(122, 169)
        Me.txtInternetLogonPass_S.Name = "txtInternetLogonPass_S"
        Me.txtInternetLogonPass_S.Size = New System.Drawing.Size(213, 20)
        Me.txtInternetLogonPass_S.TabIndex = 45
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(34, 172)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(53, 13)
        Me.Label42.TabIndex = 44
        Me.Label42.Text = "Password"
        '
        'txtIp_S
        '
        Me.txtIp_S.Location = New System.Drawing.Point(122, 39)
        Me.txtIp_S.Name = "txtIp_S"
        Me.txtIp_S.Size = New System.Drawing.Size(213, 20)
        Me.txtIp_S.TabIndex = 35
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(34, 42)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(58, 13)
        Me.Label43.TabIndex = 34
        Me.Label43.Text = "IP Address"
        '
        'txtInternetLogonName_S
        '
        Me.txtInternetLogonName_S.Location = New System.Drawing.Point(122, 143)
        Me.txtInternetLogonName_S.Name = "txtInternetLogonName_S"
        Me.txtInternetLogonName_S.Size = New System.Drawing.Size(213, 20)
        Me.txtInternetLogonName_S.TabIndex = 43
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(34, 68)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(30, 13)
        Me.Label44.TabIndex = 36
        Me.Label44.Text = "DNS"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(34, 146)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(33, 13)
        Me.Label45.TabIndex = 42
        Me.Label45.Text = "Login"
        '
        'txtDns_S
        '
        Me.txtDns_S.Location = New System.Drawing.Point(122, 65)
        Me.txtDns_S.Name = "txtDns_S"
        Me.txtDns_S.Size = New System.Drawing.Size(213, 20)
        Me.txtDns_S.TabIndex = 37
        '
        'txtDomain_S
        '
        Me.txtDomain_S.Location = New System.Drawing.Point(122, 117)
        Me.txtDomain_S.Name = "txtDomain_S"
        Me.txtDomain_S.Size = New System.Drawing.Size(213, 20)
        Me.txtDomain_S.TabIndex = 41
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(34, 94)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(61, 13)
        Me.Label46.TabIndex = 38
        Me.Label46.Text = "Phone Line"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(34, 120)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(43, 13)
        Me.Label47.TabIndex = 40
        Me.Label47.Text = "Domain"
        '
        'txtHs_S
        '
        Me.txtHs_S.Location = New System.Drawing.Point(122, 91)
        Me.txtHs_S.Name = "txtHs_S"
        Me.txtHs_S.Size = New System.Drawing.Size(213, 20)
        Me.txtHs_S.TabIndex = 39
        '
        'Wireless
        '
        Me.Wireless.Controls.Add(Me.txtInternetLogonPass_W)
        Me.Wireless.Controls.Add(Me.Label48)
        Me.Wireless.Controls.Add(Me.txtIp_W)
        Me.Wireless.Controls.Add(Me.Label49)
        Me.Wireless.Controls.Add(Me.txtInternetLogonName_W)
        Me.Wireless.Controls.Add(Me.Label50)
        Me.Wireless.Controls.Add(Me.Label51)
        Me.Wireless.Controls.Add(Me.txtDns_W)
        Me.Wireless.Controls.Add(Me.txtDomain_W)
        Me.Wireless.Controls.Add(Me.Label52)
        Me.Wireless.Controls.Add(Me.Label53)
        Me.Wireless.Controls.Add(Me.txtHs_W)
        Me.Wireless.Location = New System.Drawing.Point(4, 25)
        Me.Wireless.Name = "Wireless"
        Me.Wireless.Size = New System.Drawing.Size(354, 201)
        Me.Wireless.TabIndex = 2
        Me.Wireless.Text = "Wireless"
        Me.Wireless.UseVisualStyleBackColor = True
        '
        'txtInternetLogonPass_W
        '
        Me.txtInternetLogonPass_W.Location = New System.Drawing.Point(122, 169)
        Me.txtInternetLogonPass_W.Name = "txtInternetLogonPass_W"
        Me.txtInternetLogonPass_W.Size = New System.Drawing.Size(213, 20)
        Me.txtInternetLogonPass_W.TabIndex = 45
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(34, 172)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(53, 13)
        Me.Label48.TabIndex = 44
        Me.Label48.Text = "Password"
        '
        'txtIp_W
        '
        Me.txtIp_W.Location = New System.Drawing.Point(122, 39)
        Me.txtIp_W.Name = "txtIp_W"
        Me.txtIp_W.Size = New System.Drawing.Size(213, 20)
        Me.txtIp_W.TabIndex = 35
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(34, 42)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(58, 13)
        Me.Label49.TabIndex = 34
        Me.Label49.Text = "IP Address"
        '
        'txtInternetLogonName_W
        '
        Me.txtInternetLogonName_W.Location = New System.Drawing.Point(122, 143)
        Me.txtInternetLogonName_W.Name = "txtInternetLogonName_W"
        Me.txtInternetLogonName_W.Size = New System.Drawing.Size(213, 20)
        Me.txtInternetLogonName_W.TabIndex = 43
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(34, 68)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(30, 13)
        Me.Label50.TabIndex = 36
        Me.Label50.Text = "DNS"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(34, 146)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(33, 13)
        Me.Label51.TabIndex = 42
        Me.Label51.Text = "Login"
        '
        'txtDns_W
        '
        Me.txtDns_W.Location = New System.Drawing.Point(122, 65)
        Me.txtDns_W.Name = "txtDns_W"
        Me.txtDns_W.Size = New System.Drawing.Size(213, 20)
        Me.txtDns_W.TabIndex = 37
        '
        'txtDomain_W
        '
        Me.txtDomain_W.Location = New System.Drawing.Point(122, 117)
        Me.txtDomain_W.Name = "txtDomain_W"
        Me.txtDomain_W.Size = New System.Drawing.Size(213, 20)
        Me.txtDomain_W.TabIndex = 41
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(34, 94)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(61, 13)
        Me.Label52.TabIndex = 38
        Me.Label52.Text = "Phone Line"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(34, 120)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(43, 13)
        Me.Label53.TabIndex = 40
        Me.Label53.Text = "Domain"
        '
        'txtHs_W
        '
        Me.txtHs_W.Location = New System.Drawing.Point(122, 91)
        Me.txtHs_W.Name = "txtHs_W"
        Me.txtHs_W.Size = New System.Drawing.Size(213, 20)
        Me.txtHs_W.TabIndex = 39
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.txtInternetMemo)
        Me.GroupBox9.Location = New System.Drawing.Point(439, 29)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(562, 258)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Network memo"
        '
        'txtInternetMemo
        '
        Me.txtInternetMemo.Location = New System.Drawing.Point(16, 22)
        Me.txtInternetMemo.Multiline = True
        Me.txtInternetMemo.Name = "txtInternetMemo"
        Me.txtInternetMemo.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtInternetMemo.Size = New System.Drawing.Size(530, 217)
        Me.txtInternetMemo.TabIndex = 0
        '
        'Stations
        '
        Me.Stations.Controls.Add(Me.lstStations)
        Me.Stations.Location = New System.Drawing.Point(4, 22)
        Me.Stations.Name = "Stations"
        Me.Stations.Size = New System.Drawing.Size(1013, 290)
        Me.Stations.TabIndex = 4
        Me.Stations.Text = "Associated Stations"
        Me.Stations.UseVisualStyleBackColor = True
        '
        'lstStations
        '
        Me.lstStations.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.col_ID, Me.col_Account_Name, Me.col_Station_Name, Me.col_AnyDesk_ID, Me.col_Up_Since, Me.col_Last_Check_In, Me.col_Hard_Drive, Me.col_Processes, Me.col_Services, Me.col_ILO, Me.col_Version})
        Me.lstStations.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstStations.FullRowSelect = True
        Me.lstStations.GridLines = True
        Me.lstStations.Location = New System.Drawing.Point(0, 0)
        Me.lstStations.Name = "lstStations"
        Me.lstStations.Size = New System.Drawing.Size(1013, 290)
        Me.lstStations.TabIndex = 3
        Me.lstStations.UseCompatibleStateImageBehavior = False
        Me.lstStations.View = System.Windows.Forms.View.Details
        '
        'col_ID
        '
        Me.col_ID.Text = "ID"
        Me.col_ID.Width = 0
        '
        'col_Account_Name
        '
        Me.col_Account_Name.Text = "Account Name"
        Me.col_Account_Name.Width = 126
        '
        'col_Station_Name
        '
        Me.col_Station_Name.Text = "Station_Name"
        Me.col_Station_Name.Width = 141
        '
        'col_AnyDesk_ID
        '
        Me.col_AnyDesk_ID.Text = "AnyDesk_ID"
        Me.col_AnyDesk_ID.Width = 92
        '
        'col_Up_Since
        '
        Me.col_Up_Since.Text = "Up_Since"
        Me.col_Up_Since.Width = 159
        '
        'col_Last_Check_In
        '
        Me.col_Last_Check_In.Text = "Last_Check_In"
        Me.col_Last_Check_In.Width = 124
        '
        'col_Hard_Drive
        '
        Me.col_Hard_Drive.Text = "Hard_Drive"
        Me.col_Hard_Drive.Width = 70
        '
        'col_Processes
        '
        Me.col_Processes.Text = "Processes"
        Me.col_Processes.Width = 70
        '
        'col_Services
        '
        Me.col_Services.Text = "Services"
        Me.col_Services.Width = 70
        '
        'col_ILO
        '
        Me.col_ILO.Text = "ILO"
        Me.col_ILO.Width = 53
        '
        'col_Version
        '
        Me.col_Version.Text = "Version"
        Me.col_Version.Width = 64
        '
        'ActiveCases
        '
        Me.ActiveCases.Controls.Add(Me.lstActiveCases)
        Me.ActiveCases.Controls.Add(Me.StatusStrip4)
        Me.ActiveCases.Controls.Add(Me.ToolStrip4)
        Me.ActiveCases.Location = New System.Drawing.Point(4, 22)
        Me.ActiveCases.Name = "ActiveCases"
        Me.ActiveCases.Size = New System.Drawing.Size(1013, 290)
        Me.ActiveCases.TabIndex = 5
        Me.ActiveCases.Text = "Active Cases"
        Me.ActiveCases.UseVisualStyleBackColor = True
        '
        'lstActiveCases
        '
        Me.lstActiveCases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstActiveCases.Location = New System.Drawing.Point(0, 25)
        Me.lstActiveCases.Name = "lstActiveCases"
        Me.lstActiveCases.Size = New System.Drawing.Size(1013, 243)
        Me.lstActiveCases.TabIndex = 53
        Me.lstActiveCases.UseCompatibleStateImageBehavior = False
        '
        'StatusStrip4
        '
        Me.StatusStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel6, Me.lblListCountOfActiveCases})
        Me.StatusStrip4.Location = New System.Drawing.Point(0, 268)
        Me.StatusStrip4.Name = "StatusStrip4"
        Me.StatusStrip4.Size = New System.Drawing.Size(1013, 22)
        Me.StatusStrip4.TabIndex = 52
        Me.StatusStrip4.Text = "StatusStrip4"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel6.Text = "List Count:"
        '
        'lblListCountOfActiveCases
        '
        Me.lblListCountOfActiveCases.Name = "lblListCountOfActiveCases"
        Me.lblListCountOfActiveCases.Size = New System.Drawing.Size(13, 17)
        Me.lblListCountOfActiveCases.Text = "0"
        '
        'ToolStrip4
        '
        Me.ToolStrip4.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdActiveCasesNew, Me.cmdActiveCasesReload, Me.ToolStripSeparator7, Me.cmdActiveCasesEdit, Me.ToolStripSeparator8})
        Me.ToolStrip4.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip4.Name = "ToolStrip4"
        Me.ToolStrip4.Size = New System.Drawing.Size(1013, 25)
        Me.ToolStrip4.TabIndex = 51
        Me.ToolStrip4.Text = "ToolStrip4"
        '
        'cmdActiveCasesNew
        '
        Me.cmdActiveCasesNew.Image = CType(resources.GetObject("cmdActiveCasesNew.Image"), System.Drawing.Image)
        Me.cmdActiveCasesNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdActiveCasesNew.Name = "cmdActiveCasesNew"
        Me.cmdActiveCasesNew.Size = New System.Drawing.Size(51, 22)
        Me.cmdActiveCasesNew.Text = "New"
        '
        'cmdActiveCasesReload
        '
        Me.cmdActiveCasesReload.Image = CType(resources.GetObject("cmdActiveCasesReload.Image"), System.Drawing.Image)
        Me.cmdActiveCasesReload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdActiveCasesReload.Name = "cmdActiveCasesReload"
        Me.cmdActiveCasesReload.Size = New System.Drawing.Size(63, 22)
        Me.cmdActiveCasesReload.Text = "Reload"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'cmdActiveCasesEdit
        '
        Me.cmdActiveCasesEdit.Image = CType(resources.GetObject("cmdActiveCasesEdit.Image"), System.Drawing.Image)
        Me.cmdActiveCasesEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdActiveCasesEdit.Name = "cmdActiveCasesEdit"
        Me.cmdActiveCasesEdit.Size = New System.Drawing.Size(47, 22)
        Me.cmdActiveCasesEdit.Text = "Edit"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(6, 25)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblID, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.lblStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 572)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1036, 22)
        Me.StatusStrip1.TabIndex = 49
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
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel3.Text = "Status:"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(29, 17)
        Me.lblStatus.Text = "N/A"
        '
        'GroupBox12
        '
        Me.GroupBox12.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox12.Controls.Add(Me.TabControl1)
        Me.GroupBox12.Location = New System.Drawing.Point(5, 232)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(1027, 335)
        Me.GroupBox12.TabIndex = 50
        Me.GroupBox12.TabStop = False
        '
        'cmdPhone
        '
        Me.cmdPhone.BackgroundImage = CType(resources.GetObject("cmdPhone.BackgroundImage"), System.Drawing.Image)
        Me.cmdPhone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdPhone.Location = New System.Drawing.Point(176, 25)
        Me.cmdPhone.Name = "cmdPhone"
        Me.cmdPhone.Size = New System.Drawing.Size(25, 23)
        Me.cmdPhone.TabIndex = 44
        Me.cmdPhone.UseVisualStyleBackColor = True
        '
        'CallCellularNumberToolStripMenuItem
        '
        Me.CallCellularNumberToolStripMenuItem.Name = "CallCellularNumberToolStripMenuItem"
        Me.CallCellularNumberToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.CallCellularNumberToolStripMenuItem.Text = "Call Cellular Number"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(187, 6)
        '
        'frmAccount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.ClientSize = New System.Drawing.Size(1036, 594)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox12)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmAccount"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Accounts"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.Contacts.ResumeLayout(False)
        Me.Contacts.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.rcContactList.ResumeLayout(False)
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.MiscEntries.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.StatusStrip3.ResumeLayout(False)
        Me.StatusStrip3.PerformLayout()
        Me.rcMiscList.ResumeLayout(False)
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.RemoteInfo.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.InternetInfo.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.Primary.ResumeLayout(False)
        Me.Primary.PerformLayout()
        Me.Secondary.ResumeLayout(False)
        Me.Secondary.PerformLayout()
        Me.Wireless.ResumeLayout(False)
        Me.Wireless.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.Stations.ResumeLayout(False)
        Me.ActiveCases.ResumeLayout(False)
        Me.ActiveCases.PerformLayout()
        Me.StatusStrip4.ResumeLayout(False)
        Me.StatusStrip4.PerformLayout()
        Me.ToolStrip4.ResumeLayout(False)
        Me.ToolStrip4.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
