Partial Class frmCase
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCase))
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"1f3dg21dg54df56g4d", "MivoNor", "2016-08-01 11:56:57", "2016-08-01 11:44:66", "Ref2547", "False"}, -1)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"54ef65w4f6werf4we65r", "Monitor", "C2100-D", "21"" Monitor", "LG", "1", "9876543210", "12", "50", "75", "this is a test"}, -1)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"d5gf34d6fg4d6f5g4d", "2016-08-01 11:22:33", "MivoNor", "This is just a test"}, -1)
        Me.StatusStripMain = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblID = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripMain = New System.Windows.Forms.ToolStrip()
        Me.cmdOpen = New System.Windows.Forms.ToolStripButton()
        Me.cmdReload = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdCut = New System.Windows.Forms.ToolStripButton()
        Me.cmdCopy = New System.Windows.Forms.ToolStripButton()
        Me.cmdPaste = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdHelp = New System.Windows.Forms.ToolStripButton()
        Me.lblState = New System.Windows.Forms.ToolStripLabel()
        Me.TabControlCaseRelated = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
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
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.DeleteRelationLabour = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblListCountLabour = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblTotalLabourTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripLabour = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.cmdLabourNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdLabourEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.cmdLabourPunchIn = New System.Windows.Forms.ToolStripButton()
        Me.cmdLabourPunchOut = New System.Windows.Forms.ToolStripButton()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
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
        Me.ToolStripItems = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.cmdItemsUsedNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdItemsUsedOpen = New System.Windows.Forms.ToolStripButton()
        Me.cmdItemsUsedSave = New System.Windows.Forms.ToolStripButton()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cboState = New System.Windows.Forms.ComboBox()
        Me.lblCaseID = New System.Windows.Forms.TextBox()
        Me.txtAccountID = New System.Windows.Forms.TextBox()
        Me.lblFsrNumber = New System.Windows.Forms.Label()
        Me.lblClosedBy = New System.Windows.Forms.Label()
        Me.lblPrintedBy = New System.Windows.Forms.Label()
        Me.lblPrinted = New System.Windows.Forms.Label()
        Me.lblPrintedDate = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lblCloseDate = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cboInvoicing = New System.Windows.Forms.ComboBox()
        Me.GroupBoxCaseEntries = New System.Windows.Forms.GroupBox()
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
        Me.DeleteRelationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBoxStatusAndIdentifiers = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboStatus = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblCaseNumber = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cboAssignedTo = New System.Windows.Forms.ComboBox()
        Me.lblQuaraVoNumber = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboPriority = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBoxMainInformation = New System.Windows.Forms.GroupBox()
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
        Me.StatusStripMain.SuspendLayout()
        Me.ToolStripMain.SuspendLayout()
        Me.TabControlCaseRelated.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.rcLabour.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStripLabour.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.rcItemsUsed.SuspendLayout()
        Me.ToolStripItems.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBoxCaseEntries.SuspendLayout()
        Me.PanelCaseEntries.SuspendLayout()
        Me.rcEntries.SuspendLayout()
        Me.StatusStripEntries.SuspendLayout()
        Me.ToolStripEntries.SuspendLayout()
        Me.GroupBoxStatusAndIdentifiers.SuspendLayout()
        Me.GroupBoxMainInformation.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStripMain
        '
        Me.StatusStripMain.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblID, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.lblStatus})
        Me.StatusStripMain.Location = New System.Drawing.Point(0, 457)
        Me.StatusStripMain.Name = "StatusStripMain"
        Me.StatusStripMain.Size = New System.Drawing.Size(1177, 22)
        Me.StatusStripMain.TabIndex = 51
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
        'ToolStripMain
        '
        Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdOpen, Me.cmdReload, Me.toolStripSeparator, Me.cmdNew, Me.cmdEdit, Me.ToolStripSeparator4, Me.cmdPrint, Me.cmdSave, Me.ToolStripSeparator2, Me.ToolStripSeparator3, Me.cmdCut, Me.cmdCopy, Me.cmdPaste, Me.toolStripSeparator1, Me.cmdHelp, Me.lblState})
        Me.ToolStripMain.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripMain.Name = "ToolStripMain"
        Me.ToolStripMain.Size = New System.Drawing.Size(1177, 25)
        Me.ToolStripMain.TabIndex = 50
        Me.ToolStripMain.Text = "ToolStrip1"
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
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(51, 22)
        Me.cmdNew.Text = "&New"
        Me.cmdNew.Visible = False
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
        'cmdCut
        '
        Me.cmdCut.Image = CType(resources.GetObject("cmdCut.Image"), System.Drawing.Image)
        Me.cmdCut.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCut.Name = "cmdCut"
        Me.cmdCut.Size = New System.Drawing.Size(46, 22)
        Me.cmdCut.Text = "C&ut"
        '
        'cmdCopy
        '
        Me.cmdCopy.Image = CType(resources.GetObject("cmdCopy.Image"), System.Drawing.Image)
        Me.cmdCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCopy.Name = "cmdCopy"
        Me.cmdCopy.Size = New System.Drawing.Size(55, 22)
        Me.cmdCopy.Text = "&Copy"
        '
        'cmdPaste
        '
        Me.cmdPaste.Image = CType(resources.GetObject("cmdPaste.Image"), System.Drawing.Image)
        Me.cmdPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdPaste.Name = "cmdPaste"
        Me.cmdPaste.Size = New System.Drawing.Size(55, 22)
        Me.cmdPaste.Text = "&Paste"
        '
        'toolStripSeparator1
        '
        Me.toolStripSeparator1.Name = "toolStripSeparator1"
        Me.toolStripSeparator1.Size = New System.Drawing.Size(6, 25)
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
        'TabControlCaseRelated
        '
        Me.TabControlCaseRelated.Controls.Add(Me.TabPage1)
        Me.TabControlCaseRelated.Controls.Add(Me.TabPage2)
        Me.TabControlCaseRelated.Controls.Add(Me.TabPage3)
        Me.TabControlCaseRelated.Location = New System.Drawing.Point(12, 196)
        Me.TabControlCaseRelated.Name = "TabControlCaseRelated"
        Me.TabControlCaseRelated.SelectedIndex = 0
        Me.TabControlCaseRelated.Size = New System.Drawing.Size(506, 257)
        Me.TabControlCaseRelated.TabIndex = 55
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.lstLabour)
        Me.TabPage1.Controls.Add(Me.StatusStrip1)
        Me.TabPage1.Controls.Add(Me.ToolStripLabour)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(498, 231)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Labour Information"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lstLabour
        '
        Me.lstLabour.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ID_c, Me.RelationID_col, Me.AssignedTo, Me.AssignedID, Me.StartDate, Me.EndDate, Me.Reference, Me.NoCharge, Me.Modified_e})
        Me.lstLabour.ContextMenuStrip = Me.rcLabour
        Me.lstLabour.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstLabour.FullRowSelect = True
        Me.lstLabour.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.lstLabour.Location = New System.Drawing.Point(3, 28)
        Me.lstLabour.Name = "lstLabour"
        Me.lstLabour.Size = New System.Drawing.Size(492, 178)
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
        Me.rcLabour.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripSeparator8, Me.ToolStripMenuItem6, Me.DeleteRelationLabour, Me.ToolStripSeparator9, Me.ToolStripMenuItem8, Me.ToolStripSeparator10, Me.ToolStripMenuItem9})
        Me.rcLabour.Name = "ContextMenuStripEntries"
        Me.rcLabour.Size = New System.Drawing.Size(154, 154)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(153, 22)
        Me.ToolStripMenuItem4.Text = "New"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(153, 22)
        Me.ToolStripMenuItem5.Text = "Edit"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(150, 6)
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(153, 22)
        Me.ToolStripMenuItem6.Text = "Delete Row"
        '
        'DeleteRelationLabour
        '
        Me.DeleteRelationLabour.Name = "DeleteRelationLabour"
        Me.DeleteRelationLabour.Size = New System.Drawing.Size(153, 22)
        Me.DeleteRelationLabour.Text = "Delete Relation"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(150, 6)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(153, 22)
        Me.ToolStripMenuItem8.Text = "Refresh List"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(150, 6)
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(153, 22)
        Me.ToolStripMenuItem9.Text = "Cancel"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel5, Me.lblListCountLabour, Me.ToolStripStatusLabel7, Me.ToolStripStatusLabel8, Me.lblTotalLabourTime})
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 206)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(492, 22)
        Me.StatusStrip1.TabIndex = 8
        Me.StatusStrip1.Text = "StatusStrip1"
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
        Me.ToolStripLabour.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.cmdLabourNew, Me.cmdLabourEdit, Me.ToolStripSeparator5, Me.ToolStripLabel4, Me.cmdLabourPunchIn, Me.cmdLabourPunchOut})
        Me.ToolStripLabour.Location = New System.Drawing.Point(3, 3)
        Me.ToolStripLabour.Name = "ToolStripLabour"
        Me.ToolStripLabour.Size = New System.Drawing.Size(492, 25)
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
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lstItemsUsed)
        Me.TabPage2.Controls.Add(Me.ToolStripItems)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(498, 231)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Items Used"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lstItemsUsed
        '
        Me.lstItemsUsed.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.Type_c, Me.Make_c, Me.ColumnHeader3, Me.Description_c, Me.Serial1_c, Me.Serial2_c, Me.Quantity_c, Me.Cost_c, Me.Price_c, Me.ColumnHeader4})
        Me.lstItemsUsed.ContextMenuStrip = Me.rcItemsUsed
        Me.lstItemsUsed.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstItemsUsed.FullRowSelect = True
        Me.lstItemsUsed.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem2})
        Me.lstItemsUsed.Location = New System.Drawing.Point(3, 28)
        Me.lstItemsUsed.Name = "lstItemsUsed"
        Me.lstItemsUsed.Size = New System.Drawing.Size(492, 200)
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
        'ToolStripItems
        '
        Me.ToolStripItems.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3, Me.cmdItemsUsedNew, Me.cmdItemsUsedOpen, Me.cmdItemsUsedSave})
        Me.ToolStripItems.Location = New System.Drawing.Point(3, 3)
        Me.ToolStripItems.Name = "ToolStripItems"
        Me.ToolStripItems.Size = New System.Drawing.Size(492, 25)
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
        'cmdItemsUsedSave
        '
        Me.cmdItemsUsedSave.Image = CType(resources.GetObject("cmdItemsUsedSave.Image"), System.Drawing.Image)
        Me.cmdItemsUsedSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdItemsUsedSave.Name = "cmdItemsUsedSave"
        Me.cmdItemsUsedSave.Size = New System.Drawing.Size(51, 22)
        Me.cmdItemsUsedSave.Text = "&Save"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.cboState)
        Me.TabPage3.Controls.Add(Me.lblCaseID)
        Me.TabPage3.Controls.Add(Me.txtAccountID)
        Me.TabPage3.Controls.Add(Me.lblFsrNumber)
        Me.TabPage3.Controls.Add(Me.lblClosedBy)
        Me.TabPage3.Controls.Add(Me.lblPrintedBy)
        Me.TabPage3.Controls.Add(Me.lblPrinted)
        Me.TabPage3.Controls.Add(Me.lblPrintedDate)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.Label27)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.lblCloseDate)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.cboInvoicing)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(498, 231)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Other Info"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(340, 193)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(32, 13)
        Me.Label6.TabIndex = 43
        Me.Label6.Text = "State"
        '
        'cboState
        '
        Me.cboState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboState.FormattingEnabled = True
        Me.cboState.Items.AddRange(New Object() {"Open", "Closed"})
        Me.cboState.Location = New System.Drawing.Point(393, 190)
        Me.cboState.Name = "cboState"
        Me.cboState.Size = New System.Drawing.Size(90, 21)
        Me.cboState.TabIndex = 42
        '
        'lblCaseID
        '
        Me.lblCaseID.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCaseID.Location = New System.Drawing.Point(117, 168)
        Me.lblCaseID.Name = "lblCaseID"
        Me.lblCaseID.Size = New System.Drawing.Size(353, 13)
        Me.lblCaseID.TabIndex = 41
        '
        'txtAccountID
        '
        Me.txtAccountID.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAccountID.Location = New System.Drawing.Point(113, 193)
        Me.txtAccountID.Name = "txtAccountID"
        Me.txtAccountID.Size = New System.Drawing.Size(357, 13)
        Me.txtAccountID.TabIndex = 40
        '
        'lblFsrNumber
        '
        Me.lblFsrNumber.AutoSize = True
        Me.lblFsrNumber.Location = New System.Drawing.Point(111, 108)
        Me.lblFsrNumber.Name = "lblFsrNumber"
        Me.lblFsrNumber.Size = New System.Drawing.Size(22, 13)
        Me.lblFsrNumber.TabIndex = 39
        Me.lblFsrNumber.Text = "NA"
        '
        'lblClosedBy
        '
        Me.lblClosedBy.AutoSize = True
        Me.lblClosedBy.Location = New System.Drawing.Point(437, 92)
        Me.lblClosedBy.Name = "lblClosedBy"
        Me.lblClosedBy.Size = New System.Drawing.Size(52, 13)
        Me.lblClosedBy.TabIndex = 38
        Me.lblClosedBy.Text = "No Name"
        Me.lblClosedBy.Visible = False
        '
        'lblPrintedBy
        '
        Me.lblPrintedBy.AutoSize = True
        Me.lblPrintedBy.Location = New System.Drawing.Point(437, 64)
        Me.lblPrintedBy.Name = "lblPrintedBy"
        Me.lblPrintedBy.Size = New System.Drawing.Size(52, 13)
        Me.lblPrintedBy.TabIndex = 37
        Me.lblPrintedBy.Text = "No Name"
        Me.lblPrintedBy.Visible = False
        '
        'lblPrinted
        '
        Me.lblPrinted.AutoSize = True
        Me.lblPrinted.Location = New System.Drawing.Point(111, 64)
        Me.lblPrinted.Name = "lblPrinted"
        Me.lblPrinted.Size = New System.Drawing.Size(32, 13)
        Me.lblPrinted.TabIndex = 36
        Me.lblPrinted.Text = "False"
        '
        'lblPrintedDate
        '
        Me.lblPrintedDate.AutoSize = True
        Me.lblPrintedDate.Location = New System.Drawing.Point(111, 86)
        Me.lblPrintedDate.Name = "lblPrintedDate"
        Me.lblPrintedDate.Size = New System.Drawing.Size(106, 13)
        Me.lblPrintedDate.TabIndex = 35
        Me.lblPrintedDate.Text = "2016-05-01 20:12:45"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(14, 171)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(45, 13)
        Me.Label29.TabIndex = 33
        Me.Label29.Text = "Case ID"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(14, 193)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(58, 13)
        Me.Label27.TabIndex = 31
        Me.Label27.Text = "AccountID"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(14, 142)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(59, 13)
        Me.Label24.TabIndex = 29
        Me.Label24.Text = "Close Date"
        '
        'lblCloseDate
        '
        Me.lblCloseDate.AutoSize = True
        Me.lblCloseDate.Location = New System.Drawing.Point(111, 142)
        Me.lblCloseDate.Name = "lblCloseDate"
        Me.lblCloseDate.Size = New System.Drawing.Size(106, 13)
        Me.lblCloseDate.TabIndex = 30
        Me.lblCloseDate.Text = "2016-05-01 20:12:45"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(340, 92)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(54, 13)
        Me.Label23.TabIndex = 27
        Me.Label23.Text = "Closed By"
        Me.Label23.Visible = False
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(14, 108)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(68, 13)
        Me.Label21.TabIndex = 26
        Me.Label21.Text = "FSR Number"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(14, 86)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 13)
        Me.Label22.TabIndex = 24
        Me.Label22.Text = "Print Date"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(340, 64)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(55, 13)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "Printed By"
        Me.Label20.Visible = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(14, 64)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(40, 13)
        Me.Label19.TabIndex = 7
        Me.Label19.Text = "Printed"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(13, 25)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(50, 13)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Invoicing"
        Me.Label18.Visible = False
        '
        'cboInvoicing
        '
        Me.cboInvoicing.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInvoicing.FormattingEnabled = True
        Me.cboInvoicing.Items.AddRange(New Object() {"", "Not_For_Invoicing", "Pre_Invoice", "To_Invoice", "Invoiced"})
        Me.cboInvoicing.Location = New System.Drawing.Point(113, 22)
        Me.cboInvoicing.Name = "cboInvoicing"
        Me.cboInvoicing.Size = New System.Drawing.Size(174, 21)
        Me.cboInvoicing.TabIndex = 5
        Me.cboInvoicing.Visible = False
        '
        'GroupBoxCaseEntries
        '
        Me.GroupBoxCaseEntries.Controls.Add(Me.PanelCaseEntries)
        Me.GroupBoxCaseEntries.Controls.Add(Me.Label13)
        Me.GroupBoxCaseEntries.Controls.Add(Me.txtSubject)
        Me.GroupBoxCaseEntries.Controls.Add(Me.Label10)
        Me.GroupBoxCaseEntries.Location = New System.Drawing.Point(524, 28)
        Me.GroupBoxCaseEntries.Name = "GroupBoxCaseEntries"
        Me.GroupBoxCaseEntries.Size = New System.Drawing.Size(642, 425)
        Me.GroupBoxCaseEntries.TabIndex = 54
        Me.GroupBoxCaseEntries.TabStop = False
        Me.GroupBoxCaseEntries.Text = "Case Entries"
        '
        'PanelCaseEntries
        '
        Me.PanelCaseEntries.Controls.Add(Me.txtEntries)
        Me.PanelCaseEntries.Controls.Add(Me.lstEntries)
        Me.PanelCaseEntries.Controls.Add(Me.StatusStripEntries)
        Me.PanelCaseEntries.Controls.Add(Me.ToolStripEntries)
        Me.PanelCaseEntries.Location = New System.Drawing.Point(6, 49)
        Me.PanelCaseEntries.Name = "PanelCaseEntries"
        Me.PanelCaseEntries.Size = New System.Drawing.Size(630, 369)
        Me.PanelCaseEntries.TabIndex = 57
        '
        'txtEntries
        '
        Me.txtEntries.BackColor = System.Drawing.SystemColors.Window
        Me.txtEntries.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntries.ForeColor = System.Drawing.Color.SaddleBrown
        Me.txtEntries.Location = New System.Drawing.Point(27, 118)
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
        Me.lstEntries.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem3})
        Me.lstEntries.Location = New System.Drawing.Point(122, 62)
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
        Me.rcEntries.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.EditToolStripMenuItem, Me.ToolStripMenuItem1, Me.RefreshListToolStripMenuItem, Me.ToolStripMenuItem2, Me.DeleteRowToolStripMenuItem, Me.DeleteRelationToolStripMenuItem, Me.ToolStripMenuItem3, Me.CancelToolStripMenuItem})
        Me.rcEntries.Name = "ContextMenuStripEntries"
        Me.rcEntries.Size = New System.Drawing.Size(154, 154)
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(150, 6)
        '
        'RefreshListToolStripMenuItem
        '
        Me.RefreshListToolStripMenuItem.Name = "RefreshListToolStripMenuItem"
        Me.RefreshListToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.RefreshListToolStripMenuItem.Text = "Refresh List"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(150, 6)
        '
        'DeleteRowToolStripMenuItem
        '
        Me.DeleteRowToolStripMenuItem.Name = "DeleteRowToolStripMenuItem"
        Me.DeleteRowToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.DeleteRowToolStripMenuItem.Text = "Delete Row"
        '
        'DeleteRelationToolStripMenuItem
        '
        Me.DeleteRelationToolStripMenuItem.Name = "DeleteRelationToolStripMenuItem"
        Me.DeleteRelationToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.DeleteRelationToolStripMenuItem.Text = "Delete Relation"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(150, 6)
        '
        'CancelToolStripMenuItem
        '
        Me.CancelToolStripMenuItem.Name = "CancelToolStripMenuItem"
        Me.CancelToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.CancelToolStripMenuItem.Text = "Cancel"
        '
        'StatusStripEntries
        '
        Me.StatusStripEntries.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel4, Me.lblEntriesListCount})
        Me.StatusStripEntries.Location = New System.Drawing.Point(0, 347)
        Me.StatusStripEntries.Name = "StatusStripEntries"
        Me.StatusStripEntries.Size = New System.Drawing.Size(630, 22)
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
        Me.ToolStripEntries.Size = New System.Drawing.Size(630, 25)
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
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 22)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 13)
        Me.Label13.TabIndex = 11
        Me.Label13.Text = "Subject"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(61, 19)
        Me.txtSubject.MaxLength = 50
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(569, 20)
        Me.txtSubject.TabIndex = 0
        Me.txtSubject.Text = "12345678901234567890123456789012345678901234567890"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 59)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Status"
        '
        'GroupBoxStatusAndIdentifiers
        '
        Me.GroupBoxStatusAndIdentifiers.Controls.Add(Me.Label5)
        Me.GroupBoxStatusAndIdentifiers.Controls.Add(Me.cboStatus)
        Me.GroupBoxStatusAndIdentifiers.Controls.Add(Me.Label7)
        Me.GroupBoxStatusAndIdentifiers.Controls.Add(Me.lblCaseNumber)
        Me.GroupBoxStatusAndIdentifiers.Controls.Add(Me.Label9)
        Me.GroupBoxStatusAndIdentifiers.Controls.Add(Me.cboAssignedTo)
        Me.GroupBoxStatusAndIdentifiers.Controls.Add(Me.lblQuaraVoNumber)
        Me.GroupBoxStatusAndIdentifiers.Controls.Add(Me.Label12)
        Me.GroupBoxStatusAndIdentifiers.Controls.Add(Me.cboPriority)
        Me.GroupBoxStatusAndIdentifiers.Controls.Add(Me.Label11)
        Me.GroupBoxStatusAndIdentifiers.Location = New System.Drawing.Point(309, 28)
        Me.GroupBoxStatusAndIdentifiers.Name = "GroupBoxStatusAndIdentifiers"
        Me.GroupBoxStatusAndIdentifiers.Size = New System.Drawing.Size(209, 162)
        Me.GroupBoxStatusAndIdentifiers.TabIndex = 53
        Me.GroupBoxStatusAndIdentifiers.TabStop = False
        Me.GroupBoxStatusAndIdentifiers.Text = "Status and Identifiers"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 20
        Me.Label5.Text = "Status"
        '
        'cboStatus
        '
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Items.AddRange(New Object() {"Assigned", "Closed", "Deferred", "Duplicate", "Invoiced", "New", "Pending Input", "PreInvoice", "Rejected", "ToInvoice", "Waiting"})
        Me.cboStatus.Location = New System.Drawing.Point(100, 72)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(90, 21)
        Me.cboStatus.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Case Number"
        '
        'lblCaseNumber
        '
        Me.lblCaseNumber.AutoSize = True
        Me.lblCaseNumber.Location = New System.Drawing.Point(97, 22)
        Me.lblCaseNumber.Name = "lblCaseNumber"
        Me.lblCaseNumber.Size = New System.Drawing.Size(27, 13)
        Me.lblCaseNumber.TabIndex = 11
        Me.lblCaseNumber.Text = "N/A"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(17, 49)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(59, 13)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "QuaraVo #"
        '
        'cboAssignedTo
        '
        Me.cboAssignedTo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAssignedTo.FormattingEnabled = True
        Me.cboAssignedTo.Location = New System.Drawing.Point(100, 126)
        Me.cboAssignedTo.Name = "cboAssignedTo"
        Me.cboAssignedTo.Size = New System.Drawing.Size(90, 21)
        Me.cboAssignedTo.TabIndex = 19
        '
        'lblQuaraVoNumber
        '
        Me.lblQuaraVoNumber.AutoSize = True
        Me.lblQuaraVoNumber.Location = New System.Drawing.Point(97, 49)
        Me.lblQuaraVoNumber.Name = "lblQuaraVoNumber"
        Me.lblQuaraVoNumber.Size = New System.Drawing.Size(13, 13)
        Me.lblQuaraVoNumber.TabIndex = 13
        Me.lblQuaraVoNumber.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(17, 129)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(66, 13)
        Me.Label12.TabIndex = 18
        Me.Label12.Text = "Assigned To"
        '
        'cboPriority
        '
        Me.cboPriority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPriority.FormattingEnabled = True
        Me.cboPriority.Items.AddRange(New Object() {"P1", "P2", "P3"})
        Me.cboPriority.Location = New System.Drawing.Point(100, 99)
        Me.cboPriority.Name = "cboPriority"
        Me.cboPriority.Size = New System.Drawing.Size(90, 21)
        Me.cboPriority.TabIndex = 17
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(17, 102)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(38, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Priority"
        '
        'GroupBoxMainInformation
        '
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
        Me.GroupBoxMainInformation.Controls.Add(Me.Label4)
        Me.GroupBoxMainInformation.Controls.Add(Me.lblCreatedBy)
        Me.GroupBoxMainInformation.Location = New System.Drawing.Point(12, 28)
        Me.GroupBoxMainInformation.Name = "GroupBoxMainInformation"
        Me.GroupBoxMainInformation.Size = New System.Drawing.Size(291, 162)
        Me.GroupBoxMainInformation.TabIndex = 52
        Me.GroupBoxMainInformation.TabStop = False
        Me.GroupBoxMainInformation.Text = "Main Information"
        '
        'txtAccount
        '
        Me.txtAccount.Location = New System.Drawing.Point(80, 44)
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.ReadOnly = True
        Me.txtAccount.Size = New System.Drawing.Size(174, 20)
        Me.txtAccount.TabIndex = 15
        '
        'txtForWhom
        '
        Me.txtForWhom.Location = New System.Drawing.Point(80, 99)
        Me.txtForWhom.Name = "txtForWhom"
        Me.txtForWhom.Size = New System.Drawing.Size(198, 20)
        Me.txtForWhom.TabIndex = 14
        '
        'txtWhoCalled
        '
        Me.txtWhoCalled.Location = New System.Drawing.Point(80, 72)
        Me.txtWhoCalled.Name = "txtWhoCalled"
        Me.txtWhoCalled.Size = New System.Drawing.Size(174, 20)
        Me.txtWhoCalled.TabIndex = 13
        '
        'cmdWhoCalled
        '
        Me.cmdWhoCalled.Location = New System.Drawing.Point(260, 70)
        Me.cmdWhoCalled.Name = "cmdWhoCalled"
        Me.cmdWhoCalled.Size = New System.Drawing.Size(18, 23)
        Me.cmdWhoCalled.TabIndex = 12
        Me.cmdWhoCalled.Text = "<       &W"
        Me.cmdWhoCalled.UseVisualStyleBackColor = True
        Me.cmdWhoCalled.Visible = False
        '
        'cmdAccount
        '
        Me.cmdAccount.Location = New System.Drawing.Point(260, 43)
        Me.cmdAccount.Name = "cmdAccount"
        Me.cmdAccount.Size = New System.Drawing.Size(18, 23)
        Me.cmdAccount.TabIndex = 11
        Me.cmdAccount.Text = "<       &A"
        Me.cmdAccount.UseVisualStyleBackColor = True
        '
        'txtPhoneNumber
        '
        Me.txtPhoneNumber.Location = New System.Drawing.Point(80, 126)
        Me.txtPhoneNumber.Name = "txtPhoneNumber"
        Me.txtPhoneNumber.Size = New System.Drawing.Size(198, 20)
        Me.txtPhoneNumber.TabIndex = 7
        '
        'lblAccount
        '
        Me.lblAccount.AutoSize = True
        Me.lblAccount.Location = New System.Drawing.Point(14, 49)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(47, 13)
        Me.lblAccount.TabIndex = 0
        Me.lblAccount.Text = "&Account"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 75)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "&Who Called"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 102)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "For Whom"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(38, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Phone"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 22)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(59, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Created By"
        '
        'lblCreatedBy
        '
        Me.lblCreatedBy.AutoSize = True
        Me.lblCreatedBy.Location = New System.Drawing.Point(77, 22)
        Me.lblCreatedBy.Name = "lblCreatedBy"
        Me.lblCreatedBy.Size = New System.Drawing.Size(177, 13)
        Me.lblCreatedBy.TabIndex = 9
        Me.lblCreatedBy.Text = "MivoNor on 2016-05-01 20:12:45"
        '
        'frmCase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1177, 479)
        Me.Controls.Add(Me.TabControlCaseRelated)
        Me.Controls.Add(Me.GroupBoxCaseEntries)
        Me.Controls.Add(Me.GroupBoxStatusAndIdentifiers)
        Me.Controls.Add(Me.GroupBoxMainInformation)
        Me.Controls.Add(Me.StatusStripMain)
        Me.Controls.Add(Me.ToolStripMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCase"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Case"
        Me.StatusStripMain.ResumeLayout(False)
        Me.StatusStripMain.PerformLayout()
        Me.ToolStripMain.ResumeLayout(False)
        Me.ToolStripMain.PerformLayout()
        Me.TabControlCaseRelated.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.rcLabour.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStripLabour.ResumeLayout(False)
        Me.ToolStripLabour.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.rcItemsUsed.ResumeLayout(False)
        Me.ToolStripItems.ResumeLayout(False)
        Me.ToolStripItems.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBoxCaseEntries.ResumeLayout(False)
        Me.GroupBoxCaseEntries.PerformLayout()
        Me.PanelCaseEntries.ResumeLayout(False)
        Me.PanelCaseEntries.PerformLayout()
        Me.rcEntries.ResumeLayout(False)
        Me.StatusStripEntries.ResumeLayout(False)
        Me.StatusStripEntries.PerformLayout()
        Me.ToolStripEntries.ResumeLayout(False)
        Me.ToolStripEntries.PerformLayout()
        Me.GroupBoxStatusAndIdentifiers.ResumeLayout(False)
        Me.GroupBoxStatusAndIdentifiers.PerformLayout()
        Me.GroupBoxMainInformation.ResumeLayout(False)
        Me.GroupBoxMainInformation.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
