''' <summary>
''' Lets the user pick one non-deleted account by typing a search term and choosing a match from a
''' list. LoadTheForm seeds the current id and name, loads the named accounts into a DataTable and
''' shows the form modally. Each key release in the search box refilters the list from that table.
''' Enter or a double-click on a selected row records its id and name, sets the OK flag and closes
''' the form. LoadTheForm then copies those values back to the caller's variables and disposes the
''' form, so each instance can be shown only once.
''' </summary>
Public Class frmPickAccount
    Private msModuleName As String = "frmPickAccount"
    Private moAccountDataTable As DataTable
    Private mbOK As Boolean = False
    Private moTransparent As New TransparentMoveResize_class(Me)

    Private msID As String = ""
    Private msName As String = ""

    ''' <summary>
    ''' Loads the account table once per showing, before the dialog opens. Every later search
    ''' filters this in-memory table, so accounts added while the dialog is open do not appear. Only
    ''' rows with a name and deleted = 0 are loaded, sorted by name. The column order (id, then
    ''' name) is what the selection handler relies on when it reads item text and the first subitem.
    ''' </summary>
    Private Sub LoadList()
        Try
            Cursor = Cursors.WaitCursor

            Dim sSQL As String = ""

            sSQL &= " SELECT id, name  "
            sSQL &= " FROM accounts  "
            sSQL &= " WHERE name is not null   "
            sSQL &= " AND deleted = 0   "
            sSQL &= " ORDER BY name  "
            moAccountDataTable = RESTBigGet(sSQL)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadList", ex.Message, Erl)
        Finally
            ' Restores the cursor even when the query throws. A failure leaves the table as it
            ' was, possibly Nothing.
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub frmPickAccount_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub
    Private Sub frmPickAccount_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Returns True only when the user confirmed a row. In that case sID and sName are overwritten
    ''' with the chosen account. On close without a pick, or on an error, both keep the values
    ''' passed in.
    ''' </summary>
    Public Function LoadTheForm(ByRef sID As String, ByRef sName As String, ByRef CallingForm As Form) As Boolean
        Dim bAns As Boolean = False
        Try
            mbOK = False
            msID = sID
            msName = sName

            LoadList()
            ' Blocks until the form closes. mbOK is true at that point only if the selection
            ' handler ran with a row selected.
            Me.ShowDialog(CallingForm)

            If mbOK Then
                sID = msID
                sName = msName
                bAns = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)
        Finally
            txtSearch.Text = ""
            ' The form is disposed here, so callers must create a new instance for each pick.
            Me.Dispose()
        End Try
        Return bAns
    End Function

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        Try
            If e.KeyCode = Keys.Down Then lstSearch.Focus()
            ' Enter in the search box confirms the selected list row. It is suppressed so no beep
            ' or newline reaches the text box. With nothing selected it does nothing.
            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                e.SuppressKeyPress = True
                lstSearch_DoubleClick(Nothing, Nothing)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AAAAAAAAAAA", ex.Message, Erl)
        End Try
    End Sub
    Private Sub txtSearchAccount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyUp
        ' Refilters on key release so the list follows the current text. Blank or whitespace-only
        ' text skips filtering, so the previous results stay visible.
        If txtSearch.Text.Trim <> "" Then
            DataTableToSeachList(lstSearch, moAccountDataTable, txtSearch.Text.Trim)
        End If
    End Sub
    Private Sub lstSearch_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstSearch.DoubleClick
        Try
            If lstSearch.SelectedItems.Count > 0 Then
                ' The item text holds the id and SubItems(1) holds the name. A list with fewer
                ' than two columns would throw here, which is logged, and the form stays open.
                msID = lstSearch.SelectedItems(0).Text
                msName = lstSearch.SelectedItems.Item(0).SubItems(1).Text
                mbOK = True
                Me.Close()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "lstSearchEmployee_DoubleClick", ex.Message, Erl)
        End Try
    End Sub
    Private Sub lstSearch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lstSearch.KeyDown
        Try
            If e.KeyCode = Keys.Enter Then
                lstSearch_DoubleClick(Nothing, Nothing)
            ElseIf e.KeyCode = Keys.Escape Then

            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "lstSearchEmployee_KeyDown", ex.Message, Erl)
        End Try
    End Sub
End Class
