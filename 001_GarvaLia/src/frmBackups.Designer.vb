<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackups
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackups))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblListCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblSecondsToRefresh = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblOverdueCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblErrorCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblInProgress = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ID_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SiteName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Days_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BackupResult_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MirrorResult = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SaveVM = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SET_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ExpiresOn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LoaderVerion = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ComputerName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LastBackup = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LastCheckIn = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Entry_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ObserveSite = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.RenameSiteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ChangeBackupResultsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarkAsSuccessfulToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MarkAsFailedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ChangeMirrorResultToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MonitorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DoNotMonitorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.CancelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.txtSearch = New System.Windows.Forms.ToolStripTextBox()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdReload = New System.Windows.Forms.ToolStripButton()
        Me.cmdOpen = New System.Windows.Forms.ToolStripButton()
        Me.cmdHelp = New System.Windows.Forms.ToolStripButton()
        Me.cmdSearch = New System.Windows.Forms.ToolStripButton()
        Me.cmdOptions = New System.Windows.Forms.ToolStripDropDownButton()
        Me.chkShowNotMonitored = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmdCleanup = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblListCount, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.lblSecondsToRefresh, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5, Me.lblOverdueCount, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel7, Me.lblErrorCount, Me.ToolStripStatusLabel8, Me.ToolStripStatusLabel9, Me.lblInProgress})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 466)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1010, 22)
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
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(62, 17)
        Me.ToolStripStatusLabel3.Text = "Refresh In:"
        '
        'lblSecondsToRefresh
        '
        Me.lblSecondsToRefresh.Name = "lblSecondsToRefresh"
        Me.lblSecondsToRefresh.Size = New System.Drawing.Size(19, 17)
        Me.lblSecondsToRefresh.Text = "60"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel4.Text = "|"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(95, 17)
        Me.ToolStripStatusLabel5.Text = "Over Due Count:"
        '
        'lblOverdueCount
        '
        Me.lblOverdueCount.Name = "lblOverdueCount"
        Me.lblOverdueCount.Size = New System.Drawing.Size(13, 17)
        Me.lblOverdueCount.Text = "0"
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
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(71, 17)
        Me.ToolStripStatusLabel7.Text = "Error Count:"
        '
        'lblErrorCount
        '
        Me.lblErrorCount.Name = "lblErrorCount"
        Me.lblErrorCount.Size = New System.Drawing.Size(13, 17)
        Me.lblErrorCount.Text = "0"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel8.Text = "|"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(68, 17)
        Me.ToolStripStatusLabel9.Text = "In Progress:"
        '
        'lblInProgress
        '
        Me.lblInProgress.Name = "lblInProgress"
        Me.lblInProgress.Size = New System.Drawing.Size(13, 17)
        Me.lblInProgress.Text = "0"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ID_c, Me.SiteName, Me.Days_c, Me.BackupResult_c, Me.MirrorResult, Me.SaveVM, Me.SET_c, Me.ExpiresOn, Me.LoaderVerion, Me.ComputerName, Me.LastBackup, Me.LastCheckIn, Me.Entry_ID, Me.ObserveSite})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(0, 25)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(1010, 441)
        Me.ListView1.TabIndex = 5
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ID_c
        '
        Me.ID_c.Text = "ID"
        Me.ID_c.Width = 0
        '
        'SiteName
        '
        Me.SiteName.Text = "Site Name"
        Me.SiteName.Width = 200
        '
        'Days_c
        '
        Me.Days_c.Text = "Days"
        Me.Days_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Days_c.Width = 45
        '
        'BackupResult_c
        '
        Me.BackupResult_c.Text = "Backup"
        Me.BackupResult_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.BackupResult_c.Width = 67
        '
        'MirrorResult
        '
        Me.MirrorResult.Text = "Mirror"
        Me.MirrorResult.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.MirrorResult.Width = 65
        '
        'SaveVM
        '
        Me.SaveVM.Text = "Save VM"
        Me.SaveVM.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SaveVM.Width = 71
        '
        'SET_c
        '
        Me.SET_c.Text = "SET"
        Me.SET_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SET_c.Width = 50
        '
        'ExpiresOn
        '
        Me.ExpiresOn.Text = "Expires On"
        Me.ExpiresOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ExpiresOn.Width = 86
        '
        'LoaderVerion
        '
        Me.LoaderVerion.Text = "Verion"
        Me.LoaderVerion.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.LoaderVerion.Width = 82
        '
        'ComputerName
        '
        Me.ComputerName.Text = "Computer Name"
        Me.ComputerName.Width = 133
        '
        'LastBackup
        '
        Me.LastBackup.Text = "Last Backup"
        Me.LastBackup.Width = 125
        '
        'LastCheckIn
        '
        Me.LastCheckIn.Text = "Last Check In"
        Me.LastCheckIn.Width = 125
        '
        'Entry_ID
        '
        Me.Entry_ID.Text = "Entry_ID"
        Me.Entry_ID.Width = 0
        '
        'ObserveSite
        '
        Me.ObserveSite.Text = "ObserveSite"
        Me.ObserveSite.Width = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenSelectedToolStripMenuItem, Me.ToolStripMenuItem1, Me.DeleteSelectedToolStripMenuItem, Me.ToolStripMenuItem2, Me.RenameSiteToolStripMenuItem, Me.ToolStripMenuItem3, Me.ChangeBackupResultsToolStripMenuItem, Me.ChangeMirrorResultToolStripMenuItem, Me.ToolStripMenuItem4, Me.MonitorToolStripMenuItem, Me.DoNotMonitorToolStripMenuItem, Me.ToolStripMenuItem7, Me.CancelToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(198, 210)
        '
        'OpenSelectedToolStripMenuItem
        '
        Me.OpenSelectedToolStripMenuItem.Name = "OpenSelectedToolStripMenuItem"
        Me.OpenSelectedToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.OpenSelectedToolStripMenuItem.Text = "Open Selected"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(194, 6)
        '
        'DeleteSelectedToolStripMenuItem
        '
        Me.DeleteSelectedToolStripMenuItem.Name = "DeleteSelectedToolStripMenuItem"
        Me.DeleteSelectedToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.DeleteSelectedToolStripMenuItem.Text = "Delete Selected"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(194, 6)
        '
        'RenameSiteToolStripMenuItem
        '
        Me.RenameSiteToolStripMenuItem.Name = "RenameSiteToolStripMenuItem"
        Me.RenameSiteToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.RenameSiteToolStripMenuItem.Text = "Rename Site"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(194, 6)
        '
        'ChangeBackupResultsToolStripMenuItem
        '
        Me.ChangeBackupResultsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarkAsSuccessfulToolStripMenuItem, Me.MarkAsFailedToolStripMenuItem})
        Me.ChangeBackupResultsToolStripMenuItem.Name = "ChangeBackupResultsToolStripMenuItem"
        Me.ChangeBackupResultsToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.ChangeBackupResultsToolStripMenuItem.Text = "Change Backup Results"
        '
        'MarkAsSuccessfulToolStripMenuItem
        '
        Me.MarkAsSuccessfulToolStripMenuItem.Name = "MarkAsSuccessfulToolStripMenuItem"
        Me.MarkAsSuccessfulToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.MarkAsSuccessfulToolStripMenuItem.Text = "Mark As Successful"
        '
        'MarkAsFailedToolStripMenuItem
        '
        Me.MarkAsFailedToolStripMenuItem.Name = "MarkAsFailedToolStripMenuItem"
        Me.MarkAsFailedToolStripMenuItem.Size = New System.Drawing.Size(175, 22)
        Me.MarkAsFailedToolStripMenuItem.Text = "Mark As Failed"
        '
        'ChangeMirrorResultToolStripMenuItem
        '
        Me.ChangeMirrorResultToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem5, Me.ToolStripMenuItem6})
        Me.ChangeMirrorResultToolStripMenuItem.Name = "ChangeMirrorResultToolStripMenuItem"
        Me.ChangeMirrorResultToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.ChangeMirrorResultToolStripMenuItem.Text = "Change Mirror Result"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem5.Text = "Mark As Successful"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(175, 22)
        Me.ToolStripMenuItem6.Text = "Mark As Failed"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(194, 6)
        '
        'MonitorToolStripMenuItem
        '
        Me.MonitorToolStripMenuItem.Name = "MonitorToolStripMenuItem"
        Me.MonitorToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.MonitorToolStripMenuItem.Text = "Monitor"
        '
        'DoNotMonitorToolStripMenuItem
        '
        Me.DoNotMonitorToolStripMenuItem.Name = "DoNotMonitorToolStripMenuItem"
        Me.DoNotMonitorToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.DoNotMonitorToolStripMenuItem.Text = "Do Not Monitor"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(194, 6)
        '
        'CancelToolStripMenuItem
        '
        Me.CancelToolStripMenuItem.Name = "CancelToolStripMenuItem"
        Me.CancelToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.CancelToolStripMenuItem.Text = "Cancel"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdReload, Me.cmdOpen, Me.toolStripSeparator, Me.cmdHelp, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.txtSearch, Me.cmdSearch, Me.cmdOptions, Me.ToolStripSeparator2, Me.cmdCleanup})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1010, 25)
        Me.ToolStrip1.TabIndex = 3
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(76, 22)
        Me.ToolStripLabel1.Text = "String Search"
        '
        'txtSearch
        '
        Me.txtSearch.TextBox.MinimumSize = New System.Drawing.Size(100, 0)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(100, 25)
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'cmdReload
        '
        Me.cmdReload.Image = CType(resources.GetObject("cmdReload.Image"), System.Drawing.Image)
        Me.cmdReload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReload.Name = "cmdReload"
        Me.cmdReload.Size = New System.Drawing.Size(104, 22)
        Me.cmdReload.Text = "&Reload the List"
        '
        'cmdOpen
        '
        Me.cmdOpen.Image = CType(resources.GetObject("cmdOpen.Image"), System.Drawing.Image)
        Me.cmdOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(56, 22)
        Me.cmdOpen.Text = "&Open"
        '
        'cmdHelp
        '
        Me.cmdHelp.Image = CType(resources.GetObject("cmdHelp.Image"), System.Drawing.Image)
        Me.cmdHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(52, 22)
        Me.cmdHelp.Text = "He&lp"
        '
        'cmdSearch
        '
        Me.cmdSearch.Image = CType(resources.GetObject("cmdSearch.Image"), System.Drawing.Image)
        Me.cmdSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(62, 22)
        Me.cmdSearch.Text = "&Search"
        '
        'cmdOptions
        '
        Me.cmdOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.chkShowNotMonitored})
        Me.cmdOptions.Image = CType(resources.GetObject("cmdOptions.Image"), System.Drawing.Image)
        Me.cmdOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdOptions.Name = "cmdOptions"
        Me.cmdOptions.Size = New System.Drawing.Size(78, 22)
        Me.cmdOptions.Text = "Options"
        '
        'chkShowNotMonitored
        '
        Me.chkShowNotMonitored.Name = "chkShowNotMonitored"
        Me.chkShowNotMonitored.Size = New System.Drawing.Size(185, 22)
        Me.chkShowNotMonitored.Text = "Show Not Monitored"
        '
        'cmdCleanup
        '
        Me.cmdCleanup.Image = CType(resources.GetObject("cmdCleanup.Image"), System.Drawing.Image)
        Me.cmdCleanup.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdCleanup.Name = "cmdCleanup"
        Me.cmdCleanup.Size = New System.Drawing.Size(75, 22)
        Me.cmdCleanup.Text = "&Clean Up"
        '
        'frmBackups
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 488)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmBackups"
        Me.Text = "Backups"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents lblListCount As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents ListView1 As ListView
    Friend WithEvents ID_c As ColumnHeader
    Friend WithEvents SiteName As ColumnHeader
    Friend WithEvents Days_c As ColumnHeader
    Friend WithEvents BackupResult_c As ColumnHeader
    Friend WithEvents MirrorResult As ColumnHeader
    Friend WithEvents SaveVM As ColumnHeader
    Friend WithEvents SET_c As ColumnHeader
    Friend WithEvents ExpiresOn As ColumnHeader
    Friend WithEvents LoaderVerion As ColumnHeader
    Friend WithEvents ComputerName As ColumnHeader
    Friend WithEvents LastBackup As ColumnHeader
    Friend WithEvents LastCheckIn As ColumnHeader
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents cmdReload As ToolStripButton
    Friend WithEvents cmdOpen As ToolStripButton
    Friend WithEvents toolStripSeparator As ToolStripSeparator
    Friend WithEvents cmdHelp As ToolStripButton
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents txtSearch As ToolStripTextBox
    Friend WithEvents cmdSearch As ToolStripButton
    Friend WithEvents cmdOptions As ToolStripDropDownButton
    Friend WithEvents chkShowNotMonitored As ToolStripMenuItem
    Friend WithEvents Timer1 As Timer
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents lblSecondsToRefresh As ToolStripStatusLabel
    Friend WithEvents Entry_ID As ColumnHeader
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents OpenSelectedToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents DeleteSelectedToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents CancelToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents RenameSiteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripSeparator
    Friend WithEvents ChangeBackupResultsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MarkAsSuccessfulToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents MarkAsFailedToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ChangeMirrorResultToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel4 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As ToolStripStatusLabel
    Friend WithEvents lblOverdueCount As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As ToolStripStatusLabel
    Friend WithEvents lblErrorCount As ToolStripStatusLabel
    Friend WithEvents ObserveSite As ColumnHeader
    Friend WithEvents MonitorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DoNotMonitorToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel8 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As ToolStripStatusLabel
    Friend WithEvents lblInProgress As ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents cmdCleanup As ToolStripButton
End Class
