''' <summary>
''' Modal employee picker. LoadTheForm passes a query for the id and name of users with a non-null
''' name, sorted by name, to RESTBigGet and keeps the returned table in moEmployeeDataTable. It then
''' shows the form over the caller. Typing in the search box refills the list from that table
''' through DataTableToSeachList. Enter or a double click copies the selected row's text and second
''' subitem into msEmployeeID and msEmployeeName, sets mbOK and closes the form. The ByRef ID and
''' name are overwritten, and True returned, only when mbOK is set.
''' </summary>
Public Class frmPickEmployee
    Private msModuleName As String = "frmPickAccount"
    Private moEmployeeDataTable As DataTable
    Private mbOK As Boolean = False
    Private moTransparent As New TransparentMoveResize_class(Me)
    Private msEmployeeID As String = ""
    Private msEmployeeName As String = ""

    Private Sub LoadList()

        Try
            ' The Finally block restores the cursor even if the fetch throws. In that case the
            ' assignment is skipped and moEmployeeDataTable keeps its previous value, which is
            ' Nothing on a first load.
            Me.Cursor = Cursors.WaitCursor

            Dim sSQL As String = ""

            sSQL += " SELECT id, user_name  "
            sSQL += " FROM users  "
            sSQL += " WHERE user_name is not null   "
            sSQL += " ORDER BY user_name  "


            '---------------------------------------------------
            moEmployeeDataTable = RESTBigGet(sSQL)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadList", ex.Message, Erl)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub frmPickAccount_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

    End Sub
    Public Function LoadTheForm(ByRef ID As String, ByRef EmployeeName As String, ByRef CallingForm As Form) As Boolean
        LoadTheForm = False

        Try
            mbOK = False
            ' The table is loaded before the dialog opens so the first keystroke already has data
            ' to filter.
            LoadList()
            msEmployeeID = ID
            msEmployeeName = EmployeeName

            ' The call returns once a row is accepted or the form is closed any other way. In the
            ' second case mbOK is still False and the caller's values are untouched.
            ShowDialog(CallingForm)

            If mbOK Then
                ID = msEmployeeID
                EmployeeName = msEmployeeName

                LoadTheForm = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)
        End Try
    End Function

    Private Sub txtSearchEmployee_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearchEmployee.KeyDown

        Try
            ' The Down arrow moves focus into the list so the arrow keys can pick a row.
            If e.KeyCode = Keys.Down Then
                lstSearchEmployee.Focus()
            End If
            If e.KeyCode = Keys.Enter Then
                ' Enter is consumed here so it does not reach the form or other controls, and it
                ' accepts whichever list row is selected, if any.
                e.Handled = True
                e.SuppressKeyPress = True
                Call lstSearchEmployee_DoubleClick(Nothing, Nothing)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AAAAAAAAAAA", ex.Message, Erl)
        End Try
    End Sub


    Private Sub txtSearchAccount_KeyUp(sender As Object, e As KeyEventArgs) Handles txtSearchEmployee.KeyUp

        ' The list is refilled only for non-blank text, so clearing the box leaves the last
        ' results shown. KeyUp runs after the key has changed the text, so the filter sees the new
        ' value.
        If txtSearchEmployee.Text.Trim() <> "" Then
            DataTableToSeachList(lstSearchEmployee, moEmployeeDataTable, txtSearchEmployee.Text.Trim)
        End If

    End Sub

    Private Sub txtSearchAccount_TextChanged(sender As Object, e As EventArgs) Handles txtSearchEmployee.TextChanged

    End Sub

    Private Sub lstSearchEmployee_DoubleClick(sender As Object, e As EventArgs) Handles lstSearchEmployee.DoubleClick

        Try
            ' With nothing selected, the form stays open and mbOK is unchanged, so Enter on an
            ' empty list does nothing.
            If lstSearchEmployee.SelectedItems.Count > 0 Then
                msEmployeeID = lstSearchEmployee.SelectedItems(0).Text
                msEmployeeName = lstSearchEmployee.SelectedItems(0).SubItems(1).Text
                mbOK = True
                Me.Close()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "lstSearchEmployee_DoubleClick", ex.Message, Erl)
        End Try

    End Sub

    Private Sub lstSearchEmployee_KeyDown(sender As Object, e As KeyEventArgs) Handles lstSearchEmployee.KeyDown

        Try
            ' Enter accepts the selected row the same way a double click does, and Escape has no
            ' action in this handler.
            If e.KeyCode = Keys.Enter Then
                Call lstSearchEmployee_DoubleClick(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.Escape Then
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "lstSearchEmployee_KeyDown", ex.Message, Erl)
        End Try

    End Sub

End Class
