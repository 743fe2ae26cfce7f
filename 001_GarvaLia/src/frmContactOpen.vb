''' <summary>
''' Lets the user search contacts by title, name, extension or mobile number, optionally limited to
''' one account, and pick one to hand back to the caller. LoadTheForm shows the form modally. A
''' search runs from the button or the Enter key through LoadList, which builds a query, fetches
''' rows with RESTGet and fills lstContacts with the contact ID as each item's text. Double-clicking
''' a row stores that ID in msSelectedID and closes the form, after which LoadTheForm copies it back
''' through its ByRef parameter.
''' </summary>
Public Class frmContactOpen
    Private msModuleName As String = "frmContactOpen"
    ''' <summary>
    ''' Stays empty until a row is double-clicked; LoadTheForm treats empty as nothing chosen.
    ''' </summary>
    Private msSelectedID As String = ""

    ''' <summary>
    ''' Returns True and overwrites ID only when a contact was picked; if the dialog closes any
    ''' other way, ID keeps its incoming value. Errors are logged and give False.
    ''' </summary>
    Public Function LoadTheForm(ByRef ID As String, ByRef CallingForm As Form, Optional AccountID As String = "") As Boolean
        LoadTheForm = False

        Try
            txtSearch.Focus()
            My.Application.DoEvents()

            ' ShowDialog blocks until the form closes, so the check below sees whatever the
            ' double-click handler stored.
            Me.ShowDialog(CallingForm)

            If msSelectedID <> "" Then
                ID = msSelectedID
                LoadTheForm = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)
        End Try
    End Function

    Private Sub LoadList()

        Dim oData As New DataTable
        Dim sSQL As String

        Try
            lstContacts.Items.Clear()
            Me.Cursor = Cursors.WaitCursor

            ' Backslashes and single quotes are doubled so the text sits literally inside the
            ' quoted LIKE patterns; O'Brien becomes O''Brien and matches a stored O'Brien. An
            ' empty box gives '%%', which matches any row with a non-null value in one of the
            ' searched fields.
            Dim sSearch As String = txtSearch.Text.Replace("\", "\\").Replace("'", "''")

            sSQL = ""
            sSQL &= " SELECT `contacts`.`id`, `contacts`.`title`, `contacts`.`first_name`, `contacts`.`last_name`, `contacts_cstm`.`phone_extention_c` "
            ' The correlated subquery returns the contact's address flagged primary_address = 1 as
            ' the email column.
            sSQL &= "        , `contacts`.`phone_mobile`, (SELECT `email_addresses`.`email_address` FROM `sugarcrm`.`email_addr_bean_rel` LEFT JOIN `sugarcrm`.`email_addresses` ON (`email_addr_bean_rel`.`email_address_id` = `email_addresses`.`id`) WHERE (`email_addr_bean_rel`.`bean_id` = `contacts`.`id` AND `email_addr_bean_rel`.`primary_address` = 1)) as email, `accounts`.`name` AS `AccountName`, `accounts`.`id` AS `AccountID` "
            sSQL &= "  FROM `sugarcrm`.`contacts`  "
            sSQL &= "  INNER JOIN `sugarcrm`.`contacts_cstm` ON (`contacts`.`id` = `contacts_cstm`.`id_c`)  "
            ' Left joins keep contacts with no account, but a contact linked to several accounts
            ' comes back once per account.
            sSQL &= "  LEFT JOIN `sugarcrm`.`accounts_contacts` ON (`contacts`.`id` = `accounts_contacts`.`contact_id`)  "
            sSQL &= "  LEFT JOIN `sugarcrm`.`accounts` ON (`accounts_contacts`.`account_id` = `accounts`.`id`)  "
            sSQL &= " WHERE ( "
            sSQL &= "       `contacts`.`title` like '%" & sSearch & "%' "
            sSQL &= "   OR  `contacts`.`first_name` like '%" & sSearch & "%' "
            sSQL &= "   OR  `contacts`.`last_name` like '%" & sSearch & "%' "
            sSQL &= "   OR  `contacts_cstm`.`phone_extention_c` like '%" & sSearch & "%' "
            sSQL &= "   OR  `contacts`.`phone_mobile` like '%" & sSearch & "%' "
            sSQL &= "       )  AND `contacts`.`deleted` = 0 "

            ' When txtAccount.Tag holds a value, only contacts linked to that account ID are kept,
            ' which also drops contacts with no account.
            If txtAccount.Tag <> "" Then
                sSQL &= " AND (`accounts_contacts`.`account_id` = '" & CStr(txtAccount.Tag).Replace("\", "\\").Replace("'", "''") & "')  "
            End If
            sSQL &= " ORDER BY `contacts`.`first_name`, `contacts`.`last_name`  "

            'Add the Items

            oData = RESTGet(sSQL)

            If oData.Rows.Count > 0 Then
                For X = 0 To oData.Rows.Count - 1
                    ' The item text is the contact ID that the double-click handler returns, and
                    ' subitem order must match the list view's columns. "ID" finds the `id` column
                    ' because DataRow column lookup ignores case.
                    With lstContacts.Items.Add(oData.Rows(X)("ID").ToString)
                        .SubItems.Add(oData.Rows(X)("title").ToString)
                        .SubItems.Add(oData.Rows(X)("first_name").ToString)
                        .SubItems.Add(oData.Rows(X)("last_name").ToString)

                        .SubItems.Add(oData.Rows(X)("phone_extention_c").ToString)
                        .SubItems.Add(oData.Rows(X)("phone_mobile").ToString)
                        .SubItems.Add(oData.Rows(X)("email").ToString)
                        .SubItems.Add(oData.Rows(X)("AccountName").ToString)
                        .SubItems.Add(oData.Rows(X)("AccountID").ToString)
                    End With
                Next
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadList", ex.Message, Erl)
        Finally
            Me.Cursor = Cursors.Default
            oData.Dispose()
            oData = Nothing
        End Try
    End Sub

    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        LoadList()
    End Sub

    Private Sub frmContactOpen_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Passes txtAccount to the search box form on load; LoadList's account filter reads that
        ' control's Tag.
        Call frmSearchBox.LoadTheForm(txtAccount, frmSearchBox.ListToLoad_enum.Accounts, Me)
    End Sub

    Private Sub lstContacts_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lstContacts.ColumnClick
        SortMyListViewByColumn(lstContacts, e.Column, False)
    End Sub

    Private Sub lstContacts_DoubleClick(sender As Object, e As EventArgs) Handles lstContacts.DoubleClick
        Try
            If lstContacts.SelectedItems.Count > 0 Then
                ' Storing the ID before Close lets LoadTheForm report it once ShowDialog returns.
                msSelectedID = lstContacts.SelectedItems(0).Text
                Me.Close()
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "lstContacts_DoubleClick", ex.Message, Erl)
        End Try

    End Sub

    Private Sub txtAccount_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub txtSearch_Click(sender As Object, e As EventArgs) Handles txtSearch.Click
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                ' Suppressing the key press keeps Enter from reaching the text box, so it only
                ' triggers the search.
                e.SuppressKeyPress = True
                e.Handled = True
                Call cmdSearch_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "txtSearch_KeyDown", ex.Message, Erl)
        End Try
    End Sub

    Private Sub lstContacts_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstContacts.SelectedIndexChanged

    End Sub
End Class
