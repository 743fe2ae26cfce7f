' Declares controls of the station form: text boxes for firmware, serial number, external IP,
' remote request, IP services and cloud values, a save button, a health tab with Sfc hour and
' minute pickers, result and last-run fields, and a tasks tab with a task list, detail boxes and
' New, Open/Edit and Delete buttons. Each is a Friend WithEvents field, so handlers in the class
' attach through Handles clauses, and each stays Nothing until assigned.
Imports CandyWrapper
Imports System.Management
Imports MySql.Data.MySqlClient
Imports GarvaLia.frmStation_EditSchedule_class
Imports System.Windows

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmStation
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Renaming any WithEvents field also requires updating every Handles clause that names it.
    ''' </summary>
    Friend WithEvents Label68 As Label
    Friend WithEvents Label69 As Label
    Friend WithEvents Label70 As Label
    Friend WithEvents Label71 As Label
    Friend WithEvents txtMikrotik_Firmware As TextBox
    Friend WithEvents txtMikrotik_SerialNumber As TextBox
    Friend WithEvents txtMikrotik_ExternalIP As TextBox
    Friend WithEvents txtMikrotik_RemoteRequest As TextBox
    Friend WithEvents txtMikrotik_IpServices As TextBox
    Friend WithEvents txtMikrotik_Cloud As TextBox
    Friend WithEvents lblMikrotik_LastRead As Label
    Friend WithEvents Label72 As Label
    Friend WithEvents cmdAccountSave As Button
    Friend WithEvents Health_tab As TabPage
    Friend WithEvents chkSfc As CheckBox
    Friend WithEvents GroupBoxSfc As GroupBox
    Friend WithEvents txtSfcResult As TextBox
    Friend WithEvents lblSfcLastRun As Label
    Friend WithEvents Label102 As Label
    Friend WithEvents Label106 As Label
    Friend WithEvents cboSfcMinute As ComboBox
    Friend WithEvents Label105 As Label
    Friend WithEvents cboSfc_Hour As ComboBox
    Friend WithEvents Sfc_Wait As PictureBox
    Friend WithEvents Tasks_tab As TabPage
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label73 As Label
    Friend WithEvents Label74 As Label
    Friend WithEvents txtTaskResult As TextBox
    Friend WithEvents txtTaskTask As TextBox
    ''' <summary>
    ''' Row sub-items map to these column headers by index, so values added to a row must follow the
    ''' order ID_c through Task_Ran.
    ''' </summary>
    Friend WithEvents lstTasks As ListView
    Friend WithEvents ID_c As ColumnHeader
    Friend WithEvents DateToRun_c As ColumnHeader
    Friend WithEvents TaskName_c As ColumnHeader
    Friend WithEvents Task_c As ColumnHeader
    Friend WithEvents Result_c As ColumnHeader
    Friend WithEvents CommandType As ColumnHeader
    Friend WithEvents Date_Start As ColumnHeader
    Friend WithEvents Date_End As ColumnHeader
    Friend WithEvents ReportedToServer As ColumnHeader
    Friend WithEvents Task_Ran As ColumnHeader
    Friend WithEvents Label75 As Label
    Friend WithEvents ToolStrip1 As ToolStrip
    ''' <summary>
    ''' These buttons raise Click events for handlers bound to their field names.
    ''' </summary>
    Friend WithEvents cmdTask_New As ToolStripButton
    Friend WithEvents cmdTask_OpenEdit As ToolStripButton
    Friend WithEvents cmdTask_Delete As ToolStripButton

End Class
