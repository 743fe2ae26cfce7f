<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPurchases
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
        Me.ToolStripMain = New System.Windows.Forms.ToolStrip()
        Me.cmdNew = New System.Windows.Forms.ToolStripButton()
        Me.cmdOpen = New System.Windows.Forms.ToolStripButton()
        Me.cmdReload = New System.Windows.Forms.ToolStripButton()
        Me.lstPurchases = New System.Windows.Forms.ListView()
        Me.id_c = New System.Windows.Forms.ColumnHeader()
        Me.PoNumber_c = New System.Windows.Forms.ColumnHeader()
        Me.ProviderName_c = New System.Windows.Forms.ColumnHeader()
        Me.Invoice_c = New System.Windows.Forms.ColumnHeader()
        Me.Reference_c = New System.Windows.Forms.ColumnHeader()
        Me.OrderDate_c = New System.Windows.Forms.ColumnHeader()
        Me.InvoiceDate_c = New System.Windows.Forms.ColumnHeader()
        Me.ToolStripMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripMain
        '
        Me.ToolStripMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNew, Me.cmdOpen, Me.cmdReload})
        Me.ToolStripMain.Location = New System.Drawing.Point(0, 0)
        Me.ToolStripMain.Name = "ToolStripMain"
        Me.ToolStripMain.Size = New System.Drawing.Size(784, 25)
        Me.ToolStripMain.TabIndex = 0
        '
        'cmdNew
        '
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Text = "&New"
        '
        'cmdOpen
        '
        Me.cmdOpen.Name = "cmdOpen"
        Me.cmdOpen.Text = "&Open"
        '
        'cmdReload
        '
        Me.cmdReload.Name = "cmdReload"
        Me.cmdReload.Text = "&Reload"
        '
        'lstPurchases
        '
        Me.lstPurchases.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.id_c, Me.PoNumber_c, Me.ProviderName_c, Me.Invoice_c, Me.Reference_c, Me.OrderDate_c, Me.InvoiceDate_c})
        Me.lstPurchases.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstPurchases.FullRowSelect = True
        Me.lstPurchases.HideSelection = False
        Me.lstPurchases.Location = New System.Drawing.Point(0, 25)
        Me.lstPurchases.MultiSelect = False
        Me.lstPurchases.Name = "lstPurchases"
        Me.lstPurchases.Size = New System.Drawing.Size(784, 436)
        Me.lstPurchases.TabIndex = 1
        Me.lstPurchases.View = System.Windows.Forms.View.Details
        '
        'id_c
        '
        Me.id_c.Text = "ID"
        Me.id_c.Width = 0
        '
        'PoNumber_c
        '
        Me.PoNumber_c.Text = "PO"
        Me.PoNumber_c.Width = 90
        '
        'ProviderName_c
        '
        Me.ProviderName_c.Text = "Provider Name"
        Me.ProviderName_c.Width = 200
        '
        'Invoice_c
        '
        Me.Invoice_c.Text = "Invoice"
        Me.Invoice_c.Width = 100
        '
        'Reference_c
        '
        Me.Reference_c.Text = "Reference"
        Me.Reference_c.Width = 150
        '
        'OrderDate_c
        '
        Me.OrderDate_c.Text = "Order Date"
        Me.OrderDate_c.Width = 110
        '
        'InvoiceDate_c
        '
        Me.InvoiceDate_c.Text = "Invoice Date"
        Me.InvoiceDate_c.Width = 110
        '
        'frmPurchases
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(784, 461)
        Me.Controls.Add(Me.lstPurchases)
        Me.Controls.Add(Me.ToolStripMain)
        Me.Name = "frmPurchases"
        Me.Text = "Purchases"
        Me.ToolStripMain.ResumeLayout(False)
        Me.ToolStripMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStripMain As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdReload As System.Windows.Forms.ToolStripButton
    Friend WithEvents lstPurchases As System.Windows.Forms.ListView
    Friend WithEvents id_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents PoNumber_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents ProviderName_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Invoice_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Reference_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents OrderDate_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents InvoiceDate_c As System.Windows.Forms.ColumnHeader
End Class
