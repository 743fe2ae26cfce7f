<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPickEmployee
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
        Me.lstSearchEmployee = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtSearchEmployee = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'lstSearchEmployee
        '
        Me.lstSearchEmployee.BackColor = System.Drawing.Color.LemonChiffon
        Me.lstSearchEmployee.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lstSearchEmployee.FullRowSelect = True
        Me.lstSearchEmployee.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lstSearchEmployee.HideSelection = False
        Me.lstSearchEmployee.Location = New System.Drawing.Point(8, 34)
        Me.lstSearchEmployee.MultiSelect = False
        Me.lstSearchEmployee.Name = "lstSearchEmployee"
        Me.lstSearchEmployee.Size = New System.Drawing.Size(317, 298)
        Me.lstSearchEmployee.TabIndex = 5
        Me.lstSearchEmployee.UseCompatibleStateImageBehavior = False
        Me.lstSearchEmployee.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "ID"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Name"
        Me.ColumnHeader2.Width = 179
        '
        'txtSearchEmployee
        '
        Me.txtSearchEmployee.Location = New System.Drawing.Point(8, 8)
        Me.txtSearchEmployee.Name = "txtSearchEmployee"
        Me.txtSearchEmployee.Size = New System.Drawing.Size(317, 20)
        Me.txtSearchEmployee.TabIndex = 4
        '
        'frmPickEmployee
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(330, 340)
        Me.Controls.Add(Me.lstSearchEmployee)
        Me.Controls.Add(Me.txtSearchEmployee)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmPickEmployee"
        Me.Text = "frmPickEmployee"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstSearchEmployee As ListView
    Friend WithEvents ColumnHeader1 As ColumnHeader
    Friend WithEvents ColumnHeader2 As ColumnHeader
    Friend WithEvents txtSearchEmployee As TextBox
End Class
