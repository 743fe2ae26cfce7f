<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPurchase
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPurchase))
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"54ef65w4f6werf4we65r", "Monitor", "C2100-D", "21"" Monitor", "LG", "1", "9876543210", "12", "50", "75", "this is a test"}, -1)
        Me.ToolStripMain = New System.Windows.Forms.ToolStrip
        Me.cmdOpen = New System.Windows.Forms.ToolStripButton
        Me.cmdReload = New System.Windows.Forms.ToolStripButton
        Me.cmdEdit = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.cmdSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.lblState = New System.Windows.Forms.ToolStripLabel
        Me.cmdViewLastInvoice = New System.Windows.Forms.ToolStripButton
        Me.StatusStripMain = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblID = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtProvider = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.dpInvoiceDate = New System.Windows.Forms.DateTimePicker
        Me.dpOrderDate = New System.Windows.Forms.DateTimePicker
        Me.cmdProvider = New System.Windows.Forms.Button
        Me.GroupBoxPurchasedFrom = New System.Windows.Forms.GroupBox
        Me.optHst = New System.Windows.Forms.RadioButton
        Me.optGstPst = New System.Windows.Forms.RadioButton
        Me.txtHstRate = New System.Windows.Forms.TextBox
        Me.cmdCalculateFromTotal = New System.Windows.Forms.Button
        Me.cmdCalculateFromSubTotal = New System.Windows.Forms.Button
        Me.txtPstRate = New System.Windows.Forms.TextBox
        Me.txtGstRate = New System.Windows.Forms.TextBox
        Me.txtTotal = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtHSTValue = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtPSTValue = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtGSTValue = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtSubTotal = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cmdScan = New System.Windows.Forms.Button
        Me.txtScan = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.txtReference = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtPoNumber = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtInvoiceNumber = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lstItems = New System.Windows.Forms.ListView
        Me.id_c = New System.Windows.Forms.ColumnHeader
        Me.RelationID_c = New System.Windows.Forms.ColumnHeader
        Me.Type_c = New System.Windows.Forms.ColumnHeader
        Me.Make_c = New System.Windows.Forms.ColumnHeader
        Me.Model_c = New System.Windows.Forms.ColumnHeader
        Me.Description_c = New System.Windows.Forms.ColumnHeader
        Me.Serial1_c = New System.Windows.Forms.ColumnHeader
        Me.Serial2_c = New System.Windows.Forms.ColumnHeader
        Me.Quantity_c = New System.Windows.Forms.ColumnHeader
        Me.Cost_c = New System.Windows.Forms.ColumnHeader
        Me.Price_c = New System.Windows.Forms.ColumnHeader
        Me.Note_c = New System.Windows.Forms.ColumnHeader
        Me.rcItemsList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EditSelectedToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.DuplicateThisEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator
        Me.CancelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStripItems = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel
        Me.lblListCountItems = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripItems = New System.Windows.Forms.ToolStrip
        Me.cmdItemsUsedNew = New System.Windows.Forms.ToolStripButton
        Me.cmdItemsUsedOpen = New System.Windows.Forms.ToolStripButton
        Me.cmdReloadItems = New System.Windows.Forms.ToolStripButton
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.lstDocuments = New System.Windows.Forms.ListView
        Me.ID_column = New System.Windows.Forms.ColumnHeader
        Me.RelationID_col = New System.Windows.Forms.ColumnHeader
        Me.DocumentsID = New System.Windows.Forms.ColumnHeader
        Me.RevisionID = New System.Windows.Forms.ColumnHeader
        Me.Date_Created = New System.Windows.Forms.ColumnHeader
        Me.CreatedBy = New System.Windows.Forms.ColumnHeader
        Me.FileName_c = New System.Windows.Forms.ColumnHeader
        Me.FileExtension = New System.Windows.Forms.ColumnHeader
        Me.StatusStripDocuments = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolStripDocuments = New System.Windows.Forms.ToolStrip
        Me.cmdNewDocument = New System.Windows.Forms.ToolStripButton
        Me.cmdReloadDocuments = New System.Windows.Forms.ToolStripButton
        Me.cmdViewInvoiceDirect = New System.Windows.Forms.ToolStripButton
        Me.rcDocumentList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.ViewInvoiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripMain.SuspendLayout()
        Me.StatusStripMain.SuspendLayout()
        Me.GroupBoxPurchasedFrom.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.rcItemsList.SuspendLayout()
        Me.StatusStripItems.SuspendLayout()
        Me.ToolStripItems.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.StatusStripDocuments.SuspendLayout()
        Me.ToolStripDocuments.SuspendLayout()
        Me.rcDocumentList.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripMain
        '
        Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdOpen, Me.cmdReload, Me.cmdEdit, Me.toolStripSeparator, Me.cmdSave, Me.ToolStripSeparator2, Me.lblState, Me.cmdViewLastInvoice})
        Me.ToolStripMain.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripMain.Name = "ToolStripMain"
        Me.ToolStripMain.Size = New System.Drawing.Size(970, 25)
        Me.ToolStripMain.TabIndex = 51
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
        'cmdViewLastInvoice
        '
        Me.cmdViewLastInvoice.Image = CType(resources.GetObject("cmdViewLastInvoice.Image"), System.Drawing.Image)
        Me.cmdViewLastInvoice.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdViewLastInvoice.Name = "cmdViewLastInvoice"
        Me.cmdViewLastInvoice.Size = New System.Drawing.Size(117, 22)
        Me.cmdViewLastInvoice.Text = "View Last Invoice"
        '
        'StatusStripMain
        '
        Me.StatusStripMain.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblID, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3, Me.lblStatus})
        Me.StatusStripMain.Location = New System.Drawing.Point(0, 597)
        Me.StatusStripMain.Name = "StatusStripMain"
        Me.StatusStripMain.Size = New System.Drawing.Size(970, 22)
        Me.StatusStripMain.TabIndex = 52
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
        Me.Label1.Location = New System.Drawing.Point(18, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "Provider"
        '
        'txtProvider
        '
        Me.txtProvider.Location = New System.Drawing.Point(96, 22)
        Me.txtProvider.Name = "txtProvider"
        Me.txtProvider.Size = New System.Drawing.Size(183, 20)
        Me.txtProvider.TabIndex = 54
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(68, 13)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "Invoice Date"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 79)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 57
        Me.Label3.Text = "Order Date"
        '
        'dpInvoiceDate
        '
        Me.dpInvoiceDate.CalendarMonthBackground = System.Drawing.SystemColors.Info
        Me.dpInvoiceDate.CustomFormat = "yyyy - MM - dd"
        Me.dpInvoiceDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpInvoiceDate.Location = New System.Drawing.Point(96, 48)
        Me.dpInvoiceDate.Name = "dpInvoiceDate"
        Me.dpInvoiceDate.Size = New System.Drawing.Size(119, 20)
        Me.dpInvoiceDate.TabIndex = 59
        '
        'dpOrderDate
        '
        Me.dpOrderDate.CustomFormat = "yyyy - MM - dd"
        Me.dpOrderDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpOrderDate.Location = New System.Drawing.Point(96, 74)
        Me.dpOrderDate.Name = "dpOrderDate"
        Me.dpOrderDate.Size = New System.Drawing.Size(119, 20)
        Me.dpOrderDate.TabIndex = 60
        '
        'cmdProvider
        '
        Me.cmdProvider.Location = New System.Drawing.Point(283, 21)
        Me.cmdProvider.Name = "cmdProvider"
        Me.cmdProvider.Size = New System.Drawing.Size(24, 21)
        Me.cmdProvider.TabIndex = 61
        Me.cmdProvider.Text = "<"
        Me.cmdProvider.UseVisualStyleBackColor = True
        '
        'GroupBoxPurchasedFrom
        '
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.optHst)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.optGstPst)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.txtHstRate)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.cmdCalculateFromTotal)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.cmdCalculateFromSubTotal)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.txtPstRate)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.txtGstRate)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.txtTotal)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.Label13)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.txtHSTValue)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.Label12)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.txtPSTValue)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.Label11)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.txtGSTValue)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.Label10)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.txtSubTotal)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.Label9)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.txtProvider)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.cmdProvider)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.Label1)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.dpOrderDate)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.Label2)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.dpInvoiceDate)
        Me.GroupBoxPurchasedFrom.Controls.Add(Me.Label3)
        Me.GroupBoxPurchasedFrom.Location = New System.Drawing.Point(12, 28)
        Me.GroupBoxPurchasedFrom.Name = "GroupBoxPurchasedFrom"
        Me.GroupBoxPurchasedFrom.Size = New System.Drawing.Size(328, 259)
        Me.GroupBoxPurchasedFrom.TabIndex = 62
        Me.GroupBoxPurchasedFrom.TabStop = False
        Me.GroupBoxPurchasedFrom.Text = "Purchased From"
        '
        'optHst
        '
        Me.optHst.AutoSize = True
        Me.optHst.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optHst.Location = New System.Drawing.Point(275, 195)
        Me.optHst.Name = "optHst"
        Me.optHst.Size = New System.Drawing.Size(47, 17)
        Me.optHst.TabIndex = 78
        Me.optHst.Text = "HST"
        Me.optHst.UseVisualStyleBackColor = True
        '
        'optGstPst
        '
        Me.optGstPst.AutoSize = True
        Me.optGstPst.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.optGstPst.Location = New System.Drawing.Point(275, 143)
        Me.optGstPst.Name = "optGstPst"
        Me.optGstPst.Size = New System.Drawing.Size(47, 43)
        Me.optGstPst.TabIndex = 77
        Me.optGstPst.Text = "GST" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "PST"
        Me.optGstPst.UseVisualStyleBackColor = True
        '
        'txtHstRate
        '
        Me.txtHstRate.Location = New System.Drawing.Point(221, 194)
        Me.txtHstRate.Name = "txtHstRate"
        Me.txtHstRate.Size = New System.Drawing.Size(49, 20)
        Me.txtHstRate.TabIndex = 76
        Me.txtHstRate.Text = "13"
        Me.txtHstRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdCalculateFromTotal
        '
        Me.cmdCalculateFromTotal.Location = New System.Drawing.Point(221, 218)
        Me.cmdCalculateFromTotal.Name = "cmdCalculateFromTotal"
        Me.cmdCalculateFromTotal.Size = New System.Drawing.Size(86, 23)
        Me.cmdCalculateFromTotal.TabIndex = 75
        Me.cmdCalculateFromTotal.Text = "Calculate ˄"
        Me.cmdCalculateFromTotal.UseVisualStyleBackColor = True
        '
        'cmdCalculateFromSubTotal
        '
        Me.cmdCalculateFromSubTotal.Location = New System.Drawing.Point(221, 114)
        Me.cmdCalculateFromSubTotal.Name = "cmdCalculateFromSubTotal"
        Me.cmdCalculateFromSubTotal.Size = New System.Drawing.Size(86, 23)
        Me.cmdCalculateFromSubTotal.TabIndex = 74
        Me.cmdCalculateFromSubTotal.Text = "Calculate ˅"
        Me.cmdCalculateFromSubTotal.UseVisualStyleBackColor = True
        '
        'txtPstRate
        '
        Me.txtPstRate.Location = New System.Drawing.Point(221, 168)
        Me.txtPstRate.Name = "txtPstRate"
        Me.txtPstRate.Size = New System.Drawing.Size(49, 20)
        Me.txtPstRate.TabIndex = 73
        Me.txtPstRate.Text = "9.5"
        Me.txtPstRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGstRate
        '
        Me.txtGstRate.Location = New System.Drawing.Point(221, 142)
        Me.txtGstRate.Name = "txtGstRate"
        Me.txtGstRate.Size = New System.Drawing.Size(49, 20)
        Me.txtGstRate.TabIndex = 72
        Me.txtGstRate.Text = "5"
        Me.txtGstRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(96, 220)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(119, 20)
        Me.txtTotal.TabIndex = 71
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(18, 223)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 13)
        Me.Label13.TabIndex = 70
        Me.Label13.Text = "Total"
        '
        'txtHSTValue
        '
        Me.txtHSTValue.Location = New System.Drawing.Point(96, 194)
        Me.txtHSTValue.Name = "txtHSTValue"
        Me.txtHSTValue.Size = New System.Drawing.Size(119, 20)
        Me.txtHSTValue.TabIndex = 69
        Me.txtHSTValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(18, 197)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(72, 13)
        Me.Label12.TabIndex = 68
        Me.Label12.Text = "HST (Harmo.)"
        '
        'txtPSTValue
        '
        Me.txtPSTValue.Location = New System.Drawing.Point(96, 168)
        Me.txtPSTValue.Name = "txtPSTValue"
        Me.txtPSTValue.Size = New System.Drawing.Size(119, 20)
        Me.txtPSTValue.TabIndex = 67
        Me.txtPSTValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(18, 171)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(62, 13)
        Me.Label11.TabIndex = 66
        Me.Label11.Text = "PST (Prov.)"
        '
        'txtGSTValue
        '
        Me.txtGSTValue.Location = New System.Drawing.Point(96, 142)
        Me.txtGSTValue.Name = "txtGSTValue"
        Me.txtGSTValue.Size = New System.Drawing.Size(119, 20)
        Me.txtGSTValue.TabIndex = 65
        Me.txtGSTValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(18, 145)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(73, 13)
        Me.Label10.TabIndex = 64
        Me.Label10.Text = "GST (Federal)"
        '
        'txtSubTotal
        '
        Me.txtSubTotal.Location = New System.Drawing.Point(96, 116)
        Me.txtSubTotal.Name = "txtSubTotal"
        Me.txtSubTotal.Size = New System.Drawing.Size(119, 20)
        Me.txtSubTotal.TabIndex = 63
        Me.txtSubTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(18, 119)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(53, 13)
        Me.Label9.TabIndex = 62
        Me.Label9.Text = "Sub Total"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdScan)
        Me.GroupBox1.Controls.Add(Me.txtScan)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtDescription)
        Me.GroupBox1.Controls.Add(Me.txtReference)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtPoNumber)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtInvoiceNumber)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Location = New System.Drawing.Point(355, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(605, 259)
        Me.GroupBox1.TabIndex = 63
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Purchase Information"
        '
        'cmdScan
        '
        Me.cmdScan.Location = New System.Drawing.Point(563, 19)
        Me.cmdScan.Name = "cmdScan"
        Me.cmdScan.Size = New System.Drawing.Size(24, 21)
        Me.cmdScan.TabIndex = 65
        Me.cmdScan.Text = "<"
        Me.cmdScan.UseVisualStyleBackColor = True
        '
        'txtScan
        '
        Me.txtScan.Location = New System.Drawing.Point(354, 20)
        Me.txtScan.Name = "txtScan"
        Me.txtScan.Size = New System.Drawing.Size(203, 20)
        Me.txtScan.TabIndex = 64
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(316, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 13)
        Me.Label8.TabIndex = 63
        Me.Label8.Text = "Scan"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(17, 119)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 62
        Me.Label7.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(105, 116)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(482, 124)
        Me.txtDescription.TabIndex = 61
        '
        'txtReference
        '
        Me.txtReference.Location = New System.Drawing.Point(105, 73)
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Size = New System.Drawing.Size(183, 20)
        Me.txtReference.TabIndex = 60
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(17, 76)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 13)
        Me.Label6.TabIndex = 59
        Me.Label6.Text = "Reference"
        '
        'txtPoNumber
        '
        Me.txtPoNumber.Location = New System.Drawing.Point(105, 47)
        Me.txtPoNumber.Name = "txtPoNumber"
        Me.txtPoNumber.Size = New System.Drawing.Size(183, 20)
        Me.txtPoNumber.TabIndex = 58
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(17, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 13)
        Me.Label5.TabIndex = 57
        Me.Label5.Text = "PO Number"
        '
        'txtInvoiceNumber
        '
        Me.txtInvoiceNumber.Location = New System.Drawing.Point(105, 21)
        Me.txtInvoiceNumber.Name = "txtInvoiceNumber"
        Me.txtInvoiceNumber.Size = New System.Drawing.Size(183, 20)
        Me.txtInvoiceNumber.TabIndex = 56
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(17, 24)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(82, 13)
        Me.Label4.TabIndex = 55
        Me.Label4.Text = "Invoice Number"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lstItems)
        Me.Panel1.Controls.Add(Me.StatusStripItems)
        Me.Panel1.Controls.Add(Me.ToolStripItems)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 3)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(934, 269)
        Me.Panel1.TabIndex = 64
        '
        'lstItems
        '
        Me.lstItems.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.id_c, Me.RelationID_c, Me.Type_c, Me.Make_c, Me.Model_c, Me.Description_c, Me.Serial1_c, Me.Serial2_c, Me.Quantity_c, Me.Cost_c, Me.Price_c, Me.Note_c})
        Me.lstItems.ContextMenuStrip = Me.rcItemsList
        Me.lstItems.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstItems.FullRowSelect = True
        Me.lstItems.HideSelection = False
        Me.lstItems.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.lstItems.Location = New System.Drawing.Point(0, 25)
        Me.lstItems.Name = "lstItems"
        Me.lstItems.Size = New System.Drawing.Size(934, 222)
        Me.lstItems.TabIndex = 4
        Me.lstItems.UseCompatibleStateImageBehavior = False
        Me.lstItems.View = System.Windows.Forms.View.Details
        '
        'id_c
        '
        Me.id_c.Text = "id"
        Me.id_c.Width = 0
        '
        'RelationID_c
        '
        Me.RelationID_c.Text = "Rel_ID"
        Me.RelationID_c.Width = 0
        '
        'Type_c
        '
        Me.Type_c.Text = "Type"
        Me.Type_c.Width = 80
        '
        'Make_c
        '
        Me.Make_c.Text = "Make"
        Me.Make_c.Width = 93
        '
        'Model_c
        '
        Me.Model_c.Text = "Model"
        Me.Model_c.Width = 115
        '
        'Description_c
        '
        Me.Description_c.Text = "Description"
        Me.Description_c.Width = 141
        '
        'Serial1_c
        '
        Me.Serial1_c.Text = "SerialNumber1"
        Me.Serial1_c.Width = 114
        '
        'Serial2_c
        '
        Me.Serial2_c.Text = "SerialNumber2"
        Me.Serial2_c.Width = 114
        '
        'Quantity_c
        '
        Me.Quantity_c.Text = "Quantity"
        Me.Quantity_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Quantity_c.Width = 56
        '
        'Cost_c
        '
        Me.Cost_c.Text = "Cost"
        Me.Cost_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Cost_c.Width = 83
        '
        'Price_c
        '
        Me.Price_c.Text = "Price"
        Me.Price_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Price_c.Width = 100
        '
        'Note_c
        '
        Me.Note_c.Text = "Note"
        Me.Note_c.Width = 0
        '
        'rcItemsList
        '
        Me.rcItemsList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewEntryToolStripMenuItem, Me.EditSelectedToolStripMenuItem, Me.ToolStripMenuItem1, Me.DuplicateThisEntryToolStripMenuItem, Me.ToolStripMenuItem2, Me.DeleteToolStripMenuItem, Me.ToolStripMenuItem3, Me.CancelToolStripMenuItem})
        Me.rcItemsList.Name = "rcItemsList"
        Me.rcItemsList.Size = New System.Drawing.Size(179, 132)
        '
        'NewEntryToolStripMenuItem
        '
        Me.NewEntryToolStripMenuItem.Enabled = False
        Me.NewEntryToolStripMenuItem.Name = "NewEntryToolStripMenuItem"
        Me.NewEntryToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.NewEntryToolStripMenuItem.Text = "New Entry"
        '
        'EditSelectedToolStripMenuItem
        '
        Me.EditSelectedToolStripMenuItem.Name = "EditSelectedToolStripMenuItem"
        Me.EditSelectedToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.EditSelectedToolStripMenuItem.Text = "Edit Selected"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(175, 6)
        '
        'DuplicateThisEntryToolStripMenuItem
        '
        Me.DuplicateThisEntryToolStripMenuItem.Enabled = False
        Me.DuplicateThisEntryToolStripMenuItem.Name = "DuplicateThisEntryToolStripMenuItem"
        Me.DuplicateThisEntryToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.DuplicateThisEntryToolStripMenuItem.Text = "Duplicate This Entry"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(175, 6)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Enabled = False
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(175, 6)
        '
        'CancelToolStripMenuItem
        '
        Me.CancelToolStripMenuItem.Name = "CancelToolStripMenuItem"
        Me.CancelToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.CancelToolStripMenuItem.Text = "Cancel"
        '
        'StatusStripItems
        '
        Me.StatusStripItems.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel5, Me.lblListCountItems, Me.ToolStripStatusLabel7})
        Me.StatusStripItems.Location = New System.Drawing.Point(0, 247)
        Me.StatusStripItems.Name = "StatusStripItems"
        Me.StatusStripItems.Size = New System.Drawing.Size(934, 22)
        Me.StatusStripItems.TabIndex = 9
        Me.StatusStripItems.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel5.Text = "List Count:"
        '
        'lblListCountItems
        '
        Me.lblListCountItems.Name = "lblListCountItems"
        Me.lblListCountItems.Size = New System.Drawing.Size(13, 17)
        Me.lblListCountItems.Text = "0"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel7.Text = "|"
        '
        'ToolStripItems
        '
        Me.ToolStripItems.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdItemsUsedNew, Me.cmdItemsUsedOpen, Me.cmdReloadItems})
        Me.ToolStripItems.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripItems.Name = "ToolStripItems"
        Me.ToolStripItems.Size = New System.Drawing.Size(934, 25)
        Me.ToolStripItems.TabIndex = 3
        Me.ToolStripItems.Text = "ToolStrip3"
        '
        'cmdItemsUsedNew
        '
        Me.cmdItemsUsedNew.Enabled = False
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
        Me.cmdItemsUsedOpen.Size = New System.Drawing.Size(47, 22)
        Me.cmdItemsUsedOpen.Text = "Edit"
        '
        'cmdReloadItems
        '
        Me.cmdReloadItems.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdReloadItems.Image = CType(resources.GetObject("cmdReloadItems.Image"), System.Drawing.Image)
        Me.cmdReloadItems.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReloadItems.Name = "cmdReloadItems"
        Me.cmdReloadItems.Size = New System.Drawing.Size(63, 22)
        Me.cmdReloadItems.Text = "&Reload"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 293)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(948, 301)
        Me.TabControl1.TabIndex = 65
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(940, 275)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Items"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lstDocuments)
        Me.TabPage2.Controls.Add(Me.StatusStripDocuments)
        Me.TabPage2.Controls.Add(Me.ToolStripDocuments)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(940, 275)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Documents"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lstDocuments
        '
        Me.lstDocuments.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ID_column, Me.RelationID_col, Me.DocumentsID, Me.RevisionID, Me.Date_Created, Me.CreatedBy, Me.FileName_c, Me.FileExtension})
        Me.lstDocuments.ContextMenuStrip = Me.rcDocumentList
        Me.lstDocuments.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstDocuments.FullRowSelect = True
        Me.lstDocuments.HideSelection = False
        Me.lstDocuments.Location = New System.Drawing.Point(3, 28)
        Me.lstDocuments.Name = "lstDocuments"
        Me.lstDocuments.Size = New System.Drawing.Size(934, 222)
        Me.lstDocuments.TabIndex = 11
        Me.lstDocuments.UseCompatibleStateImageBehavior = False
        Me.lstDocuments.View = System.Windows.Forms.View.Details
        '
        'ID_column
        '
        Me.ID_column.Text = "ID"
        Me.ID_column.Width = 0
        '
        'RelationID_col
        '
        Me.RelationID_col.Text = "RelationID"
        Me.RelationID_col.Width = 0
        '
        'DocumentsID
        '
        Me.DocumentsID.Text = "Documents ID"
        Me.DocumentsID.Width = 0
        '
        'RevisionID
        '
        Me.RevisionID.Text = "RevisionID"
        Me.RevisionID.Width = 0
        '
        'Date_Created
        '
        Me.Date_Created.Text = "Date Created"
        Me.Date_Created.Width = 131
        '
        'CreatedBy
        '
        Me.CreatedBy.Text = "Created By"
        Me.CreatedBy.Width = 203
        '
        'FileName_c
        '
        Me.FileName_c.Text = "File Name"
        Me.FileName_c.Width = 366
        '
        'FileExtension
        '
        Me.FileExtension.Text = "File Extension"
        Me.FileExtension.Width = 0
        '
        'StatusStripDocuments
        '
        Me.StatusStripDocuments.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel8})
        Me.StatusStripDocuments.Location = New System.Drawing.Point(3, 250)
        Me.StatusStripDocuments.Name = "StatusStripDocuments"
        Me.StatusStripDocuments.Size = New System.Drawing.Size(934, 22)
        Me.StatusStripDocuments.TabIndex = 12
        Me.StatusStripDocuments.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel4.Text = "List Count:"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(13, 17)
        Me.ToolStripStatusLabel6.Text = "0"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel8.Text = "|"
        '
        'ToolStripDocuments
        '
        Me.ToolStripDocuments.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNewDocument, Me.cmdReloadDocuments, Me.cmdViewInvoiceDirect})
        Me.ToolStripDocuments.Location = New System.Drawing.Point(3, 3)
        Me.ToolStripDocuments.Name = "ToolStripDocuments"
        Me.ToolStripDocuments.Size = New System.Drawing.Size(934, 25)
        Me.ToolStripDocuments.TabIndex = 10
        Me.ToolStripDocuments.Text = "ToolStrip3"
        '
        'cmdNewDocument
        '
        Me.cmdNewDocument.Enabled = False
        Me.cmdNewDocument.Image = CType(resources.GetObject("cmdNewDocument.Image"), System.Drawing.Image)
        Me.cmdNewDocument.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNewDocument.Name = "cmdNewDocument"
        Me.cmdNewDocument.Size = New System.Drawing.Size(51, 22)
        Me.cmdNewDocument.Text = "&New"
        '
        'cmdReloadDocuments
        '
        Me.cmdReloadDocuments.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdReloadDocuments.Image = CType(resources.GetObject("cmdReloadDocuments.Image"), System.Drawing.Image)
        Me.cmdReloadDocuments.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReloadDocuments.Name = "cmdReloadDocuments"
        Me.cmdReloadDocuments.Size = New System.Drawing.Size(63, 22)
        Me.cmdReloadDocuments.Text = "&Reload"
        '
        'cmdViewInvoiceDirect
        '
        Me.cmdViewInvoiceDirect.Image = CType(resources.GetObject("cmdViewInvoiceDirect.Image"), System.Drawing.Image)
        Me.cmdViewInvoiceDirect.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdViewInvoiceDirect.Name = "cmdViewInvoiceDirect"
        Me.cmdViewInvoiceDirect.Size = New System.Drawing.Size(93, 22)
        Me.cmdViewInvoiceDirect.Text = "View Invoice"
        '
        'rcDocumentList
        '
        Me.rcDocumentList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripSeparator1, Me.ViewInvoiceToolStripMenuItem, Me.ToolStripSeparator3, Me.ToolStripMenuItem7, Me.ToolStripSeparator4, Me.ToolStripMenuItem8})
        Me.rcDocumentList.Name = "rcItemsList"
        Me.rcDocumentList.Size = New System.Drawing.Size(141, 110)
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Enabled = False
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(140, 22)
        Me.ToolStripMenuItem4.Text = "New Entry"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(137, 6)
        '
        'ViewInvoiceToolStripMenuItem
        '
        Me.ViewInvoiceToolStripMenuItem.Name = "ViewInvoiceToolStripMenuItem"
        Me.ViewInvoiceToolStripMenuItem.Size = New System.Drawing.Size(140, 22)
        Me.ViewInvoiceToolStripMenuItem.Text = "View Invoice"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(137, 6)
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Enabled = False
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(140, 22)
        Me.ToolStripMenuItem7.Text = "Delete"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(137, 6)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(140, 22)
        Me.ToolStripMenuItem8.Text = "Cancel"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'frmPurchase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(970, 619)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBoxPurchasedFrom)
        Me.Controls.Add(Me.StatusStripMain)
        Me.Controls.Add(Me.ToolStripMain)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPurchase"
        Me.Text = "Purchase"
        Me.ToolStripMain.ResumeLayout(False)
        Me.ToolStripMain.PerformLayout()
        Me.StatusStripMain.ResumeLayout(False)
        Me.StatusStripMain.PerformLayout()
        Me.GroupBoxPurchasedFrom.ResumeLayout(False)
        Me.GroupBoxPurchasedFrom.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.rcItemsList.ResumeLayout(False)
        Me.StatusStripItems.ResumeLayout(False)
        Me.StatusStripItems.PerformLayout()
        Me.ToolStripItems.ResumeLayout(False)
        Me.ToolStripItems.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.StatusStripDocuments.ResumeLayout(False)
        Me.StatusStripDocuments.PerformLayout()
        Me.ToolStripDocuments.ResumeLayout(False)
        Me.ToolStripDocuments.PerformLayout()
        Me.rcDocumentList.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripMain As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdReload As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblState As System.Windows.Forms.ToolStripLabel
    Friend WithEvents StatusStripMain As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblID As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtProvider As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dpInvoiceDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpOrderDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdProvider As System.Windows.Forms.Button
    Friend WithEvents GroupBoxPurchasedFrom As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtReference As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtPoNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtInvoiceNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lstItems As System.Windows.Forms.ListView
    Friend WithEvents ToolStripItems As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdItemsUsedNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdItemsUsedOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents id_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Type_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Make_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Model_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Description_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Serial1_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Serial2_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Quantity_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cost_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Price_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Note_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusStripItems As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblListCountItems As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmdScan As System.Windows.Forms.Button
    Friend WithEvents txtScan As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents RelationID_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents rcItemsList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents NewEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EditSelectedToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DuplicateThisEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DeleteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CancelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lstDocuments As System.Windows.Forms.ListView
    Friend WithEvents ID_column As System.Windows.Forms.ColumnHeader
    Friend WithEvents Date_Created As System.Windows.Forms.ColumnHeader
    Friend WithEvents CreatedBy As System.Windows.Forms.ColumnHeader
    Friend WithEvents FileName_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents StatusStripDocuments As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripDocuments As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdNewDocument As System.Windows.Forms.ToolStripButton
    Friend WithEvents FileExtension As System.Windows.Forms.ColumnHeader
    Friend WithEvents RelationID_col As System.Windows.Forms.ColumnHeader
    Friend WithEvents DocumentsID As System.Windows.Forms.ColumnHeader
    Friend WithEvents RevisionID As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdReloadDocuments As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdReloadItems As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdViewInvoiceDirect As System.Windows.Forms.ToolStripButton
    Friend WithEvents rcDocumentList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ViewInvoiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdViewLastInvoice As System.Windows.Forms.ToolStripButton
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtHSTValue As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtPSTValue As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtGSTValue As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSubTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtHstRate As System.Windows.Forms.TextBox
    Friend WithEvents cmdCalculateFromTotal As System.Windows.Forms.Button
    Friend WithEvents cmdCalculateFromSubTotal As System.Windows.Forms.Button
    Friend WithEvents txtPstRate As System.Windows.Forms.TextBox
    Friend WithEvents txtGstRate As System.Windows.Forms.TextBox
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents optHst As System.Windows.Forms.RadioButton
    Friend WithEvents optGstPst As System.Windows.Forms.RadioButton
End Class
