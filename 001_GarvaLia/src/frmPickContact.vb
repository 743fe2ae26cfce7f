''' <summary>
''' Lets the user pick a contact belonging to any account grouped under the same corporation as a
''' given account. LoadTheForm takes the account id and the current contact id and name, runs the
''' query once and shows the form modally. Typing in the search box refilters the loaded rows into
''' the list. Enter or a double-click confirms the selected row and closes the form. The Cancel
''' button closes without confirming. Afterwards the chosen id and full name are copied back to the
''' caller only when confirmed, and the form is disposed, so a new instance is needed for each pick.
''' </summary>
Public Class frmPickContact
    Private msModuleName As String = "frmPickContact"
    Private moDataTable As DataTable
    Private mbOK As Boolean = False
    Private moTransparent As New TransparentMoveResize_class(Me)

    Private msAccountID As String = ""
    Private msContactID As String = ""
    Private msContactName As String = ""


    Private Sub frmPickContact_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub frmPickContact_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Returns True only after a confirmed pick, and then overwrites ID and ContactName. AccountID
    ''' is read to scope the query and is never written back, despite being ByRef. On cancel or
    ''' error the caller's values are left unchanged.
    ''' </summary>
    Public Function LoadTheForm(ByRef ID As String, ByRef ContactName As String, ByRef AccountID As String, ByRef CallingForm As Form) As Boolean
        Dim bAns As Boolean = False
        Try
            mbOK = False
            msContactID = ID
            msContactName = ContactName
            msAccountID = AccountID
            LoadList()
            Me.ShowDialog(CallingForm)
            If mbOK Then
                ID = msContactID
                ContactName = msContactName
                bAns = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)
        Finally
            txtSearch.Text = ""
            Me.Dispose()
        End Try
        Return bAns
    End Function
    ''' <summary>
    ''' The corporation-account link table is joined to itself on the corporation id. Starting from
    ''' the given account, this reaches every account sharing its corporation, including itself when
    ''' it is linked. Each of those accounts is then joined through the account-contact table to
    ''' non-deleted contacts. The full name is first and last name joined by a space, and rows are
    ''' sorted by first name, then last name. An account with no corporation link returns no rows.
    ''' </summary>
    Private Sub LoadList()
        Try
            Cursor = Cursors.WaitCursor

            Dim sSQL As String = ""

            sSQL &= " SELECT `contacts`.`id`, CONCAT(`contacts`.`first_name`, ' ', `contacts`.`last_name`) AS FullName  "
            sSQL &= " FROM `sugarcrm`.`gr_corporations_accounts_c`  "
            sSQL &= " INNER JOIN `sugarcrm`.`gr_corporations_accounts_c` AS `gr_corporations_accounts_c_1`  " & _
                    "       ON (`gr_corporations_accounts_c`.`gr_corporations_accountsgr_corporations_ida` = `gr_corporations_accounts_c_1`.`gr_corporations_accountsgr_corporations_ida`)  "
            sSQL &= " INNER JOIN `sugarcrm`.`accounts_contacts` ON (`gr_corporations_accounts_c_1`.`gr_corporations_accountsaccounts_idb` = `accounts_contacts`.`account_id`) "
            sSQL &= " INNER JOIN `sugarcrm`.`contacts` ON (`accounts_contacts`.`contact_id` = `contacts`.`id`) "
            ' The account id is embedded as a quoted literal. Backslashes are doubled first, then
            ' single quotes, so an id a\b'c is sent as 'a\\b''c'.
            sSQL &= " WHERE (`gr_corporations_accounts_c`.`gr_corporations_accountsaccounts_idb` = '" & Replace(Replace(msAccountID, "\", "\\"), "'", "''") & "' AND `contacts`.`deleted` = 0) "
            sSQL &= " ORDER BY `contacts`.`first_name` ASC, `contacts`.`last_name` ASC; "

            moDataTable = RESTBigGet(sSQL)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadList", ex.Message, Erl)
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        Try
            If e.KeyCode = Keys.Down Then lstSearch.Focus()
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                e.SuppressKeyPress = True
                lstSearch_DoubleClick(Nothing, Nothing)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "txtSearch_KeyDown", ex.Message, Erl)
        End Try
    End Sub
    Private Sub txtSearchAccount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyUp
        ' Whitespace-only text leaves the list as it was. Otherwise the loaded table is filtered
        ' by the trimmed text.
        If txtSearch.Text.Trim <> "" Then
            DataTableToSeachList(lstSearch, moDataTable, txtSearch.Text.Trim)
        End If
    End Sub
    Private Sub txtSearchAccount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged

    End Sub
#Region "ListBox"
    Private Sub lstSearch_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSearch.DoubleClick
        Try
            If lstSearch.SelectedItems.Count > 0 Then
                ' The item text is taken as the contact id and the first subitem as the full name,
                ' matching the SELECT column order.
                msContactID = lstSearch.SelectedItems(0).Text
                msContactName = lstSearch.SelectedItems.Item(0).SubItems(1).Text
                mbOK = True
                Me.Close()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "lstSearchAccount_DoubleClick", ex.Message, Erl)
        End Try
    End Sub
    Private Sub lstSearchAccount_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstSearch.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                lstSearch_DoubleClick(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.Escape Then

            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "lstSearchAccount_KeyDown", ex.Message, Erl)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Clears the flag and closes the form, so LoadTheForm returns False and leaves the caller's
    ''' values untouched.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        mbOK = False
        Me.Close()
    End Sub
End Class
