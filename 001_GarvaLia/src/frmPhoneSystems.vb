''' <summary>
''' Shows phone system records in a details ListView and opens per-record status, editor and
''' web-browser forms from the selected row. On load the form docks itself near the top-right of the
''' screen, builds the columns and runs the query through RESTBigGet. The ListCol enum is the shared
''' contract: its values index the columns created in SetLists and the subitems filled in
''' LoadTheList, so all three must keep the same order. Editor and web-browser forms are given this
''' form and trigger a full reload when their LoadTheForm returns True; status text is pushed
''' through SetStatus around each load.
''' </summary>
Public Class frmPhoneSystems

    ''' <summary>
    ''' Passed with each procedure's own constant to WriteToErrorLog, so log entries identify the
    ''' form and routine.
    ''' </summary>
    Private msModuleName As String = "frmPhoneSystems"

    ''' <summary>
    ''' Returns True once the label is updated and False if anything threw. Omitting cBackColor
    ''' leaves it as the default (empty) Color, which the check below turns into the normal control
    ''' color. Refresh repaints at once so the text shows even while a long synchronous load blocks
    ''' the message loop.
    ''' </summary>
    Public Function SetStatus(sText As String, Optional cBackColor As Color = Nothing) As Boolean
        Const sPROCEDURE As String = "SetStatus"

        SetStatus = False

        Try
            Me.lblStatus.Text = sText
            If cBackColor = Nothing Then
                Me.lblStatus.BackColor = System.Drawing.SystemColors.Control
            Else
                Me.lblStatus.BackColor = cBackColor
            End If
            Me.lblStatus.Invalidate()
            Refresh()
            SetStatus = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, sPROCEDURE, ex.Message, Erl)
        End Try

    End Function

    ''' <summary>
    ''' Values are SubItems indexes: ID = 0 reads the item's own Text, Account = 4 reads the fifth
    ''' column and Internal = 11 the last. Inserting a column in SetLists or a subitem in
    ''' LoadTheList without changing this enum shifts every lookup after it.
    ''' </summary>
    Private Enum ListCol
        ID
        user_name
        user_password
        url
        Account
        FriendlyName
        Model
        Last_Reboot
        UpSince
        Date_Modified
        External
        Internal
    End Enum

    ''' <summary>
    ''' Clears items and columns first, so a second call rebuilds the layout rather than appending
    ''' duplicate columns.
    ''' </summary>
    Private Sub SetLists()
        Const sPROCEDURE As String = "SetLists"

        Try
            With Me.lstPhoneSystems
                .Items.Clear()
                .Columns.Clear()
                .View = View.Details
                .FullRowSelect = True
                ' Width 0 hides id, user_name, user_password, url and Internal while keeping their
                ' values in each row for the forms opened from the selection. Each Tag holds the
                ' source field name.
                .Columns.Add("id", 0, HorizontalAlignment.Center).Tag = "id"
                .Columns.Add("user_name", 0, HorizontalAlignment.Center).Tag = "user_name"
                .Columns.Add("user_password", 0, HorizontalAlignment.Center).Tag = "user_password"
                .Columns.Add("url", 0, HorizontalAlignment.Center).Tag = "url"
                .Columns.Add("Account", 159, HorizontalAlignment.Center).Tag = "AccountName"
                .Columns.Add("Friendly Name", 159, HorizontalAlignment.Center).Tag = "Name"
                .Columns.Add("Model", 137, HorizontalAlignment.Center).Tag = "model"
                .Columns.Add("Last Reboot", 128, HorizontalAlignment.Center).Tag = "last_reboot"
                .Columns.Add("Up Since", 128, HorizontalAlignment.Center).Tag = "uptime"
                .Columns.Add("Date modified", 150, HorizontalAlignment.Center).Tag = "date_modified"
                .Columns.Add("External", 110, HorizontalAlignment.Center).Tag = "external_ip"
                .Columns.Add("Internal", 0, HorizontalAlignment.Center).Tag = "internal_ip"
            End With
        Catch ex As Exception
            WriteToErrorLog(msModuleName, sPROCEDURE, ex.Message, Erl)
        End Try
    End Sub

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Const sPROCEDURE As String = "frmMain_Load"

        Try
            ' Puts the form 10 pixels from the top and right edges of the working area: a
            ' 1920-wide area and an 800-wide form give Left = 1110.
            Me.Top = 10
            Me.Left = My.Computer.Screen.WorkingArea.Width() - 10 - Me.Width

            Dim bRetVal As Boolean = False

            ' The form is shown before the query runs so the yellow status label is visible during
            ' the load.
            Me.Visible = True
            Me.Show()
            SetLists()
            SetStatus("Loading Site List...", Color.Yellow)
            LoadTheList()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, sPROCEDURE, ex.Message, Erl)
        End Try

    End Sub

    ''' <summary>
    ''' Returns True only when the query and the fill both finish; an exception leaves False and
    ''' whatever rows were added before it.
    ''' </summary>
    Private Function LoadTheList() As Boolean
        Const sPROCEDURE As String = "LoadTheRecord"

        LoadTheList = False

        Dim rsPhoneSystems As New DataTable
        Try
            Me.Cursor = Cursors.WaitCursor
            SetStatus("Loading The List...", Color.Yellow)
            lstPhoneSystems.Items.Clear()
            Dim sSQL As String = ""
            sSQL += " SELECT `gr_phone_system`.`id` , `gr_phone_system`.`user_name`, `gr_phone_system`.`user_password`, `gr_phone_system`.`url`, `accounts`.`name` AS `AccountName`, `gr_phone_system`.`last_reboot`, `gr_phone_system`.`model` AS `Model`, `gr_phone_system`.`date_modified`, `gr_phone_system`.`external_ip`, `gr_phone_system`.`internal_ip`,  `gr_phone_system`.`uptime`,  `gr_phone_system`.`name` "
            sSQL += " FROM `sugarcrm`.`gr_phone_system` "
            ' LEFT JOIN keeps phone systems with no matching account; their AccountName comes back
            ' empty and sorts among the first rows.
            sSQL += " LEFT JOIN `sugarcrm`.`accounts` ON (`gr_phone_system`.`account_id_c` = `accounts`.`id`) "
            ' With the checkbox ticked only rows flagged observe = 1 are listed.
            If chkRequired.Checked Then
                sSQL += " WHERE (`gr_phone_system`.`observe` = 1) "
            End If
            ' Groups rows by account, newest reboot first within each account.
            sSQL += " ORDER BY `AccountName` ASC, `gr_phone_system`.`last_reboot` DESC; "
            rsPhoneSystems = RESTBigGet(sSQL)
            ' An empty result leaves the list cleared and the count label shows 0.
            If rsPhoneSystems.Rows.Count > 0 Then
                For x = 0 To rsPhoneSystems.Rows.Count - 1
                    Dim ListItem As New ListViewItem
                    ListItem.UseItemStyleForSubItems = True
                    ' The id goes in the item Text, which is SubItems(0), so ListCol.ID reads it
                    ' back.
                    ListItem.Text = rsPhoneSystems.Rows(x)("id").ToString
                    ListItem.SubItems.Add(rsPhoneSystems.Rows(x)("user_name").ToString)
                    ListItem.SubItems.Add(rsPhoneSystems.Rows(x)("user_password").ToString)
                    ListItem.SubItems.Add(rsPhoneSystems.Rows(x)("url").ToString)
                    ListItem.SubItems.Add(rsPhoneSystems.Rows(x)("AccountName").ToString)
                    ' The query selects gr_phone_system.name unaliased; "Name" still finds it
                    ' because DataTable column lookup falls back to a case-insensitive match.
                    ListItem.SubItems.Add(rsPhoneSystems.Rows(x)("Name").ToString)
                    ListItem.SubItems.Add(rsPhoneSystems.Rows(x)("Model").ToString)
                    ListItem.SubItems.Add(rsPhoneSystems.Rows(x)("last_reboot").ToString)
                    Dim dDateModified As Date
                    ' A DBNull date_modified cannot be converted to Date, so this throws and ends
                    ' the load with only the earlier rows listed.
                    dDateModified = rsPhoneSystems.Rows(x)("date_modified")
                    Dim curup As Long
                    ' The uptime is treated as a count of seconds and negated so DateAdd steps
                    ' back from the modification time.
                    curup = MakeZeroIfNull(rsPhoneSystems.Rows(x)("uptime"), "")
                    curup = -curup
                    ' Up Since = date_modified minus uptime: 10:00:00 with uptime 3600 gives
                    ' 09:00:00; a zero uptime gives date_modified itself.
                    ListItem.SubItems.Add(DateAdd(DateInterval.Second, curup, dDateModified))
                    ListItem.SubItems.Add(rsPhoneSystems.Rows(x)("date_modified").ToString)
                    ListItem.SubItems.Add(rsPhoneSystems.Rows(x)("external_ip").ToString)
                    ListItem.SubItems.Add(rsPhoneSystems.Rows(x)("internal_ip").ToString)
                    lstPhoneSystems.Items.Add(ListItem)
                Next
            End If
            LoadTheList = True
            ' Shows the number of rows actually added, which can be fewer than the result set if a
            ' row threw.
            lblListCount.Text = lstPhoneSystems.Items.Count
        Catch ex As Exception
            WriteToErrorLog(msModuleName, sPROCEDURE, ex.Message, Erl)
        Finally
            Me.Cursor = Cursors.Default
            rsPhoneSystems.Dispose()
            rsPhoneSystems = Nothing
            SetStatus("Finished loading list.")
        End Try
    End Function

    Private Sub cmdReLoadList_Click(sender As Object, e As EventArgs)
        LoadTheList()
    End Sub

    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lstPhoneSystems.ColumnClick
        ' Sorts by the clicked column index, which lines up with the ListCol values.
        SortMyListViewByColumn(Me.lstPhoneSystems, e.Column, False)
    End Sub

    ''' <summary>
    ''' Not wired to an event; the live-status menu item and button call it with Nothing arguments.
    ''' It matches open windows on the account text alone.
    ''' </summary>
    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs)
        Const sPROCEDURE As String = "ListView1_DoubleClick"

        Try
            If Me.lstPhoneSystems.SelectedItems.Count > 0 Then
                Dim sCheckString As String = Me.lstPhoneSystems.SelectedItems(0).SubItems(ListCol.Account).Text
                'Do we have this form already open?
                Dim bFound As Boolean = False
                ' The loop does not stop at the first match, so every open form with that title is
                ' brought forward.
                For Each openForms As Form In My.Application.OpenForms()
                    If openForms.Text = sCheckString Then
                        openForms.BringToFront()
                        bFound = True
                    End If
                Next

                If bFound = True Then
                    Exit Sub
                End If

                Dim baseform As New frmPhoneSystemsActiveStatus
                Dim bRetVal As Boolean

                ' The hidden id, url, user_name and user_password columns supply the connection
                ' details for the status form.
                bRetVal = baseform.LoadTheForm(Me.lstPhoneSystems.SelectedItems(0).SubItems(ListCol.ID).Text, Me.lstPhoneSystems.SelectedItems(0).SubItems(ListCol.Account).Text, Me.lstPhoneSystems.SelectedItems(0).SubItems(ListCol.Model).Text, Me.lstPhoneSystems.SelectedItems(0).SubItems(ListCol.url).Text, Me.lstPhoneSystems.SelectedItems(0).SubItems(ListCol.user_name).Text, Me.lstPhoneSystems.SelectedItems(0).SubItems(ListCol.user_password).Text, Me)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, sPROCEDURE, ex.Message, Erl)
        End Try
    End Sub

    Private Sub OpenSelectedPhoneSystemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenSelectedPhoneSystemToolStripMenuItem.Click
        Const sPROCEDURE As String = "ListView1_DoubleClick"

        Try
            Me.Cursor = Cursors.WaitCursor
            If Me.lstPhoneSystems.SelectedItems.Count > 0 Then

                Dim bRetVal As Boolean
                ' The editor opens on the selected id; a True result means something changed, so
                ' the list is re-queried.
                bRetVal = frmPhoneSystemEditor.LoadTheForm(Me.lstPhoneSystems.SelectedItems(0).SubItems(ListCol.ID).Text, Me)
                If bRetVal = True Then
                    LoadTheList()
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, sPROCEDURE, ex.Message, Erl)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub OpenLiveStatusToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenLiveStatusToolStripMenuItem.Click
        ListView1_DoubleClick(Nothing, Nothing)

    End Sub

    Private Sub cmdEdit_Click(sender As Object, e As EventArgs)
        OpenSelectedPhoneSystemToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub CreateANewPhoneSystemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CreateANewPhoneSystemToolStripMenuItem.Click
        Const sPROCEDURE As String = "ListView1_DoubleClick"

        Try
            Dim bRetVal As Boolean
            ' An empty id asks the editor for a new record; the list reloads only when it returns
            ' True.
            bRetVal = frmPhoneSystemEditor.LoadTheForm("", Me)
            If bRetVal = True Then
                LoadTheList()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, sPROCEDURE, ex.Message, Erl)
        End Try

    End Sub

    Private Sub cmdNew_Click(sender As Object, e As EventArgs)
        CreateANewPhoneSystemToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub cmdLiveStatus_Click(sender As Object, e As EventArgs)
        ListView1_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub cmdWarnings_Click(sender As Object, e As EventArgs)

        frmPhoneSystemsWarning.Show()
        frmPhoneSystemsWarning.BringToFront()
    End Sub

    ''' <summary>
    ''' Each toggle re-runs the query at once with or without the observe filter.
    ''' </summary>
    Private Sub chkRequired_CheckedChanged(sender As Object, e As EventArgs) Handles chkRequired.CheckedChanged
        LoadTheList()
    End Sub

    Private Sub lstPhoneSystems_DoubleClick(sender As Object, e As EventArgs) Handles lstPhoneSystems.DoubleClick
        Const sPROCEDURE As String = "ListView1_DoubleClick"

        Try
            If Me.lstPhoneSystems.SelectedItems.Count > 0 Then
                ' Titles are matched as "account, friendly name": account X with name Y gives "X,
                ' Y", so two systems on one account can each have their own window.
                Dim sCheckString As String = Me.lstPhoneSystems.SelectedItems(0).SubItems(ListCol.Account).Text & ", " & Me.lstPhoneSystems.SelectedItems(0).SubItems(ListCol.FriendlyName).Text
                'Do we have this form already open?
                Dim bFound As Boolean = False
                For Each openForms As Form In My.Application.OpenForms()
                    If openForms.Text = sCheckString Then
                        openForms.BringToFront()
                        bFound = True
                    End If
                Next

                If bFound = True Then
                    Exit Sub
                End If

                Dim baseform As New frmPhoneSystemsActiveStatus
                Dim bRetVal As Boolean

                ' A new status window is created only when no open form carries that title.
                bRetVal = baseform.LoadTheForm(Me.lstPhoneSystems.SelectedItems(0).SubItems(ListCol.ID).Text, Me.lstPhoneSystems.SelectedItems(0).SubItems(ListCol.Account).Text, Me.lstPhoneSystems.SelectedItems(0).SubItems(ListCol.Model).Text, Me.lstPhoneSystems.SelectedItems(0).SubItems(ListCol.url).Text, Me.lstPhoneSystems.SelectedItems(0).SubItems(ListCol.user_name).Text, Me.lstPhoneSystems.SelectedItems(0).SubItems(ListCol.user_password).Text, Me)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, sPROCEDURE, ex.Message, Erl)
        End Try
    End Sub

    Private Sub lstPhoneSystems_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstPhoneSystems.SelectedIndexChanged
    End Sub

    Private Sub ReadThisPhoneSystemNowToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub cmdLiveStatus_Click_1(sender As Object, e As EventArgs) Handles cmdLiveStatus.Click
        ListView1_DoubleClick(Nothing, Nothing)

    End Sub

    Private Sub cmdNew_Click_1(sender As Object, e As EventArgs) Handles cmdNew.Click
        CreateANewPhoneSystemToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub cmdEdit_Click_1(sender As Object, e As EventArgs) Handles cmdEdit.Click
        OpenSelectedPhoneSystemToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    Private Sub cmdReLoadList_Click_1(sender As Object, e As EventArgs) Handles cmdReLoadList.Click
        LoadTheList()
    End Sub

    Private Sub cmdWarnings_Click_1(sender As Object, e As EventArgs) Handles cmdWarnings.Click
        ' Opens the warnings form through the shared MDI loader rather than as a free window.
        LoadFormAsMdiChild(frmPhoneSystemsWarning, False)
    End Sub

    ''' <summary>
    ''' Does nothing without a selection; passes only id and account, then reloads the list when the
    ''' browser form returns True.
    ''' </summary>
    Private Sub ReadThisPhoneSystemNowToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles ReadThisPhoneSystemNowToolStripMenuItem.Click
        If Me.lstPhoneSystems.SelectedItems.Count > 0 Then
            Dim baseform As New frmPhoneSystemsWebBrowser
            Dim bRetVal As Boolean

            bRetVal = baseform.LoadTheForm(Me.lstPhoneSystems.SelectedItems(0).SubItems(ListCol.ID).Text, Me.lstPhoneSystems.SelectedItems(0).SubItems(ListCol.Account).Text, Me)
            If bRetVal = True Then
                LoadTheList()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Tracks whether the form is pinned above other windows; cmdOnTop flips it.
    ''' </summary>
    Private mbOnTop As Boolean = False
    Private Sub cmdOnTop_Click(sender As Object, e As EventArgs) Handles cmdOnTop.Click
        ' Unpinning puts the form back inside frmMain as an MDI child with the normal button
        ' color. Pinning first detaches it from the MDI parent so it becomes a top-level window
        ' that TopMost can keep above other windows, and marks the button green.
        If mbOnTop = True Then
            Me.MdiParent = frmMain
            Me.cmdOnTop.BackColor = System.Drawing.SystemColors.Control
            mbOnTop = False
            Me.TopMost = False
        Else
            Me.MdiParent = Nothing
            Me.cmdOnTop.BackColor = Color.LightGreen
            mbOnTop = True
            Me.TopMost = True
        End If
    End Sub
End Class
