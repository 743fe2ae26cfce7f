<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEsxiVMs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEsxiVMs))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdReload = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdEdit = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblListCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lstVMs = New System.Windows.Forms.ListView()
        Me.ServerID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.AccountName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ServerName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.VM_Name = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GuestHeartbeatStatus = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.OverallStatus = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ConfigStatus = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.OperatingSystem = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Memory_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.CpuCore = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SnapShowInfo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Pwr = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Tools_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.UUid_VM = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.RightClickList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ConnectWithVSphereToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConnectWithGREsxiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.RightClickList.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdReload, Me.ToolStripSeparator5, Me.cmdEdit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(1270, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdReload
        '
        Me.cmdReload.Image = CType(resources.GetObject("cmdReload.Image"), System.Drawing.Image)
        Me.cmdReload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReload.Name = "cmdReload"
        Me.cmdReload.Size = New System.Drawing.Size(63, 22)
        Me.cmdReload.Text = "Reload"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'cmdEdit
        '
        Me.cmdEdit.Image = CType(resources.GetObject("cmdEdit.Image"), System.Drawing.Image)
        Me.cmdEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(47, 22)
        Me.cmdEdit.Text = "Edit"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.lblListCount})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 428)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1270, 22)
        Me.StatusStrip1.TabIndex = 1
        Me.StatusStrip1.Text = "StatusStrip1"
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
        'lstVMs
        '
        Me.lstVMs.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ServerID, Me.AccountName, Me.ServerName, Me.VM_Name, Me.GuestHeartbeatStatus, Me.OverallStatus, Me.ConfigStatus, Me.OperatingSystem, Me.Memory_c, Me.CpuCore, Me.SnapShowInfo, Me.Pwr, Me.Tools_c, Me.UUid_VM})
        Me.lstVMs.ContextMenuStrip = Me.RightClickList
        Me.lstVMs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstVMs.FullRowSelect = True
        Me.lstVMs.HideSelection = False
        Me.lstVMs.Location = New System.Drawing.Point(0, 25)
        Me.lstVMs.Name = "lstVMs"
        Me.lstVMs.Size = New System.Drawing.Size(1270, 403)
        Me.lstVMs.TabIndex = 2
        Me.lstVMs.UseCompatibleStateImageBehavior = False
        Me.lstVMs.View = System.Windows.Forms.View.Details
        '
        'ServerID
        '
        Me.ServerID.Text = "ServerID"
        Me.ServerID.Width = 0
        '
        'AccountName
        '
        Me.AccountName.Text = "Account Name"
        Me.AccountName.Width = 172
        '
        'ServerName
        '
        Me.ServerName.Text = "Server Name"
        Me.ServerName.Width = 136
        '
        'VM_Name
        '
        Me.VM_Name.Text = "VM Name"
        Me.VM_Name.Width = 160
        '
        'GuestHeartbeatStatus
        '
        Me.GuestHeartbeatStatus.Text = "Heartbeat"
        Me.GuestHeartbeatStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.GuestHeartbeatStatus.Width = 61
        '
        'OverallStatus
        '
        Me.OverallStatus.Text = "Overall"
        Me.OverallStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.OverallStatus.Width = 46
        '
        'ConfigStatus
        '
        Me.ConfigStatus.Text = "Config Stat"
        Me.ConfigStatus.Width = 66
        '
        'OperatingSystem
        '
        Me.OperatingSystem.Text = "Operating System"
        Me.OperatingSystem.Width = 212
        '
        'Memory_c
        '
        Me.Memory_c.Text = "Memory"
        Me.Memory_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Memory_c.Width = 68
        '
        'CpuCore
        '
        Me.CpuCore.Text = "CPU/Core"
        Me.CpuCore.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.CpuCore.Width = 75
        '
        'SnapShowInfo
        '
        Me.SnapShowInfo.Text = "SnapShot"
        Me.SnapShowInfo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.SnapShowInfo.Width = 113
        '
        'Pwr
        '
        Me.Pwr.Text = "Pwr"
        Me.Pwr.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Tools_c
        '
        Me.Tools_c.Text = "Tools"
        Me.Tools_c.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Tools_c.Width = 69
        '
        'UUid_VM
        '
        Me.UUid_VM.Text = "UUID"
        Me.UUid_VM.Width = 0
        '
        'RightClickList
        '
        Me.RightClickList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewToolStripMenuItem, Me.ToolStripMenuItem1, Me.ConnectWithVSphereToolStripMenuItem, Me.ConnectWithGREsxiToolStripMenuItem})
        Me.RightClickList.Name = "RightClickList"
        Me.RightClickList.Size = New System.Drawing.Size(191, 76)
        '
        'ViewToolStripMenuItem
        '
        Me.ViewToolStripMenuItem.Name = "ViewToolStripMenuItem"
        Me.ViewToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ViewToolStripMenuItem.Text = "View"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(187, 6)
        '
        'ConnectWithVSphereToolStripMenuItem
        '
        Me.ConnectWithVSphereToolStripMenuItem.Name = "ConnectWithVSphereToolStripMenuItem"
        Me.ConnectWithVSphereToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ConnectWithVSphereToolStripMenuItem.Text = "Connect with vSphere"
        '
        'ConnectWithGREsxiToolStripMenuItem
        '
        Me.ConnectWithGREsxiToolStripMenuItem.Name = "ConnectWithGREsxiToolStripMenuItem"
        Me.ConnectWithGREsxiToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ConnectWithGREsxiToolStripMenuItem.Text = "Connect With GR-Esxi"
        '
        'frmEsxiVMs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1270, 450)
        Me.Controls.Add(Me.lstVMs)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEsxiVMs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Virtual Machines"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.RightClickList.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents lstVMs As System.Windows.Forms.ListView
    Friend WithEvents AccountName As System.Windows.Forms.ColumnHeader
    Friend WithEvents VM_Name As System.Windows.Forms.ColumnHeader
    Friend WithEvents GuestHeartbeatStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents OverallStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents ConfigStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents OperatingSystem As System.Windows.Forms.ColumnHeader
    Friend WithEvents Memory_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents CpuCore As System.Windows.Forms.ColumnHeader
    Friend WithEvents SnapShowInfo As System.Windows.Forms.ColumnHeader
    Friend WithEvents Pwr As System.Windows.Forms.ColumnHeader
    Friend WithEvents Tools_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents UUid_VM As System.Windows.Forms.ColumnHeader
    Friend WithEvents ServerName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblListCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ServerID As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdReload As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents RightClickList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ViewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ConnectWithVSphereToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ConnectWithGREsxiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
