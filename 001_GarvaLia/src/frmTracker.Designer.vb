<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmTracker
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTracker))
        Me.ToolStripMain = New System.Windows.Forms.ToolStrip()
        Me.cmdReload = New System.Windows.Forms.ToolStripButton()
        Me.cmdEdit = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblState = New System.Windows.Forms.ToolStripLabel()
        Me.StatusStripMain = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblID = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTrackerName = New System.Windows.Forms.TextBox()
        Me.LabelCustomer = New System.Windows.Forms.Label()
        Me.dpExpirationDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelExpiration = New System.Windows.Forms.Label()
        Me.LabelStart = New System.Windows.Forms.Label()
        Me.dpStartDate = New System.Windows.Forms.DateTimePicker()
        Me.LabelProvider = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtRelatedCustomers = New System.Windows.Forms.TextBox()
        Me.cmdRelatedCustomer = New System.Windows.Forms.Button()
        Me.cmdRelatedProvider = New System.Windows.Forms.Button()
        Me.txtRelatedProvider = New System.Windows.Forms.TextBox()
        Me.cmdRelatedPurchase = New System.Windows.Forms.Button()
        Me.txtRelatedPurchase = New System.Windows.Forms.TextBox()
        Me.cmdRelatedCase = New System.Windows.Forms.Button()
        Me.txtRelatedCase = New System.Windows.Forms.TextBox()
        Me.lblInsertedTodayExpiration = New System.Windows.Forms.Label()
        Me.lblInsertedTodayStart = New System.Windows.Forms.Label()
        Me.chkActive = New System.Windows.Forms.CheckBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboEntryType = New System.Windows.Forms.ComboBox()
        Me.cmdSaveHidden = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.ToolStripMain.SuspendLayout()
        Me.StatusStripMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripMain
        '
        Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdReload, Me.cmdEdit, Me.toolStripSeparator, Me.cmdSave, Me.ToolStripSeparator2, Me.lblState})
        Me.ToolStripMain.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripMain.Name = "ToolStripMain"
        Me.ToolStripMain.Size = New System.Drawing.Size(771, 25)
        Me.ToolStripMain.TabIndex = 52
        Me.ToolStripMain.Text = "ToolStrip1"
        '
        'cmdReload
        '
        Me.cmdReload.Image = CType(resources.GetObject("cmdReload.Image"), System.Drawing.Image)
        Me.cmdReload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReload.Name = "cmdReload"
        Me.cmdReload.Size = New System.Drawing.Size(63, 22)
        Me.cmdReload.Text = "&Reload"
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'lblState
        '
        Me.lblState.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(33, 22)
        Me.lblState.Text = "State"
        '
        'StatusStripMain
        '
        Me.StatusStripMain.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblID, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.lblStatus})
        Me.StatusStripMain.Location = New System.Drawing.Point(0, 326)
        Me.StatusStripMain.Name = "StatusStripMain"
        Me.StatusStripMain.Size = New System.Drawing.Size(771, 22)
        Me.StatusStripMain.TabIndex = 53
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 76)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Tracker Name"
        '
        'txtTrackerName
        '
        Me.txtTrackerName.Location = New System.Drawing.Point(109, 73)
        Me.txtTrackerName.Name = "txtTrackerName"
        Me.txtTrackerName.Size = New System.Drawing.Size(640, 20)
        Me.txtTrackerName.TabIndex = 5
        '
        'LabelCustomer
        '
        Me.LabelCustomer.AutoSize = True
        Me.LabelCustomer.Location = New System.Drawing.Point(12, 265)
        Me.LabelCustomer.Name = "LabelCustomer"
        Me.LabelCustomer.Size = New System.Drawing.Size(91, 13)
        Me.LabelCustomer.TabIndex = 14
        Me.LabelCustomer.Text = "Related Customer"
        '
        'dpExpirationDate
        '
        Me.dpExpirationDate.Location = New System.Drawing.Point(109, 223)
        Me.dpExpirationDate.Name = "dpExpirationDate"
        Me.dpExpirationDate.Size = New System.Drawing.Size(200, 20)
        Me.dpExpirationDate.TabIndex = 9
        '
        'LabelExpiration
        '
        Me.LabelExpiration.AutoSize = True
        Me.LabelExpiration.Location = New System.Drawing.Point(12, 228)
        Me.LabelExpiration.Name = "LabelExpiration"
        Me.LabelExpiration.Size = New System.Drawing.Size(79, 13)
        Me.LabelExpiration.TabIndex = 8
        Me.LabelExpiration.Text = "Expiration Date"
        '
        'LabelStart
        '
        Me.LabelStart.AutoSize = True
        Me.LabelStart.Location = New System.Drawing.Point(384, 228)
        Me.LabelStart.Name = "LabelStart"
        Me.LabelStart.Size = New System.Drawing.Size(55, 13)
        Me.LabelStart.TabIndex = 11
        Me.LabelStart.Text = "Start Date"
        '
        'dpStartDate
        '
        Me.dpStartDate.Location = New System.Drawing.Point(482, 223)
        Me.dpStartDate.Name = "dpStartDate"
        Me.dpStartDate.Size = New System.Drawing.Size(200, 20)
        Me.dpStartDate.TabIndex = 12
        '
        'LabelProvider
        '
        Me.LabelProvider.AutoSize = True
        Me.LabelProvider.Location = New System.Drawing.Point(12, 292)
        Me.LabelProvider.Name = "LabelProvider"
        Me.LabelProvider.Size = New System.Drawing.Size(86, 13)
        Me.LabelProvider.TabIndex = 18
        Me.LabelProvider.Text = "Related Provider"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(384, 265)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Related Case"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(384, 292)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 13)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Related Purchase"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(109, 99)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(640, 101)
        Me.txtDescription.TabIndex = 7
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 102)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Description"
        '
        'txtRelatedCustomers
        '
        Me.txtRelatedCustomers.Location = New System.Drawing.Point(109, 262)
        Me.txtRelatedCustomers.Name = "txtRelatedCustomers"
        Me.txtRelatedCustomers.Size = New System.Drawing.Size(237, 20)
        Me.txtRelatedCustomers.TabIndex = 15
        '
        'cmdRelatedCustomer
        '
        Me.cmdRelatedCustomer.Location = New System.Drawing.Point(346, 261)
        Me.cmdRelatedCustomer.Name = "cmdRelatedCustomer"
        Me.cmdRelatedCustomer.Size = New System.Drawing.Size(23, 22)
        Me.cmdRelatedCustomer.TabIndex = 11
        Me.cmdRelatedCustomer.Text = "<"
        Me.cmdRelatedCustomer.UseVisualStyleBackColor = True
        '
        'cmdRelatedProvider
        '
        Me.cmdRelatedProvider.Location = New System.Drawing.Point(346, 287)
        Me.cmdRelatedProvider.Name = "cmdRelatedProvider"
        Me.cmdRelatedProvider.Size = New System.Drawing.Size(23, 22)
        Me.cmdRelatedProvider.TabIndex = 14
        Me.cmdRelatedProvider.Text = "<"
        Me.cmdRelatedProvider.UseVisualStyleBackColor = True
        '
        'txtRelatedProvider
        '
        Me.txtRelatedProvider.Location = New System.Drawing.Point(109, 288)
        Me.txtRelatedProvider.Name = "txtRelatedProvider"
        Me.txtRelatedProvider.Size = New System.Drawing.Size(237, 20)
        Me.txtRelatedProvider.TabIndex = 19
        '
        'cmdRelatedPurchase
        '
        Me.cmdRelatedPurchase.Location = New System.Drawing.Point(726, 287)
        Me.cmdRelatedPurchase.Name = "cmdRelatedPurchase"
        Me.cmdRelatedPurchase.Size = New System.Drawing.Size(23, 22)
        Me.cmdRelatedPurchase.TabIndex = 22
        Me.cmdRelatedPurchase.Text = "<"
        Me.cmdRelatedPurchase.UseVisualStyleBackColor = True
        '
        'txtRelatedPurchase
        '
        Me.txtRelatedPurchase.Location = New System.Drawing.Point(482, 288)
        Me.txtRelatedPurchase.Name = "txtRelatedPurchase"
        Me.txtRelatedPurchase.Size = New System.Drawing.Size(244, 20)
        Me.txtRelatedPurchase.TabIndex = 21
        '
        'cmdRelatedCase
        '
        Me.cmdRelatedCase.Location = New System.Drawing.Point(726, 261)
        Me.cmdRelatedCase.Name = "cmdRelatedCase"
        Me.cmdRelatedCase.Size = New System.Drawing.Size(23, 22)
        Me.cmdRelatedCase.TabIndex = 59
        Me.cmdRelatedCase.Text = "<"
        Me.cmdRelatedCase.UseVisualStyleBackColor = True
        '
        'txtRelatedCase
        '
        Me.txtRelatedCase.Location = New System.Drawing.Point(482, 262)
        Me.txtRelatedCase.Name = "txtRelatedCase"
        Me.txtRelatedCase.Size = New System.Drawing.Size(244, 20)
        Me.txtRelatedCase.TabIndex = 17
        '
        'lblInsertedTodayExpiration
        '
        Me.lblInsertedTodayExpiration.AutoSize = True
        Me.lblInsertedTodayExpiration.ForeColor = System.Drawing.Color.Salmon
        Me.lblInsertedTodayExpiration.Location = New System.Drawing.Point(309, 219)
        Me.lblInsertedTodayExpiration.Name = "lblInsertedTodayExpiration"
        Me.lblInsertedTodayExpiration.Size = New System.Drawing.Size(45, 26)
        Me.lblInsertedTodayExpiration.TabIndex = 10
        Me.lblInsertedTodayExpiration.Text = "Inserted" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Today"
        Me.lblInsertedTodayExpiration.Visible = False
        '
        'lblInsertedTodayStart
        '
        Me.lblInsertedTodayStart.AutoSize = True
        Me.lblInsertedTodayStart.ForeColor = System.Drawing.Color.Salmon
        Me.lblInsertedTodayStart.Location = New System.Drawing.Point(682, 219)
        Me.lblInsertedTodayStart.Name = "lblInsertedTodayStart"
        Me.lblInsertedTodayStart.Size = New System.Drawing.Size(45, 26)
        Me.lblInsertedTodayStart.TabIndex = 13
        Me.lblInsertedTodayStart.Text = "Inserted" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Today"
        Me.lblInsertedTodayStart.Visible = False
        '
        'chkActive
        '
        Me.chkActive.AutoSize = True
        Me.chkActive.Location = New System.Drawing.Point(109, 39)
        Me.chkActive.Name = "chkActive"
        Me.chkActive.Size = New System.Drawing.Size(166, 17)
        Me.chkActive.TabIndex = 1
        Me.chkActive.Text = "Mark This Record as ACTIVE"
        Me.chkActive.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Active"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(384, 40)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Entry Type"
        '
        'cboEntryType
        '
        Me.cboEntryType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEntryType.FormattingEnabled = True
        Me.cboEntryType.Items.AddRange(New Object() {"License", "Renewable_Service", "Service_Contract"})
        Me.cboEntryType.Location = New System.Drawing.Point(482, 37)
        Me.cboEntryType.Name = "cboEntryType"
        Me.cboEntryType.Size = New System.Drawing.Size(244, 21)
        Me.cboEntryType.TabIndex = 3
        '
        'cmdSaveHidden
        '
        Me.cmdSaveHidden.Location = New System.Drawing.Point(830, 127)
        Me.cmdSaveHidden.Name = "cmdSaveHidden"
        Me.cmdSaveHidden.Size = New System.Drawing.Size(75, 23)
        Me.cmdSaveHidden.TabIndex = 60
        Me.cmdSaveHidden.TabStop = False
        Me.cmdSaveHidden.Text = "Save"
        Me.cmdSaveHidden.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(830, 177)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 61
        Me.cmdCancel.TabStop = False
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmTracker
        '
        Me.AcceptButton = Me.cmdSaveHidden
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(771, 348)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSaveHidden)
        Me.Controls.Add(Me.cboEntryType)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.chkActive)
        Me.Controls.Add(Me.cmdRelatedPurchase)
        Me.Controls.Add(Me.txtRelatedPurchase)
        Me.Controls.Add(Me.cmdRelatedCase)
        Me.Controls.Add(Me.txtRelatedCase)
        Me.Controls.Add(Me.cmdRelatedProvider)
        Me.Controls.Add(Me.txtRelatedProvider)
        Me.Controls.Add(Me.cmdRelatedCustomer)
        Me.Controls.Add(Me.txtRelatedCustomers)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.LabelProvider)
        Me.Controls.Add(Me.LabelStart)
        Me.Controls.Add(Me.dpStartDate)
        Me.Controls.Add(Me.LabelExpiration)
        Me.Controls.Add(Me.dpExpirationDate)
        Me.Controls.Add(Me.LabelCustomer)
        Me.Controls.Add(Me.txtTrackerName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.StatusStripMain)
        Me.Controls.Add(Me.ToolStripMain)
        Me.Controls.Add(Me.lblInsertedTodayExpiration)
        Me.Controls.Add(Me.lblInsertedTodayStart)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTracker"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Tracker"
        Me.ToolStripMain.ResumeLayout(False)
        Me.ToolStripMain.PerformLayout()
        Me.StatusStripMain.ResumeLayout(False)
        Me.StatusStripMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripMain As ToolStrip
    Friend WithEvents cmdReload As ToolStripButton
    Friend WithEvents cmdEdit As ToolStripButton
    Friend WithEvents toolStripSeparator As ToolStripSeparator
    Friend WithEvents cmdSave As ToolStripButton
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents lblState As ToolStripLabel
    Friend WithEvents StatusStripMain As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents lblID As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents lblStatus As ToolStripStatusLabel
    Friend WithEvents Label1 As Label
    Friend WithEvents txtTrackerName As TextBox
    Friend WithEvents LabelCustomer As Label
    Friend WithEvents dpExpirationDate As DateTimePicker
    Friend WithEvents LabelExpiration As Label
    Friend WithEvents LabelStart As Label
    Friend WithEvents dpStartDate As DateTimePicker
    Friend WithEvents LabelProvider As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents txtDescription As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtRelatedCustomers As TextBox
    Friend WithEvents cmdRelatedCustomer As Button
    Friend WithEvents cmdRelatedProvider As Button
    Friend WithEvents txtRelatedProvider As TextBox
    Friend WithEvents cmdRelatedPurchase As Button
    Friend WithEvents txtRelatedPurchase As TextBox
    Friend WithEvents cmdRelatedCase As Button
    Friend WithEvents txtRelatedCase As TextBox
    Friend WithEvents lblInsertedTodayExpiration As Label
    Friend WithEvents lblInsertedTodayStart As Label
    Friend WithEvents chkActive As CheckBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents cboEntryType As ComboBox
    Friend WithEvents cmdSaveHidden As Button
    Friend WithEvents cmdCancel As Button
End Class
