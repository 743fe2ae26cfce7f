<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVoipSpendingEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVoipSpendingEdit))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblID = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdClose = New System.Windows.Forms.ToolStripButton()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboProvider = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtProtocol = New System.Windows.Forms.TextBox()
        Me.txtBillingType = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtMonthlyFee = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtRate = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.dpPurchaseDate = New System.Windows.Forms.DateTimePicker()
        Me.dpNextBilling = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtReference = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtDidNumber = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtRelatingAccount = New System.Windows.Forms.TextBox()
        Me.cmdAccount = New System.Windows.Forms.Button()
        Me.chkPurchaseDate = New System.Windows.Forms.CheckBox()
        Me.chkNextBilling = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkActive_DID = New System.Windows.Forms.CheckBox()
        Me.StatusStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(-15, 204)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 13)
        Me.Label1.TabIndex = 21
        Me.Label1.Text = "Description"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblID, Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.lblStatus})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 318)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(587, 22)
        Me.StatusStrip1.TabIndex = 23
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblID
        '
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(29, 17)
        Me.lblID.Text = "N/A"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel1.Text = "|"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel2.Text = "Status:"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(29, 17)
        Me.lblStatus.Text = "N/A"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNew, Me.cmdSave, Me.ToolStripSeparator1, Me.cmdClose})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(587, 25)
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
        'cmdSave
        '
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(51, 22)
        Me.cmdSave.Text = "&Save"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'cmdClose
        '
        Me.cmdClose.Image = My.Resources.Resources.Cancel
        Me.cmdClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(56, 22)
        Me.cmdClose.Text = "&Close"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(93, 201)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(477, 98)
        Me.txtDescription.TabIndex = 22
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(-15, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Provider"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboProvider
        '
        Me.cboProvider.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProvider.FormattingEnabled = True
        Me.cboProvider.Items.AddRange(New Object() {"Babytel", "BV", "Securenet", "Unlimitel", "VoIP.MS"})
        Me.cboProvider.Location = New System.Drawing.Point(93, 88)
        Me.cboProvider.Name = "cboProvider"
        Me.cboProvider.Size = New System.Drawing.Size(171, 21)
        Me.cboProvider.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(-15, 170)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Protocol"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtProtocol
        '
        Me.txtProtocol.Location = New System.Drawing.Point(93, 167)
        Me.txtProtocol.Name = "txtProtocol"
        Me.txtProtocol.Size = New System.Drawing.Size(171, 20)
        Me.txtProtocol.TabIndex = 10
        '
        'txtBillingType
        '
        Me.txtBillingType.Location = New System.Drawing.Point(93, 141)
        Me.txtBillingType.Name = "txtBillingType"
        Me.txtBillingType.Size = New System.Drawing.Size(171, 20)
        Me.txtBillingType.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(-15, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Billing Type"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMonthlyFee
        '
        Me.txtMonthlyFee.Location = New System.Drawing.Point(382, 89)
        Me.txtMonthlyFee.Name = "txtMonthlyFee"
        Me.txtMonthlyFee.Size = New System.Drawing.Size(188, 20)
        Me.txtMonthlyFee.TabIndex = 14
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(274, 92)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Monthly Fee"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRate
        '
        Me.txtRate.Location = New System.Drawing.Point(382, 115)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Size = New System.Drawing.Size(188, 20)
        Me.txtRate.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(274, 118)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(102, 13)
        Me.Label7.TabIndex = 15
        Me.Label7.Text = "Rate"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(274, 144)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(102, 13)
        Me.Label8.TabIndex = 17
        Me.Label8.Text = "Purchase Date"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dpPurchaseDate
        '
        Me.dpPurchaseDate.CustomFormat = "yyyy - MMM - dd,   ddd"
        Me.dpPurchaseDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpPurchaseDate.Location = New System.Drawing.Point(382, 141)
        Me.dpPurchaseDate.Name = "dpPurchaseDate"
        Me.dpPurchaseDate.Size = New System.Drawing.Size(152, 20)
        Me.dpPurchaseDate.TabIndex = 18
        '
        'dpNextBilling
        '
        Me.dpNextBilling.CustomFormat = "yyyy - MMM - dd,   ddd"
        Me.dpNextBilling.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpNextBilling.Location = New System.Drawing.Point(382, 167)
        Me.dpNextBilling.Name = "dpNextBilling"
        Me.dpNextBilling.Size = New System.Drawing.Size(152, 20)
        Me.dpNextBilling.TabIndex = 20
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(274, 170)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(102, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Next Billing"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReference
        '
        Me.txtReference.Location = New System.Drawing.Point(93, 115)
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Size = New System.Drawing.Size(171, 20)
        Me.txtReference.TabIndex = 6
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(-15, 118)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(102, 13)
        Me.Label10.TabIndex = 5
        Me.Label10.Text = "Reference"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDidNumber
        '
        Me.txtDidNumber.Location = New System.Drawing.Point(93, 62)
        Me.txtDidNumber.Name = "txtDidNumber"
        Me.txtDidNumber.Size = New System.Drawing.Size(171, 20)
        Me.txtDidNumber.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(-15, 65)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(102, 13)
        Me.Label12.TabIndex = 1
        Me.Label12.Text = "DID Number"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(274, 65)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(102, 13)
        Me.Label13.TabIndex = 119
        Me.Label13.Text = "Relating Account"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRelatingAccount
        '
        Me.txtRelatingAccount.Location = New System.Drawing.Point(382, 62)
        Me.txtRelatingAccount.Name = "txtRelatingAccount"
        Me.txtRelatingAccount.ReadOnly = True
        Me.txtRelatingAccount.Size = New System.Drawing.Size(171, 20)
        Me.txtRelatingAccount.TabIndex = 11
        '
        'cmdAccount
        '
        Me.cmdAccount.Location = New System.Drawing.Point(555, 61)
        Me.cmdAccount.Name = "cmdAccount"
        Me.cmdAccount.Size = New System.Drawing.Size(15, 21)
        Me.cmdAccount.TabIndex = 12
        Me.cmdAccount.Text = "<"
        Me.cmdAccount.UseVisualStyleBackColor = True
        '
        'chkPurchaseDate
        '
        Me.chkPurchaseDate.AutoSize = True
        Me.chkPurchaseDate.Location = New System.Drawing.Point(540, 143)
        Me.chkPurchaseDate.Name = "chkPurchaseDate"
        Me.chkPurchaseDate.Size = New System.Drawing.Size(32, 17)
        Me.chkPurchaseDate.TabIndex = 120
        Me.chkPurchaseDate.Text = "<"
        Me.chkPurchaseDate.UseVisualStyleBackColor = True
        '
        'chkNextBilling
        '
        Me.chkNextBilling.AutoSize = True
        Me.chkNextBilling.Location = New System.Drawing.Point(540, 169)
        Me.chkNextBilling.Name = "chkNextBilling"
        Me.chkNextBilling.Size = New System.Drawing.Size(32, 17)
        Me.chkNextBilling.TabIndex = 121
        Me.chkNextBilling.Text = "<"
        Me.chkNextBilling.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(-15, 39)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(102, 13)
        Me.Label4.TabIndex = 122
        Me.Label4.Text = "Active"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkActive_DID
        '
        Me.chkActive_DID.AutoSize = True
        Me.chkActive_DID.Location = New System.Drawing.Point(93, 38)
        Me.chkActive_DID.Name = "chkActive_DID"
        Me.chkActive_DID.Size = New System.Drawing.Size(118, 17)
        Me.chkActive_DID.TabIndex = 1
        Me.chkActive_DID.Text = "Mark DID as active"
        Me.chkActive_DID.UseVisualStyleBackColor = True
        '
        'frmVoipSpendingEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(587, 340)
        Me.Controls.Add(Me.chkActive_DID)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chkNextBilling)
        Me.Controls.Add(Me.chkPurchaseDate)
        Me.Controls.Add(Me.cmdAccount)
        Me.Controls.Add(Me.txtRelatingAccount)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtReference)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtDidNumber)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.dpNextBilling)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.dpPurchaseDate)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtRate)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtMonthlyFee)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtBillingType)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtProtocol)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboProvider)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmVoipSpendingEdit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Voip Spending Edit"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents lblID As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents cmdNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboProvider As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtProtocol As System.Windows.Forms.TextBox
    Friend WithEvents txtBillingType As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtMonthlyFee As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtRate As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents dpPurchaseDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpNextBilling As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtReference As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtDidNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtRelatingAccount As System.Windows.Forms.TextBox
    Friend WithEvents cmdAccount As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents chkPurchaseDate As System.Windows.Forms.CheckBox
    Friend WithEvents chkNextBilling As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents chkActive_DID As System.Windows.Forms.CheckBox
End Class
