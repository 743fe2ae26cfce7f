<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackupsAccount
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackupsAccount))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtSiteName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtPcName = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtLastCheckIn = New System.Windows.Forms.TextBox()
        Me.cmdOpen = New System.Windows.Forms.Button()
        Me.cmdReload = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.lstEntries = New System.Windows.Forms.ListView()
        Me.ID_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DateCreated_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.BackupResult_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MirrorResult_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SET_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ExpiresOn_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LoaderVersion_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblListCount = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(25, 13)
        Me.Label1.Text = "Site"
        '
        'txtSiteName
        '
        Me.txtSiteName.Location = New System.Drawing.Point(80, 12)
        Me.txtSiteName.Name = "txtSiteName"
        Me.txtSiteName.ReadOnly = True
        Me.txtSiteName.Size = New System.Drawing.Size(250, 20)
        Me.txtSiteName.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.Text = "Computer"
        '
        'txtPcName
        '
        Me.txtPcName.Location = New System.Drawing.Point(80, 38)
        Me.txtPcName.Name = "txtPcName"
        Me.txtPcName.ReadOnly = True
        Me.txtPcName.Size = New System.Drawing.Size(250, 20)
        Me.txtPcName.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(345, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(75, 13)
        Me.Label3.Text = "Last Check In"
        '
        'txtLastCheckIn
        '
        Me.txtLastCheckIn.Location = New System.Drawing.Point(430, 12)
        Me.txtLastCheckIn.Name = "txtLastCheckIn"
        Me.txtLastCheckIn.ReadOnly = True
        Me.txtLastCheckIn.Size = New System.Drawing.Size(150, 20)
        Me.txtLastCheckIn.TabIndex = 2
        '
        'cmdOpen
        '
        Me.cmdOpen.Location = New System.Drawing.Point(345, 36)
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Size = New System.Drawing.Size(75, 23)
        Me.cmdOpen.TabIndex = 3
        Me.cmdOpen.Text = "&Open"
        '
        'cmdReload
        '
        Me.cmdReload.Location = New System.Drawing.Point(426, 36)
        Me.cmdReload.Name = "cmdReload"
        Me.cmdReload.Size = New System.Drawing.Size(75, 23)
        Me.cmdReload.TabIndex = 4
        Me.cmdReload.Text = "&Reload"
        '
        'cmdClose
        '
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Location = New System.Drawing.Point(507, 36)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 5
        Me.cmdClose.Text = "&Close"
        '
        'lstEntries
        '
        Me.lstEntries.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lstEntries.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ID_c, Me.DateCreated_c, Me.BackupResult_c, Me.MirrorResult_c, Me.SET_c, Me.ExpiresOn_c, Me.LoaderVersion_c})
        Me.lstEntries.FullRowSelect = True
        Me.lstEntries.GridLines = True
        Me.lstEntries.HideSelection = False
        Me.lstEntries.Location = New System.Drawing.Point(12, 66)
        Me.lstEntries.Name = "lstEntries"
        Me.lstEntries.Size = New System.Drawing.Size(570, 300)
        Me.lstEntries.TabIndex = 6
        Me.lstEntries.UseCompatibleStateImageBehavior = False
        Me.lstEntries.View = System.Windows.Forms.View.Details
        '
        'ID_c
        '
        Me.ID_c.Text = "ID"
        Me.ID_c.Width = 0
        '
        'DateCreated_c
        '
        Me.DateCreated_c.Text = "Date Created"
        Me.DateCreated_c.Width = 130
        '
        'BackupResult_c
        '
        Me.BackupResult_c.Text = "Backup"
        Me.BackupResult_c.Width = 80
        '
        'MirrorResult_c
        '
        Me.MirrorResult_c.Text = "Mirror"
        Me.MirrorResult_c.Width = 80
        '
        'SET_c
        '
        Me.SET_c.Text = "SET"
        Me.SET_c.Width = 70
        '
        'ExpiresOn_c
        '
        Me.ExpiresOn_c.Text = "Expires On"
        Me.ExpiresOn_c.Width = 80
        '
        'LoaderVersion_c
        '
        Me.LoaderVersion_c.Text = "Version"
        Me.LoaderVersion_c.Width = 60
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 373)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(60, 13)
        Me.Label4.Text = "List Count:"
        '
        'lblListCount
        '
        Me.lblListCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblListCount.AutoSize = True
        Me.lblListCount.Location = New System.Drawing.Point(78, 373)
        Me.lblListCount.Name = "lblListCount"
        Me.lblListCount.Size = New System.Drawing.Size(13, 13)
        Me.lblListCount.Text = "0"
        '
        'frmBackupsAccount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(594, 395)
        Me.Controls.Add(Me.lblListCount)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lstEntries)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdReload)
        Me.Controls.Add(Me.cmdOpen)
        Me.Controls.Add(Me.txtLastCheckIn)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtPcName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtSiteName)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "frmBackupsAccount"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Backup Site"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSiteName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtPcName As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtLastCheckIn As System.Windows.Forms.TextBox
    Friend WithEvents cmdOpen As System.Windows.Forms.Button
    Friend WithEvents cmdReload As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents lstEntries As System.Windows.Forms.ListView
    Friend WithEvents ID_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents DateCreated_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents BackupResult_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents MirrorResult_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents SET_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents ExpiresOn_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents LoaderVersion_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblListCount As System.Windows.Forms.Label
End Class
