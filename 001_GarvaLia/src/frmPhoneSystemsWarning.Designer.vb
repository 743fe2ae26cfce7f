<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPhoneSystemsWarning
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
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdReload = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.lblListCount = New System.Windows.Forms.ToolStripLabel()
        Me.lstWarnings = New System.Windows.Forms.ListView()
        Me.colID = New System.Windows.Forms.ColumnHeader()
        Me.colAccount = New System.Windows.Forms.ColumnHeader()
        Me.colPhoneSystem = New System.Windows.Forms.ColumnHeader()
        Me.colTrunk = New System.Windows.Forms.ColumnHeader()
        Me.colStatus = New System.Windows.Forms.ColumnHeader()
        Me.colModified = New System.Windows.Forms.ColumnHeader()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdReload, Me.ToolStripLabel1, Me.lblListCount})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(760, 25)
        Me.ToolStrip1.TabIndex = 0
        '
        'cmdReload
        '
        Me.cmdReload.Name = "cmdReload"
        Me.cmdReload.Size = New System.Drawing.Size(47, 22)
        Me.cmdReload.Text = "&Reload"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(165, 22)
        Me.ToolStripLabel1.Text = "Required trunks that are down:"
        '
        'lblListCount
        '
        Me.lblListCount.Name = "lblListCount"
        Me.lblListCount.Size = New System.Drawing.Size(13, 22)
        Me.lblListCount.Text = "0"
        '
        'lstWarnings
        '
        Me.lstWarnings.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colID, Me.colAccount, Me.colPhoneSystem, Me.colTrunk, Me.colStatus, Me.colModified})
        Me.lstWarnings.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstWarnings.FullRowSelect = True
        Me.lstWarnings.HideSelection = False
        Me.lstWarnings.Location = New System.Drawing.Point(0, 25)
        Me.lstWarnings.MultiSelect = False
        Me.lstWarnings.Name = "lstWarnings"
        Me.lstWarnings.Size = New System.Drawing.Size(760, 335)
        Me.lstWarnings.TabIndex = 1
        Me.lstWarnings.View = System.Windows.Forms.View.Details
        '
        'colID
        '
        Me.colID.Text = "ID"
        Me.colID.Width = 0
        '
        'colAccount
        '
        Me.colAccount.Text = "Account"
        Me.colAccount.Width = 160
        '
        'colPhoneSystem
        '
        Me.colPhoneSystem.Text = "Phone System"
        Me.colPhoneSystem.Width = 160
        '
        'colTrunk
        '
        Me.colTrunk.Text = "Trunk"
        Me.colTrunk.Width = 120
        '
        'colStatus
        '
        Me.colStatus.Text = "Status"
        Me.colStatus.Width = 150
        '
        'colModified
        '
        Me.colModified.Text = "Last Modified"
        Me.colModified.Width = 140
        '
        'frmPhoneSystemsWarning
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 360)
        Me.Controls.Add(Me.lstWarnings)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Name = "frmPhoneSystemsWarning"
        Me.Text = "Phone System Warnings"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdReload As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblListCount As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lstWarnings As System.Windows.Forms.ListView
    Friend WithEvents colID As System.Windows.Forms.ColumnHeader
    Friend WithEvents colAccount As System.Windows.Forms.ColumnHeader
    Friend WithEvents colPhoneSystem As System.Windows.Forms.ColumnHeader
    Friend WithEvents colTrunk As System.Windows.Forms.ColumnHeader
    Friend WithEvents colStatus As System.Windows.Forms.ColumnHeader
    Friend WithEvents colModified As System.Windows.Forms.ColumnHeader
End Class
