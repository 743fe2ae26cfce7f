<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCaseLaboutEditor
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboEmployee = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dpStart = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dpEnd = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtReference = New System.Windows.Forms.TextBox()
        Me.chkNoCharge = New System.Windows.Forms.CheckBox()
        Me.lblID = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmdEdit
        '
        Me.cmdEdit.Text = "&Edit"
        Me.cmdEdit.Location = New System.Drawing.Point(12, 12)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(75, 23)
        Me.cmdEdit.TabIndex = 0
        '
        'cmdSave
        '
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.Location = New System.Drawing.Point(93, 12)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSave.TabIndex = 1
        '
        'cmdClose
        '
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.Location = New System.Drawing.Point(273, 12)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Text = "Employee"
        Me.Label1.Location = New System.Drawing.Point(12, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(80, 13)
        Me.Label1.TabIndex = 3
        '
        'cboEmployee
        '
        Me.cboEmployee.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmployee.Location = New System.Drawing.Point(100, 48)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(150, 21)
        Me.cboEmployee.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Text = "Start"
        Me.Label2.Location = New System.Drawing.Point(12, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 13)
        Me.Label2.TabIndex = 5
        '
        'dpStart
        '
        Me.dpStart.CustomFormat = "yyyy-MM-dd HH:mm"
        Me.dpStart.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpStart.Location = New System.Drawing.Point(100, 76)
        Me.dpStart.Name = "dpStart"
        Me.dpStart.Size = New System.Drawing.Size(200, 20)
        Me.dpStart.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Text = "End"
        Me.Label3.Location = New System.Drawing.Point(12, 107)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(80, 13)
        Me.Label3.TabIndex = 7
        '
        'dpEnd
        '
        Me.dpEnd.CustomFormat = "yyyy-MM-dd HH:mm"
        Me.dpEnd.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpEnd.ShowCheckBox = True
        Me.dpEnd.Location = New System.Drawing.Point(100, 104)
        Me.dpEnd.Name = "dpEnd"
        Me.dpEnd.Size = New System.Drawing.Size(200, 20)
        Me.dpEnd.TabIndex = 8
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Text = "Reference"
        Me.Label4.Location = New System.Drawing.Point(12, 135)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(80, 13)
        Me.Label4.TabIndex = 9
        '
        'txtReference
        '
        Me.txtReference.Location = New System.Drawing.Point(100, 132)
        Me.txtReference.Name = "txtReference"
        Me.txtReference.Size = New System.Drawing.Size(248, 20)
        Me.txtReference.TabIndex = 10
        '
        'chkNoCharge
        '
        Me.chkNoCharge.AutoSize = True
        Me.chkNoCharge.Text = "No Charge"
        Me.chkNoCharge.Location = New System.Drawing.Point(100, 160)
        Me.chkNoCharge.Name = "chkNoCharge"
        Me.chkNoCharge.Size = New System.Drawing.Size(80, 17)
        Me.chkNoCharge.TabIndex = 11
        '
        'lblID
        '
        Me.lblID.AutoSize = True
        Me.lblID.Location = New System.Drawing.Point(12, 188)
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(0, 13)
        Me.lblID.TabIndex = 12
        '
        'frmCaseLaboutEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(360, 210)
        Me.Controls.Add(Me.lblID)
        Me.Controls.Add(Me.chkNoCharge)
        Me.Controls.Add(Me.txtReference)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dpEnd)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dpStart)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboEmployee)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdEdit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmCaseLaboutEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Labour"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboEmployee As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dpStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dpEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtReference As System.Windows.Forms.TextBox
    Friend WithEvents chkNoCharge As System.Windows.Forms.CheckBox
    Friend WithEvents lblID As System.Windows.Forms.Label
End Class
