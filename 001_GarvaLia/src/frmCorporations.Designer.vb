<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCorporations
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCorporations))
        Me.StatusStrip2 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblContactListCount = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ID = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Name_c = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Acc_Count = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.rcList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.NewToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EditToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.AccountsInCorporationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.DeleteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.cmdContactNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdContactReload = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdConactEdit = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmdContactDelete = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip2.SuspendLayout()
        Me.rcList.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip2
        '
        Me.StatusStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel4, Me.lblContactListCount})
        Me.StatusStrip2.Location = New System.Drawing.Point(0, 377)
        Me.StatusStrip2.Name = "StatusStrip2"
        Me.StatusStrip2.Size = New System.Drawing.Size(425, 22)
        Me.StatusStrip2.TabIndex = 52
        Me.StatusStrip2.Text = "StatusStrip2"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(64, 17)
        Me.ToolStripStatusLabel4.Text = "List Count:"
        '
        'lblContactListCount
        '
        Me.lblContactListCount.Name = "lblContactListCount"
        Me.lblContactListCount.Size = New System.Drawing.Size(13, 17)
        Me.lblContactListCount.Text = "0"
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ID, Me.Name_c, Me.Acc_Count})
        Me.ListView1.ContextMenuStrip = Me.rcList
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.FullRowSelect = True
        Me.ListView1.GridLines = True
        Me.ListView1.HideSelection = False
        Me.ListView1.Location = New System.Drawing.Point(0, 25)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.Size = New System.Drawing.Size(425, 352)
        Me.ListView1.TabIndex = 50
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ID
        '
        Me.ID.Text = "ID"
        Me.ID.Width = 0
        '
        'Name_c
        '
        Me.Name_c.Text = "Name"
        Me.Name_c.Width = 323
        '
        'Acc_Count
        '
        Me.Acc_Count.Text = "Acc. Count"
        Me.Acc_Count.Width = 70
        '
        'rcList
        '
        Me.rcList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewToolStripMenuItem, Me.EditToolStripMenuItem, Me.ToolStripMenuItem1, Me.AccountsInCorporationToolStripMenuItem, Me.ReloadToolStripMenuItem, Me.ToolStripMenuItem2, Me.DeleteToolStripMenuItem})
        Me.rcList.Name = "rcList"
        Me.rcList.Size = New System.Drawing.Size(205, 126)
        '
        'NewToolStripMenuItem
        '
        Me.NewToolStripMenuItem.Name = "NewToolStripMenuItem"
        Me.NewToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.NewToolStripMenuItem.Text = "New"
        '
        'EditToolStripMenuItem
        '
        Me.EditToolStripMenuItem.Name = "EditToolStripMenuItem"
        Me.EditToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.EditToolStripMenuItem.Text = "Edit"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(201, 6)
        '
        'AccountsInCorporationToolStripMenuItem
        '
        Me.AccountsInCorporationToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4})
        Me.AccountsInCorporationToolStripMenuItem.Name = "AccountsInCorporationToolStripMenuItem"
        Me.AccountsInCorporationToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.AccountsInCorporationToolStripMenuItem.Text = "Accounts in Corporation"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(152, 22)
        Me.ToolStripMenuItem4.Text = "333"
        '
        'ReloadToolStripMenuItem
        '
        Me.ReloadToolStripMenuItem.Name = "ReloadToolStripMenuItem"
        Me.ReloadToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ReloadToolStripMenuItem.Text = "Reload"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(201, 6)
        '
        'DeleteToolStripMenuItem
        '
        Me.DeleteToolStripMenuItem.Name = "DeleteToolStripMenuItem"
        Me.DeleteToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.DeleteToolStripMenuItem.Text = "Delete"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdContactNew, Me.cmdContactReload, Me.ToolStripSeparator5, Me.cmdConactEdit, Me.ToolStripSeparator6, Me.cmdContactDelete})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(425, 25)
        Me.ToolStrip2.TabIndex = 51
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'cmdContactNew
        '
        Me.cmdContactNew.Image = CType(resources.GetObject("cmdContactNew.Image"), System.Drawing.Image)
        Me.cmdContactNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdContactNew.Name = "cmdContactNew"
        Me.cmdContactNew.Size = New System.Drawing.Size(51, 22)
        Me.cmdContactNew.Text = "New"
        '
        'cmdContactReload
        '
        Me.cmdContactReload.Image = CType(resources.GetObject("cmdContactReload.Image"), System.Drawing.Image)
        Me.cmdContactReload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdContactReload.Name = "cmdContactReload"
        Me.cmdContactReload.Size = New System.Drawing.Size(63, 22)
        Me.cmdContactReload.Text = "Reload"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(6, 25)
        '
        'cmdConactEdit
        '
        Me.cmdConactEdit.Image = CType(resources.GetObject("cmdConactEdit.Image"), System.Drawing.Image)
        Me.cmdConactEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdConactEdit.Name = "cmdConactEdit"
        Me.cmdConactEdit.Size = New System.Drawing.Size(47, 22)
        Me.cmdConactEdit.Text = "Edit"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'cmdContactDelete
        '
        Me.cmdContactDelete.Image = CType(resources.GetObject("cmdContactDelete.Image"), System.Drawing.Image)
        Me.cmdContactDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdContactDelete.Name = "cmdContactDelete"
        Me.cmdContactDelete.Size = New System.Drawing.Size(60, 22)
        Me.cmdContactDelete.Text = "Delete"
        '
        'frmCorporations
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(425, 399)
        Me.Controls.Add(Me.ListView1)
        Me.Controls.Add(Me.StatusStrip2)
        Me.Controls.Add(Me.ToolStrip2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCorporations"
        Me.Text = "Corporations"
        Me.StatusStrip2.ResumeLayout(False)
        Me.StatusStrip2.PerformLayout()
        Me.rcList.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents StatusStrip2 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel4 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblContactListCount As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ID As System.Windows.Forms.ColumnHeader
    Friend WithEvents Name_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Acc_Count As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdContactNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdContactReload As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdConactEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdContactDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents rcList As ContextMenuStrip
    Friend WithEvents NewToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EditToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripSeparator
    Friend WithEvents AccountsInCorporationToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReloadToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents DeleteToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As ToolStripMenuItem
End Class
