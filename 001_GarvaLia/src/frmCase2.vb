<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCase2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Friend WithEvents Searcg_Tab As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Declared WithEvents so any procedure with a Handles clause on these controls is hooked up
    ''' automatically, and assigning a new control to one of these fields moves those handlers to
    ''' the new instance.
    ''' </summary>
    Friend WithEvents cmdPhone As System.Windows.Forms.Button
    Friend WithEvents ToolStripSeparator15 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdRemote As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator16 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmdGoToAccount As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblPunchOhers As System.Windows.Forms.Label
    Friend WithEvents lblPunchIn As System.Windows.Forms.Label
    Friend WithEvents cmdPunchOut As System.Windows.Forms.Button
    Friend WithEvents cmdPunchIn As System.Windows.Forms.Button
    Friend WithEvents chkShowClosed As System.Windows.Forms.CheckBox
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdListByAccount As System.Windows.Forms.Button

    ''' <summary>
    ''' Unlike the controls above, these two fields are Private and not WithEvents, so code outside
    ''' this class cannot reach them and no Handles clause can bind to their events.
    ''' </summary>
    Private moCaseSctructure As modDataInOut.Case_struc
    Private moControls As Control_Class
End Class
