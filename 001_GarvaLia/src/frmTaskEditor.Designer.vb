<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTaskEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTaskEditor))
        Me.cmdCall = New System.Windows.Forms.Button()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblCreatedBy = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.cmdFocusOnBody = New System.Windows.Forms.Button()
        Me.cmdFont = New System.Windows.Forms.Button()
        Me.lblID = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblModifiedBy = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblReminderDate = New System.Windows.Forms.ToolStripStatusLabel()
        Me.chkOnTop = New System.Windows.Forms.CheckBox()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dpDueDate = New System.Windows.Forms.DateTimePicker()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.dpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.cmdCreateCase = New System.Windows.Forms.Button()
        Me.cboPriority = New System.Windows.Forms.ComboBox()
        Me.cboStatus = New System.Windows.Forms.ComboBox()
        Me.cmdAssignedTo = New System.Windows.Forms.Button()
        Me.txtAssignedTo = New System.Windows.Forms.TextBox()
        Me.chkDueDate = New System.Windows.Forms.CheckBox()
        Me.chkStartDate = New System.Windows.Forms.CheckBox()
        Me.cmdContact = New System.Windows.Forms.Button()
        Me.cmdAccount = New System.Windows.Forms.Button()
        Me.txtBody = New System.Windows.Forms.TextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.SelectAllTextToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.InsertDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertAtTheEndToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.InsertWithDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SaveAndStayDoNotCloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkWrap = New System.Windows.Forms.CheckBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblAccount = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtContact = New System.Windows.Forms.TextBox()
        Me.txtAccount = New System.Windows.Forms.TextBox()
        Me.txtOrderNumber = New System.Windows.Forms.TextBox()
        Me.chkReminder = New System.Windows.Forms.CheckBox()
        Me.cboReminder = New System.Windows.Forms.ComboBox()
        Me.PanelReminder = New System.Windows.Forms.Panel()
        Me.lblReminderWas = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.PanelReminder.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCall
        '
        Me.cmdCall.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCall.Image = CType(resources.GetObject("cmdCall.Image"), System.Drawing.Image)
        Me.cmdCall.Location = New System.Drawing.Point(674, 12)
        Me.cmdCall.Name = "cmdCall"
        Me.cmdCall.Size = New System.Drawing.Size(21, 20)
        Me.cmdCall.TabIndex = 79
        Me.cmdCall.Text = "                                           &P"
        Me.cmdCall.UseVisualStyleBackColor = True
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(67, 17)
        Me.ToolStripStatusLabel1.Text = "Created By:"
        '
        'lblCreatedBy
        '
        Me.lblCreatedBy.Name = "lblCreatedBy"
        Me.lblCreatedBy.Size = New System.Drawing.Size(29, 17)
        Me.lblCreatedBy.Text = "N/A"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel3.Text = "|"
        '
        'cmdFocusOnBody
        '
        Me.cmdFocusOnBody.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdFocusOnBody.Location = New System.Drawing.Point(934, 250)
        Me.cmdFocusOnBody.Name = "cmdFocusOnBody"
        Me.cmdFocusOnBody.Size = New System.Drawing.Size(135, 37)
        Me.cmdFocusOnBody.TabIndex = 78
        Me.cmdFocusOnBody.TabStop = False
        Me.cmdFocusOnBody.Text = "Focus on &Body"
        Me.cmdFocusOnBody.UseVisualStyleBackColor = True
        '
        'cmdFont
        '
        Me.cmdFont.Image = CType(resources.GetObject("cmdFont.Image"), System.Drawing.Image)
        Me.cmdFont.Location = New System.Drawing.Point(14, 171)
        Me.cmdFont.Name = "cmdFont"
        Me.cmdFont.Size = New System.Drawing.Size(63, 39)
        Me.cmdFont.TabIndex = 63
        Me.cmdFont.Text = "                                                                                                   &f"
        Me.cmdFont.UseVisualStyleBackColor = True
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Location = New System.Drawing.Point(193, 404)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(27, 13)
        Me.lblID.TabIndex = 74
        Me.lblID.Text = "N/A"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(74, 17)
        Me.ToolStripStatusLabel4.Text = "Modified By:"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblCreatedBy, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel4, Me.lblModifiedBy, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel5, Me.lblReminderDate})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 450)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(709, 22)
        Me.StatusStrip1.TabIndex = 77
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblModifiedBy
        '
        Me.lblModifiedBy.Name = "lblModifiedBy"
        Me.lblModifiedBy.Size = New System.Drawing.Size(29, 17)
        Me.lblModifiedBy.Text = "N/A"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(61, 17)
        Me.ToolStripStatusLabel5.Text = "Reminder:"
        '
        'lblReminderDate
        '
        Me.lblReminderDate.Name = "lblReminderDate"
        Me.lblReminderDate.Size = New System.Drawing.Size(23, 17)
        Me.lblReminderDate.Text = "No"
        '
        'chkOnTop
        '
        Me.chkOnTop.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkOnTop.Image = CType(resources.GetObject("chkOnTop.Image"), System.Drawing.Image)
        Me.chkOnTop.Location = New System.Drawing.Point(14, 233)
        Me.chkOnTop.Name = "chkOnTop"
        Me.chkOnTop.Size = New System.Drawing.Size(63, 39)
        Me.chkOnTop.TabIndex = 64
        Me.chkOnTop.Text = "                                                                      &t"
        Me.chkOnTop.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkOnTop.UseVisualStyleBackColor = True
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Location = New System.Drawing.Point(193, 417)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(27, 13)
        Me.lblStatus.TabIndex = 76
        Me.lblStatus.Text = "N/A"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(147, 416)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(40, 13)
        Me.Label9.TabIndex = 75
        Me.Label9.Text = "Status:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(166, 404)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(21, 13)
        Me.Label5.TabIndex = 73
        Me.Label5.Text = "ID:"
        '
        'dpDueDate
        '
        Me.dpDueDate.CustomFormat = "ddd  |  yyyy - MMM - dd  |  HH:mm"
        Me.dpDueDate.Enabled = False
        Me.dpDueDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpDueDate.Location = New System.Drawing.Point(468, 67)
        Me.dpDueDate.Name = "dpDueDate"
        Me.dpDueDate.Size = New System.Drawing.Size(203, 20)
        Me.dpDueDate.TabIndex = 61
        '
        'dpStartDate
        '
        Me.dpStartDate.CustomFormat = "ddd  |  yyyy - MMM - dd  |  HH:mm"
        Me.dpStartDate.Enabled = False
        Me.dpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpStartDate.Location = New System.Drawing.Point(945, 199)
        Me.dpStartDate.Name = "dpStartDate"
        Me.dpStartDate.Size = New System.Drawing.Size(203, 20)
        Me.dpStartDate.TabIndex = 59
        Me.dpStartDate.TabStop = False
        '
        'cmdCreateCase
        '
        Me.cmdCreateCase.Location = New System.Drawing.Point(14, 342)
        Me.cmdCreateCase.Name = "cmdCreateCase"
        Me.cmdCreateCase.Size = New System.Drawing.Size(63, 39)
        Me.cmdCreateCase.TabIndex = 66
        Me.cmdCreateCase.Text = "Create a Case"
        Me.cmdCreateCase.UseVisualStyleBackColor = True
        '
        'cboPriority
        '
        Me.cboPriority.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPriority.FormattingEnabled = True
        Me.cboPriority.Items.AddRange(New Object() {"High", "Medium", "Low"})
        Me.cboPriority.Location = New System.Drawing.Point(89, 64)
        Me.cboPriority.Name = "cboPriority"
        Me.cboPriority.Size = New System.Drawing.Size(112, 21)
        Me.cboPriority.TabIndex = 47
        '
        'cboStatus
        '
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Items.AddRange(New Object() {"Not Started", "In Progress", "Completed", "Pending Input", "Deferred"})
        Me.cboStatus.Location = New System.Drawing.Point(89, 38)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(256, 21)
        Me.cboStatus.TabIndex = 46
        '
        'cmdAssignedTo
        '
        Me.cmdAssignedTo.Location = New System.Drawing.Point(325, 90)
        Me.cmdAssignedTo.Name = "cmdAssignedTo"
        Me.cmdAssignedTo.Size = New System.Drawing.Size(21, 20)
        Me.cmdAssignedTo.TabIndex = 51
        Me.cmdAssignedTo.Text = "<       &T"
        Me.cmdAssignedTo.UseVisualStyleBackColor = True
        '
        'txtAssignedTo
        '
        Me.txtAssignedTo.Location = New System.Drawing.Point(89, 90)
        Me.txtAssignedTo.Name = "txtAssignedTo"
        Me.txtAssignedTo.ReadOnly = True
        Me.txtAssignedTo.Size = New System.Drawing.Size(230, 20)
        Me.txtAssignedTo.TabIndex = 50
        '
        'chkDueDate
        '
        Me.chkDueDate.AutoSize = True
        Me.chkDueDate.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDueDate.Location = New System.Drawing.Point(390, 69)
        Me.chkDueDate.Name = "chkDueDate"
        Me.chkDueDate.Size = New System.Drawing.Size(72, 17)
        Me.chkDueDate.TabIndex = 60
        Me.chkDueDate.Text = "Due Date"
        Me.chkDueDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkDueDate.UseVisualStyleBackColor = True
        '
        'chkStartDate
        '
        Me.chkStartDate.AutoSize = True
        Me.chkStartDate.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkStartDate.Location = New System.Drawing.Point(865, 201)
        Me.chkStartDate.Name = "chkStartDate"
        Me.chkStartDate.Size = New System.Drawing.Size(74, 17)
        Me.chkStartDate.TabIndex = 58
        Me.chkStartDate.TabStop = False
        Me.chkStartDate.Text = "Start Date"
        Me.chkStartDate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkStartDate.UseVisualStyleBackColor = True
        '
        'cmdContact
        '
        Me.cmdContact.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdContact.Location = New System.Drawing.Point(650, 37)
        Me.cmdContact.Name = "cmdContact"
        Me.cmdContact.Size = New System.Drawing.Size(21, 20)
        Me.cmdContact.TabIndex = 57
        Me.cmdContact.Text = "<             &C"
        Me.cmdContact.UseVisualStyleBackColor = True
        '
        'cmdAccount
        '
        Me.cmdAccount.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAccount.Location = New System.Drawing.Point(650, 12)
        Me.cmdAccount.Name = "cmdAccount"
        Me.cmdAccount.Size = New System.Drawing.Size(21, 20)
        Me.cmdAccount.TabIndex = 54
        Me.cmdAccount.Text = "<                   &A"
        Me.cmdAccount.UseVisualStyleBackColor = True
        '
        'txtBody
        '
        Me.txtBody.ContextMenuStrip = Me.ContextMenuStrip1
        Me.txtBody.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBody.Location = New System.Drawing.Point(89, 129)
        Me.txtBody.Multiline = True
        Me.txtBody.Name = "txtBody"
        Me.txtBody.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtBody.Size = New System.Drawing.Size(606, 268)
        Me.txtBody.TabIndex = 62
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SelectAllTextToolStripMenuItem, Me.ToolStripMenuItem3, Me.InsertDateToolStripMenuItem, Me.InsertToolStripMenuItem, Me.InsertAtTheEndToolStripMenuItem, Me.InsertWithDateToolStripMenuItem, Me.ToolStripMenuItem2, Me.SaveAndStayDoNotCloseToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(268, 148)
        '
        'SelectAllTextToolStripMenuItem
        '
        Me.SelectAllTextToolStripMenuItem.Name = "SelectAllTextToolStripMenuItem"
        Me.SelectAllTextToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.SelectAllTextToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.SelectAllTextToolStripMenuItem.Text = "Select All Text"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(264, 6)
        '
        'InsertDateToolStripMenuItem
        '
        Me.InsertDateToolStripMenuItem.Name = "InsertDateToolStripMenuItem"
        Me.InsertDateToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.InsertDateToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.InsertDateToolStripMenuItem.Text = "Insert Date"
        '
        'InsertToolStripMenuItem
        '
        Me.InsertToolStripMenuItem.Name = "InsertToolStripMenuItem"
        Me.InsertToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.InsertToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.InsertToolStripMenuItem.Text = "Insert ========="
        '
        'InsertAtTheEndToolStripMenuItem
        '
        Me.InsertAtTheEndToolStripMenuItem.Name = "InsertAtTheEndToolStripMenuItem"
        Me.InsertAtTheEndToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.InsertAtTheEndToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.InsertAtTheEndToolStripMenuItem.Text = "Insert ========= at the End"
        '
        'InsertWithDateToolStripMenuItem
        '
        Me.InsertWithDateToolStripMenuItem.Name = "InsertWithDateToolStripMenuItem"
        Me.InsertWithDateToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.InsertWithDateToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.InsertWithDateToolStripMenuItem.Text = "Insert ========= With Date"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(264, 6)
        '
        'SaveAndStayDoNotCloseToolStripMenuItem
        '
        Me.SaveAndStayDoNotCloseToolStripMenuItem.Name = "SaveAndStayDoNotCloseToolStripMenuItem"
        Me.SaveAndStayDoNotCloseToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.SaveAndStayDoNotCloseToolStripMenuItem.Size = New System.Drawing.Size(267, 22)
        Me.SaveAndStayDoNotCloseToolStripMenuItem.Text = "Save And Stay (Do not Close)"
        '
        'txtSubject
        '
        Me.txtSubject.Location = New System.Drawing.Point(89, 12)
        Me.txtSubject.MaxLength = 50
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(256, 20)
        Me.txtSubject.TabIndex = 45
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(11, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 17)
        Me.Label1.TabIndex = 44
        Me.Label1.Text = "Sugject"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'chkWrap
        '
        Me.chkWrap.Appearance = System.Windows.Forms.Appearance.Button
        Me.chkWrap.Image = CType(resources.GetObject("chkWrap.Image"), System.Drawing.Image)
        Me.chkWrap.Location = New System.Drawing.Point(14, 289)
        Me.chkWrap.Name = "chkWrap"
        Me.chkWrap.Size = New System.Drawing.Size(63, 39)
        Me.chkWrap.TabIndex = 65
        Me.chkWrap.Text = "                                                                         &w"
        Me.chkWrap.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkWrap.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(451, 412)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(119, 23)
        Me.cmdCancel.TabIndex = 68
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(576, 412)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(119, 23)
        Me.cmdSave.TabIndex = 67
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(11, 93)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 17)
        Me.Label7.TabIndex = 72
        Me.Label7.Text = "Assigned To"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(377, 41)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(56, 17)
        Me.Label11.TabIndex = 56
        Me.Label11.Text = "Contact"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblAccount
        '
        Me.lblAccount.Location = New System.Drawing.Point(377, 15)
        Me.lblAccount.Name = "lblAccount"
        Me.lblAccount.Size = New System.Drawing.Size(56, 17)
        Me.lblAccount.TabIndex = 52
        Me.lblAccount.Text = "Account"
        Me.lblAccount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(30, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 19)
        Me.Label4.TabIndex = 71
        Me.Label4.Text = "Body"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(207, 67)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 17)
        Me.Label6.TabIndex = 48
        Me.Label6.Text = "Order Number"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label6.Visible = False
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(11, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 17)
        Me.Label3.TabIndex = 70
        Me.Label3.Text = "Priority"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(11, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 17)
        Me.Label2.TabIndex = 69
        Me.Label2.Text = "Status"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(439, 38)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(205, 20)
        Me.txtContact.TabIndex = 55
        '
        'txtAccount
        '
        Me.txtAccount.Location = New System.Drawing.Point(439, 12)
        Me.txtAccount.Name = "txtAccount"
        Me.txtAccount.ReadOnly = True
        Me.txtAccount.Size = New System.Drawing.Size(205, 20)
        Me.txtAccount.TabIndex = 53
        '
        'txtOrderNumber
        '
        Me.txtOrderNumber.Location = New System.Drawing.Point(288, 64)
        Me.txtOrderNumber.Name = "txtOrderNumber"
        Me.txtOrderNumber.Size = New System.Drawing.Size(57, 20)
        Me.txtOrderNumber.TabIndex = 49
        Me.txtOrderNumber.Visible = False
        '
        'chkReminder
        '
        Me.chkReminder.AutoSize = True
        Me.chkReminder.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkReminder.Location = New System.Drawing.Point(9, 8)
        Me.chkReminder.Name = "chkReminder"
        Me.chkReminder.Size = New System.Drawing.Size(71, 17)
        Me.chkReminder.TabIndex = 80
        Me.chkReminder.Text = "Reminder"
        Me.chkReminder.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkReminder.UseVisualStyleBackColor = True
        '
        'cboReminder
        '
        Me.cboReminder.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboReminder.Enabled = False
        Me.cboReminder.FormattingEnabled = True
        Me.cboReminder.Items.AddRange(New Object() {"5 Minutes", "15 Minutes", "30 Minutes", "1 Hour", "1 Hour and 30 Minutes", "2 Hours", "3 Hours", "6 Hours", "12 Hours", "1 Day", "2 Days", "3 Days", "4 Days", "1 Week"})
        Me.cboReminder.Location = New System.Drawing.Point(86, 6)
        Me.cboReminder.Name = "cboReminder"
        Me.cboReminder.Size = New System.Drawing.Size(204, 21)
        Me.cboReminder.TabIndex = 101
        '
        'PanelReminder
        '
        Me.PanelReminder.Controls.Add(Me.cboReminder)
        Me.PanelReminder.Controls.Add(Me.chkReminder)
        Me.PanelReminder.Location = New System.Drawing.Point(381, 89)
        Me.PanelReminder.Name = "PanelReminder"
        Me.PanelReminder.Size = New System.Drawing.Size(298, 34)
        Me.PanelReminder.TabIndex = 102
        '
        'lblReminderWas
        '
        Me.lblReminderWas.AutoSize = True
        Me.lblReminderWas.Location = New System.Drawing.Point(193, 430)
        Me.lblReminderWas.Name = "lblReminderWas"
        Me.lblReminderWas.Size = New System.Drawing.Size(27, 13)
        Me.lblReminderWas.TabIndex = 104
        Me.lblReminderWas.Text = "N/A"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(107, 430)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 13)
        Me.Label10.TabIndex = 103
        Me.Label10.Text = "Reminder Was:"
        '
        'frmTaskEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(709, 472)
        Me.Controls.Add(Me.lblReminderWas)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PanelReminder)
        Me.Controls.Add(Me.cmdCall)
        Me.Controls.Add(Me.cmdFocusOnBody)
        Me.Controls.Add(Me.cmdFont)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.chkOnTop)
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dpDueDate)
        Me.Controls.Add(Me.dpStartDate)
        Me.Controls.Add(Me.cmdCreateCase)
        Me.Controls.Add(Me.cboPriority)
        Me.Controls.Add(Me.cboStatus)
        Me.Controls.Add(Me.cmdAssignedTo)
        Me.Controls.Add(Me.txtAssignedTo)
        Me.Controls.Add(Me.chkDueDate)
        Me.Controls.Add(Me.chkStartDate)
        Me.Controls.Add(Me.cmdContact)
        Me.Controls.Add(Me.cmdAccount)
        Me.Controls.Add(Me.txtBody)
        Me.Controls.Add(Me.txtSubject)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkWrap)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lblAccount)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtContact)
        Me.Controls.Add(Me.txtAccount)
        Me.Controls.Add(Me.txtOrderNumber)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTaskEditor"
        Me.Text = "Task Editor"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.PanelReminder.ResumeLayout(False)
        Me.PanelReminder.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdCall As Button
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents lblCreatedBy As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents cmdFocusOnBody As Button
    Friend WithEvents cmdFont As Button
    Friend WithEvents lblID As Label
    Friend WithEvents ToolStripStatusLabel4 As ToolStripStatusLabel
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents lblModifiedBy As ToolStripStatusLabel
    Friend WithEvents chkOnTop As CheckBox
    Friend WithEvents lblStatus As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents dpDueDate As DateTimePicker
    Friend WithEvents FontDialog1 As FontDialog
    Friend WithEvents dpStartDate As DateTimePicker
    Friend WithEvents cmdCreateCase As Button
    Friend WithEvents cboPriority As ComboBox
    Friend WithEvents cboStatus As ComboBox
    Friend WithEvents cmdAssignedTo As Button
    Friend WithEvents txtAssignedTo As TextBox
    Friend WithEvents chkDueDate As CheckBox
    Friend WithEvents chkStartDate As CheckBox
    Friend WithEvents cmdContact As Button
    Friend WithEvents cmdAccount As Button
    Friend WithEvents txtBody As TextBox
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents SelectAllTextToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripSeparator
    Friend WithEvents InsertDateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InsertToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InsertAtTheEndToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents InsertWithDateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents SaveAndStayDoNotCloseToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents txtSubject As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents chkWrap As CheckBox
    Friend WithEvents cmdCancel As Button
    Friend WithEvents cmdSave As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents lblAccount As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents txtContact As TextBox
    Friend WithEvents txtAccount As TextBox
    Friend WithEvents txtOrderNumber As TextBox
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As ToolStripStatusLabel
    Friend WithEvents lblReminderDate As ToolStripStatusLabel
    Friend WithEvents chkReminder As CheckBox
    Friend WithEvents cboReminder As ComboBox
    Friend WithEvents PanelReminder As Panel
    Friend WithEvents lblReminderWas As Label
    Friend WithEvents Label10 As Label
End Class
