Partial Class frmCase2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCase2))
        Dim o As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"d5gf34d6fg4d6f5g4d", "2016-08-01 11:22:33", "Sam Sample", "This is just a test"}, -1)
        Dim p As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"1f3dg21dg54df56g4d", "Sam Sample", "2016-08-01 11:56:57", "2016-08-01 11:44:66", "Ref2547", "False"}, -1)
        Dim s As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"54ef65w4f6werf4we65r", "Monitor", "C2100-D", "21"" Monitor", "LG", "1", "9876543210", "12", "50", "75", "this is a test"}, -1)
        Me.ToolStripMain = New System.Windows.Forms.ToolStrip()
        Me.cmdNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdOpen = New System.Windows.Forms.ToolStripButton()
        Me.cmdReload = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.cmdHelp = New System.Windows.Forms.ToolStripButton()
        Me.lblState = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdRemote = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdGoToAccount = New System.Windows.Forms.ToolStripButton()
        Me.GroupBoxStatusAndIdentifiers = New System.Windows.Forms.GroupBox()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.cboStatus = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblCaseNumber = New System.Windows.Forms.Label()
        Me.cboAssignedTo = New System.Windows.Forms.ComboBox()
        Me.LabelAssignedTo = New System.Windows.Forms.Label()
        Me.cboPriority = New System.Windows.Forms.ComboBox()
        Me.LabelPriority = New System.Windows.Forms.Label()
        Me.GroupBoxMainInformation = New System.Windows.Forms.GroupBox()
        Me.cmdPhone = New System.Windows.Forms.Button()
        Me.txtAccount = New System.Windows.Forms.TextBox()
        Me.txtForWhom = New System.Windows.Forms.TextBox()
        Me.txtWhoCalled = New System.Windows.Forms.TextBox()
        Me.cmdWhoCalled = New System.Windows.Forms.Button()
        Me.cmdAccount = New System.Windows.Forms.Button()
        Me.txtPhoneNumber = New System.Windows.Forms.TextBox()
        Me.lblAccount = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblCreatedBy = New System.Windows.Forms.Label()
        Me.TabControlCaseRelated = New System.Windows.Forms.TabControl()
        Me.WorkEntries = New System.Windows.Forms.TabPage()
        Me.PanelCaseEntries = New System.Windows.Forms.Panel()
        Me.txtEntries = New System.Windows.Forms.RichTextBox()
        Me.lstEntries = New System.Windows.Forms.ListView()
        Me.ID_e = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.RelationID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Date_e = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.UserName_e = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.UserID_e = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Text_e = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.rcEntries = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.RefreshListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CancelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStripEntries = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblEntriesListCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripEntries = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.cmdEntriesNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdEntriesEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdEntriesDelete = New System.Windows.Forms.ToolStripButton()
        Me.cmdEntriesRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.Labour = New System.Windows.Forms.TabPage()
        Me.lstLabour = New System.Windows.Forms.ListView()
        Me.ID_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.RelationID_col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AssignedTo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AssignedID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StartDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.EndDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Reference = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.NoCharge = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Modified_e = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.rcLabour = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.rcLabourNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.rcLabourEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.rcLabourDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStripLabour = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblListCountLabour = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblTotalLabourTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripLabour = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.cmdLabourNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdLabourEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdLabourDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.cmdLabourPunchIn = New System.Windows.Forms.ToolStripButton()
        Me.cmdLabourPunchOut = New System.Windows.Forms.ToolStripButton()
        Me.Items = New System.Windows.Forms.TabPage()
        Me.lstItemsUsed = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Type_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Make_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Description_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Serial1_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Serial2_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Quantity_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Cost_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Price_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.rcItemsUsed = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuOpenItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.DuplicateEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStripItems = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblListCountItems = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripItems = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.cmdItemsUsedNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdItemsUsedOpen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdItemsUsedDelete = New System.Windows.Forms.ToolStripButton()
        Me.lblFsrNumber = New System.Windows.Forms.Label()
        Me.lblPrinted = New System.Windows.Forms.Label()
        Me.lblPrintedDate = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdPunchOut = New System.Windows.Forms.Button()
        Me.cmdPunchIn = New System.Windows.Forms.Button()
        Me.lblPunchOhers = New System.Windows.Forms.Label()
        Me.lblPunchIn = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblLabourCount = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblItemsCount = New System.Windows.Forms.Label()
        Me.lblCreationDate = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblTotalLabour2 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.StatusStripMain = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblID = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.ByEmployee = New System.Windows.Forms.TabPage()
        Me.cmdRefreshListByEmployee = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblListCountByEmployee = New System.Windows.Forms.Label()
        Me.dpByEmployeeStart = New System.Windows.Forms.DateTimePicker()
        Me.chkByEmployeeClosed = New System.Windows.Forms.CheckBox()
        Me.cboByEmployee = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lstByEmployee = New System.Windows.Forms.ListView()
        Me.ByAccount = New System.Windows.Forms.TabPage()
        Me.cmdRefreshListByAccount = New System.Windows.Forms.Button()
        Me.cmdFromAccount = New System.Windows.Forms.Button()
        Me.chkExistingClosed = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblListCountByExisting = New System.Windows.Forms.Label()
        Me.dpByExistingCases = New System.Windows.Forms.DateTimePicker()
        Me.chkExistingSameCompany = New System.Windows.Forms.CheckBox()
        Me.cboByAccount = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lstByAccount = New System.Windows.Forms.ListView()
        Me.AllbutCompleted = New System.Windows.Forms.TabPage()
        Me.chkShowClosed = New System.Windows.Forms.CheckBox()
        Me.cmdRefreshListOfAllActive = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.dpAllTo = New System.Windows.Forms.DateTimePicker()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dpAllFrom = New System.Windows.Forms.DateTimePicker()
        Me.lblListCountAllButClosed = New System.Windows.Forms.Label()
        Me.lstAll = New System.Windows.Forms.ListView()
        Me.Searcg_Tab = New System.Windows.Forms.TabPage()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdListByAccount = New System.Windows.Forms.Button()
        Me.ToolStripMain.SuspendLayout()
        Me.GroupBoxStatusAndIdentifiers.SuspendLayout()
        Me.GroupBoxMainInformation.SuspendLayout()
        Me.TabControlCaseRelated.SuspendLayout()
        Me.WorkEntries.SuspendLayout()
        Me.PanelCaseEntries.SuspendLayout()
        Me.rcEntries.SuspendLayout()
        Me.StatusStripEntries.SuspendLayout()
        Me.ToolStripEntries.SuspendLayout()
        Me.Labour.SuspendLayout()
        Me.rcLabour.SuspendLayout()
        Me.StatusStripLabour.SuspendLayout()
        Me.ToolStripLabour.SuspendLayout()
        Me.Items.SuspendLayout()
        Me.rcItemsUsed.SuspendLayout()
        Me.StatusStripItems.SuspendLayout()
        Me.ToolStripItems.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.StatusStripMain.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.ByEmployee.SuspendLayout()
        Me.ByAccount.SuspendLayout()
        Me.AllbutCompleted.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripMain
        '
        Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNew, Me.cmdOpen, Me.cmdReload, Me.toolStripSeparator, Me.cmdEdit, Me.ToolStripSeparator4, Me.cmdSave, Me.ToolStripSeparator2, Me.cmdPrint, Me.ToolStripSeparator3, Me.ToolStripButton1, Me.cmdHelp, Me.lblState, Me.ToolStripSeparator15, Me.cmdRemote, Me.ToolStripSeparator16, Me.cmdGoToAccount})
        Me.ToolStripMain.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripMain.Name = "ToolStripMain"
        Me.ToolStripMain.Size = New System.Drawing.Size(1152, 25)
        Me.ToolStripMain.TabIndex = 51
        Me.ToolStripMain.Text = "ToolStrip1"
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
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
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
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = My.Resources.Resources.Search2
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(62, 22)
        Me.ToolStripButton1.Text = "Search"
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
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(6, 25)
        '
        'cmdRemote
        '
        Me.cmdRemote.Image = CType(resources.GetObject("cmdRemote.Image"), System.Drawing.Image)
        Me.cmdRemote.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdRemote.Name = "cmdRemote"
        Me.cmdRemote.Size = New System.Drawing.Size(98, 22)
        Me.cmdRemote.Text = "SugarRemote"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(6, 25)
        '
        'cmdGoToAccount
        '
        Me.cmdGoToAccount.Image = CType(resources.GetObject("cmdGoToAccount.Image"), System.Drawing.Image)
        Me.cmdGoToAccount.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdGoToAccount.Name = "cmdGoToAccount"
        Me.cmdGoToAccount.Size = New System.Drawing.Size(105, 22)
        Me.cmdGoToAccount.Text = "Go To Account"
        '
        'GroupBoxStatusAndIdentifiers
        '
        Me.GroupBoxStatusAndIdentifiers.Controls.Add(Me.LabelStatus)
        Me.GroupBoxStatusAndIdentifiers.Controls.Add(Me.cboStatus)
        Me.GroupBoxStatusAndIdentifiers.Controls.Add(Me.Label7)
        Me.GroupBoxStatusAndIdentifiers.Controls.Add(Me.lblCaseNumber)
        Me.GroupBoxStatusAndIdentifiers.Controls.Add(Me.cboAssignedTo)
        Me.GroupBoxStatusAndIdentifiers.Controls.Add(Me.LabelAssignedTo)
        Me.GroupBoxStatusAndIdentifiers.Controls.Add(Me.cboPriority)
        Me.GroupBoxStatusAndIdentifiers.Controls.Add(Me.LabelPriority)
        Me.GroupBoxStatusAndIdentifiers.Location = New System.Drawing.Point(306, 90)
        Me.GroupBoxStatusAndIdentifiers.Name = "GroupBoxStatusAndIdentifiers"
        Me.GroupBoxStatusAndIdentifiers.Size = New System.Drawing.Size(209, 144)
        Me.GroupBoxStatusAndIdentifiers.TabIndex = 55
        Me.GroupBoxStatusAndIdentifiers.TabStop = False
        Me.GroupBoxStatusAndIdentifiers.Text = "Status and Identifiers"
        '
        'LabelStatus
        '
        Me.LabelStatus.AutoSize = True
        Me.LabelStatus.Location = New System.Drawing.Point(17, 55)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(37, 13)
        Me.LabelStatus.TabIndex = 20
        Me.LabelStatus.Text = "Status"
        '
        'cboStatus
        '
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Items.AddRange(New Object() {"Assigned", "Closed", "Deferred", "Duplicate", "Invoiced", "New", "Pending Input", "PreInvoice", "Rejected", "ToInvoice", "Waiting"})
        Me.cboStatus.Location = New System.Drawing.Point(100, 52)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(90, 21)
        Me.cboStatus.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Case Number"
        '
        'lblCaseNumber
        '
        Me.lblCaseNumber.AutoSize = True
        Me.lblCaseNumber.Location = New System.Drawing.Point(97, 24)
        Me.lblCaseNumber.Name = "lblCaseNumber"
        Me.lblCaseNumber.Size = New System.Drawing.Size(27, 13)
        Me.lblCaseNumber.TabIndex = 11
        Me.lblCaseNumber.Text = "N/A"
        '
        'cboAssignedTo
        '
        Me.cboAssignedTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAssignedTo.FormattingEnabled = True
        Me.cboAssignedTo.Location = New System.Drawing.Point(100, 106)
        Me.cboAssignedTo.Name = "cboAssignedTo"
        Me.cboAssignedTo.Size = New System.Drawing.Size(90, 21)
        Me.cboAssignedTo.TabIndex = 19
        '
        'LabelAssignedTo
        '
        Me.LabelAssignedTo.AutoSize = True
        Me.LabelAssignedTo.Location = New System.Drawing.Point(17, 109)
        Me.LabelAssignedTo.Name = "LabelAssignedTo"
        Me.LabelAssignedTo.Size = New System.Drawing.Size(66, 13)
        Me.LabelAssignedTo.TabIndex = 18
        Me.LabelAssignedTo.Text = "Assigned To"
        '
        'cboPriority
        '
        Me.cboPriority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPriority.FormattingEnabled = True
        Me.cboPriority.Items.AddRange(New Object() {"P1", "P2", "P3"})
        Me.cboPriority.Location = New System.Drawing.Point(100, 79)
        Me.cboPriority.Name = "cboPriority"
        Me.cboPriority.Size = New System.Drawing.Size(90, 21)
        Me.cboPriority.TabIndex = 17
        '
        'LabelPriority
        '
        Me.LabelPriority.AutoSize = True
        Me.LabelPriority.Location = New System.Drawing.Point(17, 82)
        Me.LabelPriority.Name = "LabelPriority"
        Me.LabelPriority.Size = New System.Drawing.Size(38, 13)
        Me.LabelPriority.TabIndex = 16
        Me.LabelPriority.Text = "Priority"
        '
        'GroupBoxMainInformation
        '
        Me.GroupBoxMainInformation.Controls.Add(Me.cmdPhone)
        Me.GroupBoxMainInformation.Controls.Add(Me.txtAccount)
        Me.GroupBoxMainInformation.Controls.Add(Me.txtForWhom)
        Me.GroupBoxMainInformation.Controls.Add(Me.txtWhoCalled)
        Me.GroupBoxMainInformation.Controls.Add(Me.cmdWhoCalled)
        Me.GroupBoxMainInformation.Controls.Add(Me.cmdAccount)
        Me.GroupBoxMainInformation.Controls.Add(Me.txtPhoneNumber)
        Me.GroupBoxMainInformation.Controls.Add(Me.lblAccount)
        Me.GroupBoxMainInformation.Controls.Add(Me.Label1)
        Me.GroupBoxMainInformation.Controls.Add(Me.Label2)
        Me.GroupBoxMainInformation.Controls.Add(Me.Label3)
        Me.GroupBoxMainInformation.Location = New System.Drawing.Point(9, 90)
        Me.GroupBoxMainInformation.Name = "GroupBoxMainInformation"
        Me.GroupBoxMainInformation.Size = New System.Drawing.Size(291, 144)
        Me.GroupBoxMainInformation.TabIndex = 54
        Me.GroupBoxMainInformation.TabStop = False
        Me.GroupBoxMainInformation.Text = "Main Information"
        '
        'cmdPhone
        '
        Me.cmdPhone.BackgroundImage = CType(resources.GetObject("cmdPhone.BackgroundImage"), System.Drawing.Image)
        Me.cmdPhone.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.cmdPhone.Location = New System.Drawing.Point(257, 104)
        Me.cmdPhone.Name = "cmdPhone"
        Me.cmdPhone.Size = New System.Drawing.Size(25, 23)
        Me.cmdPhone.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.cmdPhone, "Call")
        Me.cmdPhone.UseVisualStyleBackColor = True
        '
        'txtAccount
        '
        Me.txtAccount.Location = New System.Drawing.Point(80, 24)
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.Size = New System.Drawing.Size(174, 20)
        Me.txtAccount.TabIndex = 15
        '
        'txtForWhom
        '
        Me.txtForWhom.Location = New System.Drawing.Point(80, 79)
        Me.txtForWhom.Name = "txtForWhom"
        Me.txtForWhom.Size = New System.Drawing.Size(198, 20)
        Me.txtForWhom.TabIndex = 14
        '
        'txtWhoCalled
        '
        Me.txtWhoCalled.Location = New System.Drawing.Point(80, 52)
        Me.txtWhoCalled.Name = "txtWhoCalled"
        Me.txtWhoCalled.Size = New System.Drawing.Size(174, 20)
        Me.txtWhoCalled.TabIndex = 13
        '
        'cmdWhoCalled
        '
        Me.cmdWhoCalled.Location = New System.Drawing.Point(260, 50)
        Me.cmdWhoCalled.Name = "cmdWhoCalled"
        Me.cmdWhoCalled.Size = New System.Drawing.Size(18, 23)
        Me.cmdWhoCalled.TabIndex = 12
        Me.cmdWhoCalled.Text = "<       &W"
        Me.cmdWhoCalled.UseVisualStyleBackColor = True
        '
        'cmdAccount
        '
        Me.cmdAccount.Location = New System.Drawing.Point(260, 23)
        Me.cmdAccount.Name = "cmdAccount"
        Me.cmdAccount.Size = New System.Drawing.Size(18, 23)
        Me.cmdAccount.TabIndex = 11
        Me.cmdAccount.Text = "<       &A"
        Me.cmdAccount.UseVisualStyleBackColor = True
        '
        'txtPhoneNumber
        '
        Me.txtPhoneNumber.Location = New System.Drawing.Point(80, 106)
        Me.txtPhoneNumber.Name = "txtPhoneNumber"
        Me.txtPhoneNumber.Size = New System.Drawing.Size(174, 20)
        Me.txtPhoneNumber.TabIndex = 7
        '
        'lblAccount
        '
        Me.lblAccount.AutoSize = True
        Me.lblAccount.Location = New System.Drawing.Point(14, 29)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(47, 13)
        Me.lblAccount.TabIndex = 0
        Me.lblAccount.Text = "&Account"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 55)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "&Who Called"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "For Whom"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 109)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Phone"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(77, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Created By"
        '
        'lblCreatedBy
        '
        Me.lblCreatedBy.AutoSize = True
        Me.lblCreatedBy.Location = New System.Drawing.Point(154, 21)
        Me.lblCreatedBy.Name = "lblCreatedBy"
        Me.lblCreatedBy.Size = New System.Drawing.Size(60, 13)
        Me.lblCreatedBy.TabIndex = 9
        Me.lblCreatedBy.Text = "Sam Sample"
        '
        'TabControlCaseRelated
        '
        Me.TabControlCaseRelated.Controls.Add(Me.WorkEntries)
        Me.TabControlCaseRelated.Controls.Add(Me.Labour)
        Me.TabControlCaseRelated.Controls.Add(Me.Items)
        Me.TabControlCaseRelated.ItemSize = New System.Drawing.Size(73, 18)
        Me.TabControlCaseRelated.Location = New System.Drawing.Point(521, 28)
        Me.TabControlCaseRelated.Name = "TabControlCaseRelated"
        Me.TabControlCaseRelated.SelectedIndex = 0
        Me.TabControlCaseRelated.Size = New System.Drawing.Size(625, 327)
        Me.TabControlCaseRelated.TabIndex = 56
        '
        'WorkEntries
        '
        Me.WorkEntries.BackColor = System.Drawing.SystemColors.Control
        Me.WorkEntries.Controls.Add(Me.PanelCaseEntries)
        Me.WorkEntries.Location = New System.Drawing.Point(4, 22)
        Me.WorkEntries.Name = "WorkEntries"
        Me.WorkEntries.Size = New System.Drawing.Size(617, 301)
        Me.WorkEntries.TabIndex = 2
        Me.WorkEntries.Text = "          Work Entries          "
        '
        'PanelCaseEntries
        '
        Me.PanelCaseEntries.Controls.Add(Me.txtEntries)
        Me.PanelCaseEntries.Controls.Add(Me.lstEntries)
        Me.PanelCaseEntries.Controls.Add(Me.StatusStripEntries)
        Me.PanelCaseEntries.Controls.Add(Me.ToolStripEntries)
        Me.PanelCaseEntries.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PanelCaseEntries.Location = New System.Drawing.Point(0, 0)
        Me.PanelCaseEntries.Name = "PanelCaseEntries"
        Me.PanelCaseEntries.Size = New System.Drawing.Size(617, 301)
        Me.PanelCaseEntries.TabIndex = 58
        '
        'txtEntries
        '
        Me.txtEntries.BackColor = System.Drawing.SystemColors.Window
        Me.txtEntries.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntries.ForeColor = System.Drawing.Color.SaddleBrown
        Me.txtEntries.Location = New System.Drawing.Point(8, 61)
        Me.txtEntries.Name = "txtEntries"
        Me.txtEntries.ReadOnly = True
        Me.txtEntries.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtEntries.Size = New System.Drawing.Size(213, 207)
        Me.txtEntries.TabIndex = 56
        Me.txtEntries.Text = "fvsdfvsdfvsdfvsdfv"
        '
        'lstEntries
        '
        Me.lstEntries.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ID_e, Me.RelationID, Me.Date_e, Me.UserName_e, Me.UserID_e, Me.Text_e})
        Me.lstEntries.ContextMenuStrip = Me.rcEntries
        Me.lstEntries.FullRowSelect = True
        Me.lstEntries.HideSelection = False
        Me.lstEntries.Items.AddRange(New System.Windows.Forms.ListViewItem() {o})
        Me.lstEntries.Location = New System.Drawing.Point(196, 39)
        Me.lstEntries.Name = "lstEntries"
        Me.lstEntries.Size = New System.Drawing.Size(385, 229)
        Me.lstEntries.TabIndex = 13
        Me.lstEntries.UseCompatibleStateImageBehavior = False
        Me.lstEntries.View = System.Windows.Forms.View.Details
        '
        'ID_e
        '
        Me.ID_e.Text = "ID"
        Me.ID_e.Width = 0
        '
        'RelationID
        '
        Me.RelationID.Text = "RelationID"
        Me.RelationID.Width = 0
        '
        'Date_e
        '
        Me.Date_e.Text = "Date"
        Me.Date_e.Width = 120
        '
        'UserName_e
        '
        Me.UserName_e.Text = "Name"
        Me.UserName_e.Width = 77
        '
        'UserID_e
        '
        Me.UserID_e.Text = "UserID"
        Me.UserID_e.Width = 0
        '
        'Text_e
        '
        Me.Text_e.Text = "Text"
        Me.Text_e.Width = 389
        '
        'rcEntries
        '
        Me.rcEntries.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.EditToolStripMenuItem, Me.ToolStripMenuItem1, Me.RefreshListToolStripMenuItem, Me.ToolStripMenuItem2, Me.DeleteRowToolStripMenuItem, Me.ToolStripMenuItem3, Me.CancelToolStripMenuItem})
        Me.rcEntries.Name = "ContextMenuStripEntries"
        Me.rcEntries.Size = New System.Drawing.Size(135, 132)
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(131, 6)
        '
        'RefreshListToolStripMenuItem
        '
        Me.RefreshListToolStripMenuItem.Name = "RefreshListToolStripMenuItem"
        Me.RefreshListToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.RefreshListToolStripMenuItem.Text = "Refresh List"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(131, 6)
        '
        'DeleteRowToolStripMenuItem
        '
        Me.DeleteRowToolStripMenuItem.Name = "DeleteRowToolStripMenuItem"
        Me.DeleteRowToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.DeleteRowToolStripMenuItem.Text = "Delete Row"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(131, 6)
        '
        'CancelToolStripMenuItem
        '
        Me.CancelToolStripMenuItem.Name = "CancelToolStripMenuItem"
        Me.CancelToolStripMenuItem.Size = New System.Drawing.Size(134, 22)
        Me.CancelToolStripMenuItem.Text = "Cancel"
        '
        'StatusStripEntries
        '
        Me.StatusStripEntries.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel4, Me.lblEntriesListCount})
        Me.StatusStripEntries.Location = New System.Drawing.Point(0, 279)
        Me.StatusStripEntries.Name = "StatusStripEntries"
        Me.StatusStripEntries.Size = New System.Drawing.Size(617, 22)
        Me.StatusStripEntries.TabIndex = 15
        Me.StatusStripEntries.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel4.Text = "List Count:"
        '
        'lblEntriesListCount
        '
        Me.lblEntriesListCount.Name = "lblEntriesListCount"
        Me.lblEntriesListCount.Size = New System.Drawing.Size(13, 17)
        Me.lblEntriesListCount.Text = "0"
        '
        'ToolStripEntries
        '
        Me.ToolStripEntries.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.cmdEntriesNew, Me.cmdEntriesEdit, Me.ToolStripSeparator7, Me.cmdEntriesDelete, Me.cmdEntriesRefresh, Me.ToolStripSeparator6})
        Me.ToolStripEntries.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripEntries.Name = "ToolStripEntries"
        Me.ToolStripEntries.Size = New System.Drawing.Size(617, 25)
        Me.ToolStripEntries.TabIndex = 14
        Me.ToolStripEntries.Text = "ToolStrip4"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(76, 22)
        Me.ToolStripLabel1.Text = "Case Entries: "
        '
        'cmdEntriesNew
        '
        Me.cmdEntriesNew.Image = CType(resources.GetObject("cmdEntriesNew.Image"), System.Drawing.Image)
        Me.cmdEntriesNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdEntriesNew.Name = "cmdEntriesNew"
        Me.cmdEntriesNew.Size = New System.Drawing.Size(51, 22)
        Me.cmdEntriesNew.Text = "New"
        '
        'cmdEntriesEdit
        '
        Me.cmdEntriesEdit.Image = CType(resources.GetObject("cmdEntriesEdit.Image"), System.Drawing.Image)
        Me.cmdEntriesEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdEntriesEdit.Name = "cmdEntriesEdit"
        Me.cmdEntriesEdit.Size = New System.Drawing.Size(47, 22)
        Me.cmdEntriesEdit.Text = "Edit"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(6, 25)
        '
        'cmdEntriesDelete
        '
        Me.cmdEntriesDelete.Image = CType(resources.GetObject("cmdEntriesDelete.Image"), System.Drawing.Image)
        Me.cmdEntriesDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdEntriesDelete.Name = "cmdEntriesDelete"
        Me.cmdEntriesDelete.Size = New System.Drawing.Size(60, 22)
        Me.cmdEntriesDelete.Text = "Delete"
        '
        'cmdEntriesRefresh
        '
        Me.cmdEntriesRefresh.Image = CType(resources.GetObject("cmdEntriesRefresh.Image"), System.Drawing.Image)
        Me.cmdEntriesRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdEntriesRefresh.Name = "cmdEntriesRefresh"
        Me.cmdEntriesRefresh.Size = New System.Drawing.Size(66, 22)
        Me.cmdEntriesRefresh.Text = "Refresh"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'Labour
        '
        Me.Labour.Controls.Add(Me.lstLabour)
        Me.Labour.Controls.Add(Me.StatusStripLabour)
        Me.Labour.Controls.Add(Me.ToolStripLabour)
        Me.Labour.Location = New System.Drawing.Point(4, 22)
        Me.Labour.Name = "Labour"
        Me.Labour.Padding = New System.Windows.Forms.Padding(3)
        Me.Labour.Size = New System.Drawing.Size(617, 301)
        Me.Labour.TabIndex = 0
        Me.Labour.Text = "          Labour Information          "
        Me.Labour.UseVisualStyleBackColor = True
        '
        'lstLabour
        '
        Me.lstLabour.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ID_c, Me.RelationID_col, Me.AssignedTo, Me.AssignedID, Me.StartDate, Me.EndDate, Me.Reference, Me.NoCharge, Me.Modified_e})
        Me.lstLabour.ContextMenuStrip = Me.rcLabour
        Me.lstLabour.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstLabour.FullRowSelect = True
        Me.lstLabour.HideSelection = False
        Me.lstLabour.Items.AddRange(New System.Windows.Forms.ListViewItem() {p})
        Me.lstLabour.Location = New System.Drawing.Point(3, 28)
        Me.lstLabour.Name = "lstLabour"
        Me.lstLabour.Size = New System.Drawing.Size(611, 248)
        Me.lstLabour.TabIndex = 1
        Me.lstLabour.UseCompatibleStateImageBehavior = False
        Me.lstLabour.View = System.Windows.Forms.View.Details
        '
        'ID_c
        '
        Me.ID_c.Text = "ID"
        Me.ID_c.Width = 0
        '
        'RelationID_col
        '
        Me.RelationID_col.Text = "RelationID"
        Me.RelationID_col.Width = 0
        '
        'AssignedTo
        '
        Me.AssignedTo.Text = "Assigned To"
        Me.AssignedTo.Width = 94
        '
        'AssignedID
        '
        Me.AssignedID.Text = "AssignedID"
        Me.AssignedID.Width = 0
        '
        'StartDate
        '
        Me.StartDate.Text = "Start Date"
        Me.StartDate.Width = 118
        '
        'EndDate
        '
        Me.EndDate.Text = "End Date"
        Me.EndDate.Width = 113
        '
        'Reference
        '
        Me.Reference.Text = "Reference"
        Me.Reference.Width = 73
        '
        'NoCharge
        '
        Me.NoCharge.Text = "No Charge"
        Me.NoCharge.Width = 68
        '
        'Modified_e
        '
        Me.Modified_e.Text = "Modified"
        Me.Modified_e.Width = 0
        '
        'rcLabour
        '
        Me.rcLabour.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.rcLabourNew, Me.rcLabourEdit, Me.ToolStripSeparator8, Me.rcLabourDelete, Me.ToolStripSeparator9, Me.ToolStripMenuItem8, Me.ToolStripSeparator10, Me.ToolStripMenuItem9})
        Me.rcLabour.Name = "ContextMenuStripEntries"
        Me.rcLabour.Size = New System.Drawing.Size(135, 132)
        '
        'rcLabourNew
        '
        Me.rcLabourNew.Name = "rcLabourNew"
        Me.rcLabourNew.Size = New System.Drawing.Size(134, 22)
        Me.rcLabourNew.Text = "New"
        '
        'rcLabourEdit
        '
        Me.rcLabourEdit.Name = "rcLabourEdit"
        Me.rcLabourEdit.Size = New System.Drawing.Size(134, 22)
        Me.rcLabourEdit.Text = "Edit"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(131, 6)
        '
        'rcLabourDelete
        '
        Me.rcLabourDelete.Name = "rcLabourDelete"
        Me.rcLabourDelete.Size = New System.Drawing.Size(134, 22)
        Me.rcLabourDelete.Text = "Delete Row"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(131, 6)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(134, 22)
        Me.ToolStripMenuItem8.Text = "Refresh List"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(131, 6)
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(134, 22)
        Me.ToolStripMenuItem9.Text = "Cancel"
        '
        'StatusStripLabour
        '
        Me.StatusStripLabour.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel5, Me.lblListCountLabour, Me.ToolStripStatusLabel7, Me.ToolStripStatusLabel8, Me.lblTotalLabourTime})
        Me.StatusStripLabour.Location = New System.Drawing.Point(3, 276)
        Me.StatusStripLabour.Name = "StatusStripLabour"
        Me.StatusStripLabour.Size = New System.Drawing.Size(611, 22)
        Me.StatusStripLabour.TabIndex = 8
        Me.StatusStripLabour.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel5.Text = "List Count:"
        '
        'lblListCountLabour
        '
        Me.lblListCountLabour.Name = "lblListCountLabour"
        Me.lblListCountLabour.Size = New System.Drawing.Size(13, 17)
        Me.lblListCountLabour.Text = "0"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel7.Text = "|"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel8.Text = "Total Time:"
        '
        'lblTotalLabourTime
        '
        Me.lblTotalLabourTime.Name = "lblTotalLabourTime"
        Me.lblTotalLabourTime.Size = New System.Drawing.Size(13, 17)
        Me.lblTotalLabourTime.Text = "0"
        '
        'ToolStripLabour
        '
        Me.ToolStripLabour.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.cmdLabourNew, Me.cmdLabourEdit, Me.ToolStripSeparator1, Me.cmdLabourDelete, Me.ToolStripSeparator5, Me.ToolStripLabel4, Me.cmdLabourPunchIn, Me.cmdLabourPunchOut})
        Me.ToolStripLabour.Location = New System.Drawing.Point(3, 3)
        Me.ToolStripLabour.Name = "ToolStripLabour"
        Me.ToolStripLabour.Size = New System.Drawing.Size(611, 25)
        Me.ToolStripLabour.TabIndex = 0
        Me.ToolStripLabour.Text = "ToolStrip2"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(50, 22)
        Me.ToolStripLabel2.Text = "Labour: "
        '
        'cmdLabourNew
        '
        Me.cmdLabourNew.Image = CType(resources.GetObject("cmdLabourNew.Image"), System.Drawing.Image)
        Me.cmdLabourNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLabourNew.Name = "cmdLabourNew"
        Me.cmdLabourNew.Size = New System.Drawing.Size(51, 22)
        Me.cmdLabourNew.Text = "&New"
        '
        'cmdLabourEdit
        '
        Me.cmdLabourEdit.Image = CType(resources.GetObject("cmdLabourEdit.Image"), System.Drawing.Image)
        Me.cmdLabourEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLabourEdit.Name = "cmdLabourEdit"
        Me.cmdLabourEdit.Size = New System.Drawing.Size(47, 22)
        Me.cmdLabourEdit.Text = "Edit"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'cmdLabourDelete
        '
        Me.cmdLabourDelete.Image = CType(resources.GetObject("cmdLabourDelete.Image"), System.Drawing.Image)
        Me.cmdLabourDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLabourDelete.Name = "cmdLabourDelete"
        Me.cmdLabourDelete.Size = New System.Drawing.Size(60, 22)
        Me.cmdLabourDelete.Text = "Delete"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Size = New System.Drawing.Size(44, 22)
        Me.ToolStripLabel4.Text = "Punch:"
        '
        'cmdLabourPunchIn
        '
        Me.cmdLabourPunchIn.Image = CType(resources.GetObject("cmdLabourPunchIn.Image"), System.Drawing.Image)
        Me.cmdLabourPunchIn.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLabourPunchIn.Name = "cmdLabourPunchIn"
        Me.cmdLabourPunchIn.Size = New System.Drawing.Size(37, 22)
        Me.cmdLabourPunchIn.Text = "In"
        '
        'cmdLabourPunchOut
        '
        Me.cmdLabourPunchOut.Image = CType(resources.GetObject("cmdLabourPunchOut.Image"), System.Drawing.Image)
        Me.cmdLabourPunchOut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLabourPunchOut.Name = "cmdLabourPunchOut"
        Me.cmdLabourPunchOut.Size = New System.Drawing.Size(47, 22)
        Me.cmdLabourPunchOut.Text = "Out"
        '
        'Items
        '
        Me.Items.Controls.Add(Me.lstItemsUsed)
        Me.Items.Controls.Add(Me.StatusStripItems)
        Me.Items.Controls.Add(Me.ToolStripItems)
        Me.Items.Location = New System.Drawing.Point(4, 22)
        Me.Items.Name = "Items"
        Me.Items.Padding = New System.Windows.Forms.Padding(3)
        Me.Items.Size = New System.Drawing.Size(617, 301)
        Me.Items.TabIndex = 1
        Me.Items.Text = "          Items Used          "
        Me.Items.UseVisualStyleBackColor = True
        '
        'lstItemsUsed
        '
        Me.lstItemsUsed.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.Type_c, Me.Make_c, Me.ColumnHeader3, Me.Description_c, Me.Serial1_c, Me.Serial2_c, Me.Quantity_c, Me.Cost_c, Me.Price_c, Me.ColumnHeader4})
        Me.lstItemsUsed.ContextMenuStrip = Me.rcItemsUsed
        Me.lstItemsUsed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstItemsUsed.FullRowSelect = True
        Me.lstItemsUsed.HideSelection = False
        Me.lstItemsUsed.Items.AddRange(New System.Windows.Forms.ListViewItem() {s})
        Me.lstItemsUsed.Location = New System.Drawing.Point(3, 28)
        Me.lstItemsUsed.Name = "lstItemsUsed"
        Me.lstItemsUsed.Size = New System.Drawing.Size(611, 248)
        Me.lstItemsUsed.TabIndex = 5
        Me.lstItemsUsed.UseCompatibleStateImageBehavior = False
        Me.lstItemsUsed.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "id"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Rel_ID"
        Me.ColumnHeader2.Width = 0
        '
        'Type_c
        '
        Me.Type_c.Text = "Type"
        Me.Type_c.Width = 89
        '
        'Make_c
        '
        Me.Make_c.Text = "Make"
        Me.Make_c.Width = 96
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Model"
        Me.ColumnHeader3.Width = 117
        '
        'Description_c
        '
        Me.Description_c.Text = "Description"
        Me.Description_c.Width = 0
        '
        'Serial1_c
        '
        Me.Serial1_c.Text = "SerialNumber1"
        Me.Serial1_c.Width = 104
        '
        'Serial2_c
        '
        Me.Serial2_c.Text = "SerialNumber2"
        Me.Serial2_c.Width = 0
        '
        'Quantity_c
        '
        Me.Quantity_c.Text = "Quantity"
        Me.Quantity_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Quantity_c.Width = 57
        '
        'Cost_c
        '
        Me.Cost_c.Text = "Cost"
        Me.Cost_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Cost_c.Width = 0
        '
        'Price_c
        '
        Me.Price_c.Text = "Price"
        Me.Price_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Price_c.Width = 0
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Note"
        Me.ColumnHeader4.Width = 0
        '
        'rcItemsUsed
        '
        Me.rcItemsUsed.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem10, Me.ToolStripMenuOpenItem, Me.ToolStripMenuItem7, Me.DuplicateEntryToolStripMenuItem, Me.ToolStripSeparator11, Me.ToolStripMenuItem12, Me.ToolStripSeparator12, Me.ToolStripMenuItem14, Me.ToolStripSeparator13, Me.ToolStripMenuItem15})
        Me.rcItemsUsed.Name = "ContextMenuStripEntries"
        Me.rcItemsUsed.Size = New System.Drawing.Size(155, 160)
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem10.Text = "New"
        '
        'ToolStripMenuOpenItem
        '
        Me.ToolStripMenuOpenItem.Name = "ToolStripMenuOpenItem"
        Me.ToolStripMenuOpenItem.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuOpenItem.Text = "Open"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(151, 6)
        '
        'DuplicateEntryToolStripMenuItem
        '
        Me.DuplicateEntryToolStripMenuItem.Name = "DuplicateEntryToolStripMenuItem"
        Me.DuplicateEntryToolStripMenuItem.Size = New System.Drawing.Size(154, 22)
        Me.DuplicateEntryToolStripMenuItem.Text = "Duplicate Entry"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(151, 6)
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem12.Text = "Delete Row"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(151, 6)
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem14.Text = "Refresh List"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(151, 6)
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(154, 22)
        Me.ToolStripMenuItem15.Text = "Cancel"
        '
        'StatusStripItems
        '
        Me.StatusStripItems.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel6, Me.lblListCountItems})
        Me.StatusStripItems.Location = New System.Drawing.Point(3, 276)
        Me.StatusStripItems.Name = "StatusStripItems"
        Me.StatusStripItems.Size = New System.Drawing.Size(611, 22)
        Me.StatusStripItems.TabIndex = 16
        Me.StatusStripItems.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel6.Text = "List Count:"
        '
        'lblListCountItems
        '
        Me.lblListCountItems.Name = "lblListCountItems"
        Me.lblListCountItems.Size = New System.Drawing.Size(13, 17)
        Me.lblListCountItems.Text = "0"
        '
        'ToolStripItems
        '
        Me.ToolStripItems.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3, Me.cmdItemsUsedNew, Me.cmdItemsUsedOpen, Me.ToolStripSeparator14, Me.cmdItemsUsedDelete})
        Me.ToolStripItems.Location = New System.Drawing.Point(3, 3)
        Me.ToolStripItems.Name = "ToolStripItems"
        Me.ToolStripItems.Size = New System.Drawing.Size(611, 25)
        Me.ToolStripItems.TabIndex = 1
        Me.ToolStripItems.Text = "ToolStrip3"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(74, 22)
        Me.ToolStripLabel3.Text = "Labour Info: "
        '
        'cmdItemsUsedNew
        '
        Me.cmdItemsUsedNew.Image = CType(resources.GetObject("cmdItemsUsedNew.Image"), System.Drawing.Image)
        Me.cmdItemsUsedNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdItemsUsedNew.Name = "cmdItemsUsedNew"
        Me.cmdItemsUsedNew.Size = New System.Drawing.Size(51, 22)
        Me.cmdItemsUsedNew.Text = "&New"
        '
        'cmdItemsUsedOpen
        '
        Me.cmdItemsUsedOpen.Image = CType(resources.GetObject("cmdItemsUsedOpen.Image"), System.Drawing.Image)
        Me.cmdItemsUsedOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdItemsUsedOpen.Name = "cmdItemsUsedOpen"
        Me.cmdItemsUsedOpen.Size = New System.Drawing.Size(56, 22)
        Me.cmdItemsUsedOpen.Text = "&Open"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'cmdItemsUsedDelete
        '
        Me.cmdItemsUsedDelete.Image = CType(resources.GetObject("cmdItemsUsedDelete.Image"), System.Drawing.Image)
        Me.cmdItemsUsedDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdItemsUsedDelete.Name = "cmdItemsUsedDelete"
        Me.cmdItemsUsedDelete.Size = New System.Drawing.Size(60, 22)
        Me.cmdItemsUsedDelete.Text = "Delete"
        '
        'lblFsrNumber
        '
        Me.lblFsrNumber.AutoSize = True
        Me.lblFsrNumber.Location = New System.Drawing.Point(376, 67)
        Me.lblFsrNumber.Name = "lblFsrNumber"
        Me.lblFsrNumber.Size = New System.Drawing.Size(22, 13)
        Me.lblFsrNumber.TabIndex = 39
        Me.lblFsrNumber.Text = "NA"
        '
        'lblPrinted
        '
        Me.lblPrinted.AutoSize = True
        Me.lblPrinted.Location = New System.Drawing.Point(376, 21)
        Me.lblPrinted.Name = "lblPrinted"
        Me.lblPrinted.Size = New System.Drawing.Size(32, 13)
        Me.lblPrinted.TabIndex = 36
        Me.lblPrinted.Text = "False"
        '
        'lblPrintedDate
        '
        Me.lblPrintedDate.AutoSize = True
        Me.lblPrintedDate.Location = New System.Drawing.Point(376, 44)
        Me.lblPrintedDate.Name = "lblPrintedDate"
        Me.lblPrintedDate.Size = New System.Drawing.Size(91, 13)
        Me.lblPrintedDate.TabIndex = 35
        Me.lblPrintedDate.Text = "0000-00-00 00:00"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(294, 67)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(68, 13)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "FSR Number"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(294, 44)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 13)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "Print Date"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(294, 21)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 13)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "Printed"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdPunchOut)
        Me.GroupBox1.Controls.Add(Me.cmdPunchIn)
        Me.GroupBox1.Controls.Add(Me.lblPunchOhers)
        Me.GroupBox1.Controls.Add(Me.lblPunchIn)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.lblLabourCount)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.lblItemsCount)
        Me.GroupBox1.Controls.Add(Me.lblCreationDate)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lblTotalLabour2)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lblCreatedBy)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.lblPrinted)
        Me.GroupBox1.Controls.Add(Me.lblFsrNumber)
        Me.GroupBox1.Controls.Add(Me.lblPrintedDate)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 240)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(506, 115)
        Me.GroupBox1.TabIndex = 57
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Other Related Info"
        '
        'cmdPunchOut
        '
        Me.cmdPunchOut.Location = New System.Drawing.Point(17, 68)
        Me.cmdPunchOut.Name = "cmdPunchOut"
        Me.cmdPunchOut.Size = New System.Drawing.Size(36, 26)
        Me.cmdPunchOut.TabIndex = 54
        Me.cmdPunchOut.Text = "Out"
        Me.ToolTip1.SetToolTip(Me.cmdPunchOut, "Punch Out")
        Me.cmdPunchOut.UseVisualStyleBackColor = True
        '
        'cmdPunchIn
        '
        Me.cmdPunchIn.Location = New System.Drawing.Point(18, 30)
        Me.cmdPunchIn.Name = "cmdPunchIn"
        Me.cmdPunchIn.Size = New System.Drawing.Size(36, 26)
        Me.cmdPunchIn.TabIndex = 53
        Me.cmdPunchIn.Text = "In"
        Me.ToolTip1.SetToolTip(Me.cmdPunchIn, "Punch In")
        Me.cmdPunchIn.UseVisualStyleBackColor = True
        '
        'lblPunchOhers
        '
        Me.lblPunchOhers.BackColor = System.Drawing.Color.Lime
        Me.lblPunchOhers.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPunchOhers.Location = New System.Drawing.Point(35, 59)
        Me.lblPunchOhers.Name = "lblPunchOhers"
        Me.lblPunchOhers.Size = New System.Drawing.Size(16, 6)
        Me.lblPunchOhers.TabIndex = 52
        Me.ToolTip1.SetToolTip(Me.lblPunchOhers, "Others have punched in but not out.")
        Me.lblPunchOhers.Visible = False
        '
        'lblPunchIn
        '
        Me.lblPunchIn.BackColor = System.Drawing.Color.Lime
        Me.lblPunchIn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPunchIn.Location = New System.Drawing.Point(18, 59)
        Me.lblPunchIn.Name = "lblPunchIn"
        Me.lblPunchIn.Size = New System.Drawing.Size(16, 6)
        Me.lblPunchIn.TabIndex = 51
        Me.ToolTip1.SetToolTip(Me.lblPunchIn, "You have punched in but not out.")
        Me.lblPunchIn.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(294, 90)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 13)
        Me.Label12.TabIndex = 46
        Me.Label12.Text = "Total Items"
        '
        'lblLabourCount
        '
        Me.lblLabourCount.AutoSize = True
        Me.lblLabourCount.Location = New System.Drawing.Point(154, 90)
        Me.lblLabourCount.Name = "lblLabourCount"
        Me.lblLabourCount.Size = New System.Drawing.Size(13, 13)
        Me.lblLabourCount.TabIndex = 47
        Me.lblLabourCount.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(77, 90)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(71, 13)
        Me.Label10.TabIndex = 44
        Me.Label10.Text = "Labour Count"
        '
        'lblItemsCount
        '
        Me.lblItemsCount.AutoSize = True
        Me.lblItemsCount.Location = New System.Drawing.Point(376, 90)
        Me.lblItemsCount.Name = "lblItemsCount"
        Me.lblItemsCount.Size = New System.Drawing.Size(13, 13)
        Me.lblItemsCount.TabIndex = 45
        Me.lblItemsCount.Text = "0"
        '
        'lblCreationDate
        '
        Me.lblCreationDate.AutoSize = True
        Me.lblCreationDate.Location = New System.Drawing.Point(154, 44)
        Me.lblCreationDate.Name = "lblCreationDate"
        Me.lblCreationDate.Size = New System.Drawing.Size(91, 13)
        Me.lblCreationDate.TabIndex = 43
        Me.lblCreationDate.Text = "0000-00-00 00:00"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(77, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(61, 13)
        Me.Label9.TabIndex = 42
        Me.Label9.Text = "Created On"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(77, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(67, 13)
        Me.Label6.TabIndex = 40
        Me.Label6.Text = "Total Labour"
        '
        'lblTotalLabour2
        '
        Me.lblTotalLabour2.AutoSize = True
        Me.lblTotalLabour2.Location = New System.Drawing.Point(154, 67)
        Me.lblTotalLabour2.Name = "lblTotalLabour2"
        Me.lblTotalLabour2.Size = New System.Drawing.Size(22, 13)
        Me.lblTotalLabour2.TabIndex = 41
        Me.lblTotalLabour2.Text = "NA"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.txtSubject)
        Me.GroupBox2.Location = New System.Drawing.Point(9, 28)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(506, 56)
        Me.GroupBox2.TabIndex = 58
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Case Description"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(11, 25)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 13)
        Me.Label13.TabIndex = 13
        Me.Label13.Text = "Subject"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(60, 22)
        Me.txtSubject.MaxLength = 50
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(430, 20)
        Me.txtSubject.TabIndex = 12
        Me.txtSubject.Text = "12345678901234567890123456789012345678901234567890"
        Me.ToolTip1.SetToolTip(Me.txtSubject, "At least 4 words and MAX 50 Characters")
        '
        'StatusStripMain
        '
        Me.StatusStripMain.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblID, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.lblStatus})
        Me.StatusStripMain.Location = New System.Drawing.Point(0, 622)
        Me.StatusStripMain.Name = "StatusStripMain"
        Me.StatusStripMain.Size = New System.Drawing.Size(1152, 22)
        Me.StatusStripMain.TabIndex = 59
        Me.StatusStripMain.Text = "StatusStrip1"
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
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.ByEmployee)
        Me.TabControl1.Controls.Add(Me.ByAccount)
        Me.TabControl1.Controls.Add(Me.AllbutCompleted)
        Me.TabControl1.Controls.Add(Me.Searcg_Tab)
        Me.TabControl1.Location = New System.Drawing.Point(9, 361)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1133, 253)
        Me.TabControl1.TabIndex = 60
        '
        'ByEmployee
        '
        Me.ByEmployee.Controls.Add(Me.cmdRefreshListByEmployee)
        Me.ByEmployee.Controls.Add(Me.Label14)
        Me.ByEmployee.Controls.Add(Me.lblListCountByEmployee)
        Me.ByEmployee.Controls.Add(Me.dpByEmployeeStart)
        Me.ByEmployee.Controls.Add(Me.chkByEmployeeClosed)
        Me.ByEmployee.Controls.Add(Me.cboByEmployee)
        Me.ByEmployee.Controls.Add(Me.Label8)
        Me.ByEmployee.Controls.Add(Me.lstByEmployee)
        Me.ByEmployee.Location = New System.Drawing.Point(4, 22)
        Me.ByEmployee.Name = "ByEmployee"
        Me.ByEmployee.Padding = New System.Windows.Forms.Padding(3)
        Me.ByEmployee.Size = New System.Drawing.Size(1125, 227)
        Me.ByEmployee.TabIndex = 0
        Me.ByEmployee.Text = "List of Cases By Employee"
        Me.ByEmployee.UseVisualStyleBackColor = True
        '
        'cmdRefreshListByEmployee
        '
        Me.cmdRefreshListByEmployee.Location = New System.Drawing.Point(266, 11)
        Me.cmdRefreshListByEmployee.Name = "cmdRefreshListByEmployee"
        Me.cmdRefreshListByEmployee.Size = New System.Drawing.Size(121, 24)
        Me.cmdRefreshListByEmployee.TabIndex = 7
        Me.cmdRefreshListByEmployee.Text = "Refresh List"
        Me.cmdRefreshListByEmployee.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(608, 17)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 13)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "After"
        '
        'lblListCountByEmployee
        '
        Me.lblListCountByEmployee.Location = New System.Drawing.Point(1023, 13)
        Me.lblListCountByEmployee.Name = "lblListCountByEmployee"
        Me.lblListCountByEmployee.Size = New System.Drawing.Size(96, 20)
        Me.lblListCountByEmployee.TabIndex = 5
        Me.lblListCountByEmployee.Text = "List Count: 0"
        Me.lblListCountByEmployee.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dpByEmployeeStart
        '
        Me.dpByEmployeeStart.Location = New System.Drawing.Point(643, 13)
        Me.dpByEmployeeStart.Name = "dpByEmployeeStart"
        Me.dpByEmployeeStart.Size = New System.Drawing.Size(228, 20)
        Me.dpByEmployeeStart.TabIndex = 4
        '
        'chkByEmployeeClosed
        '
        Me.chkByEmployeeClosed.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkByEmployeeClosed.Location = New System.Drawing.Point(429, 11)
        Me.chkByEmployeeClosed.Name = "chkByEmployeeClosed"
        Me.chkByEmployeeClosed.Size = New System.Drawing.Size(147, 24)
        Me.chkByEmployeeClosed.TabIndex = 3
        Me.chkByEmployeeClosed.Text = "Include Closed Calls"
        Me.chkByEmployeeClosed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkByEmployeeClosed.UseVisualStyleBackColor = True
        '
        'cboByEmployee
        '
        Me.cboByEmployee.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboByEmployee.FormattingEnabled = True
        Me.cboByEmployee.Location = New System.Drawing.Point(76, 11)
        Me.cboByEmployee.Name = "cboByEmployee"
        Me.cboByEmployee.Size = New System.Drawing.Size(157, 21)
        Me.cboByEmployee.Sorted = True
        Me.cboByEmployee.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 14)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Employee"
        '
        'lstByEmployee
        '
        Me.lstByEmployee.HideSelection = False
        Me.lstByEmployee.Location = New System.Drawing.Point(6, 42)
        Me.lstByEmployee.Name = "lstByEmployee"
        Me.lstByEmployee.Size = New System.Drawing.Size(1113, 179)
        Me.lstByEmployee.TabIndex = 0
        Me.lstByEmployee.UseCompatibleStateImageBehavior = False
        '
        'ByAccount
        '
        Me.ByAccount.Controls.Add(Me.cmdListByAccount)
        Me.ByAccount.Controls.Add(Me.cmdRefreshListByAccount)
        Me.ByAccount.Controls.Add(Me.cmdFromAccount)
        Me.ByAccount.Controls.Add(Me.chkExistingClosed)
        Me.ByAccount.Controls.Add(Me.Label15)
        Me.ByAccount.Controls.Add(Me.lblListCountByExisting)
        Me.ByAccount.Controls.Add(Me.dpByExistingCases)
        Me.ByAccount.Controls.Add(Me.chkExistingSameCompany)
        Me.ByAccount.Controls.Add(Me.cboByAccount)
        Me.ByAccount.Controls.Add(Me.Label17)
        Me.ByAccount.Controls.Add(Me.lstByAccount)
        Me.ByAccount.Location = New System.Drawing.Point(4, 22)
        Me.ByAccount.Name = "ByAccount"
        Me.ByAccount.Padding = New System.Windows.Forms.Padding(3)
        Me.ByAccount.Size = New System.Drawing.Size(1125, 227)
        Me.ByAccount.TabIndex = 1
        Me.ByAccount.Text = "List of Cases By Account"
        Me.ByAccount.UseVisualStyleBackColor = True
        '
        'cmdRefreshListByAccount
        '
        Me.cmdRefreshListByAccount.Location = New System.Drawing.Point(343, 11)
        Me.cmdRefreshListByAccount.Name = "cmdRefreshListByAccount"
        Me.cmdRefreshListByAccount.Size = New System.Drawing.Size(100, 24)
        Me.cmdRefreshListByAccount.TabIndex = 16
        Me.cmdRefreshListByAccount.Text = "Refresh List"
        Me.cmdRefreshListByAccount.UseVisualStyleBackColor = True
        '
        'cmdFromAccount
        '
        Me.cmdFromAccount.Image = CType(resources.GetObject("cmdFromAccount.Image"), System.Drawing.Image)
        Me.cmdFromAccount.Location = New System.Drawing.Point(293, 10)
        Me.cmdFromAccount.Name = "cmdFromAccount"
        Me.cmdFromAccount.Size = New System.Drawing.Size(33, 23)
        Me.cmdFromAccount.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.cmdFromAccount, "Select Account From Loaded Case")
        Me.cmdFromAccount.UseVisualStyleBackColor = True
        '
        'chkExistingClosed
        '
        Me.chkExistingClosed.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkExistingClosed.Location = New System.Drawing.Point(603, 11)
        Me.chkExistingClosed.Name = "chkExistingClosed"
        Me.chkExistingClosed.Size = New System.Drawing.Size(136, 24)
        Me.chkExistingClosed.TabIndex = 14
        Me.chkExistingClosed.Text = "Include Closed Cases"
        Me.chkExistingClosed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExistingClosed.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(758, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 13)
        Me.Label15.TabIndex = 13
        Me.Label15.Text = "After"
        '
        'lblListCountByExisting
        '
        Me.lblListCountByExisting.Location = New System.Drawing.Point(1015, 13)
        Me.lblListCountByExisting.Name = "lblListCountByExisting"
        Me.lblListCountByExisting.Size = New System.Drawing.Size(104, 20)
        Me.lblListCountByExisting.TabIndex = 12
        Me.lblListCountByExisting.Text = "List Count: 0"
        Me.lblListCountByExisting.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dpByExistingCases
        '
        Me.dpByExistingCases.Location = New System.Drawing.Point(793, 13)
        Me.dpByExistingCases.Name = "dpByExistingCases"
        Me.dpByExistingCases.Size = New System.Drawing.Size(203, 20)
        Me.dpByExistingCases.TabIndex = 11
        '
        'chkExistingSameCompany
        '
        Me.chkExistingSameCompany.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkExistingSameCompany.Location = New System.Drawing.Point(461, 11)
        Me.chkExistingSameCompany.Name = "chkExistingSameCompany"
        Me.chkExistingSameCompany.Size = New System.Drawing.Size(136, 24)
        Me.chkExistingSameCompany.TabIndex = 10
        Me.chkExistingSameCompany.Text = "Include Same Company"
        Me.chkExistingSameCompany.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkExistingSameCompany.UseVisualStyleBackColor = True
        '
        'cboByAccount
        '
        Me.cboByAccount.FormattingEnabled = True
        Me.cboByAccount.Location = New System.Drawing.Point(63, 12)
        Me.cboByAccount.Name = "cboByAccount"
        Me.cboByAccount.Size = New System.Drawing.Size(174, 21)
        Me.cboByAccount.Sorted = True
        Me.cboByAccount.TabIndex = 9
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(10, 15)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 13)
        Me.Label17.TabIndex = 8
        Me.Label17.Text = "Account"
        '
        'lstByAccount
        '
        Me.lstByAccount.HideSelection = False
        Me.lstByAccount.Location = New System.Drawing.Point(6, 42)
        Me.lstByAccount.Name = "lstByAccount"
        Me.lstByAccount.Size = New System.Drawing.Size(1113, 179)
        Me.lstByAccount.TabIndex = 7
        Me.lstByAccount.UseCompatibleStateImageBehavior = False
        '
        'AllbutCompleted
        '
        Me.AllbutCompleted.Controls.Add(Me.chkShowClosed)
        Me.AllbutCompleted.Controls.Add(Me.cmdRefreshListOfAllActive)
        Me.AllbutCompleted.Controls.Add(Me.Label11)
        Me.AllbutCompleted.Controls.Add(Me.dpAllTo)
        Me.AllbutCompleted.Controls.Add(Me.Label5)
        Me.AllbutCompleted.Controls.Add(Me.dpAllFrom)
        Me.AllbutCompleted.Controls.Add(Me.lblListCountAllButClosed)
        Me.AllbutCompleted.Controls.Add(Me.lstAll)
        Me.AllbutCompleted.Location = New System.Drawing.Point(4, 22)
        Me.AllbutCompleted.Name = "AllbutCompleted"
        Me.AllbutCompleted.Size = New System.Drawing.Size(1125, 227)
        Me.AllbutCompleted.TabIndex = 2
        Me.AllbutCompleted.Text = "List of All Cases"
        Me.AllbutCompleted.UseVisualStyleBackColor = True
        '
        'chkShowClosed
        '
        Me.chkShowClosed.AutoSize = True
        Me.chkShowClosed.Location = New System.Drawing.Point(588, 16)
        Me.chkShowClosed.Name = "chkShowClosed"
        Me.chkShowClosed.Size = New System.Drawing.Size(120, 17)
        Me.chkShowClosed.TabIndex = 20
        Me.chkShowClosed.Text = "Show Closed Cases"
        Me.chkShowClosed.UseVisualStyleBackColor = True
        '
        'cmdRefreshListOfAllActive
        '
        Me.cmdRefreshListOfAllActive.Location = New System.Drawing.Point(753, 12)
        Me.cmdRefreshListOfAllActive.Name = "cmdRefreshListOfAllActive"
        Me.cmdRefreshListOfAllActive.Size = New System.Drawing.Size(121, 24)
        Me.cmdRefreshListOfAllActive.TabIndex = 19
        Me.cmdRefreshListOfAllActive.Text = "Refresh List"
        Me.cmdRefreshListOfAllActive.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(306, 18)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 13)
        Me.Label11.TabIndex = 18
        Me.Label11.Text = "Before"
        '
        'dpAllTo
        '
        Me.dpAllTo.Location = New System.Drawing.Point(350, 14)
        Me.dpAllTo.Name = "dpAllTo"
        Me.dpAllTo.Size = New System.Drawing.Size(203, 20)
        Me.dpAllTo.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(37, 18)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 16
        Me.Label5.Text = "After"
        '
        'dpAllFrom
        '
        Me.dpAllFrom.Location = New System.Drawing.Point(72, 14)
        Me.dpAllFrom.Name = "dpAllFrom"
        Me.dpAllFrom.Size = New System.Drawing.Size(203, 20)
        Me.dpAllFrom.TabIndex = 15
        '
        'lblListCountAllButClosed
        '
        Me.lblListCountAllButClosed.Location = New System.Drawing.Point(1002, 16)
        Me.lblListCountAllButClosed.Name = "lblListCountAllButClosed"
        Me.lblListCountAllButClosed.Size = New System.Drawing.Size(120, 20)
        Me.lblListCountAllButClosed.TabIndex = 14
        Me.lblListCountAllButClosed.Text = "List Count: 0"
        Me.lblListCountAllButClosed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstAll
        '
        Me.lstAll.HideSelection = False
        Me.lstAll.Location = New System.Drawing.Point(7, 41)
        Me.lstAll.Name = "lstAll"
        Me.lstAll.Size = New System.Drawing.Size(1111, 179)
        Me.lstAll.TabIndex = 13
        Me.lstAll.UseCompatibleStateImageBehavior = False
        '
        'Searcg_Tab
        '
        Me.Searcg_Tab.Location = New System.Drawing.Point(4, 22)
        Me.Searcg_Tab.Name = "Searcg_Tab"
        Me.Searcg_Tab.Size = New System.Drawing.Size(1125, 227)
        Me.Searcg_Tab.TabIndex = 3
        Me.Searcg_Tab.Text = "Search"
        Me.Searcg_Tab.UseVisualStyleBackColor = True
        '
        'cmdListByAccount
        '
        Me.cmdListByAccount.Image = CType(resources.GetObject("cmdListByAccount.Image"), System.Drawing.Image)
        Me.cmdListByAccount.Location = New System.Drawing.Point(239, 10)
        Me.cmdListByAccount.Name = "cmdListByAccount"
        Me.cmdListByAccount.Size = New System.Drawing.Size(33, 25)
        Me.cmdListByAccount.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.cmdListByAccount, "Select Account From Loaded Case")
        Me.cmdListByAccount.UseVisualStyleBackColor = True
        '
        'frmCase2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1152, 644)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.StatusStripMain)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.TabControlCaseRelated)
        Me.Controls.Add(Me.GroupBoxStatusAndIdentifiers)
        Me.Controls.Add(Me.GroupBoxMainInformation)
        Me.Controls.Add(Me.ToolStripMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmCase2"
        Me.Text = "Case"
        Me.ToolStripMain.ResumeLayout(False)
        Me.ToolStripMain.PerformLayout()
        Me.GroupBoxStatusAndIdentifiers.ResumeLayout(False)
        Me.GroupBoxStatusAndIdentifiers.PerformLayout()
        Me.GroupBoxMainInformation.ResumeLayout(False)
        Me.GroupBoxMainInformation.PerformLayout()
        Me.TabControlCaseRelated.ResumeLayout(False)
        Me.WorkEntries.ResumeLayout(False)
        Me.PanelCaseEntries.ResumeLayout(False)
        Me.PanelCaseEntries.PerformLayout()
        Me.rcEntries.ResumeLayout(False)
        Me.StatusStripEntries.ResumeLayout(False)
        Me.StatusStripEntries.PerformLayout()
        Me.ToolStripEntries.ResumeLayout(False)
        Me.ToolStripEntries.PerformLayout()
        Me.Labour.ResumeLayout(False)
        Me.Labour.PerformLayout()
        Me.rcLabour.ResumeLayout(False)
        Me.StatusStripLabour.ResumeLayout(False)
        Me.StatusStripLabour.PerformLayout()
        Me.ToolStripLabour.ResumeLayout(False)
        Me.ToolStripLabour.PerformLayout()
        Me.Items.ResumeLayout(False)
        Me.Items.PerformLayout()
        Me.rcItemsUsed.ResumeLayout(False)
        Me.StatusStripItems.ResumeLayout(False)
        Me.StatusStripItems.PerformLayout()
        Me.ToolStripItems.ResumeLayout(False)
        Me.ToolStripItems.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.StatusStripMain.ResumeLayout(False)
        Me.StatusStripMain.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.ByEmployee.ResumeLayout(False)
        Me.ByEmployee.PerformLayout()
        Me.ByAccount.ResumeLayout(False)
        Me.ByAccount.PerformLayout()
        Me.AllbutCompleted.ResumeLayout(False)
        Me.AllbutCompleted.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
