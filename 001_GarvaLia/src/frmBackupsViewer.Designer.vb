<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackupsViewer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBackupsViewer))
        Me.ToolStripMain = New System.Windows.Forms.ToolStrip()
        Me.cmdReload = New System.Windows.Forms.ToolStripButton()
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.lblID = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.lblObserving = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdObserveYes = New System.Windows.Forms.ToolStripButton()
        Me.cmdObserveNo = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.lblSiteID = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtPcName = New System.Windows.Forms.TextBox()
        Me.txtNetworkShare = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtServiceAs = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtMirrorTarget = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtLastUpdated = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtUpdateMinutes = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtServiceAsSystem = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtMirror = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtMapLetter = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtSourceDrives = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtLoaderVersion = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtUseVss = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtMirrorClean = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtMapDrive = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtTargetFolder = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtLog = New System.Windows.Forms.TextBox()
        Me.ShapeContainer1 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.LineShape2 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.LineShape1 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.label121 = New System.Windows.Forms.Label()
        Me.lblDateCreated = New System.Windows.Forms.Label()
        Me.lblBackupResult = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblMirrorResult = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblBackupSet = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripMain
        '
        Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdReload, Me.toolStripSeparator, Me.lblID, Me.ToolStripLabel1, Me.lblObserving, Me.ToolStripSeparator1, Me.cmdObserveYes, Me.cmdObserveNo, Me.ToolStripLabel2, Me.ToolStripSeparator2, Me.lblSiteID, Me.ToolStripLabel3, Me.ToolStripSeparator3, Me.cmdSave})
        Me.ToolStripMain.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripMain.Name = "ToolStripMain"
        Me.ToolStripMain.Size = New System.Drawing.Size(1083, 25)
        Me.ToolStripMain.TabIndex = 52
        Me.ToolStripMain.Text = "ToolStrip1"
        '
        'cmdReload
        '
        Me.cmdReload.Image = CType(resources.GetObject("cmdReload.Image"), System.Drawing.Image)
        Me.cmdReload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdReload.Name = "cmdReload"
        Me.cmdReload.Size = New System.Drawing.Size(63, 22)
        Me.cmdReload.Text = "&Reload"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        Me.toolStripSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'lblID
        '
        Me.lblID.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(13, 22)
        Me.lblID.Text = "0"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(64, 22)
        Me.ToolStripLabel1.Text = "Observing:"
        '
        'lblObserving
        '
        Me.lblObserving.Name = "lblObserving"
        Me.lblObserving.Size = New System.Drawing.Size(33, 22)
        Me.lblObserving.Text = "False"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'cmdObserveYes
        '
        Me.cmdObserveYes.Image = CType(resources.GetObject("cmdObserveYes.Image"), System.Drawing.Image)
        Me.cmdObserveYes.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdObserveYes.Name = "cmdObserveYes"
        Me.cmdObserveYes.Size = New System.Drawing.Size(108, 22)
        Me.cmdObserveYes.Text = "Enable Observe"
        '
        'cmdObserveNo
        '
        Me.cmdObserveNo.Image = CType(resources.GetObject("cmdObserveNo.Image"), System.Drawing.Image)
        Me.cmdObserveNo.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdObserveNo.Name = "cmdObserveNo"
        Me.cmdObserveNo.Size = New System.Drawing.Size(111, 22)
        Me.cmdObserveNo.Text = "Disable Observe"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripLabel2.Text = "Entry ID:"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'lblSiteID
        '
        Me.lblSiteID.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.lblSiteID.Name = "lblSiteID"
        Me.lblSiteID.Size = New System.Drawing.Size(13, 22)
        Me.lblSiteID.Text = "0"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(43, 22)
        Me.ToolStripLabel3.Text = "Site ID:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(22, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 53
        Me.Label1.Text = "PC Name"
        '
        'txtPcName
        '
        Me.txtPcName.Location = New System.Drawing.Point(123, 37)
        Me.txtPcName.Name = "txtPcName"
        Me.txtPcName.Size = New System.Drawing.Size(223, 20)
        Me.txtPcName.TabIndex = 54
        '
        'txtNetworkShare
        '
        Me.txtNetworkShare.Location = New System.Drawing.Point(123, 63)
        Me.txtNetworkShare.Name = "txtNetworkShare"
        Me.txtNetworkShare.Size = New System.Drawing.Size(223, 20)
        Me.txtNetworkShare.TabIndex = 56
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 55
        Me.Label2.Text = "Network Share"
        '
        'txtServiceAs
        '
        Me.txtServiceAs.Location = New System.Drawing.Point(123, 115)
        Me.txtServiceAs.Name = "txtServiceAs"
        Me.txtServiceAs.Size = New System.Drawing.Size(223, 20)
        Me.txtServiceAs.TabIndex = 60
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(22, 118)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "Service As"
        '
        'txtMirrorTarget
        '
        Me.txtMirrorTarget.Location = New System.Drawing.Point(123, 89)
        Me.txtMirrorTarget.Name = "txtMirrorTarget"
        Me.txtMirrorTarget.Size = New System.Drawing.Size(223, 20)
        Me.txtMirrorTarget.TabIndex = 58
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(22, 92)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(67, 13)
        Me.Label4.TabIndex = 57
        Me.Label4.Text = "Mirror Target"
        '
        'txtLastUpdated
        '
        Me.txtLastUpdated.Location = New System.Drawing.Point(123, 141)
        Me.txtLastUpdated.Name = "txtLastUpdated"
        Me.txtLastUpdated.Size = New System.Drawing.Size(223, 20)
        Me.txtLastUpdated.TabIndex = 62
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(22, 144)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 61
        Me.Label5.Text = "Last Updated"
        '
        'txtUpdateMinutes
        '
        Me.txtUpdateMinutes.Location = New System.Drawing.Point(476, 141)
        Me.txtUpdateMinutes.Name = "txtUpdateMinutes"
        Me.txtUpdateMinutes.Size = New System.Drawing.Size(223, 20)
        Me.txtUpdateMinutes.TabIndex = 72
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(375, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 71
        Me.Label6.Text = "Update Minutes"
        '
        'txtServiceAsSystem
        '
        Me.txtServiceAsSystem.Location = New System.Drawing.Point(476, 115)
        Me.txtServiceAsSystem.Name = "txtServiceAsSystem"
        Me.txtServiceAsSystem.Size = New System.Drawing.Size(223, 20)
        Me.txtServiceAsSystem.TabIndex = 70
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(375, 118)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(95, 13)
        Me.Label7.TabIndex = 69
        Me.Label7.Text = "Service As System"
        '
        'txtMirror
        '
        Me.txtMirror.Location = New System.Drawing.Point(476, 89)
        Me.txtMirror.Name = "txtMirror"
        Me.txtMirror.Size = New System.Drawing.Size(223, 20)
        Me.txtMirror.TabIndex = 68
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(375, 92)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 13)
        Me.Label8.TabIndex = 67
        Me.Label8.Text = "Mirror"
        '
        'txtMapLetter
        '
        Me.txtMapLetter.Location = New System.Drawing.Point(476, 63)
        Me.txtMapLetter.Name = "txtMapLetter"
        Me.txtMapLetter.Size = New System.Drawing.Size(223, 20)
        Me.txtMapLetter.TabIndex = 66
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(375, 66)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(58, 13)
        Me.Label9.TabIndex = 65
        Me.Label9.Text = "Map Letter"
        '
        'txtSourceDrives
        '
        Me.txtSourceDrives.Location = New System.Drawing.Point(476, 37)
        Me.txtSourceDrives.Name = "txtSourceDrives"
        Me.txtSourceDrives.Size = New System.Drawing.Size(223, 20)
        Me.txtSourceDrives.TabIndex = 64
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(375, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 13)
        Me.Label10.TabIndex = 63
        Me.Label10.Text = "Source Drives"
        '
        'txtLoaderVersion
        '
        Me.txtLoaderVersion.Location = New System.Drawing.Point(837, 141)
        Me.txtLoaderVersion.Name = "txtLoaderVersion"
        Me.txtLoaderVersion.Size = New System.Drawing.Size(223, 20)
        Me.txtLoaderVersion.TabIndex = 82
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(736, 144)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 13)
        Me.Label11.TabIndex = 81
        Me.Label11.Text = "Loader Version"
        '
        'txtUseVss
        '
        Me.txtUseVss.Location = New System.Drawing.Point(837, 115)
        Me.txtUseVss.Name = "txtUseVss"
        Me.txtUseVss.Size = New System.Drawing.Size(223, 20)
        Me.txtUseVss.TabIndex = 80
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(736, 118)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 13)
        Me.Label12.TabIndex = 79
        Me.Label12.Text = "Use VSS"
        '
        'txtMirrorClean
        '
        Me.txtMirrorClean.Location = New System.Drawing.Point(837, 89)
        Me.txtMirrorClean.Name = "txtMirrorClean"
        Me.txtMirrorClean.Size = New System.Drawing.Size(223, 20)
        Me.txtMirrorClean.TabIndex = 78
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(736, 92)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(63, 13)
        Me.Label13.TabIndex = 77
        Me.Label13.Text = "Mirror Clean"
        '
        'txtMapDrive
        '
        Me.txtMapDrive.Location = New System.Drawing.Point(837, 63)
        Me.txtMapDrive.Name = "txtMapDrive"
        Me.txtMapDrive.Size = New System.Drawing.Size(223, 20)
        Me.txtMapDrive.TabIndex = 76
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(736, 66)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(56, 13)
        Me.Label14.TabIndex = 75
        Me.Label14.Text = "Map Drive"
        '
        'txtTargetFolder
        '
        Me.txtTargetFolder.Location = New System.Drawing.Point(837, 37)
        Me.txtTargetFolder.Name = "txtTargetFolder"
        Me.txtTargetFolder.Size = New System.Drawing.Size(223, 20)
        Me.txtTargetFolder.TabIndex = 74
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(736, 40)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(70, 13)
        Me.Label15.TabIndex = 73
        Me.Label15.Text = "Target Folder"
        '
        'txtLog
        '
        Me.txtLog.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLog.Location = New System.Drawing.Point(12, 223)
        Me.txtLog.Multiline = True
        Me.txtLog.Name = "txtLog"
        Me.txtLog.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtLog.Size = New System.Drawing.Size(1059, 285)
        Me.txtLog.TabIndex = 83
        Me.txtLog.WordWrap = False
        '
        'ShapeContainer1
        '
        Me.ShapeContainer1.Location = New System.Drawing.Point(0, 0)
        Me.ShapeContainer1.Margin = New System.Windows.Forms.Padding(0)
        Me.ShapeContainer1.Name = "ShapeContainer1"
        Me.ShapeContainer1.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.LineShape2, Me.LineShape1})
        Me.ShapeContainer1.Size = New System.Drawing.Size(1083, 520)
        Me.ShapeContainer1.TabIndex = 84
        Me.ShapeContainer1.TabStop = False
        '
        'LineShape2
        '
        Me.LineShape2.Name = "LineShape2"
        Me.LineShape2.X1 = -58
        Me.LineShape2.X2 = 1141
        Me.LineShape2.Y1 = 211
        Me.LineShape2.Y2 = 211
        '
        'LineShape1
        '
        Me.LineShape1.Name = "LineShape1"
        Me.LineShape1.X1 = 0
        Me.LineShape1.X2 = 1199
        Me.LineShape1.Y1 = 177
        Me.LineShape1.Y2 = 177
        '
        'label121
        '
        Me.label121.AutoSize = True
        Me.label121.Location = New System.Drawing.Point(161, 188)
        Me.label121.Name = "label121"
        Me.label121.Size = New System.Drawing.Size(70, 13)
        Me.label121.TabIndex = 85
        Me.label121.Text = "Date Created"
        '
        'lblDateCreated
        '
        Me.lblDateCreated.AutoSize = True
        Me.lblDateCreated.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateCreated.Location = New System.Drawing.Point(237, 188)
        Me.lblDateCreated.Name = "lblDateCreated"
        Me.lblDateCreated.Size = New System.Drawing.Size(125, 13)
        Me.lblDateCreated.TabIndex = 86
        Me.lblDateCreated.Text = "2019-05-06 22:33:44"
        '
        'lblBackupResult
        '
        Me.lblBackupResult.AutoSize = True
        Me.lblBackupResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBackupResult.Location = New System.Drawing.Point(489, 188)
        Me.lblBackupResult.Name = "lblBackupResult"
        Me.lblBackupResult.Size = New System.Drawing.Size(69, 13)
        Me.lblBackupResult.TabIndex = 88
        Me.lblBackupResult.Text = "Successful"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(406, 188)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 13)
        Me.Label17.TabIndex = 87
        Me.Label17.Text = "Backup Result"
        '
        'lblMirrorResult
        '
        Me.lblMirrorResult.AutoSize = True
        Me.lblMirrorResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMirrorResult.Location = New System.Drawing.Point(684, 188)
        Me.lblMirrorResult.Name = "lblMirrorResult"
        Me.lblMirrorResult.Size = New System.Drawing.Size(69, 13)
        Me.lblMirrorResult.TabIndex = 90
        Me.lblMirrorResult.Text = "Successful"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(612, 188)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(66, 13)
        Me.Label18.TabIndex = 89
        Me.Label18.Text = "Mirror Result"
        '
        'lblBackupSet
        '
        Me.lblBackupSet.AutoSize = True
        Me.lblBackupSet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBackupSet.Location = New System.Drawing.Point(877, 188)
        Me.lblBackupSet.Name = "lblBackupSet"
        Me.lblBackupSet.Size = New System.Drawing.Size(45, 13)
        Me.lblBackupSet.TabIndex = 92
        Me.lblBackupSet.Text = "2-DIFF"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(808, 188)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(63, 13)
        Me.Label20.TabIndex = 91
        Me.Label20.Text = "Backup Set"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'cmdSave
        '
        Me.cmdSave.Image = CType(resources.GetObject("cmdSave.Image"), System.Drawing.Image)
        Me.cmdSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(51, 22)
        Me.cmdSave.Text = "&Save"
        '
        'frmBackupsViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1083, 520)
        Me.Controls.Add(Me.lblBackupSet)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.lblMirrorResult)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.lblBackupResult)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.lblDateCreated)
        Me.Controls.Add(Me.label121)
        Me.Controls.Add(Me.txtLog)
        Me.Controls.Add(Me.txtLoaderVersion)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtUseVss)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtMirrorClean)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtMapDrive)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.txtTargetFolder)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtUpdateMinutes)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtServiceAsSystem)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtMirror)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtMapLetter)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtSourceDrives)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtLastUpdated)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtServiceAs)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtMirrorTarget)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtNetworkShare)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtPcName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ToolStripMain)
        Me.Controls.Add(Me.ShapeContainer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBackupsViewer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Backups Viewer"
        Me.ToolStripMain.ResumeLayout(False)
        Me.ToolStripMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripMain As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdReload As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtPcName As System.Windows.Forms.TextBox
    Friend WithEvents txtNetworkShare As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtServiceAs As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtMirrorTarget As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtLastUpdated As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtUpdateMinutes As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtServiceAsSystem As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtMirror As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtMapLetter As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSourceDrives As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtLoaderVersion As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtUseVss As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtMirrorClean As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtMapDrive As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtTargetFolder As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtLog As System.Windows.Forms.TextBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents LineShape2 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents LineShape1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents label121 As System.Windows.Forms.Label
    Friend WithEvents lblDateCreated As System.Windows.Forms.Label
    Friend WithEvents lblBackupResult As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lblMirrorResult As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents lblBackupSet As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents lblID As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblObserving As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdObserveYes As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdObserveNo As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel2 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents lblSiteID As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripLabel3 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdSave As System.Windows.Forms.ToolStripButton
End Class
