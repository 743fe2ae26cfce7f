Imports System.Drawing
Imports System.Linq

Public Class TasksTests

    Private Function Ctl(f As Form, sName As String) As Control
        Return f.Controls.Find(sName, True)(0)
    End Function

    ' Fills a new frmTaskEditor (due date, reminder 5 minutes before it) and clicks Save; returns the task's id.
    Private Function SaveNewTask(sSubject As String, dDue As Date) As String
        UseStandIn()
        gsSugarUserID = "1" : gsSugarUserName = "admin"
        Dim f As New frmTaskEditor
        f.LoadTheForm("", Nothing)
        Ctl(f, "txtSubject").Text = sSubject
        CType(Ctl(f, "chkDueDate"), CheckBox).Checked = True
        CType(Ctl(f, "dpDueDate"), DateTimePicker).Value = dDue
        CType(Ctl(f, "chkReminder"), CheckBox).Checked = True
        CType(Ctl(f, "cboReminder"), ComboBox).SelectedIndex = 0
        Ctl(f, "txtBody").Text = "body of " & sSubject
        CType(Ctl(f, "cmdSave"), Button).PerformClick()
        Assert.True(f.IsDisposed)
        Return RESTBigGet("SELECT id FROM tasks WHERE name = '" & sSubject & "'").Rows(0)(0).ToString
    End Function

    Private Function IsDue(sID As String) As Boolean
        Return GetDueTaskReminders().Select("id = '" & sID & "'").Length = 1
    End Function

    Private Function InRemindersList(sID As String) As Boolean
        Dim f As New frmReminders
        f.Show()
        Try
            Return CType(Ctl(f, "ListView1"), ListView).Items.Cast(Of ListViewItem).Any(Function(i) i.Text = sID)
        Finally
            f.Close()
        End Try
    End Function

    <Fact>
    Public Sub SavedTaskWithReminderIsListedAndFoundByTheTimerOnceDue()
        Dim dDue As Date = Now.AddHours(1)
        Dim sID As String = SaveNewTask("Reminder " & GenerateSugarID(), dDue)
        Dim dt As DataTable = RESTBigGet("SELECT reminder_c, reminder_seen_c, reminder_date_c FROM tasks_cstm WHERE id_c = '" & sID & "'")
        Assert.Equal("1", dt.Rows(0)("reminder_c").ToString)
        Assert.Equal(Format(dDue.AddMinutes(-5).ToUniversalTime, "yyyy-MM-dd HH:mm"), Left(dt.Rows(0)("reminder_date_c").ToString, 16))
        Assert.True(InRemindersList(sID))
        Assert.False(IsDue(sID))

        ' Acknowledge moves the reminder; a past time makes it due for frmMain's timer.
        Assert.True(MarkTaskAsSeenOrNot(sID, False, Now.AddMinutes(-1)))
        Assert.True(IsDue(sID))
    End Sub

    <Fact>
    Public Sub MarkTaskAsSeenOrNotEndsAndRestartsTheReminder()
        Dim sID As String = SaveNewTask("Seen " & GenerateSugarID(), Now.AddHours(2))
        Assert.True(MarkTaskAsSeenOrNot(sID, False, Now.AddMinutes(-2)))
        Assert.True(MarkTaskAsSeenOrNot(sID, True))
        Assert.False(IsDue(sID))
        Assert.False(InRemindersList(sID))
        ' Not seen again, with its date kept.
        Assert.True(MarkTaskAsSeenOrNot(sID, False))
        Assert.True(IsDue(sID))
        Assert.False(MarkTaskAsSeenOrNot(GenerateSugarID(), True))
    End Sub

    <Fact>
    Public Sub ModifyAFieldOnOneRecordChangesTheStatusShownInTheTasksList()
        Dim sSubject As String = "Status " & GenerateSugarID()
        Dim sID As String = SaveNewTask(sSubject, Now.AddHours(3))
        Assert.True(ModifyAFieldOnOneRecord("`sugarcrm`.`tasks`", "status", "In Progress", sID))
        Assert.True(ModifyAFieldOnOneRecord("`sugarcrm`.`tasks`", "priority", "High", sID))
        Assert.False(ModifyAFieldOnOneRecord("`sugarcrm`.`tasks`", "status", "In Progress", GenerateSugarID()))

        Dim f As New frmTasks
        CType(Ctl(f, "ToolStrip1"), ToolStrip).Items("txtSearch").Text = sSubject
        f.Show()
        Try
            Dim lv As ListView = CType(Ctl(f, "ListView1"), ListView)
            Assert.Equal(1, lv.Items.Count)
            Assert.Equal("In Progress", lv.Items(0).SubItems(1).Text)
            Assert.Equal(Color.LightPink, lv.Items(0).SubItems(2).BackColor)

            ' Completed tasks leave the list until Show Closed is ticked.
            Assert.True(ModifyAFieldOnOneRecord("`sugarcrm`.`tasks`", "status", "Completed", sID))
            Assert.True(f.LoadTheList())
            Assert.Equal(0, lv.Items.Count)
            CType(CType(Ctl(f, "ToolStrip1"), ToolStrip).Items("mnuOptions"), ToolStripDropDownButton).DropDownItems("chkShowClosed").PerformClick()
            Assert.Equal("Completed", lv.Items(0).SubItems(1).Text)
        Finally
            f.Close()
        End Try
    End Sub

End Class
