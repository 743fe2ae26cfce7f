<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReminder
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReminder))
        GroupBox1 = New GroupBox()
        txtBody = New TextBox()
        Label2 = New Label()
        dpDueDate = New DateTimePicker()
        txtSubject = New TextBox()
        Label1 = New Label()
        Label11 = New Label()
        lblAccount = New Label()
        txtContact = New TextBox()
        txtAccount = New TextBox()
        ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        GroupBox2 = New GroupBox()
        cmdSnooze = New Button()
        cboSnooze = New ComboBox()
        Label4 = New Label()
        StatusStrip1 = New StatusStrip()
        ToolStripStatusLabel1 = New ToolStripStatusLabel()
        lblID = New ToolStripStatusLabel()
        ToolStrip1 = New ToolStrip()
        cmdAcknowledge = New ToolStripButton()
        cmdDismiss = New ToolStripButton()
        cmdGoToTask = New ToolStripButton()
        ToolStripSeparator1 = New ToolStripSeparator()
        GroupBox1.SuspendLayout()
        GroupBox2.SuspendLayout()
        StatusStrip1.SuspendLayout()
        ToolStrip1.SuspendLayout()
        SuspendLayout()
        ' 
        ' GroupBox1
        ' 
        GroupBox1.Controls.Add(txtBody)
        GroupBox1.Controls.Add(Label2)
        GroupBox1.Controls.Add(dpDueDate)
        GroupBox1.Controls.Add(txtSubject)
        GroupBox1.Controls.Add(Label1)
        GroupBox1.Controls.Add(Label11)
        GroupBox1.Controls.Add(lblAccount)
        GroupBox1.Controls.Add(txtContact)
        GroupBox1.Controls.Add(txtAccount)
        GroupBox1.Controls.Add(ShapeContainer1)
        GroupBox1.Location = New Point(12, 95)
        GroupBox1.Name = "GroupBox1"
        GroupBox1.Size = New Size(364, 294)
        GroupBox1.TabIndex = 0
        GroupBox1.TabStop = False
        GroupBox1.Text = "Task Information"
        ' 
        ' txtBody
        ' 
        txtBody.Location = New Point(17, 141)
        txtBody.MaxLength = 50
        txtBody.Multiline = True
        txtBody.Name = "txtBody"
        txtBody.Size = New Size(327, 136)
        txtBody.TabIndex = 93
        ' 
        ' Label2
        ' 
        Label2.Location = New Point(25, 100)
        Label2.Name = "Label2"
        Label2.Size = New Size(56, 17)
        Label2.TabIndex = 91
        Label2.Text = "Due Date"
        Label2.TextAlign = ContentAlignment.TopRight
        ' 
        ' dpDueDate
        ' 
        dpDueDate.CustomFormat = "dddd  |  yyyy - MMM - dd  |  HH:mm"
        dpDueDate.Enabled = False
        dpDueDate.Format = DateTimePickerFormat.Custom
        dpDueDate.Location = New Point(87, 97)
        dpDueDate.Name = "dpDueDate"
        dpDueDate.Size = New Size(256, 20)
        dpDueDate.TabIndex = 90
        ' 
        ' txtSubject
        ' 
        txtSubject.Location = New Point(87, 19)
        txtSubject.MaxLength = 50
        txtSubject.Name = "txtSubject"
        txtSubject.Size = New Size(256, 20)
        txtSubject.TabIndex = 74
        ' 
        ' Label1
        ' 
        Label1.Location = New Point(9, 22)
        Label1.Name = "Label1"
        Label1.Size = New Size(72, 17)
        Label1.TabIndex = 73
        Label1.Text = "Subject"
        Label1.TextAlign = ContentAlignment.TopRight
        ' 
        ' Label11
        ' 
        Label11.Location = New Point(25, 74)
        Label11.Name = "Label11"
        Label11.Size = New Size(56, 17)
        Label11.TabIndex = 85
        Label11.Text = "Contact"
        Label11.TextAlign = ContentAlignment.TopRight
        ' 
        ' lblAccount
        ' 
        lblAccount.Location = New Point(25, 48)
        lblAccount.Name = "lblAccount"
        lblAccount.Size = New Size(56, 17)
        lblAccount.TabIndex = 81
        lblAccount.Text = "Account"
        lblAccount.TextAlign = ContentAlignment.TopRight
        ' 
        ' txtContact
        ' 
        txtContact.Location = New Point(87, 71)
        txtContact.Name = "txtContact"
        txtContact.Size = New Size(256, 20)
        txtContact.TabIndex = 84
        ' 
        ' txtAccount
        ' 
        txtAccount.Location = New Point(87, 45)
        txtAccount.Name = "txtAccount"
        txtAccount.Size = New Size(256, 20)
        txtAccount.TabIndex = 82
        ' 
        ' ShapeContainer1
        ' 
        ShapeContainer1.Location = New Point(3, 16)
        ShapeContainer1.Margin = New Padding(0)
        ShapeContainer1.Name = "ShapeContainer1"
        ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {LineShape1})
        ShapeContainer1.Size = New Size(358, 275)
        ShapeContainer1.TabIndex = 94
        ShapeContainer1.TabStop = False
        ' 
        ' LineShape1
        ' 
        LineShape1.Name = "LineShape1"
        LineShape1.X1 = 18
        LineShape1.X2 = 337
        LineShape1.Y1 = 113
        LineShape1.Y2 = 113
        ' 
        ' GroupBox2
        ' 
        GroupBox2.Controls.Add(cmdSnooze)
        GroupBox2.Controls.Add(cboSnooze)
        GroupBox2.Controls.Add(Label4)
        GroupBox2.Location = New Point(12, 28)
        GroupBox2.Name = "GroupBox2"
        GroupBox2.Size = New Size(364, 61)
        GroupBox2.TabIndex = 1
        GroupBox2.TabStop = False
        GroupBox2.Text = "Snooze for Later"
        ' 
        ' cmdSnooze
        ' 
        cmdSnooze.Location = New Point(268, 20)
        cmdSnooze.Name = "cmdSnooze"
        cmdSnooze.Size = New Size(75, 23)
        cmdSnooze.TabIndex = 101
        cmdSnooze.Text = "Snooze"
        cmdSnooze.UseVisualStyleBackColor = True
        ' 
        ' cboSnooze
        ' 
        cboSnooze.DropDownStyle = ComboBoxStyle.DropDownList
        cboSnooze.FormattingEnabled = True
        cboSnooze.Items.AddRange(New Object() {"5 Minutes", "15 Minutes", "30 Minutes", "1 Hour", "1 Hour and 30 Minutes", "2 Hours", "3 Hours", "6 Hours", "12 Hours", "1 Day", "2 Days", "3 Days", "4 Days", "1 Week"})
        cboSnooze.Location = New Point(87, 22)
        cboSnooze.Name = "cboSnooze"
        cboSnooze.Size = New Size(175, 21)
        cboSnooze.TabIndex = 100
        ' 
        ' Label4
        ' 
        Label4.Location = New Point(9, 25)
        Label4.Name = "Label4"
        Label4.Size = New Size(72, 17)
        Label4.TabIndex = 92
        Label4.Text = "Snooze"
        Label4.TextAlign = ContentAlignment.TopRight
        ' 
        ' StatusStrip1
        ' 
        StatusStrip1.Items.AddRange(New ToolStripItem() {ToolStripStatusLabel1, lblID})
        StatusStrip1.Location = New Point(0, 403)
        StatusStrip1.Name = "StatusStrip1"
        StatusStrip1.Size = New Size(388, 22)
        StatusStrip1.TabIndex = 2
        StatusStrip1.Text = "StatusStrip1"
        ' 
        ' ToolStripStatusLabel1
        ' 
        ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        ToolStripStatusLabel1.Size = New Size(21, 17)
        ToolStripStatusLabel1.Text = "ID:"
        ' 
        ' lblID
        ' 
        lblID.Name = "lblID"
        lblID.Size = New Size(29, 17)
        lblID.Text = "N/A"
        ' 
        ' ToolStrip1
        ' 
        ToolStrip1.Items.AddRange(New ToolStripItem() {cmdAcknowledge, cmdDismiss, cmdGoToTask, ToolStripSeparator1})
        ToolStrip1.Location = New Point(0, 0)
        ToolStrip1.Name = "ToolStrip1"
        ToolStrip1.Size = New Size(388, 25)
        ToolStrip1.TabIndex = 3
        ToolStrip1.Text = "ToolStrip1"
        ' 
        ' cmdAcknowledge
        ' 
        cmdAcknowledge.Image = CType(resources.GetObject("cmdAcknowledge.Image"), Image)
        cmdAcknowledge.ImageTransparentColor = Color.Magenta
        cmdAcknowledge.Name = "cmdAcknowledge"
        cmdAcknowledge.Size = New Size(99, 22)
        cmdAcknowledge.Text = "Acknowledge"
        ' 
        ' cmdDismiss
        ' 
        cmdDismiss.Image = CType(resources.GetObject("cmdDismiss.Image"), Image)
        cmdDismiss.ImageTransparentColor = Color.Magenta
        cmdDismiss.Name = "cmdDismiss"
        cmdDismiss.Size = New Size(67, 22)
        cmdDismiss.Text = "Dismiss"
        ' 
        ' cmdGoToTask
        ' 
        cmdGoToTask.Alignment = ToolStripItemAlignment.Right
        cmdGoToTask.Image = CType(resources.GetObject("cmdGoToTask.Image"), Image)
        cmdGoToTask.ImageTransparentColor = Color.Magenta
        cmdGoToTask.Name = "cmdGoToTask"
        cmdGoToTask.Size = New Size(81, 22)
        cmdGoToTask.Text = "Open Task"
        ' 
        ' ToolStripSeparator1
        ' 
        ToolStripSeparator1.Name = "ToolStripSeparator1"
        ToolStripSeparator1.Size = New Size(6, 25)
        ' 
        ' frmReminder
        ' 
        AutoScaleDimensions = New SizeF(6F, 13F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(388, 425)
        Controls.Add(ToolStrip1)
        Controls.Add(StatusStrip1)
        Controls.Add(GroupBox2)
        Controls.Add(GroupBox1)
        FormBorderStyle = FormBorderStyle.FixedSingle
        Icon = CType(resources.GetObject("$this.Icon"), Icon)
        MaximizeBox = False
        MinimizeBox = False
        Name = "frmReminder"
        Text = "Task Reminder"
        GroupBox1.ResumeLayout(False)
        GroupBox1.PerformLayout()
        GroupBox2.ResumeLayout(False)
        StatusStrip1.ResumeLayout(False)
        StatusStrip1.PerformLayout()
        ToolStrip1.ResumeLayout(False)
        ToolStrip1.PerformLayout()
        ResumeLayout(False)
        PerformLayout()
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dpDueDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents lblAccount As System.Windows.Forms.Label
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents txtAccount As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSnooze As System.Windows.Forms.Button
    Friend WithEvents cboSnooze As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblID As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdAcknowledge As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdDismiss As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdGoToTask As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents txtBody As System.Windows.Forms.TextBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
End Class
