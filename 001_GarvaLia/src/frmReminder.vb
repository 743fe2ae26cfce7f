''' <summary>
''' Shows a reminder popup for one task. LoadTheForm clears the controls, fetches the task with its
''' account, contact and description through RESTBigGet, and shows the form topmost only when a row
''' comes back; otherwise it disposes the form. The buttons act on the task id held in lblID: snooze
''' writes a new reminder time and resets the seen flag in tasks_cstm, dismiss marks the task seen,
''' acknowledge defers it five minutes, and go-to-task opens the task editor. Each button closes the
''' form only after its call reports success.
''' </summary>
Public Class frmReminder
    Private msModuleName As String = "frmReminder"

    Private mbOK As Boolean = False

    Private Sub ClearControls()
        lblID.Text = ""
        txtAccount.Text = ""
        txtContact.Text = ""
        txtSubject.Text = ""
        ' The one-hour default stays unless LoadTheRecord finds a usable due date.
        dpDueDate.Value = DateAdd(DateInterval.Hour, 1, Now)
        cboSnooze.SelectedIndex = -1
    End Sub

    Private Sub frmReminder_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Returns True only when the record loaded. On False the form has already disposed itself. Any
    ''' exception is logged and also yields False.
    ''' </summary>
    Public Function LoadTheForm(ByRef sID As String, ByRef CallingForm As Form) As Boolean
        LoadTheForm = False
        Try
            ClearControls()
            mbOK = False
            lblID.Text = sID
            If LoadTheRecord(sID) Then
                LoadTheForm = True
                Show()
                Me.BringToFront()
                ' TopMost keeps the reminder above other windows until it is closed.
                Me.TopMost = True
            Else
                Me.Dispose()
            End If
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
    End Function

    Private Function LoadTheRecord(ID As String) As Boolean
        LoadTheRecord = False
        Dim dt As New DataTable
        Try
            Dim sSQL As String = ""
            'SQL statement to load the current record
            sSQL += " SELECT `tasks`.*, `tasks_cstm`.`order_number_c`, `AssignedUser`.`user_name`, `CreatedUser`.`user_name` as created_by_user_name, `tasks`.`date_entered` as CreatedUser_date_entered, `accounts`.`name` AS `AccountName`, `contacts`.`first_name` AS `ContactName`, `contacts`.`last_name`, `ModifiedUser`.`user_name` as Modified_by_user_name, `tasks`.`date_modified` as ModifiedUser_date_entered "
            sSQL += " FROM `sugarcrm`.`tasks` "
            sSQL += " LEFT JOIN `sugarcrm`.`tasks_cstm` ON (`tasks`.`id` = `tasks_cstm`.`id_c`) "
            sSQL += " INNER JOIN `sugarcrm`.`users` AS `AssignedUser` ON (`tasks`.`assigned_user_id` = `AssignedUser`.`id`) "
            sSQL += " LEFT JOIN `sugarcrm`.`users` AS `CreatedUser` ON (`tasks`.`created_by` = `CreatedUser`.`id`) "
            sSQL += " LEFT JOIN `sugarcrm`.`users` AS `ModifiedUser` ON (`tasks`.`modified_user_id` = `ModifiedUser`.`id`) "
            sSQL += " LEFT JOIN `sugarcrm`.`accounts`  ON (`tasks`.`parent_id` = `accounts`.`id`) "
            sSQL += " LEFT JOIN `sugarcrm`.`contacts` ON (`tasks`.`contact_id` = `contacts`.`id`)  "
            ' Backslashes and single quotes are doubled before the id goes into the literal, so
            ' O'x becomes O''x.
            sSQL += " WHERE (`tasks`.`id` = '" & Replace(Replace(ID, "\", "\\"), "'", "''") & "');  "
            dt = RESTBigGet(sSQL)
            If dt.Rows.Count > 0 Then
                ' If several rows come back, the last row's values overwrite the earlier ones in
                ' the controls.
                For i = 0 To dt.Rows.Count - 1
                    txtSubject.Text = MakeBlankIfNull(dt.Rows(i)("name").ToString, "")
                    txtAccount.Text = MakeBlankIfNull(dt.Rows(i)("AccountName").ToString, "")
                    txtAccount.Tag = MakeBlankIfNull(dt.Rows(i)("parent_id").ToString, "")
                    txtContact.Text = MakeBlankIfNull(dt.Rows(i)("ContactName").ToString, "")
                    txtContact.Tag = MakeBlankIfNull(dt.Rows(i)("contact_id").ToString, "")
                    txtBody.Text = MakeBlankIfNull(dt.Rows(i)("description").ToString, "")
                    Dim sVAR As String = MakeBlankIfNull(dt.Rows(i)("date_due").ToString, "")
                    ' An empty or all-zero date skips only the due-date step for this row, leaving
                    ' the one-hour default.
                    If sVAR = "" Or sVAR = "0000-00-00 00:00:00" Then Continue For
                    Dim dVar As Date = CDate(sVAR)
                    ' Dates in 1970 or earlier are ignored. The parsed value has no kind, so
                    ' ToLocalTime treats it as UTC.
                    If dVar.Year > 1970 Then
                        dpDueDate.Value = dVar.ToLocalTime
                    End If

                Next
                ' Succeeds whenever at least one row exists, even when no due date was applied.
                LoadTheRecord = True
            End If
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "LoadTheRecord", ex.Message, Erl())
        Finally
            ' Runs on success and on error, so the table is always released.
            dt.Dispose()
            dt = Nothing
        End Try
    End Function

    Private Sub cmdSnooze_Click(sender As Object, e As EventArgs) Handles cmdSnooze.Click
        Try
            Dim nSeconds As Double = SecondsFromSnoozeSelection(cboSnooze)
            Dim nvc As New Collections.Specialized.NameValueCollection
            ' Computed in UTC like the acknowledge time and sent as a MySQL-style datetime string.
            Dim dDueAt = DateAdd(DateInterval.Second, nSeconds, Now.ToUniversalTime)
            nvc.Add("reminder_date_c", Format(dDueAt, "yyyy-MM-dd HH:mm:ss"))
            ' Clearing the seen flag lets the reminder fire again at the new time.
            nvc.Add("reminder_seen_c", 0)
            Dim nResult = MakeZeroIfNull(RESTUpdate("`sugarcrm`.`tasks_cstm`", lblID.Text, nvc, "id_c"), "")
            ' Only a result of exactly one updated row closes the form; anything else shows the
            ' message and keeps it open.
            If nResult = 1 Then
                Me.Close()
            Else
                MsgBox("Something Went Wrong")
            End If
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "cmdSnooze_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdDismiss_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub cmdDismiss_Click_1(sender As Object, e As EventArgs) Handles cmdDismiss.Click
        'mark the task as seen
        If MarkTaskAsSeenOrNot(lblID.Text, True, Date.MinValue) Then
            Me.Close()
        End If
    End Sub

    Private Sub cmdAcknowledge_Click(sender As Object, e As EventArgs) Handles cmdAcknowledge.Click
        ' Five minutes from local now, converted to UTC before it is stored.
        Dim nExtendedTime = DateAdd(DateInterval.Minute, 5, Now)
        If MarkTaskAsSeenOrNot(lblID.Text, False, nExtendedTime.ToUniversalTime) Then
            Me.Close()
        End If
    End Sub

    Private Sub cmdGoToTask_Click(sender As Object, e As EventArgs) Handles cmdGoToTask.Click
        ' The reminder closes only if the editor loaded the task.
        If frmTaskEditor.LoadTheForm(lblID.Text, frmMain) Then
            Me.Close()
        End If
    End Sub
End Class
