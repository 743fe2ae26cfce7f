' Shows the current user's pending task reminders in a list and keeps the list fresh. The load
' query fetches tasks whose reminder is on and not yet seen. A timer counts miSeconds down and
' reloads the list when the count reaches zero. The context-menu handlers open the first selected
' task in the task editor, or mark it seen and reload. ListView1 is state shared by every handler;
' column 0 holds the id and subitem 1 holds the module name.
Imports System.Windows.Forms

Public Class frmReminders

    ''' <summary>
    ''' Passed to WriteToErrorLog so logged errors name this form.
    ''' </summary>
    Private msModuleName As String = "frmReminders"

    ''' <summary>
    ''' Seconds left until the next automatic reload; it is reset to 10 after each reload.
    ''' </summary>
    Private miSeconds As Integer = 10


    Private Sub frmReminders_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            'puts the reminders into the list.  The list will control what appears here in the future.
            LoadTheList()

            ' The countdown starts only after the first load has been attempted.
            Timer1.Enabled = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmReminders_Load", ex.Message, Erl)
        End Try

    End Sub


    ''' <summary>
    ''' Returns True only if the query and the list refill finish without an exception; otherwise it
    ''' logs the error and returns False. It is also called directly by the menu handlers.
    ''' </summary>
    Private Function LoadTheList() As Boolean
        LoadTheList = False

        ' Created up front so the Finally block has an object to dispose even if the query call
        ' throws.
        Dim dt As New DataTable

        Try

            ' Built before Items.Clear, and ReselectOriginal is called once the list is refilled.
            Dim oLVR As New ListViewRemember_class(ListView1)
            ListView1.Items.Clear()

            Dim sSQL As String = ""
            sSQL &= " SELECT `tasks`.`id`, 'Task' AS 'ModuleName', `tasks_cstm`.`reminder_date_c` AS `DateAndTime` "
            sSQL &= "       , `accounts`.`name` AS `AccountName`, `accounts`.`id` AS `AccountID` "
            sSQL &= "       , `contacts`.`first_name` AS `ContactName`, `contacts`.`id` AS `ContactID` "
            sSQL &= "       , `tasks`.`description`, `users`.`user_name` AS `UserName` "
            sSQL &= " FROM `sugarcrm`.`tasks` "
            sSQL &= "   LEFT JOIN `sugarcrm`.`accounts` ON (`tasks`.`parent_id` = `accounts`.`id`) "
            sSQL &= "   INNER JOIN `sugarcrm`.`tasks_cstm` ON (`tasks`.`id` = `tasks_cstm`.`id_c`) "
            sSQL &= "   INNER JOIN `sugarcrm`.`users` ON (`tasks`.`assigned_user_id` = `users`.`id`) "
            sSQL &= "   LEFT JOIN `sugarcrm`.`contacts` ON (`tasks`.`contact_id` = `contacts`.`id`) "
            ' Backslashes and single quotes in the user id are doubled so the value stays inside
            ' its quoted literal; for example O'Neil becomes O''Neil.
            sSQL &= " WHERE (`tasks_cstm`.`reminder_seen_c` = 0) AND (`tasks_cstm`.`reminder_c` = 1) " &
                    "AND (`users`.`id` = '" & Replace(Replace(gsSugarUserID, "\", "\\"), "'", "''") & "') "
            ' Rows come back in ascending reminder date, so the earliest reminder is listed first.
            sSQL &= " ORDER BY `tasks_cstm`.`reminder_date_c`; "

            dt = RESTBigGet(sSQL)


            If dt.Rows.Count > 0 Then

                For iCount = 0 To dt.Rows.Count - 1

                    Dim oLVI As New ListViewItem

                    ' This column order is relied on elsewhere: the id must stay in Text and the
                    ' module name in subitem 1.
                    oLVI.Text = dt.Rows(iCount)("id").ToString 'id
                    oLVI.SubItems.Add(dt.Rows(iCount)("ModuleName").ToString) 'module
                    oLVI.SubItems.Add(ReturnDateInString(dt.Rows(iCount)("DateAndTime").ToString)) 'Task date/time
                    oLVI.SubItems.Add(dt.Rows(iCount)("AccountName").ToString) 'Account
                    oLVI.SubItems.Add(dt.Rows(iCount)("AccountID").ToString) 'Account ID
                    oLVI.SubItems.Add(dt.Rows(iCount)("ContactName").ToString) 'Contact 
                    oLVI.SubItems.Add(dt.Rows(iCount)("ContactID").ToString) 'Contact ID
                    oLVI.SubItems.Add(dt.Rows(iCount)("description").ToString) 'task description
                    ListView1.Items.Add(oLVI)

                Next

            End If

            lblListCount.Text = ListView1.Items.Count

            oLVR.ReselectOriginal()
            oLVR = Nothing


            Return True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheList", ex.Message, Erl)
        Finally
            ' Runs whether the load succeeded or failed.
            dt.Dispose()
            dt = Nothing
        End Try

    End Function

    Private Sub RefreshTheListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshTheListToolStripMenuItem.Click
        LoadTheList()
    End Sub

    Private Sub OpenSelectedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenSelectedToolStripMenuItem.Click
        Try
            If ListView1.SelectedItems.Count > 0 Then
                ' Only the first selected row is acted on.
                Dim sID As String = ListView1.SelectedItems(0).Text
                Dim sModuleName As String = ListView1.SelectedItems(0).SubItems(1).Text
                ' Only "Task" opens anything; the query gives every row the literal module name
                ' 'Task'.
                Select Case sModuleName
                    Case "Task"
                        If frmTaskEditor.LoadTheForm(sID, frmMain) Then
                            'loaded
                        End If
                    Case "Case"

                    Case Else


                End Select
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "OpenSelectedToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try

            ' Each tick lowers the count, which the label then shows; starting from 10, the tenth
            ' tick reaches 0 and triggers a reload.
            miSeconds -= 1

            lblSecondsToRefresh.Text = miSeconds

            If miSeconds <= 0 Then
                ' The timer stops during the reload and restarts after the count is reset, even if
                ' LoadTheList returned False.
                Timer1.Enabled = False
                If LoadTheList() Then
                    'loaded
                End If
                miSeconds = 10
                Timer1.Enabled = True
            End If


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Timer1_Tick", ex.Message, Erl)
        End Try

    End Sub

    Private Sub MarkAsSeenToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarkAsSeenToolStripMenuItem.Click
        Try
            If ThereAreSelectedRows(ListView1) Then

                Dim sID As String = ListView1.SelectedItems(0).Text

                ' The list reloads only when the call reports success; the query's reminder_seen_c
                ' = 0 filter is what would then leave a seen task out.
                If MarkTaskAsSeenOrNot(sID, True, Date.MinValue) Then
                    'set as seen, so reload.
                    LoadTheList()
                End If

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MarkAsSeenToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub
End Class
