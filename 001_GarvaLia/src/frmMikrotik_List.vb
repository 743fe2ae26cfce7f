' Shows a list view of contacts whose first name contains "mikro", together with their account,
' address and logon details, and lets the user change their monitor flag, edit them or open a
' connection to one. LoadTheList builds a query filtered by the cboShow choice, fetches rows
' through RESTBigGet and fills lstMikrotik while keeping the user's selection. The load event, the
' reload button, closing the combo and every successful edit or flag change all funnel into
' LoadTheList. Double-clicking passes the first selected row to ConnectWithWinBox, which reads
' cells by ListCol position.
Imports MySql.Data.MySqlClient
Imports System.Data
Public Class frmMikrotik_List
    Private msModuleName As String = "frmMikrotik_List"

    ''' <summary>
    ''' Each value is a subitem index, so the order must match the order in which LoadTheList adds
    ''' cells: ID is the item Text at index 0, and Password = 6 reads the logon password cell.
    ''' </summary>
    Private Enum ListCol
        ID
        AccountID
        Account
        LastName
        IP
        User
        Password
        Status
        Last_Connected
    End Enum
    Private Sub frmMikrotik_List_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Index 1 selects the "monitor_c = 1" filter in LoadTheList; only DropDownClosed is
            ' handled, so the list is loaded explicitly on the next line.
            cboShow.SelectedIndex = 1
            LoadTheList()
        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "frmMikrotik_List_Load", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdReload_Click(sender As Object, e As EventArgs) Handles cmdReload.Click
        LoadTheList()
    End Sub
    Private Function LoadTheList() As Boolean
        Dim lbolReturn As Boolean = False
        Dim ltblMikrotik As New DataTable
        Dim lListRemember As ListViewRemember_class

        lListRemember = New ListViewRemember_class(lstMikrotik)
        Try
            lstMikrotik.Items.Clear()

            Dim lsSQL As String

            lsSQL = ""
            lsSQL += " SELECT `contacts`.`id`, `accounts_contacts`.`account_id`, `accounts`.`name` "
            lsSQL += " , `contacts`.`last_name` , `contacts_cstm`.`monitor_c` "
            lsSQL += " , `contacts_cstm`.`internet_ip_address_c`, `contacts_cstm`.`windows_logon_name_c` "
            lsSQL += " , `contacts_cstm`.`windows_logon_password_c`, `contacts`.`date_modified` "
            lsSQL += " FROM `sugarcrm`.`contacts` "
            lsSQL += " INNER JOIN `sugarcrm`.`contacts_cstm` ON (`contacts`.`id` = `contacts_cstm`.`id_c`) "
            lsSQL += " INNER JOIN `sugarcrm`.`accounts_contacts` ON (`contacts`.`id` = `accounts_contacts`.`contact_id`) "
            lsSQL += " INNER JOIN `sugarcrm`.`accounts` ON (`accounts_contacts`.`account_id` = `accounts`.`id`) "
            lsSQL += " WHERE (`contacts`.`first_name` LIKE '%mikro%' "

            ' Each case also closes the parenthesis opened in the WHERE clause: 0 picks rows with
            ' no flag, 1 flagged rows and 2 unflagged rows.
            Select Case cboShow.SelectedIndex
                Case 0
                    lsSQL += " AND `contacts_cstm`.`monitor_c` is null ) "
                Case 1
                    lsSQL += " AND `contacts_cstm`.`monitor_c` = 1 ) "
                Case 2
                    lsSQL += " AND `contacts_cstm`.`monitor_c` = 0 ) "

            End Select

            lsSQL += " ORDER BY `accounts`.`name` ASC; "


            ltblMikrotik = RESTBigGet(lsSQL)

            ' With zero rows the function returns False and the list stays empty.
            If ltblMikrotik.Rows.Count > 0 Then
                For X = 0 To ltblMikrotik.Rows.Count - 1
                    Dim liFrom As New ListViewItem

                    liFrom.Text = ltblMikrotik.Rows(X)("id").ToString
                    liFrom.SubItems.Add(ltblMikrotik.Rows(X)("account_id").ToString)
                    liFrom.SubItems.Add(ltblMikrotik.Rows(X)("name").ToString)
                    liFrom.SubItems.Add(ltblMikrotik.Rows(X)("last_name").ToString)
                    liFrom.SubItems.Add(ltblMikrotik.Rows(X)("internet_ip_address_c").ToString)
                    liFrom.SubItems.Add(ltblMikrotik.Rows(X)("windows_logon_name_c").ToString)
                    liFrom.SubItems.Add(ltblMikrotik.Rows(X)("windows_logon_password_c").ToString)
                    ' The Status column is added blank so later cells keep their ListCol
                    ' positions.
                    liFrom.SubItems.Add("")
                    ' date_modified is converted from UTC to local time and shown as
                    ' Last_Connected.
                    liFrom.SubItems.Add(UtcDateToLocalDate(ltblMikrotik.Rows(X)("date_modified").ToString))
                    lstMikrotik.Items.Add(liFrom)

                Next
                lbolReturn = True
            End If

            ' Restores the selection captured before the list was cleared.
            lListRemember.ReselectOriginal()
        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "LoadTheList", ex.Message, Erl)
        Finally
            ltblMikrotik.Dispose()
            ltblMikrotik = Nothing
            lblListCount.Text = lstMikrotik.Items.Count
            lListRemember = Nothing
        End Try

        Return lbolReturn
    End Function
    Private Sub DoMonitorOrNot(DoMonitor As Boolean)
        If lstMikrotik.SelectedItems.Count > 0 Then
            ' If the user declines, nothing is saved, but the list is still reloaded below.
            If ConfirmDelete("Are you sure?") = True Then
                For Each li As ListViewItem In lstMikrotik.SelectedItems
                    ' Each selected contact ID gets 1 to monitor or 0 to stop, which matches the
                    ' filter values used by cboShow.
                    SaveContactMonitor(li.Text, IIf(DoMonitor, 1, 0))
                Next
            End If
            LoadTheList()
        End If

    End Sub
    Private Sub MonitorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MonitorToolStripMenuItem.Click
        DoMonitorOrNot(True)

    End Sub

    Private Sub DoNotMonitorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DoNotMonitorToolStripMenuItem.Click
        DoMonitorOrNot(False)

    End Sub

    Private Sub cboShow_DropDownClosed(sender As Object, e As EventArgs) Handles cboShow.DropDownClosed
        LoadTheList()
    End Sub

    Private Sub lstMikrotik_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstMikrotik.SelectedIndexChanged

    End Sub

    Private Sub lstMikrotik_DoubleClick(sender As Object, e As EventArgs) Handles lstMikrotik.DoubleClick
        If lstMikrotik.SelectedItems.Count > 0 Then
            Dim li As ListViewItem = lstMikrotik.SelectedItems(0)
            ConnectWithWinBox(li)
        End If

    End Sub
    ''' <summary>
    ''' Launches an external program at a fixed path with the row's IP, user and password as three
    ''' quoted arguments.
    ''' </summary>
    Private Sub ConnectWithWinBox(ByRef li As ListViewItem)
        Try

            Dim lsProgram As String = "c:\zaldatia\sugarremote\Winbox.exe"
            Dim lsArguments As String = QuoteArgument(li.SubItems(ListCol.IP).Text) & " " & QuoteArgument(li.SubItems(ListCol.User).Text) & " " & QuoteArgument(li.SubItems(ListCol.Password).Text)

            ' Using only releases the process handle; the program keeps running and is not waited
            ' on.
            Using lpStarted As Process = Process.Start(lsProgram, lsArguments)
            End Using
        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "ConnectWithWinBox", ex.Message, Erl)
        End Try
    End Sub
    ''' <summary>
    ''' Wraps the value in double quotes and backslash-escapes inner quotes, so ab"c becomes "ab\"c"
    ''' and Nothing becomes "".
    ''' </summary>
    Private Function QuoteArgument(ByVal lsValue As String) As String
        If lsValue Is Nothing Then lsValue = ""
        Return """" & lsValue.Replace("""", "\""") & """"
    End Function

    ''' <summary>
    ''' Serves both the menu item and the cmdEdit button; it works on the first selected row only
    ''' and reloads only when the contact form reports True.
    ''' </summary>
    Private Sub EditEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditEntryToolStripMenuItem.Click, cmdEdit.Click
        Try
            If lstMikrotik.SelectedItems.Count > 0 Then
                Dim lsContactID As String = lstMikrotik.SelectedItems(0).Text
                Dim lsAcountID As String = lstMikrotik.SelectedItems(0).SubItems(ListCol.AccountID).Text
                Dim lsAcountName As String = lstMikrotik.SelectedItems(0).SubItems(ListCol.Account).Text
                If frmContacts.LoadTheForm(lsContactID, lsAcountID, lsAcountName, Me) = True Then
                    LoadTheList()
                End If
            End If

        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "EditEntryToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub
End Class
