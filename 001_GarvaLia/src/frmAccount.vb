<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAccount
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each control is declared WithEvents, so any method in this class can attach to it with a
    ''' Handles clause. Renaming a field here breaks every Handles clause that names it. Assigning a
    ''' new control to a field moves those handlers onto the new control.
    ''' </summary>
    Friend WithEvents Label1 As Label
    ''' <summary>
    ''' Friend access lets other code in the same assembly read or replace these controls directly,
    ''' so renaming a field can break that code as well as the Handles clauses.
    ''' </summary>
    Friend WithEvents txtReferenceNumber As TextBox
    Friend WithEvents LabelProfileType As Label
    Friend WithEvents txtName As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents txtCountry As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtProvince As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtCity As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtAddress As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtPager As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtCellular As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txtData As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txtFax As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents txtPhone As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents txtOther As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtOtherName As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents txtPagerName As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents txtCellularName As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents txtDataExtension As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents txtPollerID As TextBox
    Friend WithEvents Label20 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents txtPostalCode As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents GroupBox3 As GroupBox
    ''' <summary>
    ''' ToolStripButton and ToolStripSeparator items derive from Component rather than Control. They
    ''' live in their strip's Items collection and never appear in the form's Controls collection,
    ''' but WithEvents still works on them because they raise ordinary events.
    ''' </summary>
    Friend WithEvents ToolStrip1 As ToolStrip
    Friend WithEvents cmdNew As ToolStripButton
    Friend WithEvents cmdOpen As ToolStripButton
    Friend WithEvents cmdSave As ToolStripButton
    Friend WithEvents cmdPrint As ToolStripButton
    ''' <summary>
    ''' This field's name differs from its type name only in letter case, and Visual Basic ignores
    ''' case. Inside this class, an expression using that name reaches the field, while an As or New
    ''' clause still reads it as the type.
    ''' </summary>
    Friend WithEvents toolStripSeparator As ToolStripSeparator
    Friend WithEvents cmdHelp As ToolStripButton
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents Contacts As TabPage
    Friend WithEvents RemoteInfo As TabPage
    Friend WithEvents MiscEntries As TabPage
    ''' <summary>
    ''' Each ColumnHeader field below is its own object, so code or a Handles clause can reach a
    ''' column by field name without indexing the Columns collection.
    ''' </summary>
    Friend WithEvents lstContacts As ListView
    Friend WithEvents ID As ColumnHeader
    Friend WithEvents Position As ColumnHeader
    Friend WithEvents FirstName As ColumnHeader
    Friend WithEvents LastName As ColumnHeader
    Friend WithEvents Ext As ColumnHeader
    Friend WithEvents Cellular As ColumnHeader
    Friend WithEvents pEmail As ColumnHeader
    Friend WithEvents UserName As ColumnHeader
    Friend WithEvents AnyDesk As ColumnHeader
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents txtLmiAccountUser As TextBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents txtLmiAccountPass As TextBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents txtAnyDeskID As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents txtAnyDeskPass As TextBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents txtTvID As TextBox
    Friend WithEvents StatusStrip4 As StatusStrip
    Friend WithEvents ToolStripStatusLabel6 As ToolStripStatusLabel
    ''' <summary>
    ''' This is a ToolStripStatusLabel rather than a Label, so whatever it shows is set through the
    ''' Text property of a tool strip item, not of a form control.
    ''' </summary>
    Friend WithEvents lblListCountOfActiveCases As ToolStripStatusLabel
    Friend WithEvents ToolStrip4 As ToolStrip
    Friend WithEvents cmdActiveCasesNew As ToolStripButton
    Friend WithEvents cmdActiveCasesReload As ToolStripButton
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents cmdActiveCasesEdit As ToolStripButton
    Friend WithEvents ToolStripSeparator8 As ToolStripSeparator
    Friend WithEvents lstActiveCases As ListView
    ''' <summary>
    ''' A ContextMenuStrip opens on right-click only for controls whose ContextMenuStrip property
    ''' refers to it.
    ''' </summary>
    Friend WithEvents rcContactList As ContextMenuStrip
    Friend WithEvents OpenInSugarRemoteToolStripMenuItem As ToolStripMenuItem
    ''' <summary>
    ''' Unlike the cmd fields above, this is a plain Button, so it is a Control held in a
    ''' container's Controls collection rather than an item on a tool strip.
    ''' </summary>
    Friend WithEvents cmdPhone As Button
    ''' <summary>
    ''' Despite its name, this field is a ToolStripSeparator, so it draws a divider in the menu and
    ''' has no menu item to act on.
    ''' </summary>
    Friend WithEvents ToolStripMenuItem2 As ToolStripSeparator
    Friend WithEvents CallCellularNumberToolStripMenuItem As ToolStripMenuItem

    ''' <summary>
    ''' A String field starts as Nothing. Visual Basic's &amp; operator treats Nothing as an empty
    ''' string, but calling a method on the field before it is assigned throws a
    ''' NullReferenceException.
    ''' </summary>
    Private msModuleName As String

    ''' <summary>
    ''' Holds the account record that this form works on, in the modDataInOut.Account_Struc type.
    ''' </summary>
    Private moAccount As modDataInOut.Account_Struc

    ''' <summary>
    ''' Declared without an initializer, so it holds the default value of Control_Class until some
    ''' code assigns it.
    ''' </summary>
    Private moControls As Control_Class

End Class
