<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPhoneSystems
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPhoneSystems))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblListCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lstPhoneSystems = New System.Windows.Forms.ListView()
        Me.ID_c = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.Account_c = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.Model_c = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.Last_Reboot = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.UP_Since = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.Date_Modified = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.External_IP = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.Internal_IP = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenLiveStatusToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.CreateANewPhoneSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenSelectedPhoneSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ReadThisPhoneSystemNowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdLiveStatus = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdReLoadList = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdWarnings = New System.Windows.Forms.ToolStripButton()
        Me.cmdOnTop = New System.Windows.Forms.ToolStripButton()
        Me.chkRequired = New System.Windows.Forms.CheckBox()
        Me.FriendlyName_c = CType(New System.Windows.Forms.ColumnHeader(),System.Windows.Forms.ColumnHeader)
        Me.StatusStrip1.SuspendLayout
        Me.ContextMenuStrip1.SuspendLayout
        Me.ToolStrip1.SuspendLayout
        Me.SuspendLayout
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblListCount, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.lblStatus, Me.ToolStripStatusLabel4})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 402)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(985, 22)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel1.Text = "List Count:"
        '
        'lblListCount
        '
        Me.lblListCount.Name = "lblListCount"
        Me.lblListCount.Size = New System.Drawing.Size(13, 17)
        Me.lblListCount.Text = "0"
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
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel4.Text = "|"
        '
        'lstPhoneSystems
        '
        Me.lstPhoneSystems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ID_c, Me.Account_c, Me.FriendlyName_c, Me.Model_c, Me.Last_Reboot, Me.UP_Since, Me.Date_Modified, Me.External_IP, Me.Internal_IP})
        Me.lstPhoneSystems.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lstPhoneSystems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstPhoneSystems.FullRowSelect = true
        Me.lstPhoneSystems.GridLines = true
        Me.lstPhoneSystems.HideSelection = false
        Me.lstPhoneSystems.Location = New System.Drawing.Point(0, 25)
        Me.lstPhoneSystems.Name = "lstPhoneSystems"
        Me.lstPhoneSystems.Size = New System.Drawing.Size(985, 377)
        Me.lstPhoneSystems.TabIndex = 5
        Me.lstPhoneSystems.UseCompatibleStateImageBehavior = false
        Me.lstPhoneSystems.View = System.Windows.Forms.View.Details
        '
        'ID_c
        '
        Me.ID_c.Text = "ID"
        Me.ID_c.Width = 0
        '
        'Account_c
        '
        Me.Account_c.Text = "Account"
        Me.Account_c.Width = 182
        '
        'Model_c
        '
        Me.Model_c.Text = "Model"
        Me.Model_c.Width = 112
        '
        'Last_Reboot
        '
        Me.Last_Reboot.Text = "Last Reboot"
        Me.Last_Reboot.Width = 106
        '
        'UP_Since
        '
        Me.UP_Since.Text = "UP Since"
        Me.UP_Since.Width = 101
        '
        'Date_Modified
        '
        Me.Date_Modified.Text = "Date Modified"
        Me.Date_Modified.Width = 113
        '
        'External_IP
        '
        Me.External_IP.Text = "External IP"
        Me.External_IP.Width = 86
        '
        'Internal_IP
        '
        Me.Internal_IP.Text = "Internal IP"
        Me.Internal_IP.Width = 85
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenLiveStatusToolStripMenuItem, Me.ToolStripMenuItem1, Me.CreateANewPhoneSystemToolStripMenuItem, Me.OpenSelectedPhoneSystemToolStripMenuItem, Me.ToolStripMenuItem2, Me.ReadThisPhoneSystemNowToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(231, 104)
        '
        'OpenLiveStatusToolStripMenuItem
        '
        Me.OpenLiveStatusToolStripMenuItem.Font = New System.Drawing.Font("Segoe UI", 9!, System.Drawing.FontStyle.Bold)
        Me.OpenLiveStatusToolStripMenuItem.Name = "OpenLiveStatusToolStripMenuItem"
        Me.OpenLiveStatusToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.OpenLiveStatusToolStripMenuItem.Text = "Open Live Status"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(227, 6)
        '
        'CreateANewPhoneSystemToolStripMenuItem
        '
        Me.CreateANewPhoneSystemToolStripMenuItem.Name = "CreateANewPhoneSystemToolStripMenuItem"
        Me.CreateANewPhoneSystemToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.CreateANewPhoneSystemToolStripMenuItem.Text = "New Phone System"
        '
        'OpenSelectedPhoneSystemToolStripMenuItem
        '
        Me.OpenSelectedPhoneSystemToolStripMenuItem.Name = "OpenSelectedPhoneSystemToolStripMenuItem"
        Me.OpenSelectedPhoneSystemToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.OpenSelectedPhoneSystemToolStripMenuItem.Text = "Edit Selected Phone System"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(227, 6)
        '
        'ReadThisPhoneSystemNowToolStripMenuItem
        '
        Me.ReadThisPhoneSystemNowToolStripMenuItem.Name = "ReadThisPhoneSystemNowToolStripMenuItem"
        Me.ReadThisPhoneSystemNowToolStripMenuItem.Size = New System.Drawing.Size(230, 22)
        Me.ReadThisPhoneSystemNowToolStripMenuItem.Text = "Read This Phone System Now"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdLiveStatus, Me.ToolStripSeparator2, Me.cmdNew, Me.cmdEdit, Me.ToolStripSeparator1, Me.cmdReLoadList, Me.ToolStripSeparator3, Me.cmdWarnings, Me.cmdOnTop})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(985, 25)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdLiveStatus
        '
        Me.cmdLiveStatus.Image = CType(resources.GetObject("cmdLiveStatus.Image"),System.Drawing.Image)
        Me.cmdLiveStatus.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdLiveStatus.Name = "cmdLiveStatus"
        Me.cmdLiveStatus.Size = New System.Drawing.Size(115, 22)
        Me.cmdLiveStatus.Text = "&Open Live Status"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'cmdNew
        '
        Me.cmdNew.Image = CType(resources.GetObject("cmdNew.Image"),System.Drawing.Image)
        Me.cmdNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(129, 22)
        Me.cmdNew.Text = "&New Phone System"
        '
        'cmdEdit
        '
        Me.cmdEdit.Image = CType(resources.GetObject("cmdEdit.Image"),System.Drawing.Image)
        Me.cmdEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(94, 22)
        Me.cmdEdit.Text = "&Edit Selected"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'cmdReLoadList
        '
        Me.cmdReLoadList.Image = CType(resources.GetObject("cmdReLoadList.Image"),System.Drawing.Image)
        Me.cmdReLoadList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReLoadList.Name = "cmdReLoadList"
        Me.cmdReLoadList.Size = New System.Drawing.Size(109, 22)
        Me.cmdReLoadList.Text = "ReLoad The List"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'cmdWarnings
        '
        Me.cmdWarnings.Image = CType(resources.GetObject("cmdWarnings.Image"),System.Drawing.Image)
        Me.cmdWarnings.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdWarnings.Name = "cmdWarnings"
        Me.cmdWarnings.Size = New System.Drawing.Size(77, 22)
        Me.cmdWarnings.Text = "&Warnings"
        '
        'cmdOnTop
        '
        Me.cmdOnTop.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdOnTop.Image = CType(resources.GetObject("cmdOnTop.Image"),System.Drawing.Image)
        Me.cmdOnTop.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdOnTop.Name = "cmdOnTop"
        Me.cmdOnTop.Size = New System.Drawing.Size(65, 22)
        Me.cmdOnTop.Text = "On Top"
        '
        'chkRequired
        '
        Me.chkRequired.AutoSize = true
        Me.chkRequired.Checked = true
        Me.chkRequired.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkRequired.Location = New System.Drawing.Point(577, 2)
        Me.chkRequired.Name = "chkRequired"
        Me.chkRequired.Size = New System.Drawing.Size(96, 17)
        Me.chkRequired.TabIndex = 7
        Me.chkRequired.Text = "Observed Only"
        Me.chkRequired.UseVisualStyleBackColor = true
        '
        'FriendlyName_c
        '
        Me.FriendlyName_c.Text = "Friendly Name"
        '
        'frmPhoneSystems
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(985, 424)
        Me.Controls.Add(Me.lstPhoneSystems)
        Me.Controls.Add(Me.chkRequired)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "frmPhoneSystems"
        Me.Text = "Phone Systems"
        Me.StatusStrip1.ResumeLayout(false)
        Me.StatusStrip1.PerformLayout
        Me.ContextMenuStrip1.ResumeLayout(false)
        Me.ToolStrip1.ResumeLayout(false)
        Me.ToolStrip1.PerformLayout
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblListCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lstPhoneSystems As System.Windows.Forms.ListView
    Friend WithEvents ID_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Account_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Model_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Last_Reboot As System.Windows.Forms.ColumnHeader
    Friend WithEvents UP_Since As System.Windows.Forms.ColumnHeader
    Friend WithEvents Date_Modified As System.Windows.Forms.ColumnHeader
    Friend WithEvents External_IP As System.Windows.Forms.ColumnHeader
    Friend WithEvents Internal_IP As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdLiveStatus As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdReLoadList As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdWarnings As System.Windows.Forms.ToolStripButton
    Friend WithEvents chkRequired As System.Windows.Forms.CheckBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenLiveStatusToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CreateANewPhoneSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenSelectedPhoneSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ReadThisPhoneSystemNowToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdOnTop As System.Windows.Forms.ToolStripButton
    Friend WithEvents FriendlyName_c As ColumnHeader
End Class
