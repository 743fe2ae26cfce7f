Option Strict On
Option Explicit On

Imports MySql.Data.MySqlClient ' add reference via .net tab. Then add this Imports statement

Public Class frmAccountOpen

    ''' <summary>
    ''' Passed to WriteToErrorLog as the first argument, so logged errors from every handler here
    ''' carry this form's name.
    ''' </summary>
    Private msModuleName As String = "frmAccountOpen"
    ''' <summary>
    ''' Filled only by ListView1_DoubleClick (also reached with Enter on the list). If the dialog
    ''' closes any other way it stays empty, and LoadTheForm returns False without touching the
    ''' caller's ID.
    ''' </summary>
    Private msSelectedID As String = ""
    Private msSelectedName As String = ""

    'multiple forms CAN call this popup

    'added to Move and Resize the form in Design View
    Private moTransparent As New TransparentMoveResize_class(Me)


    ''' <summary>
    ''' Opens the search as a modal dialog owned by CallingForm. When a row was picked, it writes
    ''' the row's id and name back through the ByRef arguments and returns True. The form disposes
    ''' itself before returning, so each call needs a new instance.
    ''' </summary>
    Public Function LoadTheForm(ByRef ID As String _
                                        , ByRef CallingForm As System.Windows.Forms.Form _
                                        , Optional ByRef AccountName As String = "") As Boolean
        Dim bReply As Boolean = False
        Try
            '2. set pointer
            Call txtSearch.Focus()
            ' Lets pending window messages run before ShowDialog starts its own modal loop.
            My.Application.DoEvents()
            '3.  Open main form
            Call Me.ShowDialog(CallingForm)
            ' ShowDialog returns only after Me.Close, so the fields read here already hold the
            ' user's pick.
            If Me.msSelectedID <> "" Then
                ID = Me.msSelectedID
                AccountName = Me.msSelectedName
                bReply = True
            End If
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
        ' As the pickers do: each Open gets a fresh form (under Mono a form closed from its list's
        ' double-click takes no more input when shown again).
        Me.Dispose()
        Return bReply
    End Function
    ''' <summary>
    ''' Clears and refills the list on every search, so results from an earlier search never linger.
    ''' </summary>
    Private Sub LoadList()
        Dim dt As New DataTable
        Try
            ListView1.Items.Clear()
            Cursor = Cursors.WaitCursor
            Dim sSql As String = ""
            ' Example: typing O'Brien becomes O''Brien, so the quote stays inside the quoted LIKE
            ' pattern. Backslashes are doubled so MySQL reads them as literal characters.
            Dim sSearch As String = txtSearch.Text.Trim.Replace("\", "\\").Replace("'", "''")

            sSql += " SELECT `accounts`.`id`, `accounts_cstm`.`reference_number_c` AS `Reference`, `accounts`.`account_type` AS `ProfileType` "
            sSql += "   , `accounts`.`name` AS `Name`, `gr_corporations`.`name` AS `Company`, `accounts`.`billing_address_city` AS `City` "
            sSql += "   , `accounts`.`phone_office` AS `Phone` "
            sSql += " FROM `sugarcrm`.`accounts` "
            sSql += " LEFT JOIN `sugarcrm`.`accounts_cstm` ON (`accounts`.`id` = `accounts_cstm`.`id_c`) "
            sSql += " LEFT JOIN `sugarcrm`.`gr_corporations_accounts_c` ON (`accounts`.`id` = `gr_corporations_accounts_c`.`gr_corporations_accountsaccounts_idb`) "
            sSql += " LEFT JOIN `sugarcrm`.`gr_corporations` ON (`gr_corporations_accounts_c`.`gr_corporations_accountsgr_corporations_ida` = `gr_corporations`.`id`) "
            ' The same text is matched as a substring against six columns. The LEFT JOINs keep
            ' accounts that have no custom row or company; their columns come back null and only
            ' the other columns can match. An empty box gives '%%', which matches any account
            ' where at least one of these columns is non-null.
            sSql += " WHERE (`accounts_cstm`.`reference_number_c` LIKE '%" & sSearch & "%'  "
            sSql += "   OR 	`accounts`.`account_type` LIKE '%" & sSearch & "%' "
            sSql += "   OR 	`accounts`.`name` LIKE '%" & sSearch & "%'  "
            sSql += "   OR 	`gr_corporations`.`name` LIKE '%" & sSearch & "%' "
            sSql += "   OR 	`accounts`.`billing_address_city` LIKE '%" & sSearch & "%' "
            sSql += "   OR 	`accounts`.`phone_office` LIKE '%" & sSearch & "%') "
            sSql += " ORDER BY `accounts`.`name`  "

            ' RESTGet takes the SQL text and returns the rows as a DataTable.
            dt = RESTGet(sSql)
            If dt.Rows.Count > 0 Then
                For x As Integer = 0 To dt.Rows.Count() - 1
                    With ListView1
                        ' The id becomes the item text and the other values follow as subitems.
                        ' That places Name at column index 3, the index bolded below and read back
                        ' in ListView1_DoubleClick.
                        Dim lvItem As ListViewItem = .Items.Add(dt.Rows(x)("ID").ToString)
                        lvItem.SubItems.Add(dt.Rows(x)("ProfileType").ToString)
                        lvItem.SubItems.Add(dt.Rows(x)("Company").ToString)
                        lvItem.SubItems.Add(dt.Rows(x)("Name").ToString)
                        lvItem.SubItems.Add(dt.Rows(x)("Reference").ToString)
                        lvItem.SubItems.Add(dt.Rows(x)("Phone").ToString)
                        lvItem.SubItems.Add(dt.Rows(x)("City").ToString)
                    End With
                Next
            End If
            ListViewBoldMyColumn(ListView1, 3)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadList", ex.Message, Erl())
        Finally
            Me.Cursor = System.Windows.Forms.Cursors.Default
            ' Runs in Finally so the table is released and the cursor restored even when the query
            ' throws.
            dt.Dispose()
            dt = Nothing
        End Try
    End Sub
    Private Sub frmAccountOpen_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        txtSearch.Focus()
    End Sub
    Private Sub frmAccountOpen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtSearch.Focus()
    End Sub
    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        LoadList()
    End Sub
    Private Sub txtSearch_Click(sender As Object, e As EventArgs) Handles txtSearch.Click

    End Sub
    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        ' Enter is swallowed so it runs the search instead of being passed on to the text box.
        ' Down moves focus into the results so a row can be picked without the mouse.
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            e.Handled = True
            LoadList()
        End If
        If e.KeyCode = Keys.Down Then
            ListView1.Focus()
        End If
    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        Try
            ' With nothing selected the form stays open and the chosen id stays empty.
            If ListView1.SelectedItems.Count > 0 Then
                msSelectedID = ListView1.SelectedItems.Item(0).Text
                ' SubItems(0) is the item's own text, so index 3 is the Name column.
                msSelectedName = ListView1.SelectedItems.Item(0).SubItems.Item(3).Text
                Me.Close()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ListView1_DoubleClick", ex.Message, Erl())
        End Try
    End Sub
    Private Sub ListView1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            e.Handled = True
            ' Reuses the double-click logic. The arguments are Nothing because that handler only
            ' reads ListView1.
            ListView1_DoubleClick(Nothing, Nothing)
        End If
    End Sub
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
End Class
