<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVoIPSpending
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVoIPSpending))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdOpen = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.cboProvider = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.txtSearch = New System.Windows.Forms.ToolStripTextBox()
        Me.cmdSearch = New System.Windows.Forms.ToolStripButton()
        Me.cmdDownload = New System.Windows.Forms.ToolStripButton()
        Me.cmdClear = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblListCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblTotalMonthly = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblSelectedSum = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblSelectedYearlySum = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ID_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DID_Number_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Provider_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Reference_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BillingType_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Protocol_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Monthly_Fee = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Rate_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PurchaseDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Next_Billing = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Relating_Account = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Active_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LastMonth = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LastThree = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LastYear = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PhoneSystemID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditThisEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.FindRelatingAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenRelatingAccountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.CallDIDNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CopyToClipboardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditPhoneSystemToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CancelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ShowAllRowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OnlyShowActiveRowsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblShowing = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNew, Me.cmdOpen, Me.ToolStripSeparator3, Me.ToolStripLabel2, Me.cboProvider, Me.ToolStripSeparator2, Me.ToolStripLabel3, Me.txtSearch, Me.cmdSearch, Me.cmdDownload, Me.cmdClear, Me.ToolStripSeparator1, Me.ToolStripDropDownButton1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1395, 25)
        Me.ToolStrip1.TabIndex = 0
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
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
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
        Me.cboProvider.Items.AddRange(New Object() {"_All_", "Babytel", "BV", "Securenet", "Unlimitel", "VoIP.MS"})
        Me.cboProvider.Name = "cboProvider"
        Me.cboProvider.Size = New System.Drawing.Size(121, 25)
        Me.cboProvider.Sorted = True
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(45, 22)
        Me.ToolStripLabel3.Text = "Search:"
        '
        'txtSearch
        '
        Me.txtSearch.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.txtSearch.TextBox.MinimumSize = New System.Drawing.Size(150, 0)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(150, 25)
        '
        'cmdSearch
        '
        Me.cmdSearch.Image = My.Resources.Resources.Search2
        Me.cmdSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(62, 22)
        Me.cmdSearch.Text = "Search"
        '
        'cmdDownload
        '
        Me.cmdDownload.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdDownload.Image = My.Resources.Resources.Download2
        Me.cmdDownload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDownload.Name = "cmdDownload"
        Me.cmdDownload.Size = New System.Drawing.Size(148, 22)
        Me.cmdDownload.Text = "Download DIDs or CDR"
        '
        'cmdClear
        '
        Me.cmdClear.Image = My.Resources.Resources.Broom
        Me.cmdClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(54, 22)
        Me.cmdClear.Text = "Clear"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.lblListCount, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel1, Me.lblStatus, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5, Me.lblTotalMonthly, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel7, Me.lblSelectedSum, Me.ToolStripStatusLabel8, Me.ToolStripStatusLabel9, Me.lblSelectedYearlySum, Me.ToolStripStatusLabel10, Me.lblShowing})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 556)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1395, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel3.Text = "List Count:"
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
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel1.Text = "Status:"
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
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(83, 17)
        Me.ToolStripStatusLabel5.Text = "Total Monthly:"
        '
        'lblTotalMonthly
        '
        Me.lblTotalMonthly.Name = "lblTotalMonthly"
        Me.lblTotalMonthly.Size = New System.Drawing.Size(28, 17)
        Me.lblTotalMonthly.Text = "0.00"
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
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(81, 17)
        Me.ToolStripStatusLabel7.Text = "Selected Sum:"
        '
        'lblSelectedSum
        '
        Me.lblSelectedSum.Name = "lblSelectedSum"
        Me.lblSelectedSum.Size = New System.Drawing.Size(28, 17)
        Me.lblSelectedSum.Text = "0.00"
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
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(115, 17)
        Me.ToolStripStatusLabel9.Text = "Selected Yearly Sum:"
        '
        'lblSelectedYearlySum
        '
        Me.lblSelectedYearlySum.Name = "lblSelectedYearlySum"
        Me.lblSelectedYearlySum.Size = New System.Drawing.Size(28, 17)
        Me.lblSelectedYearlySum.Text = "0.00"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ID_c, Me.DID_Number_c, Me.Provider_c, Me.Reference_c, Me.BillingType_c, Me.Protocol_c, Me.Monthly_Fee, Me.Rate_c, Me.PurchaseDate, Me.Next_Billing, Me.Relating_Account, Me.ColumnHeader1, Me.Active_c, Me.LastMonth, Me.LastThree, Me.LastYear, Me.PhoneSystemID})
        Me.ListView1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(0, 25)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(1395, 531)
        Me.ListView1.TabIndex = 2
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ID_c
        '
        Me.ID_c.Text = "ID"
        Me.ID_c.Width = 0
        '
        'DID_Number_c
        '
        Me.DID_Number_c.Text = "DID Number"
        Me.DID_Number_c.Width = 113
        '
        'Provider_c
        '
        Me.Provider_c.Text = "Provider"
        Me.Provider_c.Width = 103
        '
        'Reference_c
        '
        Me.Reference_c.Text = "Reference"
        Me.Reference_c.Width = 180
        '
        'BillingType_c
        '
        Me.BillingType_c.Text = "Billing Type"
        Me.BillingType_c.Width = 145
        '
        'Protocol_c
        '
        Me.Protocol_c.Text = "Protocol"
        '
        'Monthly_Fee
        '
        Me.Monthly_Fee.Text = "Monthly Fee"
        Me.Monthly_Fee.Width = 78
        '
        'Rate_c
        '
        Me.Rate_c.Text = "Rate"
        '
        'PurchaseDate
        '
        Me.PurchaseDate.Text = "Purchase Date"
        Me.PurchaseDate.Width = 91
        '
        'Next_Billing
        '
        Me.Next_Billing.Text = "Next Billing"
        Me.Next_Billing.Width = 100
        '
        'Relating_Account
        '
        Me.Relating_Account.Text = "Relating Account"
        Me.Relating_Account.Width = 166
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "RelatingAccountID"
        Me.ColumnHeader1.Width = 0
        '
        'Active_c
        '
        Me.Active_c.Text = "Active"
        Me.Active_c.Width = 45
        '
        'LastMonth
        '
        Me.LastMonth.Text = "Last Month"
        Me.LastMonth.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LastMonth.Width = 75
        '
        'LastThree
        '
        Me.LastThree.Text = "Last Three"
        Me.LastThree.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LastThree.Width = 75
        '
        'LastYear
        '
        Me.LastYear.Text = "Last Year"
        Me.LastYear.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.LastYear.Width = 75
        '
        'PhoneSystemID
        '
        Me.PhoneSystemID.Text = "Phone System ID"
        Me.PhoneSystemID.Width = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewEntryToolStripMenuItem, Me.EditThisEntryToolStripMenuItem, Me.ToolStripMenuItem1, Me.FindRelatingAccountToolStripMenuItem, Me.OpenRelatingAccountToolStripMenuItem, Me.ToolStripMenuItem2, Me.CallDIDNumberToolStripMenuItem, Me.CopyToClipboardToolStripMenuItem, Me.EditPhoneSystemToolStripMenuItem, Me.ToolStripMenuItem3, Me.CancelToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(198, 198)
        '
        'NewEntryToolStripMenuItem
        '
        Me.NewEntryToolStripMenuItem.Name = "NewEntryToolStripMenuItem"
        Me.NewEntryToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.NewEntryToolStripMenuItem.Text = "New Entry"
        '
        'EditThisEntryToolStripMenuItem
        '
        Me.EditThisEntryToolStripMenuItem.Name = "EditThisEntryToolStripMenuItem"
        Me.EditThisEntryToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.EditThisEntryToolStripMenuItem.Text = "Edit This Entry"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(194, 6)
        '
        'FindRelatingAccountToolStripMenuItem
        '
        Me.FindRelatingAccountToolStripMenuItem.Name = "FindRelatingAccountToolStripMenuItem"
        Me.FindRelatingAccountToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.FindRelatingAccountToolStripMenuItem.Text = "Find Relating Account"
        '
        'OpenRelatingAccountToolStripMenuItem
        '
        Me.OpenRelatingAccountToolStripMenuItem.Name = "OpenRelatingAccountToolStripMenuItem"
        Me.OpenRelatingAccountToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.OpenRelatingAccountToolStripMenuItem.Text = "Open Relating Account"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(194, 6)
        '
        'CallDIDNumberToolStripMenuItem
        '
        Me.CallDIDNumberToolStripMenuItem.Name = "CallDIDNumberToolStripMenuItem"
        Me.CallDIDNumberToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.CallDIDNumberToolStripMenuItem.Text = "Call DID Number"
        '
        'CopyToClipboardToolStripMenuItem
        '
        Me.CopyToClipboardToolStripMenuItem.Name = "CopyToClipboardToolStripMenuItem"
        Me.CopyToClipboardToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.CopyToClipboardToolStripMenuItem.Text = "Copy to Clipboard"
        '
        'EditPhoneSystemToolStripMenuItem
        '
        Me.EditPhoneSystemToolStripMenuItem.Name = "EditPhoneSystemToolStripMenuItem"
        Me.EditPhoneSystemToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.EditPhoneSystemToolStripMenuItem.Text = "Edit Phone System"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(194, 6)
        '
        'CancelToolStripMenuItem
        '
        Me.CancelToolStripMenuItem.Name = "CancelToolStripMenuItem"
        Me.CancelToolStripMenuItem.Size = New System.Drawing.Size(197, 22)
        Me.CancelToolStripMenuItem.Text = "Cancel"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShowAllRowsToolStripMenuItem, Me.OnlyShowActiveRowsToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = My.Resources.Resources.Options2
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(73, 22)
        Me.ToolStripDropDownButton1.Text = "Option"
        '
        'ShowAllRowsToolStripMenuItem
        '
        Me.ShowAllRowsToolStripMenuItem.Checked = True
        Me.ShowAllRowsToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.ShowAllRowsToolStripMenuItem.Name = "ShowAllRowsToolStripMenuItem"
        Me.ShowAllRowsToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.ShowAllRowsToolStripMenuItem.Text = "Show All Rows"
        '
        'OnlyShowActiveRowsToolStripMenuItem
        '
        Me.OnlyShowActiveRowsToolStripMenuItem.Name = "OnlyShowActiveRowsToolStripMenuItem"
        Me.OnlyShowActiveRowsToolStripMenuItem.Size = New System.Drawing.Size(198, 22)
        Me.OnlyShowActiveRowsToolStripMenuItem.Text = "Only Show Active Rows"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel10.Text = "|"
        '
        'lblShowing
        '
        Me.lblShowing.Name = "lblShowing"
        Me.lblShowing.Size = New System.Drawing.Size(148, 17)
        Me.lblShowing.Text = "Showing Only Active Rows"
        '
        'frmVoIPSpending
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1395, 578)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVoIPSpending"
        Me.Text = "VoIP Spending"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents cboProvider As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtSearch As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents cmdSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ID_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Reference_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Provider_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents DID_Number_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents BillingType_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Protocol_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Monthly_Fee As System.Windows.Forms.ColumnHeader
    Friend WithEvents Rate_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdDownload As System.Windows.Forms.ToolStripButton
    Friend WithEvents PurchaseDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblListCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblTotalMonthly As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Next_Billing As System.Windows.Forms.ColumnHeader
    Friend WithEvents Relating_Account As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblSelectedSum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NewEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditThisEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FindRelatingAccountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CancelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenRelatingAccountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Active_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents LastYear As System.Windows.Forms.ColumnHeader
    Friend WithEvents LastMonth As System.Windows.Forms.ColumnHeader
    Friend WithEvents LastThree As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblSelectedYearlySum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmdClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents CallDIDNumberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PhoneSystemID As System.Windows.Forms.ColumnHeader
    Friend WithEvents EditPhoneSystemToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CopyToClipboardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ShowAllRowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OnlyShowActiveRowsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel10 As ToolStripStatusLabel
    Friend WithEvents lblShowing As ToolStripStatusLabel
End Class
