' Shows a Crystal report file from disk in a modal viewer, points every table in it at a
' caller-supplied database path, and offers a printer picker. LoadTheForm is the entry point: it
' fills the printer list, stores both paths in fields and calls LoadReport. If loading succeeds,
' it starts Timer1 and shows the dialog. The timer's first tick refreshes the viewer and swaps the
' hourglass group box for it. mcrReportDocument is shared by loading, printing and closing, and
' CloseReportDocument releases it before each reload and when the form closes.
Imports System.ComponentModel
Imports System.IO.Ports
Imports System.IO
Imports System.Management
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

Public Class frmReportViewer
    ''' <summary>
    ''' Passed to WriteToErrorLog so log entries name this form.
    ''' </summary>
    Private msModuleName As String = "frmReportViewer"
    ''' <summary>
    ''' Both paths are set by LoadTheForm before LoadReport reads them, so that call order must
    ''' hold.
    ''' </summary>
    Private msReportPath As String = ""
    Private msDatabasePath As String = ""
    Private mcrReportDocument As New ReportDocument
    ''' <summary>
    ''' The value picks a branch in LoadTheForm's Select Case, and Case_e is the default.
    ''' </summary>
    Public Enum ReportToShow_enum
        Case_e
        Case_1Page_1
    End Enum

#Region "HELPER TO LOAD FORMS"

    ''' <summary>
    ''' Fills cboPrinters from GetPrinterNames and skips Nothing entries. It then restores the saved
    ''' default, or selects the first printer. Either selection raises SelectedIndexChanged, which
    ''' writes the choice back to the settings store.
    ''' </summary>
    Private Sub PopulatePrinterComboBox()
        Dim vsPrinters(0) As String

        Dim vsDefault As String

        Try

            ' The list is rebuilt only when GetPrinterNames reports success. Otherwise the
            ' existing items stay.
            If GetPrinterNames(vsPrinters) = True Then
                Call cboPrinters.Items.Clear()
                For Each vsPrinter As String In vsPrinters
                    If vsPrinter IsNot Nothing Then
                        Call cboPrinters.Items.Add(vsPrinter)
                    End If
                Next
                ' An empty string from GetSetting means no default was ever saved for this
                ' application.
                vsDefault = GetSetting(My.Application.Info.AssemblyName, "Settings", "DefaultFSRPrinter", "")
                If vsDefault <> "" Then
                    cboPrinters.Text = vsDefault
                Else
                    ' If no printers were added, this index is out of range. The exception is
                    ' caught below and logged.
                    cboPrinters.SelectedIndex = 0
                End If
            End If
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "PopulatePrinterComboBox", ex.Message, Erl)
        End Try
    End Sub
#End Region


    Private Sub frmReportViewer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    ''' <summary>
    ''' ShowDialog blocks until the form closes, so the result comes back only after the user is
    ''' done. vbRtn becomes True once these steps run without an exception, whether or not
    ''' LoadReport succeeded.
    ''' </summary>
    Public Function LoadTheForm(ByRef ReportPath As String, _
            ByVal DatabasePath As String, ByRef CallingForm As Form, Optional ByVal ReportToShow As ReportToShow_enum = ReportToShow_enum.Case_e) As Boolean
        Dim vbRtn As Boolean = False
        Dim viTimeOutOverride As Integer
        Try

            Try
                PopulatePrinterComboBox()

                Select Case ReportToShow
                    Case ReportToShow_enum.Case_e
