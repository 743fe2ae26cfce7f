<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTasks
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTasks))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.Label_ListCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblListCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblLoggedInAs = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblFilter = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.RightClick_List = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewTaskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditTaskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripSeparator()
        Me.MarkAsNotStartedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarkAsInProgressToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarkAsPendingInputToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarkAsCompletedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.SetPriorityToHighToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetPriorityToMediumToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SetPriorityToLowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripSeparator()
        Me.CancelToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.txtSearch = New System.Windows.Forms.ToolStripTextBox()
        Me.cmdSearch = New System.Windows.Forms.ToolStripButton()
        Me.cboEmployee = New System.Windows.Forms.ToolStripComboBox()
        Me.Label_User = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdReminders = New System.Windows.Forms.ToolStripButton()
        Me.mnuOptions = New System.Windows.Forms.ToolStripDropDownButton()
        Me.chkShowClosed = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdSelectAccount = New System.Windows.Forms.ToolStripMenuItem()
        Me.cboAccount = New System.Windows.Forms.ToolStripComboBox()
        Me.cmdClearAccount = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblSeconds = New System.Windows.Forms.ToolStripStatusLabel()
        Me.StatusStrip1.SuspendLayout()
        Me.RightClick_List.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Label_ListCount, Me.lblListCount, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel5, Me.lblLoggedInAs, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel7, Me.lblStatus, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.lblFilter, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel8, Me.lblSeconds})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 420)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(920, 22)
        Me.StatusStrip1.TabIndex = 5
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Label_ListCount
        '
        Me.Label_ListCount.Name = "Label_ListCount"
        Me.Label_ListCount.Size = New System.Drawing.Size(64, 17)
        Me.Label_ListCount.Text = "List Count:"
        '
        'lblListCount
        '
        Me.lblListCount.Name = "lblListCount"
        Me.lblListCount.Size = New System.Drawing.Size(13, 17)
        Me.lblListCount.Text = "0"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel1.Text = "|"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(82, 17)
        Me.ToolStripStatusLabel5.Text = "Logged In As: "
        '
        'lblLoggedInAs
        '
        Me.lblLoggedInAs.Name = "lblLoggedInAs"
        Me.lblLoggedInAs.Size = New System.Drawing.Size(29, 17)
        Me.lblLoggedInAs.Text = "N/A"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel6.Text = "|"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel7.Text = "Status:"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(29, 17)
        Me.lblStatus.Text = "N/A"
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
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel3.Text = "Filter:"
        '
        'lblFilter
        '
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(235, 17)
        Me.lblFilter.Text = "Not Showing Closed, Not Filtering Account"
        '
        'ListView1
        '
        Me.ListView1.AllowDrop = True
        Me.ListView1.ContextMenuStrip = Me.RightClick_List
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(0, 25)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(920, 417)
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'RightClick_List
        '
        Me.RightClick_List.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewTaskToolStripMenuItem, Me.EditTaskToolStripMenuItem, Me.ToolStripMenuItem8, Me.MarkAsNotStartedToolStripMenuItem, Me.MarkAsInProgressToolStripMenuItem, Me.MarkAsPendingInputToolStripMenuItem, Me.MarkAsCompletedToolStripMenuItem, Me.ToolStripMenuItem7, Me.SetPriorityToHighToolStripMenuItem, Me.SetPriorityToMediumToolStripMenuItem, Me.SetPriorityToLowToolStripMenuItem, Me.ToolStripMenuItem9, Me.CancelToolStripMenuItem1})
        Me.RightClick_List.Name = "RightClick_List"
        Me.RightClick_List.Size = New System.Drawing.Size(194, 242)
        '
        'NewTaskToolStripMenuItem
        '
        Me.NewTaskToolStripMenuItem.Image = CType(resources.GetObject("NewTaskToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewTaskToolStripMenuItem.Name = "NewTaskToolStripMenuItem"
        Me.NewTaskToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.NewTaskToolStripMenuItem.Text = "New Task"
        '
        'EditTaskToolStripMenuItem
        '
        Me.EditTaskToolStripMenuItem.Image = CType(resources.GetObject("EditTaskToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EditTaskToolStripMenuItem.Name = "EditTaskToolStripMenuItem"
        Me.EditTaskToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.EditTaskToolStripMenuItem.Text = "Edit Task"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(190, 6)
        '
        'MarkAsNotStartedToolStripMenuItem
        '
        Me.MarkAsNotStartedToolStripMenuItem.Image = CType(resources.GetObject("MarkAsNotStartedToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MarkAsNotStartedToolStripMenuItem.Name = "MarkAsNotStartedToolStripMenuItem"
        Me.MarkAsNotStartedToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.MarkAsNotStartedToolStripMenuItem.Text = "Mark as Not Started"
        '
        'MarkAsInProgressToolStripMenuItem
        '
        Me.MarkAsInProgressToolStripMenuItem.Image = CType(resources.GetObject("MarkAsInProgressToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MarkAsInProgressToolStripMenuItem.Name = "MarkAsInProgressToolStripMenuItem"
        Me.MarkAsInProgressToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.MarkAsInProgressToolStripMenuItem.Text = "Mark as In Progress"
        '
        'MarkAsPendingInputToolStripMenuItem
        '
        Me.MarkAsPendingInputToolStripMenuItem.Image = CType(resources.GetObject("MarkAsPendingInputToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MarkAsPendingInputToolStripMenuItem.Name = "MarkAsPendingInputToolStripMenuItem"
        Me.MarkAsPendingInputToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.MarkAsPendingInputToolStripMenuItem.Text = "Mark as Pending Input"
        '
        'MarkAsCompletedToolStripMenuItem
        '
        Me.MarkAsCompletedToolStripMenuItem.Image = CType(resources.GetObject("MarkAsCompletedToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MarkAsCompletedToolStripMenuItem.Name = "MarkAsCompletedToolStripMenuItem"
        Me.MarkAsCompletedToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.MarkAsCompletedToolStripMenuItem.Text = "Mark as Completed"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(190, 6)
        '
        'SetPriorityToHighToolStripMenuItem
        '
        Me.SetPriorityToHighToolStripMenuItem.Image = CType(resources.GetObject("SetPriorityToHighToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SetPriorityToHighToolStripMenuItem.Name = "SetPriorityToHighToolStripMenuItem"
        Me.SetPriorityToHighToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.SetPriorityToHighToolStripMenuItem.Text = "Set Priority to High"
        '
        'SetPriorityToMediumToolStripMenuItem
        '
        Me.SetPriorityToMediumToolStripMenuItem.Image = CType(resources.GetObject("SetPriorityToMediumToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SetPriorityToMediumToolStripMenuItem.Name = "SetPriorityToMediumToolStripMenuItem"
        Me.SetPriorityToMediumToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.SetPriorityToMediumToolStripMenuItem.Text = "Set Priority to Medium"
        '
        'SetPriorityToLowToolStripMenuItem
        '
        Me.SetPriorityToLowToolStripMenuItem.Image = CType(resources.GetObject("SetPriorityToLowToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SetPriorityToLowToolStripMenuItem.Name = "SetPriorityToLowToolStripMenuItem"
        Me.SetPriorityToLowToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.SetPriorityToLowToolStripMenuItem.Text = "Set Priority to Low"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(190, 6)
        '
        'CancelToolStripMenuItem1
        '
        Me.CancelToolStripMenuItem1.Name = "CancelToolStripMenuItem1"
        Me.CancelToolStripMenuItem1.Size = New System.Drawing.Size(193, 22)
        Me.CancelToolStripMenuItem1.Text = "Cancel"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNew, Me.cmdEdit, Me.ToolStripSeparator4, Me.ToolStripLabel1, Me.txtSearch, Me.cmdSearch, Me.cboEmployee, Me.Label_User, Me.ToolStripSeparator1, Me.cmdRefresh, Me.ToolStripSeparator2, Me.cmdReminders, Me.mnuOptions})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(920, 25)
        Me.ToolStrip1.TabIndex = 4
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"), System.Drawing.Image)
        Me.cmdNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(76, 22)
        Me.cmdNew.Text = "New Task"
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
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(42, 22)
        Me.ToolStripLabel1.Text = "Search"
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSearch.TextBox.MinimumSize = New System.Drawing.Size(100, 0)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(100, 25)
        '
        'cmdSearch
        '
        Me.cmdSearch.Image = CType(resources.GetObject("cmdSearch.Image"), System.Drawing.Image)
        Me.cmdSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(62, 22)
        Me.cmdSearch.Text = "Search"
        '
        'cboEmployee
        '
        Me.cboEmployee.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cboEmployee.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(121, 25)
        Me.cboEmployee.Sorted = True
        '
        'Label_User
        '
        Me.Label_User.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Label_User.Name = "Label_User"
        Me.Label_User.Size = New System.Drawing.Size(33, 22)
        Me.Label_User.Text = "User:"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdRefresh.Image = CType(resources.GetObject("cmdRefresh.Image"), System.Drawing.Image)
        Me.cmdRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(109, 22)
        Me.cmdRefresh.Text = "Refresh The List"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'cmdReminders
        '
        Me.cmdReminders.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdReminders.Image = CType(resources.GetObject("cmdReminders.Image"), System.Drawing.Image)
        Me.cmdReminders.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReminders.Name = "cmdReminders"
        Me.cmdReminders.Size = New System.Drawing.Size(104, 22)
        Me.cmdReminders.Text = "See Reminders"
        '
        'mnuOptions
        '
        Me.mnuOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.chkShowClosed, Me.ToolStripMenuItem1, Me.cmdSelectAccount, Me.cboAccount, Me.cmdClearAccount, Me.ToolStripMenuItem2})
        Me.mnuOptions.Image = CType(resources.GetObject("mnuOptions.Image"), System.Drawing.Image)
        Me.mnuOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Size = New System.Drawing.Size(78, 22)
        Me.mnuOptions.Text = "Options"
        '
        'chkShowClosed
        '
        Me.chkShowClosed.Name = "chkShowClosed"
        Me.chkShowClosed.Size = New System.Drawing.Size(250, 22)
        Me.chkShowClosed.Text = "Show Closed"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(247, 6)
        '
        'cmdSelectAccount
        '
        Me.cmdSelectAccount.Name = "cmdSelectAccount"
        Me.cmdSelectAccount.Size = New System.Drawing.Size(250, 22)
        Me.cmdSelectAccount.Text = "Select Account"
        '
        'cboAccount
        '
        Me.cboAccount.Name = "cboAccount"
        Me.cboAccount.Size = New System.Drawing.Size(190, 23)
        '
        'cmdClearAccount
        '
        Me.cmdClearAccount.Name = "cmdClearAccount"
        Me.cmdClearAccount.Size = New System.Drawing.Size(250, 22)
        Me.cmdClearAccount.Text = "Clear Account"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(247, 6)
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel4.Text = "|"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(62, 17)
        Me.ToolStripStatusLabel8.Text = "Refresh In:"
        '
        'lblSeconds
        '
        Me.lblSeconds.Name = "lblSeconds"
        Me.lblSeconds.Size = New System.Drawing.Size(19, 17)
        Me.lblSeconds.Text = "60"
        '
        'frmTasks
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(920, 442)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTasks"
        Me.Text = "MyTasks"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.RightClick_List.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Label_ListCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblListCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblLoggedInAs As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtSearch As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Label_User As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cboEmployee As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents RightClick_List As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NewTaskToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditTaskToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MarkAsNotStartedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarkAsInProgressToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarkAsPendingInputToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MarkAsCompletedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SetPriorityToHighToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetPriorityToMediumToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SetPriorityToLowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CancelToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cmdEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuOptions As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents chkShowClosed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdSelectAccount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboAccount As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents cmdClearAccount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblFilter As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdReminders As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblSeconds As System.Windows.Forms.ToolStripStatusLabel
End Class
