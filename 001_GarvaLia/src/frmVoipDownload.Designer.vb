<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVoipDownload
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVoipDownload))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdDownloadVoipMS = New System.Windows.Forms.ToolStripButton()
        Me.cmdFetchSubAccount = New System.Windows.Forms.ToolStripButton()
        Me.cmdUpdateVoipMS = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdFetchUnlimitel = New System.Windows.Forms.ToolStripButton()
        Me.cmdGoToUnlimitel = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblMainURL = New System.Windows.Forms.ToolStripStatusLabel()
        Me.WebBrowserMain = New System.Windows.Forms.WebBrowser()
        Me.TabControlMain = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdSendKeys = New System.Windows.Forms.Button()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lstSubAccount = New System.Windows.Forms.ListView()
        Me.DID_Number_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Reference_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BillingType_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Protocol_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Monthly_Fee = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Rate_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.NextBillDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.PurchaseDate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblSubAccountListCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.TabControlCDR = New System.Windows.Forms.TabControl()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.WebBrowserCDR = New System.Windows.Forms.WebBrowser()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.lstCDR = New System.Windows.Forms.ListView()
        Me.id_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Date_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Account_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Source_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Destination_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Description_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Duration_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Seconds_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Rate_col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Total_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.StatusStrip3 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblCdrListCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.cmdFetchCdrFromVoipMS = New System.Windows.Forms.ToolStripButton()
        Me.cmdDownloadTheseRecords = New System.Windows.Forms.ToolStripButton()
        Me.cmdSaveCdrFromVoipMS = New System.Windows.Forms.ToolStripButton()
        Me.cmdSaveCDRFromUnlimitel = New System.Windows.Forms.ToolStripButton()
        Me.cmdFetchCdrFromUnlimitel = New System.Windows.Forms.ToolStripButton()
        Me.cmdImportFromFile = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControlMain.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.StatusStrip2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabControlCDR.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.StatusStrip3.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdDownloadVoipMS, Me.cmdFetchSubAccount, Me.cmdUpdateVoipMS, Me.ToolStripSeparator2, Me.cmdFetchUnlimitel, Me.cmdGoToUnlimitel, Me.ToolStripSeparator1})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1113, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdDownloadVoipMS
        '
        Me.cmdDownloadVoipMS.Image = My.Resources.Resources.VoipMS
        Me.cmdDownloadVoipMS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDownloadVoipMS.Name = "cmdDownloadVoipMS"
        Me.cmdDownloadVoipMS.Size = New System.Drawing.Size(102, 22)
        Me.cmdDownloadVoipMS.Text = "Go To VoIP.ms"
        '
        'cmdFetchSubAccount
        '
        Me.cmdFetchSubAccount.Image = My.Resources.Resources.Download2
        Me.cmdFetchSubAccount.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdFetchSubAccount.Name = "cmdFetchSubAccount"
        Me.cmdFetchSubAccount.Size = New System.Drawing.Size(101, 22)
        Me.cmdFetchSubAccount.Text = "Fetch VoIP.ms"
        '
        'cmdUpdateVoipMS
        '
        Me.cmdUpdateVoipMS.Image = My.Resources.Resources.Send
        Me.cmdUpdateVoipMS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdUpdateVoipMS.Name = "cmdUpdateVoipMS"
        Me.cmdUpdateVoipMS.Size = New System.Drawing.Size(96, 22)
        Me.cmdUpdateVoipMS.Text = "Save VoIP.ms"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'cmdFetchUnlimitel
        '
        Me.cmdFetchUnlimitel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdFetchUnlimitel.Image = My.Resources.Resources.Download2
        Me.cmdFetchUnlimitel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdFetchUnlimitel.Name = "cmdFetchUnlimitel"
        Me.cmdFetchUnlimitel.Size = New System.Drawing.Size(107, 22)
        Me.cmdFetchUnlimitel.Text = "Fetch Unlimitel"
        '
        'cmdGoToUnlimitel
        '
        Me.cmdGoToUnlimitel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdGoToUnlimitel.Image = My.Resources.Resources.Unlimitel
        Me.cmdGoToUnlimitel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdGoToUnlimitel.Name = "cmdGoToUnlimitel"
        Me.cmdGoToUnlimitel.Size = New System.Drawing.Size(108, 22)
        Me.cmdGoToUnlimitel.Text = "Go To Unlimitel"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblStatus, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel2, Me.lblMainURL})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 573)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1113, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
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
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel2.Text = "URL:"
        '
        'lblMainURL
        '
        Me.lblMainURL.Name = "lblMainURL"
        Me.lblMainURL.Size = New System.Drawing.Size(29, 17)
        Me.lblMainURL.Text = "N/A"
        '
        'WebBrowserMain
        '
        Me.WebBrowserMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowserMain.Location = New System.Drawing.Point(3, 3)
        Me.WebBrowserMain.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserMain.Name = "WebBrowserMain"
        Me.WebBrowserMain.ScriptErrorsSuppressed = True
        Me.WebBrowserMain.Size = New System.Drawing.Size(1099, 516)
        Me.WebBrowserMain.TabIndex = 2
        '
        'TabControlMain
        '
        Me.TabControlMain.Controls.Add(Me.TabPage1)
        Me.TabControlMain.Controls.Add(Me.TabPage2)
        Me.TabControlMain.Controls.Add(Me.TabPage3)
        Me.TabControlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlMain.Location = New System.Drawing.Point(0, 25)
        Me.TabControlMain.Name = "TabControlMain"
        Me.TabControlMain.SelectedIndex = 0
        Me.TabControlMain.Size = New System.Drawing.Size(1113, 548)
        Me.TabControlMain.TabIndex = 3
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.WebBrowserMain)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1105, 522)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "VoIP.MS Navigator"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdSendKeys)
        Me.GroupBox1.Controls.Add(Me.txtPassword)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtUserName)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(214, 122)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Send Login info"
        Me.GroupBox1.Visible = False
        '
        'cmdSendKeys
        '
        Me.cmdSendKeys.Location = New System.Drawing.Point(81, 77)
        Me.cmdSendKeys.Name = "cmdSendKeys"
        Me.cmdSendKeys.Size = New System.Drawing.Size(112, 23)
        Me.cmdSendKeys.TabIndex = 4
        Me.cmdSendKeys.Text = "Send Keys"
        Me.cmdSendKeys.UseVisualStyleBackColor = True
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(81, 51)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(112, 20)
        Me.txtPassword.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(53, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Password"
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(81, 25)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(112, 20)
        Me.txtUserName.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(60, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "User Name"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lstSubAccount)
        Me.TabPage2.Controls.Add(Me.StatusStrip2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1105, 522)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "List of Sub Accounts"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lstSubAccount
        '
        Me.lstSubAccount.BackColor = System.Drawing.SystemColors.Window
        Me.lstSubAccount.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.DID_Number_c, Me.Reference_c, Me.BillingType_c, Me.Protocol_c, Me.Monthly_Fee, Me.Rate_c, Me.NextBillDate, Me.PurchaseDate})
        Me.lstSubAccount.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstSubAccount.FullRowSelect = True
        Me.lstSubAccount.HideSelection = False
        Me.lstSubAccount.Location = New System.Drawing.Point(3, 3)
        Me.lstSubAccount.Name = "lstSubAccount"
        Me.lstSubAccount.Size = New System.Drawing.Size(1099, 494)
        Me.lstSubAccount.TabIndex = 3
        Me.lstSubAccount.UseCompatibleStateImageBehavior = False
        Me.lstSubAccount.View = System.Windows.Forms.View.Details
        '
        'DID_Number_c
        '
        Me.DID_Number_c.Text = "DID Number"
        Me.DID_Number_c.Width = 192
        '
        'Reference_c
        '
        Me.Reference_c.Text = "Reference"
        Me.Reference_c.Width = 166
        '
        'BillingType_c
        '
        Me.BillingType_c.Text = "Billing Type"
        Me.BillingType_c.Width = 188
        '
        'Protocol_c
        '
        Me.Protocol_c.Text = "Protocol"
        Me.Protocol_c.Width = 87
        '
        'Monthly_Fee
        '
        Me.Monthly_Fee.Text = "Monthly Fee"
        Me.Monthly_Fee.Width = 97
        '
        'Rate_c
        '
        Me.Rate_c.Text = "Rate"
        Me.Rate_c.Width = 100
        '
        'NextBillDate
        '
        Me.NextBillDate.Text = "Next Bill Date"
        Me.NextBillDate.Width = 104
        '
        'PurchaseDate
        '
        Me.PurchaseDate.Text = "Purchase Date"
        Me.PurchaseDate.Width = 99
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.lblSubAccountListCount})
        Me.StatusStrip2.Location = New System.Drawing.Point(3, 497)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(1099, 22)
        Me.StatusStrip2.TabIndex = 4
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel3.Text = "List Count:"
        '
        'lblSubAccountListCount
        '
        Me.lblSubAccountListCount.Name = "lblSubAccountListCount"
        Me.lblSubAccountListCount.Size = New System.Drawing.Size(29, 17)
        Me.lblSubAccountListCount.Text = "N/A"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.TabControlCDR)
        Me.TabPage3.Controls.Add(Me.ToolStrip2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1105, 522)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "List Of CDR"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabControlCDR
        '
        Me.TabControlCDR.Controls.Add(Me.TabPage4)
        Me.TabControlCDR.Controls.Add(Me.TabPage5)
        Me.TabControlCDR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlCDR.Location = New System.Drawing.Point(0, 25)
        Me.TabControlCDR.Name = "TabControlCDR"
        Me.TabControlCDR.SelectedIndex = 0
        Me.TabControlCDR.Size = New System.Drawing.Size(1105, 497)
        Me.TabControlCDR.TabIndex = 2
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.WebBrowserCDR)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(1097, 471)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Web Browser"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'WebBrowserCDR
        '
        Me.WebBrowserCDR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowserCDR.Location = New System.Drawing.Point(3, 3)
        Me.WebBrowserCDR.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowserCDR.Name = "WebBrowserCDR"
        Me.WebBrowserCDR.ScriptErrorsSuppressed = True
        Me.WebBrowserCDR.Size = New System.Drawing.Size(1091, 465)
        Me.WebBrowserCDR.TabIndex = 1
        Me.WebBrowserCDR.Url = New System.Uri("http://www.google.com", System.UriKind.Absolute)
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.lstCDR)
        Me.TabPage5.Controls.Add(Me.StatusStrip3)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(1097, 471)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "Table of CDR"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'lstCDR
        '
        Me.lstCDR.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.id_c, Me.Date_c, Me.Account_c, Me.Source_c, Me.Destination_c, Me.Description_c, Me.Duration_c, Me.Seconds_c, Me.Rate_col, Me.Total_c})
        Me.lstCDR.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstCDR.FullRowSelect = True
        Me.lstCDR.HideSelection = False
        Me.lstCDR.Location = New System.Drawing.Point(3, 3)
        Me.lstCDR.Name = "lstCDR"
        Me.lstCDR.Size = New System.Drawing.Size(1091, 443)
        Me.lstCDR.TabIndex = 0
        Me.lstCDR.UseCompatibleStateImageBehavior = False
        Me.lstCDR.View = System.Windows.Forms.View.Details
        '
        'id_c
        '
        Me.id_c.Text = "id"
        Me.id_c.Width = 0
        '
        'Date_c
        '
        Me.Date_c.Text = "Date"
        Me.Date_c.Width = 116
        '
        'Account_c
        '
        Me.Account_c.Text = "Account"
        Me.Account_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Account_c.Width = 128
        '
        'Source_c
        '
        Me.Source_c.Text = "Source"
        Me.Source_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Source_c.Width = 215
        '
        'Destination_c
        '
        Me.Destination_c.Text = "Destination"
        Me.Destination_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Destination_c.Width = 173
        '
        'Description_c
        '
        Me.Description_c.Text = "Description"
        Me.Description_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Description_c.Width = 141
        '
        'Duration_c
        '
        Me.Duration_c.Text = "Duration"
        Me.Duration_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Duration_c.Width = 0
        '
        'Seconds_c
        '
        Me.Seconds_c.Text = "Secs"
        Me.Seconds_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Rate_col
        '
        Me.Rate_col.Text = "Rate"
        Me.Rate_col.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Rate_col.Width = 84
        '
        'Total_c
        '
        Me.Total_c.Text = "Total"
        Me.Total_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Total_c.Width = 81
        '
        'StatusStrip3
        '
        Me.StatusStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel5, Me.lblCdrListCount})
        Me.StatusStrip3.Location = New System.Drawing.Point(3, 446)
        Me.StatusStrip3.Name = "StatusStrip3"
        Me.StatusStrip3.Size = New System.Drawing.Size(1091, 22)
        Me.StatusStrip3.TabIndex = 2
        Me.StatusStrip3.Text = "StatusStrip3"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(58, 17)
        Me.ToolStripStatusLabel5.Text = "ListCount"
        '
        'lblCdrListCount
        '
        Me.lblCdrListCount.Name = "lblCdrListCount"
        Me.lblCdrListCount.Size = New System.Drawing.Size(13, 17)
        Me.lblCdrListCount.Text = "0"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdFetchCdrFromVoipMS, Me.cmdDownloadTheseRecords, Me.cmdImportFromFile, Me.cmdSaveCdrFromVoipMS, Me.cmdSaveCDRFromUnlimitel, Me.cmdFetchCdrFromUnlimitel})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(1105, 25)
        Me.ToolStrip2.TabIndex = 1
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'cmdFetchCdrFromVoipMS
        '
        Me.cmdFetchCdrFromVoipMS.Image = My.Resources.Resources.Download2
        Me.cmdFetchCdrFromVoipMS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdFetchCdrFromVoipMS.Name = "cmdFetchCdrFromVoipMS"
        Me.cmdFetchCdrFromVoipMS.Size = New System.Drawing.Size(158, 22)
        Me.cmdFetchCdrFromVoipMS.Text = "Fetch CDR From VoIP.ms"
        '
        'cmdDownloadTheseRecords
        '
        Me.cmdDownloadTheseRecords.Image = My.Resources.Resources.Options2
        Me.cmdDownloadTheseRecords.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDownloadTheseRecords.Name = "cmdDownloadTheseRecords"
        Me.cmdDownloadTheseRecords.Size = New System.Drawing.Size(159, 22)
        Me.cmdDownloadTheseRecords.Text = "Download These Records"
        '
        'cmdSaveCdrFromVoipMS
        '
        Me.cmdSaveCdrFromVoipMS.Image = My.Resources.Resources.Send
        Me.cmdSaveCdrFromVoipMS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSaveCdrFromVoipMS.Name = "cmdSaveCdrFromVoipMS"
        Me.cmdSaveCdrFromVoipMS.Size = New System.Drawing.Size(151, 22)
        Me.cmdSaveCdrFromVoipMS.Text = "Save CDR from VoIP.ms"
        '
        'cmdSaveCDRFromUnlimitel
        '
        Me.cmdSaveCDRFromUnlimitel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdSaveCDRFromUnlimitel.Enabled = False
        Me.cmdSaveCDRFromUnlimitel.Image = My.Resources.Resources.Send
        Me.cmdSaveCDRFromUnlimitel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSaveCDRFromUnlimitel.Name = "cmdSaveCDRFromUnlimitel"
        Me.cmdSaveCDRFromUnlimitel.Size = New System.Drawing.Size(151, 22)
        Me.cmdSaveCDRFromUnlimitel.Text = "Save CDR from VoIP.ms"
        '
        'cmdFetchCdrFromUnlimitel
        '
        Me.cmdFetchCdrFromUnlimitel.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdFetchCdrFromUnlimitel.Image = My.Resources.Resources.Download2
        Me.cmdFetchCdrFromUnlimitel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdFetchCdrFromUnlimitel.Name = "cmdFetchCdrFromUnlimitel"
        Me.cmdFetchCdrFromUnlimitel.Size = New System.Drawing.Size(164, 22)
        Me.cmdFetchCdrFromUnlimitel.Text = "Fetch CDR From Unlimitel"
        '
        'cmdImportFromFile
        '
        Me.cmdImportFromFile.Image = My.Resources.Resources.Options2
        Me.cmdImportFromFile.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdImportFromFile.Name = "cmdImportFromFile"
        Me.cmdImportFromFile.Size = New System.Drawing.Size(115, 22)
        Me.cmdImportFromFile.Text = "Import From File"
        '
        'frmVoipDownload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1113, 595)
        Me.Controls.Add(Me.TabControlMain)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVoipDownload"
        Me.Text = "VoIP Download"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControlMain.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabControlCDR.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.StatusStrip3.ResumeLayout(False)
        Me.StatusStrip3.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents cmdDownloadVoipMS As ToolStripButton
    Friend WithEvents lblStatus As ToolStripStatusLabel
    Friend WithEvents WebBrowserMain As WebBrowser
    Friend WithEvents TabControlMain As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents lstSubAccount As ListView
    Friend WithEvents Reference_c As ColumnHeader
    Friend WithEvents DID_Number_c As ColumnHeader
    Friend WithEvents BillingType_c As ColumnHeader
    Friend WithEvents Protocol_c As ColumnHeader
    Friend WithEvents Monthly_Fee As ColumnHeader
    Friend WithEvents Rate_c As ColumnHeader
    Friend WithEvents cmdFetchSubAccount As ToolStripButton
    Friend WithEvents NextBillDate As ColumnHeader
    Friend WithEvents PurchaseDate As ColumnHeader
    Friend WithEvents StatusStrip2 As StatusStrip
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents lblSubAccountListCount As ToolStripStatusLabel
    Friend WithEvents ToolStripSeparator2 As ToolStripSeparator
    Friend WithEvents cmdUpdateVoipMS As ToolStripButton
    Friend WithEvents ToolStripStatusLabel4 As ToolStripStatusLabel
    Friend WithEvents cmdGoToUnlimitel As ToolStripButton
    Friend WithEvents cmdFetchUnlimitel As ToolStripButton
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents cmdSendKeys As Button
    Friend WithEvents txtPassword As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtUserName As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ToolStripSeparator1 As ToolStripSeparator
    Friend WithEvents ToolStrip2 As ToolStrip
    Friend WithEvents cmdFetchCdrFromVoipMS As ToolStripButton
    Friend WithEvents cmdFetchCdrFromUnlimitel As ToolStripButton
    Friend WithEvents cmdSaveCdrFromVoipMS As ToolStripButton
    Friend WithEvents TabControlCDR As TabControl
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents WebBrowserCDR As WebBrowser
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents lblMainURL As ToolStripStatusLabel
    Friend WithEvents lstCDR As ListView
    Friend WithEvents Date_c As ColumnHeader
    Friend WithEvents Account_c As ColumnHeader
    Friend WithEvents Source_c As ColumnHeader
    Friend WithEvents Destination_c As ColumnHeader
    Friend WithEvents Description_c As ColumnHeader
    Friend WithEvents Duration_c As ColumnHeader
    Friend WithEvents Seconds_c As ColumnHeader
    Friend WithEvents Rate_col As ColumnHeader
    Friend WithEvents Total_c As ColumnHeader
    Friend WithEvents cmdDownloadTheseRecords As ToolStripButton
    Friend WithEvents StatusStrip3 As StatusStrip
    Friend WithEvents ToolStripStatusLabel5 As ToolStripStatusLabel
    Friend WithEvents lblCdrListCount As ToolStripStatusLabel
    Friend WithEvents id_c As ColumnHeader
    Friend WithEvents cmdSaveCDRFromUnlimitel As ToolStripButton
    Friend WithEvents cmdImportFromFile As ToolStripButton
End Class
