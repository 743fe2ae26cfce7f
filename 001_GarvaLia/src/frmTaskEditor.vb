''' <summary>
''' Edits one task record in a window. It loads the record through a SQL query sent by a REST helper
''' and saves it back as a main tasks row plus a tasks_cstm row. LoadTheForm resets the controls,
''' fills them from the record, and then copies the control values into moTaskStructure. FormChanged
''' compares the controls with that copy to decide whether closing needs a "Save Changes?" prompt. A
''' save validates the input, inserts or updates depending on whether lblID holds an id, writes the
''' main row, then deletes and re-inserts the custom row that carries the reminder, and takes a
''' fresh copy on success. The reminder time is recomputed from the due date and reminder dropdown,
''' and menu items insert timestamps or separator lines into the body.
''' </summary>
Public Class frmTaskEditor
    ''' <summary>
    ''' Module name passed to WriteToErrorLog by every handler here, so logged errors can be traced
    ''' to this form.
    ''' </summary>
    Const msModuleName As String = "frmTaskEditor"
    ''' <summary>
    ''' Values as last loaded or saved. FormChanged measures edits against it, and
    ''' ControlsToStructure refreshes it after a successful save or load.
    ''' </summary>
    Dim moTaskStructure As New Task_struc
    ''' <summary>
    ''' When True and there are unsaved changes, the form closes without prompting and without
    ''' saving. LoadTheForm resets it to False.
    ''' </summary>
    Dim mbBypassSaveCheck As Boolean = False
    ''' <summary>
    ''' Kinds of text InsertText can put into the body: a timestamp, a separator line, or a
    ''' separator line followed by a timestamp.
    ''' </summary>
    Private Enum Insert_enum
        [DateTime]
        SeperatingEquals
        SeperatingEqualsWithDate
    End Enum
    Private Sub frmTaskEditor_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Dim bSaveChangeResult As Boolean
        ' The close starts out cancelled and is only let through once the outcome is known, so an
        ' exception in FormChanged or SaveTheForm leaves the window open.
        e.Cancel = True
        bSaveChangeResult = False
        If FormChanged() = True Then
            'if bypass check is true bypass this
            If mbBypassSaveCheck = True Then
                bSaveChangeResult = True
            Else
                Me.BringToFront()
                Select Case MsgBox("Save Changes?", MsgBoxStyle.YesNoCancel)
                    Case MsgBoxResult.Yes
                        ' If the save fails (validation or server), bSaveChangeResult stays False
                        ' and the window stays open with the pink highlights showing.
                        If SaveTheForm() = True Then
                            bSaveChangeResult = True
                            e.Cancel = False
                        End If
                    Case MsgBoxResult.No
                        bSaveChangeResult = True
                        e.Cancel = False
                    Case MsgBoxResult.Cancel
                        bSaveChangeResult = False
                        e.Cancel = True
                End Select
            End If
        Else
            bSaveChangeResult = True
        End If
        If bSaveChangeResult = True Then
            'save the size of the form for next time
            SaveFormPosition(Me)
            e.Cancel = False
            Me.Dispose()
        Else
            e.Cancel = True
        End If
    End Sub

    Private Sub frmTaskEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadFormPosition(Me, False, 0, 0)
        ' The height is forced after the stored position is applied, so a saved height never takes
        ' effect but the location does.
        Me.Height = 513
    End Sub

    ''' <summary>
    ''' Returns True only when every check passes. Each failing control turns pink and each passing
    ''' one is reset, so repeated saves clear old highlights.
    ''' </summary>
    Private Function ValidateControls() As Boolean
        Dim bReturn As Boolean = False
        Try
            Dim iNoOfErrors As Integer = 0
            If txtSubject.Text.Trim = "" Then
                iNoOfErrors += 1
                txtSubject.BackColor = Color.LightPink
            Else
                txtSubject.BackColor = System.Drawing.SystemColors.Window
            End If
            If txtAssignedTo.Text.Trim() = "" Then
                iNoOfErrors += 1
                txtAssignedTo.BackColor = Color.LightPink
            Else
                txtAssignedTo.BackColor = System.Drawing.SystemColors.Window
            End If
            ' The date checks run only when both Reminder and Due Date are ticked. Example: a due
            ' date of ten minutes ago counts as an error, and so does a reminder label earlier
            ' than now.
            If chkReminder.Checked = True And chkDueDate.Checked = True Then
                'the reminder date will have already been calculated
                If dpDueDate.Value < Now Then
                    iNoOfErrors += 1
                    chkDueDate.BackColor = Color.LightPink
                Else
                    chkDueDate.BackColor = SystemColors.Window
                End If
                ' When no reminder applies the label reads "No", IsDate is False, and the reminder
                ' check is skipped.
                If IsDate(lblReminderDate.Text) = True Then
                    If CDate(lblReminderDate.Text) < Now Then
                        iNoOfErrors += 1
                        chkReminder.BackColor = Color.LightPink
                    Else
                        chkReminder.BackColor = SystemColors.Window
                    End If
                End If
            End If
            bReturn = iNoOfErrors = 0
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ValidateControls", ex.Message, Erl)
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Defaults for a new task: first status, third priority, the current user as assignee, no
    ''' account, start and due dates unticked, and a due time 15 minutes ahead.
    ''' </summary>
    Private Sub ClearTheForm()
        txtBody.Text = ""
        txtSubject.Text = ""
        cboStatus.SelectedIndex = 0
        cboPriority.SelectedIndex = 2
        txtOrderNumber.Text = 0
        txtAssignedTo.Text = gsSugarUserName
        txtAssignedTo.Tag = gsSugarUserID
        txtAccount.Text = ""
        txtAccount.Tag = ""
        txtContact.Tag = ""
        chkStartDate.Checked = False
        dpStartDate.Value = Now
        chkDueDate.Checked = False
        dpDueDate.Value = DateAdd(DateInterval.Minute, 15, Now)
        chkWrap.Checked = True
    End Sub
    ''' <summary>
    ''' Copies the controls into moTaskStructure in the same form FormChanged compares against.
    ''' Dates use the same seconds-level string and are copied only when their box is ticked.
    ''' </summary>
    Private Sub ControlsToStructure()
        moTaskStructure.description = txtBody.Text
        moTaskStructure.NAME = txtSubject.Text

        moTaskStructure.STATUS = cboStatus.Text
        moTaskStructure.priority = cboPriority.Text

        moTaskStructure.assigned_user_id = txtAssignedTo.Tag

        ' The copy holds 1 for a ticked box, and FormChanged uses the same 1/0 mapping.
        moTaskStructure.date_start_flag = IIf(chkStartDate.Checked, 1, 0)
        If chkStartDate.Checked = True Then
            moTaskStructure.date_start = Format(dpStartDate.Value, "yyyy-MM-dd HH:mm:ss")
        End If
        moTaskStructure.date_due_flag = IIf(chkDueDate.Checked, 1, 0)
        If chkDueDate.Checked = True Then
            moTaskStructure.date_due = Format(dpDueDate.Value, "yyyy-MM-dd HH:mm:ss")
        End If
        moTaskStructure.parent_id = txtAccount.Tag
        moTaskStructure.contact_id = txtContact.Tag.ToString

    End Sub
    ''' <summary>
    ''' Counts the differences between the controls and moTaskStructure, and returns False if an
    ''' exception occurs. Contact, reminder and order number are not compared, so changing only
    ''' those does not trigger the close prompt.
    ''' </summary>
    Private Function FormChanged() As Boolean
        Dim bReturn As Boolean = False
        Try
            Dim iNoOfChanges As Integer = 0
            If moTaskStructure.description <> txtBody.Text Then
                iNoOfChanges += 1
            End If
            If moTaskStructure.NAME <> txtSubject.Text Then
                iNoOfChanges += 1
            End If
            If moTaskStructure.STATUS <> cboStatus.Text Then
                iNoOfChanges += 1
            End If
            If moTaskStructure.priority <> cboPriority.Text Then
                iNoOfChanges += 1
            End If
            If moTaskStructure.assigned_user_id <> txtAssignedTo.Tag Then
                iNoOfChanges += 1
            End If
            ' The account is compared only when an account name is shown, so a blank account never
            ' counts as a change.
            If txtAccount.Text <> "" Then
                If moTaskStructure.parent_id <> txtAccount.Tag Then
                    iNoOfChanges += 1
                End If
            End If

            If moTaskStructure.date_start_flag <> IIf(chkStartDate.Checked, 1, 0) Then
                iNoOfChanges += 1
            End If
            ' Dates are compared only while their box is ticked, to the second. A picker moved
            ' while unticked does not count.
            If chkStartDate.Checked = True Then
                If moTaskStructure.date_start <> Format(dpStartDate.Value, "yyyy-MM-dd HH:mm:ss") Then
                    iNoOfChanges += 1
                End If
            End If
            If moTaskStructure.date_due_flag <> IIf(chkDueDate.Checked, 1, 0) Then
                iNoOfChanges += 1
            End If
            If chkDueDate.Checked = True Then
                If moTaskStructure.date_due <> Format(dpDueDate.Value, "yyyy-MM-dd HH:mm:ss") Then
                    iNoOfChanges += 1
                End If
            End If
            bReturn = iNoOfChanges > 0
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FormChanged", ex.Message, Erl)
        End Try
        Return bReturn
    End Function
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Try
            'First, call SaveTheForm
            If SaveTheForm() = True Then
                'then reload the tasks list
                frmTasks.LoadTheList()
                'go back to calling form
                Me.Close()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdSave_Click", ex.Message, Erl)
        End Try
    End Sub
    ''' <summary>
    ''' Validates, then writes the main row and the custom row in that order. Returns True only if
    ''' both succeed. If the main row succeeds and the custom row fails, lblID already holds the id,
    ''' so a retry takes the update path.
    ''' </summary>
    Private Function SaveTheForm() As Boolean
        Dim bReturn As Boolean = False
        Try
            If ValidateControls() = False Then
            Else
                Dim sTaskID As String = lblID.Text
                Dim bInsertTask As Boolean = False
                ' An empty lblID or "N/A" (any letter case, because of ToUpper) marks a new task,
                ' which gets a freshly generated id.
                If lblID.Text.ToUpper = "" Or lblID.Text.ToUpper = "N/A" Then
                    bInsertTask = True
                    sTaskID = GenerateSugarID()
                End If
                If SaveTaskToServer(sTaskID, bInsertTask) = True Then
                    If SaveTaskCustomToServer(bInsertTask) Then
                        bReturn = True
                    End If
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveTheForm", ex.Message, Erl)
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Builds the posted fields from the controls and either inserts or updates the tasks row. On
    ''' success it stores the id in lblID and refreshes moTaskStructure so the form counts as
    ''' unchanged.
    ''' </summary>
    Private Function SaveTaskToServer(sSugarID As String, bInsertTask As Boolean) As Boolean
        Dim bReturn As Boolean = False
        Try
            Dim oPostVariables As New Specialized.NameValueCollection
            Dim sResult As String
            'required fields
            oPostVariables.Add("id", sSugarID)
            oPostVariables.Add("name", txtSubject.Text)
            ' Timestamps are sent in UTC. LoadTheRecord converts stored dates back with
            ' ToLocalTime.
            oPostVariables.Add("date_modified", Format(System.DateTime.UtcNow, "yyyy-MM-dd HH:mm:ss"))
            oPostVariables.Add("deleted", 0)     '0 or 1
            oPostVariables.Add("modified_user_id", gsSugarUserID)

            'dependantfields
            oPostVariables.Add("status", cboStatus.Text)
            oPostVariables.Add("priority", cboPriority.Text)
            oPostVariables.Add("assigned_user_id", txtAssignedTo.Tag)
            oPostVariables.Add("parent_id", txtAccount.Tag)
            If txtContact.Tag Is Nothing Then
                'do nothing
            Else
                oPostVariables.Add("contact_id", txtContact.Tag)
            End If
            oPostVariables.Add("description", txtBody.Text)

            ' The posted flag is 0 when the box is ticked and 1 when it is not. LoadTheRecord
            ' ticks the box when it reads a 0 flag back.
            oPostVariables.Add("date_start_flag", IIf(chkStartDate.Checked, 0, 1))
            If chkStartDate.Checked = True Then
                oPostVariables.Add("date_start", Format(dpStartDate.Value.ToUniversalTime, "yyyy-MM-dd HH:mm:ss"))
            Else
                oPostVariables.Add("date_start", DBNull.Value.ToString)
            End If
            oPostVariables.Add("date_due_flag", IIf(chkDueDate.Checked, 0, 1))
            If chkDueDate.Checked = True Then
                oPostVariables.Add("date_due", Format(dpDueDate.Value.ToUniversalTime, "yyyy-MM-dd HH:mm:ss"))
            Else
                oPostVariables.Add("date_due", "")
            End If
            ' Only inserts set date_entered and created_by, so updates keep the original creator.
            If bInsertTask = True Then
                oPostVariables.Add("date_entered", Format(System.DateTime.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                oPostVariables.Add("created_by", gsSugarUserID)

                sResult = RESTInsert("`sugarcrm`.`tasks`", oPostVariables)
                ' An insert counts as successful only when RESTInsert returns the string "0".
                If sResult = "0" Then
                    lblID.Text = sSugarID
                    bReturn = True
                    ControlsToStructure()
                Else
                    bReturn = False
                End If
            Else
                ' An update counts as successful only when the RESTUpdate result, passed through
                ' MakeZeroIfNull, equals 1.
                bReturn = MakeZeroIfNull(RESTUpdate("`sugarcrm`.`tasks`", sSugarID, oPostVariables, "ID"), "") = 1
                lblID.Text = sSugarID
                If bReturn = True Then
                    ControlsToStructure()
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveTaskToServer", ex.Message, Erl)
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Rewrites the task's custom row. It reads the id from lblID, which SaveTaskToServer has just
    ''' set, so it must run after that call.
    ''' </summary>
    Private Function SaveTaskCustomToServer(bInsertTask As Boolean) As Boolean
        Dim bReturn As Boolean = False
        Try
            Dim sResult As String
            Dim sTaskID As String = lblID.Text
            Dim oPostVariables As New Specialized.NameValueCollection
            oPostVariables.Add("id_c", sTaskID)
            ' order_number_c is posted as 1 whatever txtOrderNumber holds, and reminder_seen_c is
            ' reset to 0 on every save.
            oPostVariables.Add("order_number_c", 1)
            oPostVariables.Add("reminder_c", IIf(chkReminder.Checked, 1, 0))
            oPostVariables.Add("reminder_seen_c", 0)
            ' A reminder date is sent only when the box is ticked and the label holds a computed
            ' time rather than "No". The label's local time is converted to UTC.
            If chkReminder.Checked = True And lblReminderDate.Text <> "No" Then
                oPostVariables.Add("reminder_date_c", Format(CDate(lblReminderDate.Text).ToUniversalTime, "yyyy-MM-dd HH:mm:ss"))
            End If

            'NUKE and rebuild
            DeleteMySugarRowUsingREST("tasks_cstm", "id_c", sTaskID)
            ' The delete runs before the insert so that only one custom row per id_c exists. The
            ' Wait call separates the two requests.
            Wait(1)
            sResult = RESTInsert("`sugarcrm`.`tasks_cstm`", oPostVariables)

            If sResult = "0" Then
                bReturn = True
            Else
                bReturn = False
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveTaskCustomToServer", ex.Message, Erl)
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Order matters. ClearTheForm sets defaults, LoadTheRecord overwrites them for an existing id,
    ''' and ControlsToStructure then records the result so edits are measured from what was loaded.
    ''' For a new task the query finds no row and the defaults stay.
    ''' </summary>
    Public Function LoadTheForm(ByRef ID As String, ByRef CallingForm As Form) As Boolean
        Dim bReturn As Boolean = False
        Try
            mbBypassSaveCheck = False
            'clear the sugar object
            moTaskStructure = Nothing
            ClearTheForm()
            ' Selects the second reminder option. CalculateReminderDateTime reads this choice when
            ' a reminder is computed.
            cboReminder.SelectedIndex = 1
            LoadTheRecord(ID)
            LoadFormPosition(Me, False, 0, 0)
            Me.Show()
            Me.BringToFront()
            chkWrap.Checked = True
            ControlsToStructure()
            bReturn = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Fills the controls from one query joining the task with its custom row, users, account and
    ''' contact. Returns True only when a row comes back; otherwise the controls keep whatever they
    ''' held.
    ''' </summary>
    Public Function LoadTheRecord(ByRef ID As String) As Boolean
        Dim bReturn As Boolean = False
        Dim myDataTable = New DataTable
        Dim sSQL As String
        Try
            lblID.Text = ID
            sSQL = ""
            sSQL &= " SELECT `tasks`.*, `tasks_cstm`.`reminder_date_c`, `tasks_cstm`.`reminder_c`, `tasks_cstm`.`order_number_c`, `AssignedUser`.`user_name`, `CreatedUser`.`user_name` as created_by_user_name, `tasks`.`date_entered` as CreatedUser_date_entered, `accounts`.`name` AS `AccountName`, `contacts`.`first_name` AS `ContactName`, `contacts`.`last_name`, `ModifiedUser`.`user_name` as Modified_by_user_name, `tasks`.`date_modified` as ModifiedUser_date_entered "
            sSQL &= " FROM `sugarcrm`.`tasks` "
            sSQL &= " LEFT JOIN `sugarcrm`.`tasks_cstm` ON (`tasks`.`id` = `tasks_cstm`.`id_c`) "
            ' This is an inner join, so a task whose assigned_user_id has no users row returns no
            ' rows and the form keeps its defaults.
            sSQL &= " INNER JOIN `sugarcrm`.`users` AS `AssignedUser` ON (`tasks`.`assigned_user_id` = `AssignedUser`.`id`) "
            sSQL &= " LEFT JOIN `sugarcrm`.`users` AS `CreatedUser` ON (`tasks`.`created_by` = `CreatedUser`.`id`) "
            sSQL &= " LEFT JOIN `sugarcrm`.`users` AS `ModifiedUser` ON (`tasks`.`modified_user_id` = `ModifiedUser`.`id`) "
            sSQL &= " LEFT JOIN `sugarcrm`.`accounts`  ON (`tasks`.`parent_id` = `accounts`.`id`) "
            sSQL &= " LEFT JOIN `sugarcrm`.`contacts` ON (`tasks`.`contact_id` = `contacts`.`id`)  "
            ' Backslashes are doubled and single quotes doubled before the id is placed inside the
            ' quoted literal.
            sSQL &= " WHERE (`tasks`.`id` = '" & Replace(Replace(ID, "\", "\\"), "'", "''") & "');  "

            'new rest way
            myDataTable = RESTBigGet(sSQL)
            If myDataTable.Rows.Count > 0 Then
                ' The id filter normally yields one row. If several came back, the last one's
                ' values would remain.
                For iLoopCount = 0 To myDataTable.Rows.Count - 1
                    txtSubject.Text = MakeBlankIfNull(myDataTable.Rows(iLoopCount)("name").ToString, "")
                    cboStatus.Text = MakeBlankIfNull(myDataTable.Rows(iLoopCount)("status").ToString, "")
                    cboPriority.Text = MakeBlankIfNull(myDataTable.Rows(iLoopCount)("priority").ToString, "")
                    txtOrderNumber.Text = MakeZeroIfNull(myDataTable.Rows(iLoopCount)("order_number_c").ToString, "")
                    txtAssignedTo.Text = MakeBlankIfNull(myDataTable.Rows(iLoopCount)("user_name").ToString, "")
                    txtAssignedTo.Tag = MakeBlankIfNull(myDataTable.Rows(iLoopCount)("assigned_user_id").ToString, "")
                    txtAccount.Text = MakeBlankIfNull(myDataTable.Rows(iLoopCount)("AccountName").ToString, "")
                    txtAccount.Tag = MakeBlankIfNull(myDataTable.Rows(iLoopCount)("parent_id").ToString, "")
                    txtContact.Text = MakeBlankIfNull(myDataTable.Rows(iLoopCount)("ContactName").ToString, "")
                    txtContact.Tag = MakeBlankIfNull(myDataTable.Rows(iLoopCount)("contact_id").ToString, "")
                    lblCreatedBy.Text = MakeBlankIfNull(myDataTable.Rows(iLoopCount)("created_by_user_name").ToString, "") & " @ " & DateOrBlankFromDatabase(myDataTable.Rows(iLoopCount)("CreatedUser_date_entered"))
                    lblModifiedBy.Text = MakeBlankIfNull(myDataTable.Rows(iLoopCount)("modified_by_user_name").ToString, "") & " @ " & DateOrBlankFromDatabase(myDataTable.Rows(iLoopCount)("ModifiedUser_date_entered"))
                    '********************************************************************************************************************
                    chkStartDate.Checked = MakeBlankIfNull(myDataTable.Rows(iLoopCount)("date_start_flag"), 1) = 0
                    Dim sSugarDateTime As String = MakeBlankIfNull(myDataTable.Rows(iLoopCount)("date_start").ToString, "")
                    ' Blank or all-zero dates, and years up to 1970, leave the picker at the value
                    ' ClearTheForm set.
                    If sSugarDateTime = "" Or sSugarDateTime = "0000-00-00 00:00:00" Then
                    Else
                        Dim dBadDate As DateTime = CDate(sSugarDateTime)
                        If dBadDate.Year > 1970 Then
                            dpStartDate.Value = dBadDate.ToLocalTime
                        End If
                    End If

                    '********************************************************************************************************************
                    chkDueDate.Checked = MakeBlankIfNull(myDataTable.Rows(iLoopCount)("date_due_flag"), 1) = 0
                    sSugarDateTime = MakeBlankIfNull(myDataTable.Rows(iLoopCount)("date_due").ToString, "")
                    If sSugarDateTime = "" Or sSugarDateTime = "0000-00-00 00:00:00" Then
                    Else
                        Dim dBadDate As DateTime = CDate(sSugarDateTime)
                        If dBadDate.Year > 1970 Then
                            ' Setting the due picker raises ValueChanged, which recomputes the
                            ' reminder label from the loaded due date.
                            dpDueDate.Value = dBadDate.ToLocalTime
                        End If
                    End If

                    ' Ticking the box raises CheckedChanged and recomputes the reminder. The
                    ' stored reminder time is only displayed in lblReminderWas and does not change
                    ' lblReminderDate.
                    chkReminder.Checked = IIf(myDataTable.Rows(iLoopCount)("reminder_c").ToString = "1", True, False)
                    If chkReminder.Checked = True Then
                        Dim sReminderDateTime As String = MakeBlankIfNull(myDataTable.Rows(iLoopCount)("reminder_date_c").ToString, "")
                        If sReminderDateTime = "" Or sReminderDateTime = "0000-00-00 00:00:00" Then
                        Else
                            Dim dBadDate As DateTime = CDate(sReminderDateTime)
                            If dBadDate.Year > 1970 Then
                                lblReminderWas.Text = Format(dBadDate.ToLocalTime, "yyyy-MM-dd HH:mm:ss")
                            End If
                        End If
                    End If
                    '********************************************************************************************************************
                    txtBody.Text = MakeBlankIfNull(myDataTable.Rows(iLoopCount)("description").ToString, "")

                Next
                ' The title shows "Task for" and the account name when there is an account,
                ' otherwise the subject.
                If txtAccount.Text.Trim = "" Then
                    Me.Text = txtSubject.Text
                Else
                    Me.Text = "Task for " & txtAccount.Text
                End If
                bReturn = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)
        Finally
            ' Runs on success and on failure alike, so the table is always released.
            myDataTable.Dispose()
            myDataTable = Nothing
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' The reminder panel is usable only with a due date, because the reminder time is derived from
    ''' it.
    ''' </summary>
    Private Sub chkDueDate_CheckedChanged(sender As Object, e As EventArgs) Handles chkDueDate.CheckedChanged
        dpDueDate.Enabled = chkDueDate.Checked
        CalculateReminderDateTime()
        PanelReminder.Enabled = chkDueDate.Checked
    End Sub

    Private Sub chkStartDate_CheckedChanged(sender As Object, e As EventArgs) Handles chkStartDate.CheckedChanged
        dpStartDate.Enabled = chkStartDate.Checked
    End Sub

    Private Sub cmdAccount_Click(sender As Object, e As EventArgs) Handles cmdAccount.Click
        Try
            Cursor = Cursors.WaitCursor
            ' The picker receives the current account id and name. Its return value is not used
            ' here.
            If frmPickAccount.LoadTheForm(txtAccount.Tag, txtAccount.Text, Me) = True Then
                Debug.Print(" ")
            End If
        Catch ex As Exception
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub cmdContact_Click(sender As Object, e As EventArgs) Handles cmdContact.Click
        Try
            Cursor = Cursors.WaitCursor
            ' The current account id is also passed, along with the contact's id and name.
            If frmPickContact.LoadTheForm(txtContact.Tag, txtContact.Text, txtAccount.Tag, Me) = True Then
            End If
        Catch ex As Exception
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub cmdAssignedTo_Click(sender As Object, e As EventArgs) Handles cmdAssignedTo.Click
        Try
            Cursor = Cursors.WaitCursor
            If frmPickEmployee.LoadTheForm(txtAssignedTo.Tag, txtAssignedTo.Text, Me) = True Then
            End If
        Catch ex As Exception
        Finally
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdInsertDate_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub InsertDateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InsertDateToolStripMenuItem.Click
        ' Inserts a timestamp at the caret. The other menu items choose a separator or insert at
        ' the end.
        InsertText(Insert_enum.DateTime, txtBody, False)
    End Sub

    Private Sub InsertToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InsertToolStripMenuItem.Click
        InsertText(Insert_enum.SeperatingEquals, txtBody, False)
    End Sub
    ''' <summary>
    ''' Inserts the chosen text either at the caret or at the end of txtBody, adding a leading space
    ''' or line break only where the neighbouring character needs one, then puts the caret just
    ''' after the insertion and scrolls to it.
    ''' </summary>
    Private Sub InsertText(WhatToInsert As Insert_enum, ByRef MyTextBox As TextBox, AtTheEndOfTheText As Boolean)
        Dim bNewSpace As Boolean
        Try
            Dim iNewLine As Integer = 0
            Dim bNewLineAtToEnd As Boolean = False
            Dim bNewLine As Boolean = False
            ' The timestamp plus a trailing space is the default, and the DateTime case keeps it
            ' unchanged.
            Dim sInsertedText As String = Format(Now, "yyyy-MM-dd HH:mm:ss") & " "
            Select Case WhatToInsert
                Case Insert_enum.DateTime
                    'the default was pre-set before coming here
                Case Insert_enum.SeperatingEquals
                    sInsertedText = "========================================"
                    bNewLineAtToEnd = True
                    bNewSpace = False
                Case Insert_enum.SeperatingEqualsWithDate
                    ' This mode always begins with its own line break, so neither the
                    ' leading-newline nor the leading-space check applies to it.
                    sInsertedText = vbNewLine & "========================================" & vbNewLine & Format(Now, "yyyy-MM-dd HH:mm:ss") & " "
                    bNewSpace = False
                    bNewLineAtToEnd = False
            End Select

            'lets see wether we are going to add at the end or not
            If txtBody.Text.Length > 0 Then
                If AtTheEndOfTheText = True Then
                    ' At the end of the text, only a separator needs a line break first, and only
                    ' when the text does not already end in a line feed.
                    If txtBody.Text.Substring(txtBody.TextLength - 1, 1) = vbLf Then
                        'DO Nothing. You are currently on a new line
                    Else
                        If WhatToInsert = Insert_enum.SeperatingEquals Then
                            bNewLine = True
                        End If
                    End If
                    If txtBody.Text.Substring(txtBody.TextLength - 1, 1) = " " Then
                        'DO Nothing. There is already a space
                    Else
                        ' At the end, a timestamp gets a leading space unless the text already
                        ' ends in one. A final line feed still gets the space.
                        If WhatToInsert = Insert_enum.DateTime Then
                            bNewSpace = True
                        End If
                    End If
                    txtBody.Text &= IIf(bNewSpace = True, " ", "") & IIf(bNewLine = True, vbNewLine, "") & sInsertedText & IIf(bNewLineAtToEnd = True, vbNewLine, "")
                    iNewLine = txtBody.Text.Length
                Else
                    ' Caret mode looks at the character just before the caret to decide whether a
                    ' line break or space is needed.
                    Dim iStartPosition As Integer = txtBody.SelectionStart
                    ' With the caret at position 0 there is no previous character, so it is
                    ' treated like the start of a new line.
                    If iStartPosition = 0 OrElse txtBody.Text.Substring(iStartPosition - 1, 1) = vbLf Then
                        'DO Nothing. You are currently on a new line
                    Else
                        If WhatToInsert = Insert_enum.SeperatingEquals Then
                            bNewLine = True
                        End If
                    End If

                    ' Unlike the end-of-text case, a preceding line feed also suppresses the
                    ' space. Example: body "abc" with the caret at 3 and DateTime gives "abc "
                    ' plus the 20-character stamp, and the caret lands at 3 + 20 + 1 = 24.
                    If iStartPosition = 0 OrElse (txtBody.Text.Substring(iStartPosition - 1, 1) = " " Or txtBody.Text.Substring(iStartPosition - 1, 1) = vbLf) Then
                        'DO Nothing. There is already a space or a new line
                    Else
                        If WhatToInsert = Insert_enum.DateTime Then
                            bNewSpace = True
                        End If
                    End If

                    Dim sInsertedText1 As String = IIf(bNewLine = True, vbNewLine, "") & sInsertedText & IIf(bNewLineAtToEnd = True, vbNewLine, "")
                    txtBody.Text = txtBody.Text.Substring(0, iStartPosition) & IIf(bNewSpace = True, " ", "") & sInsertedText1 & txtBody.Text.Substring(iStartPosition)
                    iNewLine = (iStartPosition + sInsertedText1.Length) + IIf(bNewSpace = True, 1, 0)
                End If
            Else
                ' An empty body simply receives the inserted text, plus a line break after a
                ' separator.
                txtBody.Text = sInsertedText & IIf(bNewLineAtToEnd = True, vbNewLine, "")
                iNewLine = txtBody.Text.Length
            End If

            txtBody.SelectionStart = iNewLine
            txtBody.ScrollToCaret()

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "InsertText", ex.Message, Erl)
        End Try
    End Sub

    Private Sub SaveAndStayDoNotCloseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SaveAndStayDoNotCloseToolStripMenuItem.Click
        ' Saves without closing, refreshes the task list, and reloads the record so the created
        ' and modified labels show what the server now holds.
        If SaveTheForm() = True Then
            frmTasks.LoadTheList()
            lblStatus.Text = "Saved @ " & Format(Now, "yyyy-MM-dd HH:mm:ss")
            LoadTheRecord(lblID.Text)
        End If
    End Sub

    Private Sub InsertAtTheEndToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InsertAtTheEndToolStripMenuItem.Click
        InsertText(Insert_enum.SeperatingEquals, txtBody, True)
    End Sub

    Private Sub chkOnTop_CheckedChanged(sender As Object, e As EventArgs) Handles chkOnTop.CheckedChanged
        ' A form inside an MDI parent cannot stay on top of other windows, so it is detached while
        ' pinned and reattached to frmMain when unpinned.
        If chkOnTop.Checked Then
            Me.MdiParent = Nothing
            chkOnTop.BackColor = Color.LightGreen
        Else
            Me.MdiParent = frmMain
            chkOnTop.BackColor = SystemColors.ButtonFace
        End If
        Me.TopMost = chkOnTop.Checked
    End Sub

    Private Sub chkWrap_CheckedChanged(sender As Object, e As EventArgs) Handles chkWrap.CheckedChanged
        txtBody.WordWrap = chkWrap.Checked
        If chkWrap.Checked Then
            chkWrap.BackColor = Color.LightGreen
        Else
            chkWrap.BackColor = SystemColors.ButtonFace
        End If
    End Sub
    ''' <summary>
    ''' Checks the inputs a case needs: an account id, a contact name, and a subject with at least
    ''' three spaces, for example four single-spaced words. Each failure sets the status label, so
    ''' only the last failing message stays visible.
    ''' </summary>
    Private Function ValidateControlsForCaseCreation() As Boolean
        Dim bReturn As Boolean = False
        Try
            Dim iNoOfErrors As Integer = 0
            ' A missing Tag and an empty Tag are both treated as no account.
            If txtAccount.Tag Is Nothing Then
                iNoOfErrors += 1
                txtAccount.BackColor = Color.LightPink
                Me.SetStatus("Must Specify an Account.", Color.LightPink)
            Else
                If txtAccount.Tag = "" Then
                    iNoOfErrors += 1
                    txtAccount.BackColor = Color.LightPink
                    Me.SetStatus("Must Specify an Account.", Color.LightPink)
                Else
                    txtAccount.BackColor = SystemColors.Window
                End If
            End If

            If CountNumberOfCharacters(txtSubject.Text, " ") < 3 Then
                iNoOfErrors += 1
                txtSubject.BackColor = Color.LightPink
                Me.SetStatus("Subject must have at least 4 words.", Color.LightPink)
            Else
                txtSubject.BackColor = SystemColors.Window
            End If

            If txtContact.Text.Trim = "" Then
                iNoOfErrors += 1
                txtContact.BackColor = Color.LightPink
                Me.SetStatus("Must Specify a Contact.", Color.LightPink)
            Else
                txtContact.BackColor = SystemColors.Window
            End If

            bReturn = iNoOfErrors = 0
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ValidateControls", ex.Message, Erl)
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Shows a message in the status label. Omitting the colour passes the default Color, which
    ''' restores ButtonFace. Invalidate and Refresh repaint the label at once, even in the middle of
    ''' a long operation.
    ''' </summary>
    Public Function SetStatus(sText As String, Optional cBackColor As Color = Nothing) As Boolean
        Dim bReturn As Boolean = False
        Try
            lblStatus.Text = sText
            If cBackColor = Nothing Then
                lblStatus.BackColor = SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If
            lblStatus.Invalidate()
            Me.Refresh()
            bReturn = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl)
        End Try
        Return bReturn
    End Function
    Private Sub cmdCreateCase_Click(sender As Object, e As EventArgs) Handles cmdCreateCase.Click
        Try
            Dim sID As String = ""
            'diaalogbox
            If frmCaseNew.LoadTheForm(Me, sID, txtAccount.Tag, txtAccount.Text, txtContact.Text, txtSubject.Text) = True Then
                'bypass this becaes of my desire to make the case initial entry "required"
                If txtBody.Text.Trim <> "" Then
                    Dim moCaseEntry As New CaseEntry_struc
                    moCaseEntry.id = ""   ' SaveCaseEntry inserts an entry whose id is blank and gives it one
                    moCaseEntry.CaseID = sID
                    moCaseEntry.assigned_user_id = gsSugarUserID
                    moCaseEntry.TextEntry = txtBody.Text
                    moCaseEntry.date_entered = Format(Now.ToUniversalTime, "yyyy-MM-dd HH:mm:ss")

                    If SaveCaseEntry(moCaseEntry) Then
                    End If
                End If

                ' The case is opened only when the user answers Yes.
                If MsgBox("Case created. Do you want to open the new case?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    frmCase2.LoadTheForm(sID, Me, False)
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdCreateCase_Click", ex.Message, Erl)
        Finally
            ' The cursor is reset even when case creation throws.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub InsertWithDateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles InsertWithDateToolStripMenuItem.Click
        InsertText(Insert_enum.SeperatingEqualsWithDate, txtBody, True)
    End Sub

    Private Sub lblAccount_Click(sender As Object, e As EventArgs) Handles lblAccount.Click
    End Sub

    Private Sub SelectAccountToolStripMenuItem_Click(sender As Object, e As EventArgs)
        cmdAccount_Click(Nothing, Nothing)
    End Sub

    Private Sub SelectAllTextToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SelectAllTextToolStripMenuItem.Click
        ' Selecting is skipped for an empty body.
        If txtBody.Text.Length > 0 Then
            txtBody.Select(0, txtBody.Text.Length)
        End If
    End Sub

    Private Sub cmdFont_Click(sender As Object, e As EventArgs) Handles cmdFont.Click
        Try
            ' The dialog starts from the body's current font. Cancelling leaves the font
            ' unchanged.
            FontDialog1.Font = txtBody.Font
            If FontDialog1.ShowDialog = DialogResult.OK Then
                txtBody.Font = FontDialog1.Font
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdFont_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdFocusOnBody_Click(sender As Object, e As EventArgs) Handles cmdFocusOnBody.Click
        Try
            ' Moves the caret to the end of the body and scrolls there, ready for appending.
            txtBody.SelectionStart = txtBody.Text.Length
            txtBody.Focus()
            txtBody.ScrollToCaret()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdFocusOnBody_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdCall_Click(sender As Object, e As EventArgs) Handles cmdCall.Click
        Try
            ' Dialling is attempted only when an account id is set. The number is looked up from
            ' that account.
            If txtAccount.Tag <> "" Then
                Dim sMainPhoneNumber As String = GetAccountPhoneNumber(txtAccount.Tag)
                If DialMyNumberFromAnyWhere(txtAccount.Text, sMainPhoneNumber, False, txtAccount.Tag, "NULL", False) = True Then
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdCall_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub txtBody_TextChanged(sender As Object, e As EventArgs) Handles txtBody.TextChanged

    End Sub

    ''' <summary>
    ''' Ticking or unticking the reminder enables its dropdown and recomputes or clears the reminder
    ''' label.
    ''' </summary>
    Private Sub chkReminder_CheckedChanged(sender As Object, e As EventArgs) Handles chkReminder.CheckedChanged
        cboReminder.Enabled = chkReminder.Checked
        CalculateReminderDateTime()
    End Sub

    ''' <summary>
    ''' Highlights a due date in the past. Then, only when Due Date and Reminder are both ticked and
    ''' the reminder box is enabled, it subtracts the dropdown's span in seconds from the due time.
    ''' Otherwise it writes "No", which the save and validation code treat as no reminder.
    ''' </summary>
    Private Sub CalculateReminderDateTime()
        Try
            If dpDueDate.Value < Now Then
                chkDueDate.BackColor = Color.LightPink
            Else
                chkDueDate.BackColor = SystemColors.Window
            End If
            If chkDueDate.Checked = True And chkReminder.Checked = True And chkReminder.Enabled = True Then
                Dim iEventSpanFromReminder As Double = SecondsFromSnoozeSelection(cboReminder)
                Dim iSpan As Double
                iSpan = -iEventSpanFromReminder

                ' Example: a due time of 14:00 with a selection of 900 seconds gives a label of
                ' 13:45. The label omits seconds, and it turns pink if that moment has already
                ' passed.
                Dim dCandidateDateTime As DateTime = DateAdd(DateInterval.Second, iSpan, dpDueDate.Value)
                lblReminderDate.Text = Format(dCandidateDateTime, "yyyy-MM-dd HH:mm")
                If dCandidateDateTime < Now Then
                    lblReminderDate.BackColor = Color.LightPink
                Else
                    lblReminderDate.BackColor = SystemColors.Control
                End If
            Else
                lblReminderDate.Text = "No"
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CalculateReminderDateTime", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Every way of changing the due time, reminder choice or due box (value change, selection
    ''' change, check change or mouse-up) leads back to CalculateReminderDateTime, keeping the label
    ''' current.
    ''' </summary>
    Private Sub dpDueDate_ValueChanged(sender As Object, e As EventArgs) Handles dpDueDate.ValueChanged
        CalculateReminderDateTime()
    End Sub

    Private Sub cboReminder_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboReminder.SelectedIndexChanged
        CalculateReminderDateTime()
    End Sub

    Private Sub chkDueDate_MouseUp(sender As Object, e As MouseEventArgs) Handles chkDueDate.MouseUp
        CalculateReminderDateTime()
    End Sub
End Class
