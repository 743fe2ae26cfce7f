<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReminders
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
        components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReminders))
        StatusStrip1 = New StatusStrip()
        ToolStripStatusLabel1 = New ToolStripStatusLabel()
        lblListCount = New ToolStripStatusLabel()
        ToolStripStatusLabel2 = New ToolStripStatusLabel()
        ToolStripStatusLabel3 = New ToolStripStatusLabel()
        lblStatus = New ToolStripStatusLabel()
        ToolStripStatusLabel4 = New ToolStripStatusLabel()
        ListView1 = New ListView()
        ID_c = CType(New ColumnHeader(), ColumnHeader)
        Module_c = CType(New ColumnHeader(), ColumnHeader)
        DateTime_c = CType(New ColumnHeader(), ColumnHeader)
        Account_c = CType(New ColumnHeader(), ColumnHeader)
        Account_ID_c = CType(New ColumnHeader(), ColumnHeader)
        Contact_c = CType(New ColumnHeader(), ColumnHeader)
        Contact_ID_c = CType(New ColumnHeader(), ColumnHeader)
        Description_c = CType(New ColumnHeader(), ColumnHeader)
        ContextMenuStrip1 = New ContextMenuStrip(components)
        RefreshTheListToolStripMenuItem = New ToolStripMenuItem()
        ToolStripMenuItem1 = New ToolStripSeparator()
        OpenSelectedToolStripMenuItem = New ToolStripMenuItem()
        ToolStripMenuItem2 = New ToolStripSeparator()
        MarkAsSeenToolStripMenuItem = New ToolStripMenuItem()
        Timer1 = New Timer(components)
        ToolStripStatusLabel5 = New ToolStripStatusLabel()
        lblSecondsToRefresh = New ToolStripStatusLabel()
        StatusStrip1.SuspendLayout()
        ContextMenuStrip1.SuspendLayout()
        SuspendLayout()
        '
        'StatusStrip1
        '
        StatusStrip1.Items.AddRange(New ToolStripItem() {ToolStripStatusLabel1, lblListCount, ToolStripStatusLabel2, ToolStripStatusLabel3, lblStatus, ToolStripStatusLabel4, ToolStripStatusLabel5, lblSecondsToRefresh})
        StatusStrip1.Location = New System.Drawing.Point(0, 333)
        StatusStrip1.Name = "StatusStrip1"
        StatusStrip1.Size = New System.Drawing.Size(849, 22)
        StatusStrip1.TabIndex = 4
        StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        ToolStripStatusLabel1.Size = New System.Drawing.Size(64, 17)
        ToolStripStatusLabel1.Text = "List Count:"
        '
        'lblListCount
        '
        lblListCount.Name = "lblListCount"
        lblListCount.Size = New System.Drawing.Size(13, 17)
        lblListCount.Text = "0"
        '
        'ToolStripStatusLabel2
        '
        ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        ToolStripStatusLabel2.Size = New System.Drawing.Size(10, 17)
        ToolStripStatusLabel2.Text = "|"
        '
        'ToolStripStatusLabel3
        '
        ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        ToolStripStatusLabel3.Size = New System.Drawing.Size(42, 17)
        ToolStripStatusLabel3.Text = "Status:"
        '
        'lblStatus
        '
        lblStatus.Name = "lblStatus"
        lblStatus.Size = New System.Drawing.Size(29, 17)
        lblStatus.Text = "N/A"
        '
        'ToolStripStatusLabel4
        '
        ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        ToolStripStatusLabel4.Size = New System.Drawing.Size(10, 17)
        ToolStripStatusLabel4.Text = "|"
        '
        'ListView1
        '
        ListView1.Columns.AddRange(New ColumnHeader() {ID_c, Module_c, DateTime_c, Account_c, Account_ID_c, Contact_c, Contact_ID_c, Description_c})
        ListView1.ContextMenuStrip = ContextMenuStrip1
        ListView1.Dock = DockStyle.Fill
        ListView1.FullRowSelect = True
        ListView1.GridLines = True
        ListView1.HideSelection = False
        ListView1.Location = New System.Drawing.Point(0, 0)
        ListView1.Name = "ListView1"
        ListView1.Size = New System.Drawing.Size(849, 333)
        ListView1.TabIndex = 5
        ListView1.UseCompatibleStateImageBehavior = False
        ListView1.View = View.Details
        '
        'ID_c
        '
        ID_c.Text = "ID"
        ID_c.Width = 0
        '
        'Module_c
        '
        Module_c.Text = "Module"
        Module_c.Width = 102
        '
        'DateTime_c
        '
        DateTime_c.Text = "Date and Time"
        DateTime_c.Width = 157
        '
        'Account_c
        '
        Account_c.Text = "Account"
        Account_c.Width = 136
        '
        'Account_ID_c
        '
        Account_ID_c.Text = "Account ID"
        Account_ID_c.Width = 0
        '
        'Contact_c
        '
        Contact_c.Text = "Contact Name"
        Contact_c.Width = 149
        '
        'Contact_ID_c
        '
        Contact_ID_c.Text = "Contact ID"
        Contact_ID_c.Width = 0
        '
        'Description_c
        '
        Description_c.Text = "Description"
        Description_c.Width = 269
        '
        'ContextMenuStrip1
        '
        ContextMenuStrip1.Items.AddRange(New ToolStripItem() {RefreshTheListToolStripMenuItem, ToolStripMenuItem1, OpenSelectedToolStripMenuItem, ToolStripMenuItem2, MarkAsSeenToolStripMenuItem})
        ContextMenuStrip1.Name = "ContextMenuStrip1"
        ContextMenuStrip1.Size = New System.Drawing.Size(174, 104)
        '
        'RefreshTheListToolStripMenuItem
        '
        RefreshTheListToolStripMenuItem.Name = "RefreshTheListToolStripMenuItem"
        RefreshTheListToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        RefreshTheListToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        RefreshTheListToolStripMenuItem.Text = "Refresh the List"
        '
        'ToolStripMenuItem1
        '
        ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        ToolStripMenuItem1.Size = New System.Drawing.Size(170, 6)
        '
        'OpenSelectedToolStripMenuItem
        '
        OpenSelectedToolStripMenuItem.Name = "OpenSelectedToolStripMenuItem"
        OpenSelectedToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        OpenSelectedToolStripMenuItem.Text = "Open Selected"
        '
        'ToolStripMenuItem2
        '
        ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        ToolStripMenuItem2.Size = New System.Drawing.Size(170, 6)
        '
        'MarkAsSeenToolStripMenuItem
        '
        MarkAsSeenToolStripMenuItem.Name = "MarkAsSeenToolStripMenuItem"
        MarkAsSeenToolStripMenuItem.Size = New System.Drawing.Size(173, 22)
        MarkAsSeenToolStripMenuItem.Text = "Mark as Seen"
        '
        'Timer1
        '
        Timer1.Interval = 1000
        '
        'ToolStripStatusLabel5
        '
        ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        ToolStripStatusLabel5.Size = New System.Drawing.Size(62, 17)
        ToolStripStatusLabel5.Text = "Refresh In:"
        '
        'lblSecondsToRefresh
        '
        lblSecondsToRefresh.Name = "lblSecondsToRefresh"
        lblSecondsToRefresh.Size = New System.Drawing.Size(19, 17)
        lblSecondsToRefresh.Text = "10"
        '
        'frmReminders
        '
        AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(849, 355)
        Controls.Add(ListView1)
        Controls.Add(StatusStrip1)
        Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Name = "frmReminders"
        Text = "Reminders"
        StatusStrip1.ResumeLayout(False)
        StatusStrip1.PerformLayout()
        ContextMenuStrip1.ResumeLayout(False)
        ResumeLayout(False)
        PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents lblListCount As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents lblStatus As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As ToolStripStatusLabel
    Friend WithEvents ListView1 As ListView
    Friend WithEvents ID_c As ColumnHeader
    Friend WithEvents Module_c As ColumnHeader
    Friend WithEvents DateTime_c As ColumnHeader
    Friend WithEvents Account_c As ColumnHeader
    Friend WithEvents Account_ID_c As ColumnHeader
    Friend WithEvents Contact_c As ColumnHeader
    Friend WithEvents Contact_ID_c As ColumnHeader
    Friend WithEvents Description_c As ColumnHeader
    Friend WithEvents ContextMenuStrip1 As ContextMenuStrip
    Friend WithEvents RefreshTheListToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents OpenSelectedToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents MarkAsSeenToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripStatusLabel5 As ToolStripStatusLabel
    Friend WithEvents Timer1 As Timer
    Friend WithEvents lblSecondsToRefresh As ToolStripStatusLabel
End Class
