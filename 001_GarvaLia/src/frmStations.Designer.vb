<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStations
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStations))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdReload = New System.Windows.Forms.ToolStripButton()
        Me.cmdOpen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.txtSearch = New System.Windows.Forms.ToolStripTextBox()
        Me.cmdSearch = New System.Windows.Forms.ToolStripButton()
        Me.cmdHelp = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdOptions = New System.Windows.Forms.ToolStripDropDownButton()
        Me.chkShowDeleted = New System.Windows.Forms.ToolStripMenuItem()
        Me.chkShowNotMonitored = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.SelectTheSortingFieldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.cboSortField = New System.Windows.Forms.ToolStripComboBox()
        Me.cboSortAscending = New System.Windows.Forms.ToolStripComboBox()
        Me.cmdShowColumns = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblListCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblErrorCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblWarningCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblSecondsToRefresh = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.col_ID = New System.Windows.Forms.ColumnHeader()
        Me.col_Account_Name = New System.Windows.Forms.ColumnHeader()
        Me.col_Station_Name = New System.Windows.Forms.ColumnHeader()
        Me.col_AnyDesk_ID = New System.Windows.Forms.ColumnHeader()
        Me.col_Up_Since = New System.Windows.Forms.ColumnHeader()
        Me.col_Last_Check_In = New System.Windows.Forms.ColumnHeader()
        Me.col_Hard_Drive = New System.Windows.Forms.ColumnHeader()
        Me.col_Processes = New System.Windows.Forms.ColumnHeader()
        Me.col_Services = New System.Windows.Forms.ColumnHeader()
        Me.col_ILO = New System.Windows.Forms.ColumnHeader()
        Me.Mikrotik = New System.Windows.Forms.ColumnHeader()
        Me.col_Version = New System.Windows.Forms.ColumnHeader()
        Me.col_ILO_LastCheck = New System.Windows.Forms.ColumnHeader()
        Me.colAlwaysOn = New System.Windows.Forms.ColumnHeader()
        Me.col_Deleted = New System.Windows.Forms.ColumnHeader()
        Me.colMonitored = New System.Windows.Forms.ColumnHeader()
        Me.col_ILO_Result = New System.Windows.Forms.ColumnHeader()
        Me.WinVer = New System.Windows.Forms.ColumnHeader()
        Me.WinKey = New System.Windows.Forms.ColumnHeader()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RefreshTheListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConnectAnyDeskToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenAccountInSugarRemoteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.MarkAsDeletedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ClearAssociatedAccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteTheRowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FullDeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CancelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Sfc = New System.Windows.Forms.ColumnHeader()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdReload, Me.cmdOpen, Me.ToolStripSeparator1, Me.ToolStripLabel1, Me.txtSearch, Me.cmdSearch, Me.cmdHelp, Me.toolStripSeparator, Me.cmdOptions, Me.cmdShowColumns})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(867, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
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
        'cmdSearch
        '
        Me.cmdSearch.Image = Global.GarvaLia.My.Resources.Resources.filter
        Me.cmdSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(53, 22)
        Me.cmdSearch.Text = "&Filter"
        '
        'cmdHelp
        '
        Me.cmdHelp.Image = Global.GarvaLia.My.Resources.Resources.Broom
        Me.cmdHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(42, 22)
        Me.cmdHelp.Text = "Clr"
        Me.cmdHelp.ToolTipText = "Clear Filters"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'cmdOptions
        '
        Me.cmdOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.chkShowDeleted, Me.chkShowNotMonitored, Me.ToolStripMenuItem6, Me.SelectTheSortingFieldToolStripMenuItem, Me.cboSortField, Me.cboSortAscending})
        Me.cmdOptions.Image = CType(resources.GetObject("cmdOptions.Image"), System.Drawing.Image)
        Me.cmdOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdOptions.Name = "cmdOptions"
        Me.cmdOptions.Size = New System.Drawing.Size(78, 22)
        Me.cmdOptions.Text = "Options"
        '
        'chkShowDeleted
        '
        Me.chkShowDeleted.Name = "chkShowDeleted"
        Me.chkShowDeleted.Size = New System.Drawing.Size(298, 22)
        Me.chkShowDeleted.Text = "Show Deleted"
        '
        'chkShowNotMonitored
        '
        Me.chkShowNotMonitored.Name = "chkShowNotMonitored"
        Me.chkShowNotMonitored.Size = New System.Drawing.Size(298, 22)
        Me.chkShowNotMonitored.Text = "Show Not Monitored"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(295, 6)
        '
        'SelectTheSortingFieldToolStripMenuItem
        '
        Me.SelectTheSortingFieldToolStripMenuItem.Name = "SelectTheSortingFieldToolStripMenuItem"
        Me.SelectTheSortingFieldToolStripMenuItem.Size = New System.Drawing.Size(298, 22)
        Me.SelectTheSortingFieldToolStripMenuItem.Text = "Select The Sorting Field And the Sort Order"
        '
        'cboSortField
        '
        Me.cboSortField.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSortField.Items.AddRange(New Object() {"AccountName, Name", "Anydesk_ID", "Last_Checked_In", "Up_Time", "Running_Version"})
        Me.cboSortField.Name = "cboSortField"
        Me.cboSortField.Size = New System.Drawing.Size(121, 23)
        '
        'cboSortAscending
        '
        Me.cboSortAscending.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSortAscending.Items.AddRange(New Object() {"ASC", "DESC"})
        Me.cboSortAscending.Name = "cboSortAscending"
        Me.cboSortAscending.Size = New System.Drawing.Size(121, 23)
        '
        'cmdShowColumns
        '
        Me.cmdShowColumns.Image = CType(resources.GetObject("cmdShowColumns.Image"), System.Drawing.Image)
        Me.cmdShowColumns.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdShowColumns.Name = "cmdShowColumns"
        Me.cmdShowColumns.Size = New System.Drawing.Size(107, 22)
        Me.cmdShowColumns.Text = "Show Columns"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblListCount, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.lblStatus, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5, Me.lblErrorCount, Me.ToolStripStatusLabel7, Me.ToolStripStatusLabel8, Me.lblWarningCount, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel9, Me.lblSecondsToRefresh})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 496)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(867, 22)
        Me.StatusStrip1.TabIndex = 1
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
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(71, 17)
        Me.ToolStripStatusLabel5.Text = "Error Count:"
        '
        'lblErrorCount
        '
        Me.lblErrorCount.Name = "lblErrorCount"
        Me.lblErrorCount.Size = New System.Drawing.Size(13, 17)
        Me.lblErrorCount.Text = "0"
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
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(91, 17)
        Me.ToolStripStatusLabel8.Text = "Warning Count:"
        '
        'lblWarningCount
        '
        Me.lblWarningCount.Name = "lblWarningCount"
        Me.lblWarningCount.Size = New System.Drawing.Size(13, 17)
        Me.lblWarningCount.Text = "0"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel6.Text = "|"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(62, 17)
        Me.ToolStripStatusLabel9.Text = "Refresh In:"
        '
        'lblSecondsToRefresh
        '
        Me.lblSecondsToRefresh.Name = "lblSecondsToRefresh"
        Me.lblSecondsToRefresh.Size = New System.Drawing.Size(13, 17)
        Me.lblSecondsToRefresh.Text = "0"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.ListView1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(867, 471)
        Me.Panel1.TabIndex = 2
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.col_ID, Me.col_Account_Name, Me.col_Station_Name, Me.col_AnyDesk_ID, Me.col_Up_Since, Me.col_Last_Check_In, Me.col_Hard_Drive, Me.col_Processes, Me.col_Services, Me.col_ILO, Me.Mikrotik, Me.col_Version, Me.col_ILO_LastCheck, Me.colAlwaysOn, Me.col_Deleted, Me.colMonitored, Me.col_ILO_Result, Me.WinVer, Me.WinKey, Me.Sfc})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(867, 471)
        Me.ListView1.TabIndex = 2
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'col_ID
        '
        Me.col_ID.Text = "ID"
        Me.col_ID.Width = 0
        '
        'col_Account_Name
        '
        Me.col_Account_Name.Text = "Account Name"
        Me.col_Account_Name.Width = 157
        '
        'col_Station_Name
        '
        Me.col_Station_Name.Text = "Station_Name"
        Me.col_Station_Name.Width = 159
        '
        'col_AnyDesk_ID
        '
        Me.col_AnyDesk_ID.Text = "AnyDesk_ID"
        Me.col_AnyDesk_ID.Width = 0
        '
        'col_Up_Since
        '
        Me.col_Up_Since.Text = "Up_Since"
        Me.col_Up_Since.Width = 0
        '
        'col_Last_Check_In
        '
        Me.col_Last_Check_In.Text = "Last_Check_In"
        Me.col_Last_Check_In.Width = 124
        '
        'col_Hard_Drive
        '
        Me.col_Hard_Drive.Text = "Hard_Drive"
        Me.col_Hard_Drive.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col_Hard_Drive.Width = 70
        '
        'col_Processes
        '
        Me.col_Processes.Text = "Processes"
        Me.col_Processes.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col_Processes.Width = 70
        '
        'col_Services
        '
        Me.col_Services.Text = "Services"
        Me.col_Services.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col_Services.Width = 70
        '
        'col_ILO
        '
        Me.col_ILO.Text = "ILO"
        Me.col_ILO.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col_ILO.Width = 58
        '
        'Mikrotik
        '
        Me.Mikrotik.Text = "Mikrotik"
        Me.Mikrotik.Width = 0
        '
        'col_Version
        '
        Me.col_Version.Text = "Version"
        Me.col_Version.Width = 0
        '
        'col_ILO_LastCheck
        '
        Me.col_ILO_LastCheck.Text = "ILO_LastCheck"
        Me.col_ILO_LastCheck.Width = 0
        '
        'colAlwaysOn
        '
        Me.colAlwaysOn.Text = "Alw.On"
        Me.colAlwaysOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'col_Deleted
        '
        Me.col_Deleted.Text = "Deleted"
        Me.col_Deleted.Width = 0
        '
        'colMonitored
        '
        Me.colMonitored.Text = "Monitor"
        Me.colMonitored.Width = 0
        '
        'col_ILO_Result
        '
        Me.col_ILO_Result.Text = "col_ILO_Result"
        Me.col_ILO_Result.Width = 0
        '
        'WinVer
        '
        Me.WinVer.Text = "Version"
        Me.WinVer.Width = 0
        '
        'WinKey
        '
        Me.WinKey.Text = "Windows Key"
        Me.WinKey.Width = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshTheListToolStripMenuItem, Me.OpenEditToolStripMenuItem, Me.ToolStripMenuItem1, Me.ConnectAnyDeskToolStripMenuItem, Me.OpenAccountToolStripMenuItem, Me.OpenAccountInSugarRemoteToolStripMenuItem, Me.ToolStripMenuItem4, Me.MarkAsDeletedToolStripMenuItem, Me.ClearAssociatedAccountsToolStripMenuItem, Me.ToolStripMenuItem2, Me.DeleteTheRowToolStripMenuItem, Me.FullDeleteToolStripMenuItem, Me.ToolStripMenuItem3, Me.CancelToolStripMenuItem, Me.ToolStripMenuItem5})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(239, 254)
        '
        'RefreshTheListToolStripMenuItem
        '
        Me.RefreshTheListToolStripMenuItem.Name = "RefreshTheListToolStripMenuItem"
        Me.RefreshTheListToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.RefreshTheListToolStripMenuItem.Text = "Refresh The List"
        '
        'OpenEditToolStripMenuItem
        '
        Me.OpenEditToolStripMenuItem.Name = "OpenEditToolStripMenuItem"
        Me.OpenEditToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.OpenEditToolStripMenuItem.Text = "Open/Edit"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(235, 6)
        '
        'ConnectAnyDeskToolStripMenuItem
        '
        Me.ConnectAnyDeskToolStripMenuItem.Name = "ConnectAnyDeskToolStripMenuItem"
        Me.ConnectAnyDeskToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.ConnectAnyDeskToolStripMenuItem.Text = "Connect AnyDesk"
        '
        'OpenAccountToolStripMenuItem
        '
        Me.OpenAccountToolStripMenuItem.Name = "OpenAccountToolStripMenuItem"
        Me.OpenAccountToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.OpenAccountToolStripMenuItem.Text = "Open Account"
        '
        'OpenAccountInSugarRemoteToolStripMenuItem
        '
        Me.OpenAccountInSugarRemoteToolStripMenuItem.Name = "OpenAccountInSugarRemoteToolStripMenuItem"
        Me.OpenAccountInSugarRemoteToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.OpenAccountInSugarRemoteToolStripMenuItem.Text = "Open Account In SugarRemote"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(235, 6)
        '
        'MarkAsDeletedToolStripMenuItem
        '
        Me.MarkAsDeletedToolStripMenuItem.Name = "MarkAsDeletedToolStripMenuItem"
        Me.MarkAsDeletedToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.MarkAsDeletedToolStripMenuItem.Text = "Mark As Deleted"
        '
        'ClearAssociatedAccountsToolStripMenuItem
        '
        Me.ClearAssociatedAccountsToolStripMenuItem.Name = "ClearAssociatedAccountsToolStripMenuItem"
        Me.ClearAssociatedAccountsToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.ClearAssociatedAccountsToolStripMenuItem.Text = "Clear Associated Accounts"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(235, 6)
        '
        'DeleteTheRowToolStripMenuItem
        '
        Me.DeleteTheRowToolStripMenuItem.Name = "DeleteTheRowToolStripMenuItem"
        Me.DeleteTheRowToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.DeleteTheRowToolStripMenuItem.Text = "Delete The Row"
        '
        'FullDeleteToolStripMenuItem
        '
        Me.FullDeleteToolStripMenuItem.Name = "FullDeleteToolStripMenuItem"
        Me.FullDeleteToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.FullDeleteToolStripMenuItem.Text = "Full Delete"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(235, 6)
        '
        'CancelToolStripMenuItem
        '
        Me.CancelToolStripMenuItem.Name = "CancelToolStripMenuItem"
        Me.CancelToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.CancelToolStripMenuItem.Text = "Cancel"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(235, 6)
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Sfc
        '
        Me.Sfc.Text = "Sfc"
        Me.Sfc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmStations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(867, 518)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmStations"
        Me.Text = "Stations"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cmdReload As ToolStripButton
    Friend WithEvents cmdOpen As ToolStripButton
    Friend WithEvents toolStripSeparator As ToolStripSeparator
    Friend WithEvents cmdHelp As ToolStripButton
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents lblListCount As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents lblStatus As ToolStripStatusLabel
    Friend WithEvents ListView1 As ListView
    Friend WithEvents col_ID As ColumnHeader
    Friend WithEvents col_Station_Name As ColumnHeader
    Friend WithEvents col_AnyDesk_ID As ColumnHeader
    Friend WithEvents col_Up_Since As ColumnHeader
    Friend WithEvents col_Last_Check_In As ColumnHeader
    Friend WithEvents col_Hard_Drive As ColumnHeader
    Friend WithEvents col_Processes As ColumnHeader
    Friend WithEvents col_Services As ColumnHeader
    Friend WithEvents col_ILO As ColumnHeader
    Friend WithEvents col_Version As ColumnHeader
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As ToolStripLabel
    Friend WithEvents txtSearch As ToolStripTextBox
    Friend WithEvents cmdSearch As ToolStripButton
    Friend WithEvents col_Account_Name As ColumnHeader
    Friend WithEvents col_ILO_LastCheck As ColumnHeader
    Friend WithEvents colAlwaysOn As ColumnHeader
    Friend WithEvents ToolStripStatusLabel4 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As ToolStripStatusLabel
    Friend WithEvents lblErrorCount As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As ToolStripStatusLabel
    Friend WithEvents lblWarningCount As ToolStripStatusLabel
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents RefreshTheListToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenEditToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents ClearAssociatedAccountsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents CancelToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents cmdOptions As ToolStripDropDownButton
    Friend WithEvents chkShowDeleted As ToolStripMenuItem
    Friend WithEvents chkShowNotMonitored As ToolStripMenuItem
    Friend WithEvents col_Deleted As ColumnHeader
    Friend WithEvents colMonitored As ColumnHeader
    Friend WithEvents MarkAsDeletedToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DeleteTheRowToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As ToolStripSeparator
    Friend WithEvents FullDeleteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ConnectAnyDeskToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripSeparator
    Friend WithEvents col_ILO_Result As ColumnHeader
    Friend WithEvents Timer1 As Timer
    Friend WithEvents ToolStripStatusLabel6 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As ToolStripStatusLabel
    Friend WithEvents lblSecondsToRefresh As ToolStripStatusLabel
    Friend WithEvents ToolStripMenuItem5 As ToolStripSeparator
    Friend WithEvents OpenAccountToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OpenAccountInSugarRemoteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As ToolStripSeparator
    Friend WithEvents SelectTheSortingFieldToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents cboSortField As ToolStripComboBox
    Friend WithEvents cboSortAscending As ToolStripComboBox
    Friend WithEvents WinKey As ColumnHeader
    Friend WithEvents WinVer As ColumnHeader
    Friend WithEvents cmdShowColumns As ToolStripButton
    Friend WithEvents Mikrotik As ColumnHeader
    Friend WithEvents Sfc As ColumnHeader
End Class
