<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AccountsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CasesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PurchasesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TrackersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TasksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RemindersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackupsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsxiToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CorporationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MikrotikToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PhoneSystemsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VoIPSpendingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimerReminders = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.AccountsToolStripMenuItem, Me.CasesToolStripMenuItem, Me.PurchasesToolStripMenuItem, Me.TrackersToolStripMenuItem, Me.TasksToolStripMenuItem, Me.RemindersToolStripMenuItem, Me.BackupsToolStripMenuItem, Me.EsxiToolStripMenuItem, Me.StationsToolStripMenuItem, Me.CorporationsToolStripMenuItem, Me.MikrotikToolStripMenuItem, Me.PhoneSystemsToolStripMenuItem, Me.VoIPSpendingToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1000, 24)
        Me.MenuStrip1.TabIndex = 0
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'SettingsToolStripMenuItem
        '
        Me.SettingsToolStripMenuItem.Name = "SettingsToolStripMenuItem"
        Me.SettingsToolStripMenuItem.Text = "&Settings"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'AccountsToolStripMenuItem
        '
        Me.AccountsToolStripMenuItem.Name = "AccountsToolStripMenuItem"
        Me.AccountsToolStripMenuItem.Text = "&Accounts"
        '
        'CasesToolStripMenuItem
        '
        Me.CasesToolStripMenuItem.Name = "CasesToolStripMenuItem"
        Me.CasesToolStripMenuItem.Text = "&Cases"
        '
        'PurchasesToolStripMenuItem
        '
        Me.PurchasesToolStripMenuItem.Name = "PurchasesToolStripMenuItem"
        Me.PurchasesToolStripMenuItem.Text = "&Purchases"
        '
        'TrackersToolStripMenuItem
        '
        Me.TrackersToolStripMenuItem.Name = "TrackersToolStripMenuItem"
        Me.TrackersToolStripMenuItem.Text = "&Trackers"
        '
        'TasksToolStripMenuItem
        '
        Me.TasksToolStripMenuItem.Name = "TasksToolStripMenuItem"
        Me.TasksToolStripMenuItem.Text = "Tas&ks"
        '
        'RemindersToolStripMenuItem
        '
        Me.RemindersToolStripMenuItem.Name = "RemindersToolStripMenuItem"
        Me.RemindersToolStripMenuItem.Text = "&Reminders"
        '
        'BackupsToolStripMenuItem
        '
        Me.BackupsToolStripMenuItem.Name = "BackupsToolStripMenuItem"
        Me.BackupsToolStripMenuItem.Text = "&Backups"
        '
        'EsxiToolStripMenuItem
        '
        Me.EsxiToolStripMenuItem.Name = "EsxiToolStripMenuItem"
        Me.EsxiToolStripMenuItem.Text = "&ESXi"
        '
        'StationsToolStripMenuItem
        '
        Me.StationsToolStripMenuItem.Name = "StationsToolStripMenuItem"
        Me.StationsToolStripMenuItem.Text = "S&tations"
        '
        'CorporationsToolStripMenuItem
        '
        Me.CorporationsToolStripMenuItem.Name = "CorporationsToolStripMenuItem"
        Me.CorporationsToolStripMenuItem.Text = "C&orporations"
        '
        'MikrotikToolStripMenuItem
        '
        Me.MikrotikToolStripMenuItem.Name = "MikrotikToolStripMenuItem"
        Me.MikrotikToolStripMenuItem.Text = "&Mikrotik"
        '
        'PhoneSystemsToolStripMenuItem
        '
        Me.PhoneSystemsToolStripMenuItem.Name = "PhoneSystemsToolStripMenuItem"
        Me.PhoneSystemsToolStripMenuItem.Text = "P&hone Systems"
        '
        'VoIPSpendingToolStripMenuItem
        '
        Me.VoIPSpendingToolStripMenuItem.Name = "VoIPSpendingToolStripMenuItem"
        Me.VoIPSpendingToolStripMenuItem.Text = "&VoIP Spending"
        '
        'TimerReminders
        '
        Me.TimerReminders.Enabled = True
        Me.TimerReminders.Interval = 30000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1080, 760)
        Me.Controls.Add(Me.MenuStrip1)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMain"
        Me.Text = "GarvaLia"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AccountsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CasesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PurchasesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TrackersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TasksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RemindersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackupsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EsxiToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CorporationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MikrotikToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PhoneSystemsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VoIPSpendingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerReminders As System.Windows.Forms.Timer
End Class
