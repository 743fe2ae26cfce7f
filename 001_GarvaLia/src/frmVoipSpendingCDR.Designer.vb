<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVoipSpendingCDR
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVoipSpendingCDR))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblListCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblTotalMonthly = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblSelectedSum = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblDIDNumber = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel12 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblAccountName = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.id_column = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Date_col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.SourceNumber = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.DestinationNumber = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Description = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Duration = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Secs = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Rate_col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Total_col = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.dpFrom = New System.Windows.Forms.DateTimePicker()
        Me.dpTo = New System.Windows.Forms.DateTimePicker()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.lblProvider = New System.Windows.Forms.Label()
        Me.cboProvider = New System.Windows.Forms.ComboBox()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblID = New System.Windows.Forms.ToolStripStatusLabel()
        Me.rbByDID = New System.Windows.Forms.RadioButton()
        Me.rbByProvider = New System.Windows.Forms.RadioButton()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel3, Me.lblListCount, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel1, Me.lblStatus, Me.ToolStripStatusLabel4, Me.ToolStripStatusLabel5, Me.lblTotalMonthly, Me.ToolStripStatusLabel6, Me.ToolStripStatusLabel7, Me.lblSelectedSum, Me.ToolStripStatusLabel8, Me.ToolStripStatusLabel9, Me.lblDIDNumber, Me.ToolStripStatusLabel11, Me.ToolStripStatusLabel12, Me.lblAccountName, Me.ToolStripStatusLabel10, Me.lblID})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 544)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1048, 22)
        Me.StatusStrip1.TabIndex = 2
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel3.Text = "List Count:"
        '
        'lblListCount
        '
        Me.lblListCount.Name = "lblListCount"
        Me.lblListCount.Size = New System.Drawing.Size(13, 17)
        Me.lblListCount.Text = "0"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel2.Text = "|"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(42, 17)
        Me.ToolStripStatusLabel1.Text = "Status:"
        '
        'lblStatus
        '
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(29, 17)
        Me.lblStatus.Text = "N/A"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel4.Text = "|"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(35, 17)
        Me.ToolStripStatusLabel5.Text = "Total:"
        '
        'lblTotalMonthly
        '
        Me.lblTotalMonthly.Name = "lblTotalMonthly"
        Me.lblTotalMonthly.Size = New System.Drawing.Size(28, 17)
        Me.lblTotalMonthly.Text = "0.00"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel6.Text = "|"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(81, 17)
        Me.ToolStripStatusLabel7.Text = "Selected Sum:"
        '
        'lblSelectedSum
        '
        Me.lblSelectedSum.Name = "lblSelectedSum"
        Me.lblSelectedSum.Size = New System.Drawing.Size(28, 17)
        Me.lblSelectedSum.Text = "0.00"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel8.Text = "|"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(76, 17)
        Me.ToolStripStatusLabel9.Text = "DID Number:"
        '
        'lblDIDNumber
        '
        Me.lblDIDNumber.Name = "lblDIDNumber"
        Me.lblDIDNumber.Size = New System.Drawing.Size(29, 17)
        Me.lblDIDNumber.Text = "N/A"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel11.Text = "|"
        '
        'ToolStripStatusLabel12
        '
        Me.ToolStripStatusLabel12.Name = "ToolStripStatusLabel12"
        Me.ToolStripStatusLabel12.Size = New System.Drawing.Size(87, 17)
        Me.ToolStripStatusLabel12.Text = "Account Name"
        '
        'lblAccountName
        '
        Me.lblAccountName.Name = "lblAccountName"
        Me.lblAccountName.Size = New System.Drawing.Size(29, 17)
        Me.lblAccountName.Text = "N/A"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.id_column, Me.Date_col, Me.SourceNumber, Me.DestinationNumber, Me.Description, Me.Duration, Me.Secs, Me.Rate_col, Me.Total_col})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(0, 0)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(1048, 514)
        Me.ListView1.TabIndex = 3
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'id_column
        '
        Me.id_column.Text = "ID"
        Me.id_column.Width = 0
        '
        'Date_col
        '
        Me.Date_col.Text = "Date"
        Me.Date_col.Width = 120
        '
        'SourceNumber
        '
        Me.SourceNumber.Text = "Source"
        Me.SourceNumber.Width = 250
        '
        'DestinationNumber
        '
        Me.DestinationNumber.Text = "Destination"
        Me.DestinationNumber.Width = 150
        '
        'Description
        '
        Me.Description.Text = "Description"
        Me.Description.Width = 200
        '
        'Duration
        '
        Me.Duration.Text = "Duration"
        Me.Duration.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Secs
        '
        Me.Secs.Text = "Secs"
        Me.Secs.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Secs.Width = 50
        '
        'Rate_col
        '
        Me.Rate_col.Text = "Rate"
        Me.Rate_col.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Rate_col.Width = 80
        '
        'Total_col
        '
        Me.Total_col.Text = "Total"
        Me.Total_col.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Total_col.Width = 100
        '
        'dpFrom
        '
        Me.dpFrom.CustomFormat = "yyyy , MMM , dd "
        Me.dpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpFrom.Location = New System.Drawing.Point(195, 3)
        Me.dpFrom.Name = "dpFrom"
        Me.dpFrom.Size = New System.Drawing.Size(114, 20)
        Me.dpFrom.TabIndex = 4
        '
        'dpTo
        '
        Me.dpTo.CustomFormat = "yyyy , MMM , dd "
        Me.dpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dpTo.Location = New System.Drawing.Point(355, 3)
        Me.dpTo.Name = "dpTo"
        Me.dpTo.Size = New System.Drawing.Size(114, 20)
        Me.dpTo.TabIndex = 5
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.FixedPanel = System.Windows.Forms.FixedPanel.Panel1
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        Me.SplitContainer1.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.rbByProvider)
        Me.SplitContainer1.Panel1.Controls.Add(Me.rbByDID)
        Me.SplitContainer1.Panel1.Controls.Add(Me.lblProvider)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cboProvider)
        Me.SplitContainer1.Panel1.Controls.Add(Me.cmdRefresh)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label2)
        Me.SplitContainer1.Panel1.Controls.Add(Me.Label1)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dpFrom)
        Me.SplitContainer1.Panel1.Controls.Add(Me.dpTo)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.ListView1)
        Me.SplitContainer1.Size = New System.Drawing.Size(1048, 544)
        Me.SplitContainer1.SplitterDistance = 26
        Me.SplitContainer1.TabIndex = 6
        '
        'lblProvider
        '
        Me.lblProvider.AutoSize = True
        Me.lblProvider.Location = New System.Drawing.Point(737, 6)
        Me.lblProvider.Name = "lblProvider"
        Me.lblProvider.Size = New System.Drawing.Size(46, 13)
        Me.lblProvider.TabIndex = 12
        Me.lblProvider.Text = "Provider"
        '
        'cboProvider
        '
        Me.cboProvider.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProvider.FormattingEnabled = True
        Me.cboProvider.Items.AddRange(New Object() {"_All_", "Babytel", "BV", "Securenet", "Unlimitel", "VoIP.MS"})
        Me.cboProvider.Location = New System.Drawing.Point(790, 3)
        Me.cboProvider.Name = "cboProvider"
        Me.cboProvider.Size = New System.Drawing.Size(156, 21)
        Me.cboProvider.TabIndex = 11
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Image = My.Resources.Resources.REFRESH
        Me.cmdRefresh.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdRefresh.Location = New System.Drawing.Point(12, 2)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(71, 23)
        Me.cmdRefresh.TabIndex = 10
        Me.cmdRefresh.Text = "&Refresh"
        Me.cmdRefresh.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdRefresh.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(326, 7)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(23, 13)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "To:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(105, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Date Filter From:"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(10, 17)
        Me.ToolStripStatusLabel10.Text = "|"
        '
        'lblID
        '
        Me.lblID.Name = "lblID"
        Me.lblID.Size = New System.Drawing.Size(87, 17)
        Me.lblID.Text = "Account Name"
        '
        'rbByDID
        '
        Me.rbByDID.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbByDID.BackColor = System.Drawing.Color.LightGreen
        Me.rbByDID.Checked = True
        Me.rbByDID.Location = New System.Drawing.Point(516, 3)
        Me.rbByDID.Name = "rbByDID"
        Me.rbByDID.Size = New System.Drawing.Size(93, 20)
        Me.rbByDID.TabIndex = 13
        Me.rbByDID.Text = "By DID"
        Me.rbByDID.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rbByDID.UseVisualStyleBackColor = False
        '
        'rbByProvider
        '
        Me.rbByProvider.Appearance = System.Windows.Forms.Appearance.Button
        Me.rbByProvider.Location = New System.Drawing.Point(610, 3)
        Me.rbByProvider.Name = "rbByProvider"
        Me.rbByProvider.Size = New System.Drawing.Size(93, 20)
        Me.rbByProvider.TabIndex = 14
        Me.rbByProvider.Text = "By Provider"
        Me.rbByProvider.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.rbByProvider.UseVisualStyleBackColor = True
        '
        'frmVoipSpendingCDR
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1048, 566)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVoipSpendingCDR"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Voip Spending CDR"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.PerformLayout()
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblListCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblStatus As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblTotalMonthly As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel6 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblSelectedSum As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents id_column As System.Windows.Forms.ColumnHeader
    Friend WithEvents Date_col As System.Windows.Forms.ColumnHeader
    Friend WithEvents SourceNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents DestinationNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents Description As System.Windows.Forms.ColumnHeader
    Friend WithEvents Duration As System.Windows.Forms.ColumnHeader
    Friend WithEvents Secs As System.Windows.Forms.ColumnHeader
    Friend WithEvents Rate_col As System.Windows.Forms.ColumnHeader
    Friend WithEvents Total_col As System.Windows.Forms.ColumnHeader
    Friend WithEvents dpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents dpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdRefresh As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel8 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblDIDNumber As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel12 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblAccountName As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblProvider As System.Windows.Forms.Label
    Friend WithEvents cboProvider As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStripStatusLabel10 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblID As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rbByProvider As System.Windows.Forms.RadioButton
    Friend WithEvents rbByDID As System.Windows.Forms.RadioButton
End Class