40:                     viTimeOutOverride = 40 'seconds
                    Case ReportToShow_enum.Case_1Page_1
                End Select


                ' The hourglass stays visible and the viewer stays hidden until Timer1 ticks after
                ' the dialog appears.
                GroupBoxHourGlass.Visible = True
                CrystalReportViewer1.Visible = False
                msReportPath = ReportPath
                msDatabasePath = DatabasePath
                ' Clearing the source and refreshing first keeps the previous report from flashing
                ' in the viewer.
                CrystalReportViewer1.ReportSource = Nothing
                CrystalReportViewer1.Refresh()
                CrystalReportViewer1.Zoom(2)
                CrystalReportViewer1.DisplayToolbar = True

                ' The dialog opens only when the report loaded. On failure, LoadReport has already
                ' logged the error and the form is never shown.
                If LoadReport() Then
                    Me.Cursor = Cursors.WaitCursor
                    ' The timer is enabled before ShowDialog so its tick runs inside the modal
                    ' message loop.
                    Timer1.Enabled = True
                    Me.Cursor = Cursors.Default
                    Me.ShowDialog(CallingForm)
                End If
                vbRtn = True

            Catch ex As Exception
                Call WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)
            End Try

        Finally

        End Try
        Return vbRtn
    End Function
    ''' <summary>
    ''' Replaces the shared document with a fresh load of msReportPath. Every table gets a logon
    ''' whose ServerName is the database path and whose database, user and password are empty. The
    ''' document is then bound to the viewer. Any exception is logged with the report path and
    ''' yields False.
    ''' </summary>
    Private Function LoadReport() As Boolean

        Dim vbRtn As Boolean = False

        ' The old document is closed and disposed before the field is reassigned, so its resources
        ' are released.
        CloseReportDocument()
        mcrReportDocument = New ReportDocument

        ' Tell the Cyrstal Report Viewer the report to display

        ' db connection info (i.e. server name etc) for a database
        Dim crConnectionInfo As New ConnectionInfo
        Dim loginfo As TableLogOnInfo
        Dim table As CrystalDecisions.CrystalReports.Engine.Table

        Try

            ' Load the report  file from the report path
            mcrReportDocument.Load(msReportPath)

            ' use secondary database
            ' the connection for the database (create the connectioninfo 1 time)
20:         With crConnectionInfo
30:             .ServerName = msDatabasePath
40:             .DatabaseName = ""
50:             .UserID = ""
60:             .Password = ""
            End With

            'assign connectioninfo to logoninfo for each table
            ' that will need to have database connections opened
            ' some reports may have indidual tables with different database
            ' w/in same report.
            ' all the tables used w/in a report will need to have a
            ' database connection - even if different database name.
70:         For Each table In mcrReportDocument.Database.Tables
                ' make sure to assign ConnectionInfo to a loginfo for each table
80:             loginfo = table.LogOnInfo
90:             loginfo.ConnectionInfo = crConnectionInfo
                ' apply the logoninfo to the tables in report
100:            table.ApplyLogOnInfo(loginfo)
            Next

            ' Assign the report document to the Crystal Report Viewer
110:        CrystalReportViewer1.ReportSource = mcrReportDocument

            Me.CrystalReportViewer1.RefreshReport()
