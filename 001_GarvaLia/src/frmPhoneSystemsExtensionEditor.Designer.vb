<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPhoneSystemsExtensionEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPhoneSystemsExtensionEditor))
        Me.cboLocation = New System.Windows.Forms.ComboBox()
        Me.txtExtensionNumber = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.txtMacAddress = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtLastName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtPhoneSystem = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtIpAddress = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFirstName = New System.Windows.Forms.TextBox()
        Me.txtModel = New System.Windows.Forms.TextBox()
        Me.cmdPhoneSystem = New System.Windows.Forms.Button()
        Me.optFixIpYes = New System.Windows.Forms.RadioButton()
        Me.optFixIpNo = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblPhoneSystemID = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblExtensionID = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblLastModified = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rbRequiredYes = New System.Windows.Forms.RadioButton()
        Me.rbRequiredNo = New System.Windows.Forms.RadioButton()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'cboLocation
        '
        Me.cboLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLocation.FormattingEnabled = True
        Me.cboLocation.Items.AddRange(New Object() {"Internal", "External"})
        Me.cboLocation.Location = New System.Drawing.Point(98, 102)
        Me.cboLocation.Name = "cboLocation"
        Me.cboLocation.Size = New System.Drawing.Size(206, 21)
        Me.cboLocation.TabIndex = 3
        '
        'txtExtensionNumber
        '
        Me.txtExtensionNumber.Location = New System.Drawing.Point(98, 12)
        Me.txtExtensionNumber.Name = "txtExtensionNumber"
        Me.txtExtensionNumber.Size = New System.Drawing.Size(206, 20)
        Me.txtExtensionNumber.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(348, 105)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(71, 13)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "MAC Address"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "Extension #"
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(98, 196)
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(543, 64)
        Me.txtDescription.TabIndex = 9
        '
        'txtMacAddress
        '
        Me.txtMacAddress.Location = New System.Drawing.Point(435, 102)
        Me.txtMacAddress.Name = "txtMacAddress"
        Me.txtMacAddress.Size = New System.Drawing.Size(206, 20)
        Me.txtMacAddress.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 105)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 32
        Me.Label2.Text = "Location"
        '
        'txtLastName
        '
        Me.txtLastName.Location = New System.Drawing.Point(98, 72)
        Me.txtLastName.Name = "txtLastName"
        Me.txtLastName.Size = New System.Drawing.Size(206, 20)
        Me.txtLastName.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(348, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 13)
        Me.Label5.TabIndex = 43
        Me.Label5.Text = "Phone System"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(14, 199)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 13)
        Me.Label11.TabIndex = 55
        Me.Label11.Text = "Description"
        '
        'txtPhoneSystem
        '
        Me.txtPhoneSystem.Location = New System.Drawing.Point(435, 12)
        Me.txtPhoneSystem.Name = "txtPhoneSystem"
        Me.txtPhoneSystem.Size = New System.Drawing.Size(185, 20)
        Me.txtPhoneSystem.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(348, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(58, 13)
        Me.Label7.TabIndex = 39
        Me.Label7.Text = "IP Address"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 75)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 35
        Me.Label3.Text = "Last Name"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(348, 143)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(33, 13)
        Me.Label15.TabIndex = 47
        Me.Label15.Text = "Fix IP"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(348, 45)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(36, 13)
        Me.Label16.TabIndex = 45
        Me.Label16.Text = "Model"
        '
        'txtIpAddress
        '
        Me.txtIpAddress.Location = New System.Drawing.Point(435, 72)
        Me.txtIpAddress.Name = "txtIpAddress"
        Me.txtIpAddress.Size = New System.Drawing.Size(206, 20)
        Me.txtIpAddress.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 45)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 13)
        Me.Label4.TabIndex = 33
        Me.Label4.Text = "First name"
        '
        'txtFirstName
        '
        Me.txtFirstName.Location = New System.Drawing.Point(98, 42)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(206, 20)
        Me.txtFirstName.TabIndex = 1
        '
        'txtModel
        '
        Me.txtModel.Location = New System.Drawing.Point(435, 42)
        Me.txtModel.Name = "txtModel"
        Me.txtModel.Size = New System.Drawing.Size(206, 20)
        Me.txtModel.TabIndex = 6
        '
        'cmdPhoneSystem
        '
        Me.cmdPhoneSystem.Location = New System.Drawing.Point(624, 10)
        Me.cmdPhoneSystem.Name = "cmdPhoneSystem"
        Me.cmdPhoneSystem.Size = New System.Drawing.Size(17, 22)
        Me.cmdPhoneSystem.TabIndex = 5
        Me.cmdPhoneSystem.Text = "<"
        Me.cmdPhoneSystem.UseVisualStyleBackColor = True
        '
        'optFixIpYes
        '
        Me.optFixIpYes.AutoSize = True
        Me.optFixIpYes.Location = New System.Drawing.Point(6, 8)
        Me.optFixIpYes.Name = "optFixIpYes"
        Me.optFixIpYes.Size = New System.Drawing.Size(43, 17)
        Me.optFixIpYes.TabIndex = 0
        Me.optFixIpYes.TabStop = True
        Me.optFixIpYes.Text = "Yes"
        Me.optFixIpYes.UseVisualStyleBackColor = True
        '
        'optFixIpNo
        '
        Me.optFixIpNo.AutoSize = True
        Me.optFixIpNo.Location = New System.Drawing.Point(69, 8)
        Me.optFixIpNo.Name = "optFixIpNo"
        Me.optFixIpNo.Size = New System.Drawing.Size(39, 17)
        Me.optFixIpNo.TabIndex = 1
        Me.optFixIpNo.TabStop = True
        Me.optFixIpNo.Text = "No"
        Me.optFixIpNo.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblPhoneSystemID)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.lblExtensionID)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.cmdCancel)
        Me.GroupBox1.Controls.Add(Me.cmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(-37, 266)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(752, 100)
        Me.GroupBox1.TabIndex = 62
        Me.GroupBox1.TabStop = False
        '
        'lblPhoneSystemID
        '
        Me.lblPhoneSystemID.AutoSize = True
        Me.lblPhoneSystemID.ForeColor = System.Drawing.Color.Silver
        Me.lblPhoneSystemID.Location = New System.Drawing.Point(132, 35)
        Me.lblPhoneSystemID.Name = "lblPhoneSystemID"
        Me.lblPhoneSystemID.Size = New System.Drawing.Size(27, 13)
        Me.lblPhoneSystemID.TabIndex = 36
        Me.lblPhoneSystemID.Text = "N/A"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.ForeColor = System.Drawing.Color.Silver
        Me.Label12.Location = New System.Drawing.Point(56, 35)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(58, 13)
        Me.Label12.TabIndex = 35
        Me.Label12.Text = "System ID:"
        '
        'lblExtensionID
        '
        Me.lblExtensionID.AutoSize = True
        Me.lblExtensionID.ForeColor = System.Drawing.Color.Silver
        Me.lblExtensionID.Location = New System.Drawing.Point(132, 17)
        Me.lblExtensionID.Name = "lblExtensionID"
        Me.lblExtensionID.Size = New System.Drawing.Size(27, 13)
        Me.lblExtensionID.TabIndex = 34
        Me.lblExtensionID.Text = "N/A"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.Silver
        Me.Label6.Location = New System.Drawing.Point(56, 17)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 13)
        Me.Label6.TabIndex = 33
        Me.Label6.Text = "Extension ID:"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(474, 19)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 1
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(584, 19)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSave.TabIndex = 0
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Red
        Me.Label17.Location = New System.Drawing.Point(84, 15)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(15, 20)
        Me.Label17.TabIndex = 35
        Me.Label17.Text = "*"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(421, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 20)
        Me.Label9.TabIndex = 63
        Me.Label9.Text = "*"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(348, 173)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 13)
        Me.Label10.TabIndex = 64
        Me.Label10.Text = "Last Modified"
        '
        'lblLastModified
        '
        Me.lblLastModified.AutoSize = True
        Me.lblLastModified.Location = New System.Drawing.Point(432, 173)
        Me.lblLastModified.Name = "lblLastModified"
        Me.lblLastModified.Size = New System.Drawing.Size(27, 13)
        Me.lblLastModified.TabIndex = 65
        Me.lblLastModified.Text = "N/A"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optFixIpYes)
        Me.GroupBox2.Controls.Add(Me.optFixIpNo)
        Me.GroupBox2.Location = New System.Drawing.Point(435, 133)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(206, 28)
        Me.GroupBox2.TabIndex = 66
        Me.GroupBox2.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rbRequiredYes)
        Me.GroupBox3.Controls.Add(Me.rbRequiredNo)
        Me.GroupBox3.Location = New System.Drawing.Point(98, 133)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(206, 28)
        Me.GroupBox3.TabIndex = 68
        Me.GroupBox3.TabStop = False
        '
        'rbRequiredYes
        '
        Me.rbRequiredYes.AutoSize = True
        Me.rbRequiredYes.Location = New System.Drawing.Point(6, 8)
        Me.rbRequiredYes.Name = "rbRequiredYes"
        Me.rbRequiredYes.Size = New System.Drawing.Size(43, 17)
        Me.rbRequiredYes.TabIndex = 0
        Me.rbRequiredYes.TabStop = True
        Me.rbRequiredYes.Text = "Yes"
        Me.rbRequiredYes.UseVisualStyleBackColor = True
        '
        'rbRequiredNo
        '
        Me.rbRequiredNo.AutoSize = True
        Me.rbRequiredNo.Location = New System.Drawing.Point(69, 8)
        Me.rbRequiredNo.Name = "rbRequiredNo"
        Me.rbRequiredNo.Size = New System.Drawing.Size(39, 17)
        Me.rbRequiredNo.TabIndex = 1
        Me.rbRequiredNo.TabStop = True
        Me.rbRequiredNo.Text = "No"
        Me.rbRequiredNo.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(14, 143)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(59, 13)
        Me.Label13.TabIndex = 67
        Me.Label13.Text = "Required ?"
        '
        'frmExtensionEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 321)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.lblLastModified)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdPhoneSystem)
        Me.Controls.Add(Me.cboLocation)
        Me.Controls.Add(Me.txtExtensionNumber)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.txtMacAddress)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtLastName)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtPhoneSystem)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.txtIpAddress)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtFirstName)
        Me.Controls.Add(Me.txtModel)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label9)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExtensionEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Extension Editor"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cboLocation As System.Windows.Forms.ComboBox
    Friend WithEvents txtExtensionNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtMacAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtLastName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtPhoneSystem As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtIpAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtFirstName As System.Windows.Forms.TextBox
    Friend WithEvents txtModel As System.Windows.Forms.TextBox
    Friend WithEvents cmdPhoneSystem As System.Windows.Forms.Button
    Friend WithEvents optFixIpYes As System.Windows.Forms.RadioButton
    Friend WithEvents optFixIpNo As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents lblExtensionID As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblPhoneSystemID As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblLastModified As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rbRequiredYes As System.Windows.Forms.RadioButton
    Friend WithEvents rbRequiredNo As System.Windows.Forms.RadioButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
End Class
