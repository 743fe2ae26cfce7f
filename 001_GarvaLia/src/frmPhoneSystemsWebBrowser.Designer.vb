<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmPhoneSystemsWebBrowser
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPhoneSystemsWebBrowser))
        Me.cmdExtractExtentionList = New System.Windows.Forms.ToolStripButton()
        Me.cmdClearSession = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.cmdGetSystemIno = New System.Windows.Forms.ToolStripButton()
        Me.cmdWriteExtensionList = New System.Windows.Forms.ToolStripButton()
        Me.cmdDownloadTrunks = New System.Windows.Forms.ToolStripButton()
        Me.cmdWriteTrunksToServer = New System.Windows.Forms.ToolStripButton()
        Me.lblSecondsToClose = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblURL = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblID = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.WebBrowser1 = New System.Windows.Forms.WebBrowser()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TimerClose = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lstExtensions = New System.Windows.Forms.ListView()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lstTrunks = New System.Windows.Forms.ListView()
        Me.TimerRun = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStrip1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExtractExtentionList
        '
        Me.cmdExtractExtentionList.Image = CType(resources.GetObject("cmdExtractExtentionList.Image"), System.Drawing.Image)
        Me.cmdExtractExtentionList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdExtractExtentionList.Name = "cmdExtractExtentionList"
        Me.cmdExtractExtentionList.Size = New System.Drawing.Size(139, 22)
        Me.cmdExtractExtentionList.Text = "Download Extensions"
        '
        'cmdClearSession
        '
        Me.cmdClearSession.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.cmdClearSession.Image = CType(resources.GetObject("cmdClearSession.Image"), System.Drawing.Image)
        Me.cmdClearSession.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdClearSession.Name = "cmdClearSession"
        Me.cmdClearSession.Size = New System.Drawing.Size(96, 22)
        Me.cmdClearSession.Text = "Clear Session"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdGetSystemIno, Me.cmdClearSession, Me.cmdExtractExtentionList, Me.cmdWriteExtensionList, Me.cmdDownloadTrunks, Me.cmdWriteTrunksToServer})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(907, 25)
        Me.ToolStrip1.TabIndex = 6
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdGetSystemIno
        '
        Me.cmdGetSystemIno.Image = CType(resources.GetObject("cmdGetSystemIno.Image"), System.Drawing.Image)
        Me.cmdGetSystemIno.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdGetSystemIno.Name = "cmdGetSystemIno"
        Me.cmdGetSystemIno.Size = New System.Drawing.Size(110, 22)
        Me.cmdGetSystemIno.Text = "Get System Info"
        '
        'cmdWriteExtensionList
        '
        Me.cmdWriteExtensionList.Image = CType(resources.GetObject("cmdWriteExtensionList.Image"), System.Drawing.Image)
        Me.cmdWriteExtensionList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdWriteExtensionList.Name = "cmdWriteExtensionList"
        Me.cmdWriteExtensionList.Size = New System.Drawing.Size(162, 22)
        Me.cmdWriteExtensionList.Text = "Write Extensions to Server"
        '
        'cmdDownloadTrunks
        '
        Me.cmdDownloadTrunks.Image = CType(resources.GetObject("cmdDownloadTrunks.Image"), System.Drawing.Image)
        Me.cmdDownloadTrunks.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdDownloadTrunks.Name = "cmdDownloadTrunks"
        Me.cmdDownloadTrunks.Size = New System.Drawing.Size(119, 22)
        Me.cmdDownloadTrunks.Text = "Download Trunks"
        '
        'cmdWriteTrunksToServer
        '
        Me.cmdWriteTrunksToServer.Image = CType(resources.GetObject("cmdWriteTrunksToServer.Image"), System.Drawing.Image)
        Me.cmdWriteTrunksToServer.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdWriteTrunksToServer.Name = "cmdWriteTrunksToServer"
        Me.cmdWriteTrunksToServer.Size = New System.Drawing.Size(142, 22)
        Me.cmdWriteTrunksToServer.Text = "Write Trunks to Server"
        '
        'lblSecondsToClose
        '
        Me.lblSecondsToClose.Name = "lblSecondsToClose"
        Me.lblSecondsToClose.Size = New System.Drawing.Size(13, 17)
        Me.lblSecondsToClose.Text = "0"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(63, 17)
        Me.ToolStripStatusLabel7.Text = "Closing In:"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel6.Text = "|"
        '
        'lblURL
        '
        Me.lblURL.Name = "lblURL"
        Me.lblURL.Size = New System.Drawing.Size(24, 17)
        Me.lblURL.Text = "NA"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel5.Text = "URL:"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel3.Text = "|"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel1.Text = "Status:"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel4.Text = "|"
        '
        'lblID
        '
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(79, 17)
        Me.lblID.Text = "000000000000"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(21, 17)
        Me.ToolStripStatusLabel2.Text = "ID:"
        '
        'WebBrowser1
        '
        Me.WebBrowser1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser1.Location = New System.Drawing.Point(3, 3)
        Me.WebBrowser1.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser1.Name = "WebBrowser1"
        Me.WebBrowser1.ScriptErrorsSuppressed = True
        Me.WebBrowser1.Size = New System.Drawing.Size(893, 587)
        Me.WebBrowser1.TabIndex = 0
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel2, Me.lblID, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel1, Me.lblStatus, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel5, Me.lblURL, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel7, Me.lblSecondsToClose})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 644)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(907, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(29, 17)
        Me.lblStatus.Text = "N/A"
        '
        'TimerClose
        '
        Me.TimerClose.Enabled = True
        Me.TimerClose.Interval = 1000
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(0, 25)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(907, 619)
        Me.TabControl1.TabIndex = 8
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.WebBrowser1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(899, 593)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Web Browser"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lstExtensions)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(899, 593)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Found Extensions"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lstExtensions
        '
        Me.lstExtensions.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstExtensions.Location = New System.Drawing.Point(3, 3)
        Me.lstExtensions.Name = "lstExtensions"
        Me.lstExtensions.Size = New System.Drawing.Size(893, 587)
        Me.lstExtensions.TabIndex = 0
        Me.lstExtensions.UseCompatibleStateImageBehavior = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lstTrunks)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(899, 593)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Found Trunks"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lstTrunks
        '
        Me.lstTrunks.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstTrunks.Location = New System.Drawing.Point(3, 3)
        Me.lstTrunks.Name = "lstTrunks"
        Me.lstTrunks.Size = New System.Drawing.Size(893, 587)
        Me.lstTrunks.TabIndex = 1
        Me.lstTrunks.UseCompatibleStateImageBehavior = False
        '
        'TimerRun
        '
        Me.TimerRun.Interval = 3000
        '
        'frmWebBrowser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(907, 666)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmWebBrowser"
        Me.Text = "frmWebBrowser"
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdExtractExtentionList As ToolStripButton
    Friend WithEvents cmdClearSession As ToolStripButton
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents cmdGetSystemIno As ToolStripButton
    Friend WithEvents cmdWriteExtensionList As ToolStripButton
    Friend WithEvents lblSecondsToClose As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As ToolStripStatusLabel
    Friend WithEvents lblURL As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As ToolStripStatusLabel
    Friend WithEvents lblID As ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As ToolStripStatusLabel
    Friend WithEvents WebBrowser1 As WebBrowser
    Friend WithEvents StatusStrip1 As StatusStrip
    Friend WithEvents lblStatus As ToolStripStatusLabel
    Friend WithEvents TimerClose As Timer
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents lstExtensions As ListView
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents lstTrunks As ListView
    Friend WithEvents cmdDownloadTrunks As ToolStripButton
    Friend WithEvents cmdWriteTrunksToServer As ToolStripButton
    Friend WithEvents TimerRun As Timer
End Class
