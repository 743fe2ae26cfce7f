''' <summary>
''' Shows the tasks assigned to one employee in a detail list, with filters for account, completed
''' tasks and free text, and actions to edit, create or re-status tasks. On load it builds the
''' columns, fills the account and employee combos, selects the logged-in user and loads the list.
''' Filter changes, the refresh and search buttons, Enter in the search box, every status or
''' priority menu action and a countdown timer all end in LoadTheList. LoadTheList rebuilds the SQL
''' from the current control state, refills the rows, colours due dates and priorities, and hands
''' selection back to a ListViewRemember_class helper. Editing either brings forward an open
''' frmTaskEditor whose Tag holds the task id or opens a new one.
''' </summary>
Public Class frmTasks
    Private msModuleName As String = "frmMyTasks"

    ''' <summary>
    ''' Counts Timer1 ticks down to the next automatic reload. Only Timer1_Tick resets it, so manual
    ''' reloads do not restart the countdown.
    ''' </summary>
    Private miSecondsToRefresh As Integer = 60

    ''' <summary>
    ''' The order in which columns are added fixes the subitem indexes that LoadTheList fills and
    ''' that ColorMyList reads through TaskListColumn, so those must stay in step with this list.
    ''' </summary>
    Private Sub SetLists()
        Try
            With ListView1
                .Items.Clear()
                .Columns.Clear()
                .View = View.Details
                .FullRowSelect = True

                ' Zero-width columns (ID, Description, User) hold data without showing it. The ID
                ' sits in column 0, the item Text, which the edit and mark handlers read as the
                ' record id.
                .Columns.Add("ID", 0, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Status", 78, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Priority", 71, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Subject", 218, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Account", 136, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Contact", 136, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Description", 0, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Due Date", 111, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("User", 0, HorizontalAlignment.Center).Tag = ""
            End With
            Me.Width = 800
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetLists", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Set Status Display
    ''' </summary>
    Public Function SetStatus(sText As String,
                              Optional cBackColor As Color = Nothing) As Boolean

        ' Returns True only when the label update and repaint finish without an exception.
        SetStatus = False
        Try
            lblStatus.Text = sText
            ' An omitted colour arrives as the default Color value, so calling with text only
            ' resets the label to the standard button face colour.
            If cBackColor = Nothing Then
                lblStatus.BackColor = SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If
            lblStatus.Invalidate()
            ' Refresh repaints at once rather than waiting for the message loop, so the status
            ' shows even while the caller keeps the UI thread busy.
            Me.Refresh()
            SetStatus = True
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl())
        End Try
    End Function

    Private Sub frmMyTasks_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Pairs with LoadFormPosition in the Load handler so the window reopens where it was left.
        Call SaveFormPosition(Me)
    End Sub

    Private Sub FrmMyTasks_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

            ' Columns must exist before LoadTheList adds subitems into them.
            SetLists()

            Rest_PopulateComboBox(cboAccount, "accounts", "id", "name")
            PopulateEmployeeCombo(cboEmployee, False)

            ' LoadTheList reads cboEmployee.Items(SelectedIndex). With no employee selected that
            ' index is -1, the call throws and the load ends in the error log with an empty list.
            Call SelectComboItemByValue(cboEmployee, gsSugarUserID)
            lblLoggedInAs.Text = gsSugarUserName
            Call LoadTheList()

            Call LoadFormPosition(Me, True, 0, 0)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FrmMyTasks_Load", ex.Message, Erl())
        End Try

    End Sub

    ''' <summary>
    ''' Rebuilds the list entirely from the current filter controls. Returns True once the query and
    ''' fill complete without an exception, including when no rows come back. Returns False if
    ''' anything throws.
    ''' </summary>
    Public Function LoadTheList() As Boolean

        Dim dt As DataTable = New DataTable

        LoadTheList = False
        Try
            ' Updates the filter caption first so it matches the filters this query is about to
            ' use.
            Call ShowFilters()

            ' Created before the items are cleared so that ReselectOriginal can be called on it
            ' after the rebuild.
            Dim imLV As ListViewRemember_class = New ListViewRemember_class(ListView1)

            Me.Cursor = Cursors.WaitCursor

            ListView1.Items.Clear()
            Dim sql As String = ""
            ' The custom-field, account and contact tables are LEFT joined, so tasks lacking them
            ' still appear with empty cells. The users join is INNER, so a task whose assigned
            ' user id matches no user row is left out.
            sql &= " SELECT `tasks`.*, `tasks_cstm`.`order_number_c`, `AssignedUser`.`user_name`, `accounts`.`name` AS `AccountName`, CONCAT(`contacts`.`first_name`,' ' , `contacts`.`last_name`) AS `ContactName` "
            sql &= " FROM `sugarcrm`.`tasks` "
            sql &= " LEFT JOIN `sugarcrm`.`tasks_cstm` ON (`tasks`.`id` = `tasks_cstm`.`id_c`) "
            sql &= " INNER JOIN `sugarcrm`.`users` AS `AssignedUser`ON (`tasks`.`assigned_user_id` = `AssignedUser`.`id`) "
            sql &= " LEFT JOIN `sugarcrm`.`accounts` ON (`tasks`.`parent_id` = `accounts`.`id`) "
            sql &= " LEFT JOIN `sugarcrm`.`contacts` ON (`tasks`.`contact_id` = `contacts`.`id`) "

            ' Backslashes are doubled before quotes so the escapes added for quotes are not
            ' doubled again. For example, O'Brien becomes O''Brien inside the SQL string literal.
            Dim sSearch As String = txtSearch.Text.Replace("\", "\\").Replace("'", "''")
            ' Each condition appended below starts with AND, so the text returned here has to open
            ' the WHERE clause.
            sql &= BuildMyWhereStatement("`tasks`.`NAME`,`tasks`.`date_entered`,`tasks`.`date_modified`,`tasks`.`description`,`tasks`.`STATUS`,`tasks`.`date_due`", sSearch)

            ' The employee filter is always applied.
            sql &= " AND  `tasks`.`assigned_user_id` = '" & cboEmployee.Items(cboEmployee.SelectedIndex).value.ToString & "' "

            ' Filtering on accounts.id also drops tasks that have no linked account.
            If cboAccount.SelectedIndex > -1 Then
                sql &= " AND  `accounts`.`id` = '" & cboAccount.Items(cboAccount.SelectedIndex).value.ToString & "' "
            End If

            ' Only the Completed status counts as closed. Tasks that are Not Started, In Progress
            ' or Pending Input are listed either way.
            If chkShowClosed.Checked Then
                'NOP
            Else
                sql &= " AND  `tasks`.`status` <> 'Completed'   "
            End If

            ' Sorts by status first (Not Started, then In Progress, then anything else), then by
            ' priority (High, Medium, other). So an In Progress High task sorts below a Not
            ' Started Low task.
            sql &= " ORDER BY CASE `tasks`.`status` WHEN 'Not Started' THEN 1 WHEN 'In Progress' THEN 2 ELSE 3 END, "
            sql &= "          CASE `tasks`.`priority` WHEN 'High' THEN 1 WHEN 'Medium' THEN 2 ELSE 3 END "

            dt = RESTBigGet(sql)
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1

                    Dim lvi As ListViewItem = New ListViewItem
                    ' Without this, the per-cell BackColor set in ColorMyList would be ignored in
                    ' favour of the item style.
                    lvi.UseItemStyleForSubItems = False
                    lvi.Text = dt.Rows(i).Item("id").ToString
                    lvi.SubItems.Add(dt.Rows(i).Item("STATUS").ToString)
                    lvi.SubItems.Add(dt.Rows(i).Item("priority").ToString)
                    lvi.SubItems.Add(dt.Rows(i).Item("name").ToString)
                    lvi.SubItems.Add(dt.Rows(i).Item("AccountName").ToString)
                    lvi.SubItems.Add(dt.Rows(i).Item("ContactName").ToString)
                    lvi.SubItems.Add(dt.Rows(i).Item("Description").ToString)

                    ' Empty values, the all-zero date text and years up to 1970 all show as a
                    ' blank due date.
                    Dim sTest As String = dt.Rows(i).Item("date_due").ToString
                    sTest = MakeBlankIfNull(sTest, "")
                    If sTest = "" Or sTest = "0000-00-00 00:00:00" Then
                        lvi.SubItems.Add("")
                    Else
                        Dim dTmpDueDate As Date = CDate(sTest)
                        If dTmpDueDate.Year > 1970 Then
                            ' ToLocalTime treats the parsed value, which has no kind, as UTC and
                            ' shifts it to local time. At UTC-5, a stored 18:00 shows as 13:00.
                            ' The date is added as text in the current culture's format, which
                            ' ColorMyList parses back.
                            lvi.SubItems.Add(dTmpDueDate.ToLocalTime)
                        Else
                            lvi.SubItems.Add("")
                        End If
                    End If
                    lvi.SubItems.Add(dt.Rows(i).Item("user_name").ToString)

                    ListView1.Items.Add(lvi)

                Next
                LoadTheList = True
            End If

            ' Overrides the row-count check above, so an empty result still reports success.
            LoadTheList = True

            ' The item count is converted implicitly to label text.
            lblListCount.Text = ListView1.Items.Count
            ' Colouring runs after every item is added, because it walks ListView1.Items.
            Call ColorMyList()
            imLV.ReselectOriginal()

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheList", ex.Message, Erl())
        Finally
            ' Runs even after an exception, so the wait cursor set above is always restored.
            dt.Dispose()
            dt = Nothing
            Me.Cursor = Cursors.Default
        End Try
    End Function


    ''' <summary>
    ''' Colours the Due Date cell by comparing it with the current local time, and the Priority cell
    ''' by its exact text. Text that matches none of the three priorities keeps its existing colour.
    ''' </summary>
    Private Sub ColorMyList()
        Try
            For Each lvi As ListViewItem In ListView1.Items

                'color the Task Due Date
                If lvi.SubItems.Item(TaskListColumn.Due_Date_e).Text = "" Then
                    lvi.SubItems.Item(TaskListColumn.Due_Date_e).BackColor = SystemColors.Window
                Else
                    ' Text that cannot be parsed as a date gets the normal window colour rather
                    ' than throwing.
                    If IsDate(lvi.SubItems.Item(TaskListColumn.Due_Date_e).Text) Then
                        Dim d As Date = CDate((lvi.SubItems.Item(TaskListColumn.Due_Date_e).Text))
                        ' The local-time conversion in LoadTheList keeps this comparison with Now
                        ' consistent. Any due moment already past is pink.
                        If d < Now() Then
                            lvi.SubItems.Item(TaskListColumn.Due_Date_e).BackColor = Color.LightPink
                        Else
                            lvi.SubItems.Item(TaskListColumn.Due_Date_e).BackColor = SystemColors.Window
                        End If
                    Else
                        lvi.SubItems.Item(TaskListColumn.Due_Date_e).BackColor = SystemColors.Window
                    End If
                End If

                'color the priority
                If lvi.SubItems.Item(TaskListColumn.Priority_e).Text = "High" Then
                    lvi.SubItems.Item(TaskListColumn.Priority_e).BackColor = Color.LightPink
                ElseIf lvi.SubItems.Item(TaskListColumn.Priority_e).Text = "Medium" Then
                    lvi.SubItems.Item(TaskListColumn.Priority_e).BackColor = Color.Yellow
                ElseIf lvi.SubItems.Item(TaskListColumn.Priority_e).Text = "Low" Then
                    lvi.SubItems.Item(TaskListColumn.Priority_e).BackColor = Color.LightGreen
                End If

            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ColorMyList", ex.Message, Erl())
        End Try
    End Sub
    Private Sub MnuOptions_Click(sender As Object, e As EventArgs) Handles mnuOptions.Click
        mnuOptions.ShowDropDown()
    End Sub

    ''' <summary>
    ''' Flips Checked by hand. Each change raises CheckStateChanged below, which reloads the list
    ''' with the new closed-task filter.
    ''' </summary>
    Private Sub ChkShowClosed_Click(sender As Object, e As EventArgs) Handles chkShowClosed.Click
        If chkShowClosed.Checked Then
            chkShowClosed.Checked = False
        Else
            chkShowClosed.Checked = True
        End If
    End Sub

    Private Sub chkShowClosed_CheckStateChanged(sender As Object, e As EventArgs) Handles chkShowClosed.CheckStateChanged
        LoadTheList()
    End Sub

    Private Sub CmdRefresh_Click(sender As Object, e As EventArgs) Handles cmdRefresh.Click
        Call LoadTheList()
    End Sub
    Private Sub CboEmployee_Click(sender As Object, e As EventArgs) Handles cboEmployee.Click

    End Sub

    ''' <summary>
    ''' Passes the current account to the picker, if one is selected. When the picker returns True,
    ''' sID is selected in the combo, and the list reloads only if that selection succeeds.
    ''' </summary>
    Private Sub CmdSelectAccount_Click(sender As Object, e As EventArgs) Handles cmdSelectAccount.Click
        Try
            Dim sID As String
            Dim sName As String
            If cboAccount.SelectedIndex > -1 Then
                sID = cboAccount.Items(cboAccount.SelectedIndex).value.ToString
                sName = cboAccount.Text
            End If

            If frmPickAccount.LoadTheForm(sID, sName, Me) Then
                If SelectComboItemByValue(cboAccount, sID) Then
                    Call LoadTheList()
                End If
            Else
                'NOP
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CmdSelectAccount_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub CmdClearAccount_Click(sender As Object, e As EventArgs) Handles cmdClearAccount.Click
        Try
            ' When an account was selected, this raises SelectedIndexChanged, which reloads the
            ' list without the account filter.
            cboAccount.SelectedIndex = -1
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CmdClearAccount_Click", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Builds the caption from the same two controls that LoadTheList turns into SQL conditions.
    ''' </summary>
    Private Sub ShowFilters()
        Try
            Dim sStatus As String = "Not Showing Closed"
            Dim sAccount As String = "Not Filtering Account"

            If chkShowClosed.Checked Then sStatus = "Showing Closed"
            If cboAccount.SelectedIndex > -1 Then
                sAccount = "Showing Only " & cboAccount.Text
            End If
            lblFilter.Text = sStatus & ", " & sAccount
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ShowFilters", ex.Message, Erl())
        End Try
    End Sub

    Private Sub CboAccount_Click(sender As Object, e As EventArgs) Handles cboAccount.Click

    End Sub

    Private Sub cboAccount_DropDownClosed(sender As Object, e As EventArgs) Handles cboAccount.DropDownClosed

    End Sub

    ''' <summary>
    ''' Fires on both picking and clearing an account, so each change re-queries.
    ''' </summary>
    Private Sub cboAccount_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboAccount.SelectedIndexChanged
        Call LoadTheList()
    End Sub

    Private Sub cboEmployee_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboEmployee.SelectedIndexChanged
        Call LoadTheList()
    End Sub
    Private Sub EditTaskToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditTaskToolStripMenuItem.Click
        ' The edit handler ignores sender and e, so passing Nothing is enough.
        Call cmdEdit_Click(Nothing, Nothing)
    End Sub
    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        Me.Cursor = Cursors.WaitCursor

        If ListView1.SelectedItems.Count > 0 Then
            Dim sID As String = ListView1.SelectedItems(0).Text
            Dim bFoundIt As Boolean = False
            ' Every open form whose Tag equals the task id is brought forward, and no second
            ' editor is created for that task.
            For Each other As Form In My.Application.OpenForms
                If other.Tag = sID Then
                    other.BringToFront()
                    bFoundIt = True
                End If
            Next

            If Not bFoundIt Then
                Dim f As New frmTaskEditor
                f.MdiParent = frmMain
                ' Setting Tag before loading lets the search above find this editor next time the
                ' same task is opened.
                f.Tag = sID
                If f.LoadTheForm(sID, Me) Then
                    'NOP
                Else
                    'NOP
                End If

            End If
        End If

        Me.Cursor = Cursors.Default
    End Sub
    Private Sub ListView1_Click(sender As Object, e As EventArgs) Handles ListView1.Click
        Me.BringToFront()
    End Sub
    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        Call cmdEdit_Click(Nothing, Nothing)
    End Sub
    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
        Me.BringToFront()
    End Sub
    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click
        Me.Cursor = Cursors.WaitCursor

        Dim f As New frmTaskEditor
        f.MdiParent = frmMain
        ' An empty id opens the editor for a new task. As with editing, the returned result does
        ' not change anything here.
        If f.LoadTheForm("", Me) Then
            'NOP
        Else
            'NOP
        End If

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub NewTaskToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewTaskToolStripMenuItem.Click
        Call cmdNew_Click(Nothing, Nothing)
    End Sub

    Private Sub MarkAsNotStartedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarkAsNotStartedToolStripMenuItem.Click
        If ListView1.SelectedItems.Count > 0 Then
            ' The selected row's Text is the task id from column 0. The list reloads only when the
            ' update reports success. The other status and priority handlers follow the same
            ' pattern.
            If ModifyAFieldOnOneRecord("`sugarcrm`.`tasks`", "status", "Not Started", ListView1.SelectedItems(0).Text) Then
                Call LoadTheList()
            End If
        End If
    End Sub

    Private Sub MarkAsInProgressToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarkAsInProgressToolStripMenuItem.Click
        If ListView1.SelectedItems.Count > 0 Then
            If ModifyAFieldOnOneRecord("`sugarcrm`.`tasks`", "status", "In Progress", ListView1.SelectedItems(0).Text) Then
                Call LoadTheList()
            End If
        End If
    End Sub

    Private Sub MarkAsCompletedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarkAsCompletedToolStripMenuItem.Click
        If ListView1.SelectedItems.Count > 0 Then
            If ModifyAFieldOnOneRecord("`sugarcrm`.`tasks`", "status", "Completed", ListView1.SelectedItems(0).Text) Then
                Call LoadTheList()
            End If
        End If
    End Sub

    Private Sub MarkAsPendingInputToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarkAsPendingInputToolStripMenuItem.Click
        If ListView1.SelectedItems.Count > 0 Then
            If ModifyAFieldOnOneRecord("`sugarcrm`.`tasks`", "status", "Pending Input", ListView1.SelectedItems(0).Text) Then
                Call LoadTheList()
            End If
        End If
    End Sub

    Private Sub SetPriorityToHighToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetPriorityToHighToolStripMenuItem.Click
        If ListView1.SelectedItems.Count > 0 Then
            If ModifyAFieldOnOneRecord("`sugarcrm`.`tasks`", "priority", "High", ListView1.SelectedItems(0).Text) Then
                Call LoadTheList()
            End If
        End If
    End Sub

    Private Sub SetPriorityToMediumToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetPriorityToMediumToolStripMenuItem.Click
        If ListView1.SelectedItems.Count > 0 Then
            If ModifyAFieldOnOneRecord("`sugarcrm`.`tasks`", "priority", "Medium", ListView1.SelectedItems(0).Text) Then
                Call LoadTheList()
            End If
        End If
    End Sub

    Private Sub SetPriorityToLowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SetPriorityToLowToolStripMenuItem.Click
        If ListView1.SelectedItems.Count > 0 Then
            If ModifyAFieldOnOneRecord("`sugarcrm`.`tasks`", "priority", "Low", ListView1.SelectedItems(0).Text) Then
                Call LoadTheList()
            End If
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try
            miSecondsToRefresh -= 1
            lblSeconds.Text = miSecondsToRefresh
            If miSecondsToRefresh <= 0 Then
                ' The timer is stopped while the list reloads, then restarted with the counter
                ' back at 60, so the next automatic reload is a full cycle after this one
                ' finishes.
                Timer1.Enabled = False
                Call LoadTheList()
                miSecondsToRefresh = 60
                Timer1.Enabled = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Timer1_Tick", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        Call LoadTheList()
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            'Ding
            e.SuppressKeyPress = True
            e.Handled = True
            Call LoadTheList()
        End If
    End Sub

    Private Sub cmdReminders_Click(sender As Object, e As EventArgs) Handles cmdReminders.Click
        Call LoadFormAsMdiChild(frmReminders, False)
    End Sub
End Class
