<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrackers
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
        Dim ListViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"22222", "Trend WFBS Contract", "", "Sample Customer Ltd", "2020-03-05", "1999-05-05", "", "Trend Micro Licensing", "", "65874", "", "56878"}, -1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTrackers))
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.RefreshTheListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenEditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.OpenRelatedCustomer = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenProviderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenRelatedCaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenRelatedPurchaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CancelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ID_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Name_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Customer_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Customer_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Expiration_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StartDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ProviderID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Provider_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Case_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Case_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Purchase_ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Purchase_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Active_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.EntryType_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdOpen = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.txtSearch = New System.Windows.Forms.ToolStripTextBox()
        Me.cmdSearch = New System.Windows.Forms.ToolStripButton()
        Me.cmdClearFilter = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdOptions = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ShowAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.HideDisabledToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.cboProvider = New System.Windows.Forms.ToolStripComboBox()
        Me.cmdReload = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblListCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblSecondsToRefresh = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblActiveLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.LabelFilter = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblFilter = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblUrgentCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblWarningCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblSoonCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RefreshTheListToolStripMenuItem, Me.OpenEditToolStripMenuItem, Me.ToolStripMenuItem1, Me.OpenRelatedCustomer, Me.OpenProviderToolStripMenuItem, Me.OpenRelatedCaseToolStripMenuItem, Me.OpenRelatedPurchaseToolStripMenuItem, Me.ToolStripMenuItem5, Me.DeleteToolStripMenuItem, Me.ToolStripMenuItem3, Me.CancelToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(201, 198)
        '
        'RefreshTheListToolStripMenuItem
        '
        Me.RefreshTheListToolStripMenuItem.Name = "RefreshTheListToolStripMenuItem"
        Me.RefreshTheListToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.RefreshTheListToolStripMenuItem.Text = "Refresh The List"
        '
        'OpenEditToolStripMenuItem
        '
        Me.OpenEditToolStripMenuItem.Name = "OpenEditToolStripMenuItem"
        Me.OpenEditToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.OpenEditToolStripMenuItem.Text = "Open/Edit"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(197, 6)
        '
        'OpenRelatedCustomer
        '
        Me.OpenRelatedCustomer.Name = "OpenRelatedCustomer"
        Me.OpenRelatedCustomer.Size = New System.Drawing.Size(200, 22)
        Me.OpenRelatedCustomer.Text = "Open Related Customer"
        '
        'OpenProviderToolStripMenuItem
        '
        Me.OpenProviderToolStripMenuItem.Name = "OpenProviderToolStripMenuItem"
        Me.OpenProviderToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.OpenProviderToolStripMenuItem.Text = "Open Related Provider"
        '
        'OpenRelatedCaseToolStripMenuItem
        '
        Me.OpenRelatedCaseToolStripMenuItem.Name = "OpenRelatedCaseToolStripMenuItem"
        Me.OpenRelatedCaseToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.OpenRelatedCaseToolStripMenuItem.Text = "Open Related Case"
        '
        'OpenRelatedPurchaseToolStripMenuItem
        '
        Me.OpenRelatedPurchaseToolStripMenuItem.Name = "OpenRelatedPurchaseToolStripMenuItem"
        Me.OpenRelatedPurchaseToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.OpenRelatedPurchaseToolStripMenuItem.Text = "Open Related Purchase"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(197, 6)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(197, 6)
        '
        'CancelToolStripMenuItem
        '
        Me.CancelToolStripMenuItem.Name = "CancelToolStripMenuItem"
        Me.CancelToolStripMenuItem.Size = New System.Drawing.Size(200, 22)
        Me.CancelToolStripMenuItem.Text = "Cancel"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ID_c, Me.Name_c, Me.Customer_ID, Me.Customer_c, Me.Expiration_c, Me.StartDate, Me.ProviderID, Me.Provider_c, Me.Case_ID, Me.Case_c, Me.Purchase_ID, Me.Purchase_c, Me.Active_c, Me.EntryType_c})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem21})
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(976, 366)
        Me.ListView1.TabIndex = 2
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ID_c
        '
        Me.ID_c.Text = "ID"
        Me.ID_c.Width = 0
        '
        'Name_c
        '
        Me.Name_c.Text = "Name"
        Me.Name_c.Width = 200
        '
        'Customer_ID
        '
        Me.Customer_ID.Text = "Customer_ID"
        Me.Customer_ID.Width = 0
        '
        'Customer_c
        '
        Me.Customer_c.Text = "Customer"
        Me.Customer_c.Width = 211
        '
        'Expiration_c
        '
        Me.Expiration_c.Text = "Expiration"
        Me.Expiration_c.Width = 76
        '
        'StartDate
        '
        Me.StartDate.Text = "Start Date"
        Me.StartDate.Width = 78
        '
        'ProviderID
        '
        Me.ProviderID.Text = "Provider ID"
        Me.ProviderID.Width = 0
        '
        'Provider_c
        '
        Me.Provider_c.Text = "Provider"
        Me.Provider_c.Width = 140
        '
        'Case_ID
        '
        Me.Case_ID.Text = "Case ID"
        Me.Case_ID.Width = 0
        '
        'Case_c
        '
        Me.Case_c.Text = "Rel. Case"
        Me.Case_c.Width = 62
        '
        'Purchase_ID
        '
        Me.Purchase_ID.Text = "Purchase ID"
        Me.Purchase_ID.Width = 0
        '
        'Purchase_c
        '
        Me.Purchase_c.Text = "Purchase"
        '
        'Active_c
        '
        Me.Active_c.Text = "Active"
        Me.Active_c.Width = 0
        '
        'EntryType_c
        '
        Me.EntryType_c.Text = "Entry Type"
        Me.EntryType_c.Width = 116
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNew, Me.cmdOpen, Me.toolStripSeparator, Me.ToolStripLabel1, Me.txtSearch, Me.cmdSearch, Me.cmdClearFilter, Me.ToolStripSeparator2, Me.cmdOptions, Me.ToolStripSeparator1, Me.ToolStripLabel2, Me.cboProvider, Me.cmdReload})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(976, 25)
        Me.ToolStrip1.TabIndex = 3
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
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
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
        Me.cmdSearch.Image = CType(resources.GetObject("cmdSearch.Image"), System.Drawing.Image)
        Me.cmdSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(78, 22)
        Me.cmdSearch.Text = "&Find Next"
        '
        'cmdClearFilter
        '
        Me.cmdClearFilter.Image = My.Resources.Resources.Broom
        Me.cmdClearFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdClearFilter.Name = "cmdClearFilter"
        Me.cmdClearFilter.Size = New System.Drawing.Size(83, 22)
        Me.cmdClearFilter.Text = "&Clear Filter"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'cmdOptions
        '
        Me.cmdOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowAllToolStripMenuItem, Me.ToolStripMenuItem2, Me.HideDisabledToolStripMenuItem})
        Me.cmdOptions.Image = My.Resources.Resources.Options2
        Me.cmdOptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdOptions.Name = "cmdOptions"
        Me.cmdOptions.Size = New System.Drawing.Size(78, 22)
        Me.cmdOptions.Text = "Options"
        '
        'ShowAllToolStripMenuItem
        '
        Me.ShowAllToolStripMenuItem.Name = "ShowAllToolStripMenuItem"
        Me.ShowAllToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.ShowAllToolStripMenuItem.Text = "Show All"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(164, 6)
        '
        'HideDisabledToolStripMenuItem
        '
        Me.HideDisabledToolStripMenuItem.Name = "HideDisabledToolStripMenuItem"
        Me.HideDisabledToolStripMenuItem.Size = New System.Drawing.Size(167, 22)
        Me.HideDisabledToolStripMenuItem.Text = "Show Active Only"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripLabel2.Text = "Provider"
        '
        'cboProvider
        '
        Me.cboProvider.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProvider.Items.AddRange(New Object() {"_ Show All _"})
        Me.cboProvider.Name = "cboProvider"
        Me.cboProvider.Size = New System.Drawing.Size(121, 25)
        Me.cboProvider.Sorted = True
        '
        'cmdReload
        '
        Me.cmdReload.Image = CType(resources.GetObject("cmdReload.Image"), System.Drawing.Image)
        Me.cmdReload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReload.Name = "cmdReload"
        Me.cmdReload.Size = New System.Drawing.Size(104, 22)
        Me.cmdReload.Text = "&Reload the List"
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
        Me.Panel1.Size = New System.Drawing.Size(976, 366)
        Me.Panel1.TabIndex = 5
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblListCount, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel9, Me.lblSecondsToRefresh, Me.ToolStripStatusLabel3, Me.lblActiveLabel, Me.ToolStripStatusLabel4, Me.LabelFilter, Me.lblFilter, Me.ToolStripStatusLabel5, Me.ToolStripStatusLabel6, Me.lblUrgentCount, Me.ToolStripStatusLabel7, Me.ToolStripStatusLabel8, Me.lblWarningCount, Me.ToolStripStatusLabel10, Me.ToolStripStatusLabel11, Me.lblSoonCount})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 391)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(976, 22)
        Me.StatusStrip1.TabIndex = 4
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel3.Text = "|"
        '
        'lblActiveLabel
        '
        Me.lblActiveLabel.Name = "lblActiveLabel"
        Me.lblActiveLabel.Size = New System.Drawing.Size(56, 17)
        Me.lblActiveLabel.Text = "Showing:"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(29, 17)
        Me.ToolStripStatusLabel4.Text = "N/A"
        '
        'LabelFilter
        '
        Me.LabelFilter.Name = "LabelFilter"
        Me.LabelFilter.Size = New System.Drawing.Size(10, 17)
        Me.LabelFilter.Text = "|"
        '
        'lblFilter
        '
        Me.lblFilter.BackColor = System.Drawing.Color.Yellow
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.Size = New System.Drawing.Size(56, 17)
        Me.lblFilter.Text = "Filtering: "
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel5.Text = "|"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(82, 17)
        Me.ToolStripStatusLabel6.Text = "Urgent Count:"
        '
        'lblUrgentCount
        '
        Me.lblUrgentCount.Name = "lblUrgentCount"
        Me.lblUrgentCount.Size = New System.Drawing.Size(13, 17)
        Me.lblUrgentCount.Text = "0"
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
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel10.Text = "|"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(73, 17)
        Me.ToolStripStatusLabel11.Text = "Soon Count:"
        '
        'lblSoonCount
        '
        Me.lblSoonCount.Name = "lblSoonCount"
        Me.lblSoonCount.Size = New System.Drawing.Size(13, 17)
        Me.lblSoonCount.Text = "0"
        '
        'frmTrackers
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(976, 413)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTrackers"
        Me.Text = "Tracker"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents RefreshTheListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenEditToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents OpenRelatedCustomer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ID_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Name_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Customer_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Expiration_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents StartDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents Provider_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Case_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Purchase_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdReload As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtSearch As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents cmdSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdOptions As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblListCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblSecondsToRefresh As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ShowAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Customer_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents ProviderID As System.Windows.Forms.ColumnHeader
    Friend WithEvents Case_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents Purchase_ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents OpenProviderToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenRelatedCaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenRelatedPurchaseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HideDisabledToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblActiveLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents EntryType_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Active_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cboProvider As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents LabelFilter As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblFilter As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmdClearFilter As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblUrgentCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblWarningCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblSoonCount As System.Windows.Forms.ToolStripStatusLabel
End Class
