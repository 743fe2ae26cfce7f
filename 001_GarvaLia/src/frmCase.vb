' Declares the designer half of a Windows Forms form. Its WithEvents fields hold the form's
' controls: a context menu with items and separators, a text box, a combo box, a toolstrip label,
' and a list view whose columns are the ColumnHeader fields. Methods elsewhere in the partial
' class can attach to those controls' events with Handles clauses. Three private fields carry
' per-form state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmCase
    Inherits System.Windows.Forms.Form

    ' MODULE  : frmCase
    ' PURPOSE : An input form for editing Case/Customer info
    '
    ' DATE    : January 29, 2023

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' A Handles clause on a WithEvents field follows the field, so assigning a different control
    ''' to it moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DeleteRelationLabour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAccount As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboState As System.Windows.Forms.ComboBox
    Friend WithEvents lblState As System.Windows.Forms.ToolStripLabel
    Friend WithEvents rcItemsUsed As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuOpenItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem12 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator12 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem14 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem15 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DuplicateEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    ''' <summary>
    ''' A ColumnHeader field shows only once it is added to the list view's Columns collection, and
    ''' each item's subitem values fill columns in that order.
    ''' </summary>
    Friend WithEvents lstItemsUsed As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Type_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Make_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Description_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Serial1_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Serial2_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Quantity_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Cost_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents Price_c As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader

    ''' <summary>
    ''' Private state fields hold nothing until this form's own code assigns them. moCaseSctructure
    ''' has the Case_struc type declared in modDataInOut.
    ''' </summary>
    Private moControls As Control_Class
    Private moCaseSctructure As modDataInOut.Case_struc
    Private mID As String

End Class