120:        Me.CrystalReportViewer1.Refresh()
            vbRtn = True
        Catch ex As Exception
            ' The report path is added to the message so the log shows which file failed.
            Call WriteToErrorLog(msModuleName, "LoadReport", ex.Message + vbCrLf + "Report: " + msReportPath, Erl)
        End Try

        Return vbRtn
    End Function
    ''' <summary>
    ''' The Nothing check lets this run safely before any document exists and again at closing.
    ''' </summary>
    Private Sub CloseReportDocument()
        If mcrReportDocument IsNot Nothing Then
            mcrReportDocument.Close()
            mcrReportDocument.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Follows the same steps as LoadReport but with a local document and only ServerName set, and
    ''' it shows errors in a message box. Printing and CloseReportDocument never see this document.
    ''' </summary>
    Private Function LoadMyReport() As Boolean
        Dim vbRtn As Boolean = False
        Dim CRTables As CrystalDecisions.CrystalReports.Engine.Tables
        Dim crtableLogoninfo As New TableLogOnInfo
        Dim crConnectionInfo1 As New ConnectionInfo
        Dim crReportDocument As ReportDocument

        Try
            CrystalReportViewer1.ReportSource = Nothing
            crReportDocument = New ReportDocument

            ' make sure to assign servername
            ' database to ADO.Net Dataset is same database as rest of crystal report tables are from
            crReportDocument.Load(msReportPath)
            With crConnectionInfo1
                .ServerName = msDatabasePath
            End With
            CRTables = crReportDocument.Database.Tables

            For Each crTable In CRTables
                crtableLogoninfo = crTable.LogOnInfo
                crtableLogoninfo.ConnectionInfo = crConnectionInfo1
                crTable.ApplyLogOnInfo(crtableLogoninfo)
            Next

            CrystalReportViewer1.ReportSource = crReportDocument
            Me.CrystalReportViewer1.Refresh()
            vbRtn = True
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            CRTables = Nothing
            crtableLogoninfo = Nothing
            crConnectionInfo1 = Nothing

        End Try

        Return vbRtn
    End Function
    ''' <summary>
    ''' Releases the shared document and disposes the form, so each showing needs a new
    ''' frmReportViewer instance.
    ''' </summary>
    Private Sub frmReportViewer_FormClosing(ByVal sender As Object, _
        ByVal e As FormClosingEventArgs) Handles Me.FormClosing

        CloseReportDocument()
        Me.Dispose()

    End Sub

    ''' <summary>
    ''' The timer is disabled first so this runs once per LoadTheForm. Rendering is deferred until
    ''' the dialog is on screen so the hourglass shows meanwhile.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, _
        ByVal e As EventArgs) Handles Timer1.Tick

        Timer1.Enabled = False
        CrystalReportViewer1.RefreshReport()
        CrystalReportViewer1.Refresh()
        Me.Refresh()
        GroupBoxHourGlass.Visible = False
        CrystalReportViewer1.Visible = True

    End Sub

    ''' <summary>
    ''' Jumps to the last page to learn the page count, then returns to the first page. Each page is
    ''' then printed alone after a prompt. For example, with 3 pages the user sees three prompts,
    ''' and each PrintToPrinter(1, False, i, i) call prints one uncollated copy of page i only.
    ''' </summary>
    Private Sub PrintToolStripButton_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles PrintToolStripButton.Click

        Dim pagenumber As Integer
        Try
10:         CrystalReportViewer1.ShowLastPage()
20:         pagenumber = CrystalReportViewer1.GetCurrentPageNumber()
30:         CrystalReportViewer1.ShowFirstPage()
40:         If Not mcrReportDocument.IsLoaded Then mcrReportDocument.Load(msReportPath)
50:         mcrReportDocument.PrintOptions.PrinterName = cboPrinters.Text
60:         For i As Integer = 1 To pagenumber
70:             MsgBox("Click Ok to Print Page" & i & " of " & pagenumber)
80:             mcrReportDocument.PrintToPrinter(1, False, i, i)
90:         Next

        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "PrintToolStripButton_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cboPrinters_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPrinters.Click

    End Sub

    ''' <summary>
    ''' Every selection, including those made while the list is being filled, is saved as the
    ''' default for next time.
    ''' </summary>
    Private Sub cboPrinters_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPrinters.SelectedIndexChanged
        Try
            SaveSetting(My.Application.Info.AssemblyName, "Settings", "DefaultFSRPrinter", cboPrinters.Text)
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "cboPrinters_SelectedIndexChanged", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Centers the hourglass on each activation. The Double result of / is rounded to an Integer:
    ''' for a width of 800 and a box width of 301, 249.5 becomes 250.
    ''' </summary>
    Private Sub frmReportViewer_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        GroupBoxHourGlass.Left = (Me.Width - GroupBoxHourGlass.Width) / 2
        GroupBoxHourGlass.Top = (Me.Height - GroupBoxHourGlass.Height) / 2
    End Sub
    Private Sub frmReportViewer_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        CrystalReportViewer1 = Nothing
    End Sub
End Class
