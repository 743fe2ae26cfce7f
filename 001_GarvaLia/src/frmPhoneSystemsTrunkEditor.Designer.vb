<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPhoneSystemsTrunkEditor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPhoneSystemsTrunkEditor))
        Me.txtTrunk = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtPhoneSystem = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblConnectionStatus = New System.Windows.Forms.Label()
        Me.lblLastModified = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblPhoneSystemID = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblTrunkID = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.rbRequired = New System.Windows.Forms.RadioButton()
        Me.rbNotRequired = New System.Windows.Forms.RadioButton()
        Me.cmdPhoneSystem = New System.Windows.Forms.Button()
        Me.cboProvider = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtUserPassword = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtTrunk
        '
        Me.txtTrunk.Location = New System.Drawing.Point(102, 12)
        Me.txtTrunk.Name = "txtTrunk"
        Me.txtTrunk.ReadOnly = True
        Me.txtTrunk.Size = New System.Drawing.Size(206, 20)
        Me.txtTrunk.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 64
        Me.Label1.Text = "Trunk"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(352, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(75, 13)
        Me.Label5.TabIndex = 73
        Me.Label5.Text = "Phone System"
        '
        'txtPhoneSystem
        '
        Me.txtPhoneSystem.Location = New System.Drawing.Point(439, 12)
        Me.txtPhoneSystem.Name = "txtPhoneSystem"
        Me.txtPhoneSystem.Size = New System.Drawing.Size(185, 20)
        Me.txtPhoneSystem.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 68
        Me.Label3.Text = "Required"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(352, 46)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(56, 13)
        Me.Label16.TabIndex = 75
        Me.Label16.Text = "Last Read"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(352, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 13)
        Me.Label4.TabIndex = 66
        Me.Label4.Text = "Con. Status"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(425, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(15, 20)
        Me.Label9.TabIndex = 77
        Me.Label9.Text = "*"
        '
        'lblConnectionStatus
        '
        Me.lblConnectionStatus.AutoSize = True
        Me.lblConnectionStatus.Location = New System.Drawing.Point(438, 72)
        Me.lblConnectionStatus.Name = "lblConnectionStatus"
        Me.lblConnectionStatus.Size = New System.Drawing.Size(62, 13)
        Me.lblConnectionStatus.TabIndex = 9
        Me.lblConnectionStatus.Text = "Con. Status"
        '
        'lblLastModified
        '
        Me.lblLastModified.AutoSize = True
        Me.lblLastModified.Location = New System.Drawing.Point(436, 46)
        Me.lblLastModified.Name = "lblLastModified"
        Me.lblLastModified.Size = New System.Drawing.Size(62, 13)
        Me.lblLastModified.TabIndex = 8
        Me.lblLastModified.Text = "Con. Status"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblPhoneSystemID)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.lblTrunkID)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.cmdCancel)
        Me.GroupBox1.Controls.Add(Me.cmdSave)
        Me.GroupBox1.Location = New System.Drawing.Point(-49, 144)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(752, 100)
        Me.GroupBox1.TabIndex = 81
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
        'lblTrunkID
        '
        Me.lblTrunkID.AutoSize = True
        Me.lblTrunkID.ForeColor = System.Drawing.Color.Silver
        Me.lblTrunkID.Location = New System.Drawing.Point(132, 17)
        Me.lblTrunkID.Name = "lblTrunkID"
        Me.lblTrunkID.Size = New System.Drawing.Size(27, 13)
        Me.lblTrunkID.TabIndex = 34
        Me.lblTrunkID.Text = "N/A"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Silver
        Me.Label7.Location = New System.Drawing.Point(56, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(52, 13)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Trunk ID:"
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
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
        'rbRequired
        '
        Me.rbRequired.AutoSize = True
        Me.rbRequired.Location = New System.Drawing.Point(102, 117)
        Me.rbRequired.Name = "rbRequired"
        Me.rbRequired.Size = New System.Drawing.Size(122, 17)
        Me.rbRequired.TabIndex = 4
        Me.rbRequired.TabStop = True
        Me.rbRequired.Text = "Must Be Regestered"
        Me.rbRequired.UseVisualStyleBackColor = True
        '
        'rbNotRequired
        '
        Me.rbNotRequired.AutoSize = True
        Me.rbNotRequired.Location = New System.Drawing.Point(230, 117)
        Me.rbNotRequired.Name = "rbNotRequired"
        Me.rbNotRequired.Size = New System.Drawing.Size(88, 17)
        Me.rbNotRequired.TabIndex = 5
        Me.rbNotRequired.TabStop = True
        Me.rbNotRequired.Text = "Not Required"
        Me.rbNotRequired.UseVisualStyleBackColor = True
        '
        'cmdPhoneSystem
        '
        Me.cmdPhoneSystem.Location = New System.Drawing.Point(625, 10)
        Me.cmdPhoneSystem.Name = "cmdPhoneSystem"
        Me.cmdPhoneSystem.Size = New System.Drawing.Size(17, 22)
        Me.cmdPhoneSystem.TabIndex = 7
        Me.cmdPhoneSystem.Text = "<"
        Me.cmdPhoneSystem.UseVisualStyleBackColor = True
        '
        'cboProvider
        '
        Me.cboProvider.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProvider.FormattingEnabled = True
        Me.cboProvider.Items.AddRange(New Object() {"_Other_", "Babytel", "BV", "FortiCALL", "IrisTel", "Securenet", "Unlimitel", "VoIP.ms"})
        Me.cboProvider.Location = New System.Drawing.Point(102, 90)
        Me.cboProvider.Name = "cboProvider"
        Me.cboProvider.Size = New System.Drawing.Size(206, 21)
        Me.cboProvider.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(46, 13)
        Me.Label2.TabIndex = 86
        Me.Label2.Text = "Provider"
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(102, 38)
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(206, 20)
        Me.txtUserName.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 41)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 88
        Me.Label6.Text = "User Name"
        '
        'txtUserPassword
        '
        Me.txtUserPassword.Location = New System.Drawing.Point(102, 64)
        Me.txtUserPassword.Name = "txtUserPassword"
        Me.txtUserPassword.Size = New System.Drawing.Size(206, 20)
        Me.txtUserPassword.TabIndex = 2
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(18, 67)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 13)
        Me.Label8.TabIndex = 90
        Me.Label8.Text = "Password"
        '
        'frmTrunkEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(654, 203)
        Me.Controls.Add(Me.txtUserPassword)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboProvider)
        Me.Controls.Add(Me.cmdPhoneSystem)
        Me.Controls.Add(Me.rbNotRequired)
        Me.Controls.Add(Me.rbRequired)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.lblLastModified)
        Me.Controls.Add(Me.lblConnectionStatus)
        Me.Controls.Add(Me.txtTrunk)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtPhoneSystem)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label9)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTrunkEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Trunk Editor"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTrunk As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents txtPhoneSystem As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents lblConnectionStatus As Label
    Friend WithEvents lblLastModified As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents lblPhoneSystemID As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents lblTrunkID As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents cmdCancel As Button
    Friend WithEvents cmdSave As Button
    Friend WithEvents rbRequired As RadioButton
    Friend WithEvents rbNotRequired As RadioButton
    Friend WithEvents cmdPhoneSystem As Button
    Friend WithEvents cboProvider As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtUserName As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtUserPassword As TextBox
    Friend WithEvents Label8 As Label
End Class
