''' <summary>
''' Shows one row per backup site, built from the site record and that site's newest `tblentries`
''' row, and colors each cell by its status. `LoadTheList` builds and runs the query and fills
''' `ListView1` in the column order that `ListCol` names. It then always calls `ColorMyList`, which
''' sets cell colors and fills the overdue, failure and in-progress counters. `Timer1` counts
''' `miSecondsToRefresh` down and reloads the list at zero. The context-menu handlers write changes
''' through `ChangeBackupResult`, `ChangeObserveState` or other REST helpers, then call
''' `LoadTheList` so the view shows what is stored. The row selected before a reload is restored
''' after it.
''' </summary>
Public Class frmBackups
    ''' <summary>
    ''' Passed as the first argument of every `WriteToErrorLog` call in this form, so logged errors
    ''' can be traced to this form.
    ''' </summary>
    Private msModuleName As String = "frmBackups"

    ''' <summary>
    ''' Countdown in timer ticks until the next automatic reload. It starts at 610, and
    ''' `Timer1_Tick` resets it to the same 610 after each reload.
    ''' </summary>
    Private miSecondsToRefresh As Integer = 600 + 10
    ''' <summary>
    ''' Chooses which `tblentries` column `ChangeBackupResult` writes: `Backup_e` maps to
    ''' `BackupResult`, and any other value maps to `MirrorResult`.
    ''' </summary>
    Private Enum Backup_Result_e
        Backup_e
        Mirror_e
    End Enum

    ''' <summary>
    ''' Indexes into `ListViewItem.SubItems`. Index 0 is the item's own `Text` (the site ID), so
    ''' these values must stay in the same order as the `SubItems.Add` calls in `LoadTheList`, or
    ''' `ColorMyList` and the menu handlers will read the wrong cells.
    ''' </summary>
    Private Enum ListCol
        ID = 0
        SiteName = 1
        Days = 2
        BackupResult = 3
        MirrorResult = 4
        SaveVM = 5
        Set_c = 6
        ExpiresOn = 7
        LoaderVersion = 8
        ComputerName = 9
        LastBackup = 10
        LastCheckIn = 11
        Entry_ID = 12
        ObserveSite = 13

    End Enum


    ''' <summary>
    ''' The numeric values 0 and 1 are what `ChangeObserveState` writes into `ObserveSite`. The
    ''' value 1 is what the query filter and the site-name coloring test for.
    ''' </summary>
    Private Enum ObserveSite_e
        DoNotObserve
        DoObserve
    End Enum

    Private Sub frmBackups_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' ---------------------------------------------------------------------------
        ' Save the form's position.
        ' ---------------------------------------------------------------------------
        SaveFormPosition(Me)
    End Sub

    ''' <summary>
    ''' The saved position is restored before the first load, so the list fills in the window's
    ''' final place.
    ''' </summary>
    Private Sub frmBackups_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        '----------------------------------------------------------
        'Set and load the settings
        '----------------------------------------------------------
        Try

            ' ------------------------------------------------------------- Restore the form to the previous position
            LoadFormPosition(Me, True, 0, 0)

            LoadTheList()

        Catch ex As Exception
            ' A failure in loading is only logged, and the form still opens.
            WriteToErrorLog(msModuleName, "frmBackups_Load", ex.Message, Erl)
        End Try
    End Sub

    ' ****************************************************************************************************** 
    ' ****************************************************************************************************** 
    ' ****************************************************************************************************** 
    Private Function LoadTheList() As Boolean
        '---------------------------------------------------------------------------
        ' Purpose: Load the ListView from the database
        ' ---------------------------------------------------------------------------
        Dim bDataReturned As Boolean = False
        ' Created outside the `Try` so the `Finally` block can always dispose it, even when the
        ' query throws.
        Dim dt As New DataTable
        ' ------------------------------------------------------------------------------------------ Save the original selection
        Dim CurrentListViewSelection As New ListViewRemember_class(ListView1)

        ' Returns `True` only when the query gave at least one row. On zero rows or on an error,
        ' the list is left empty, but coloring, reselection and the count label still run in
        ' `Finally`.
        Try
            ' ---------------------------------------------------------------------------------------------------------------------------
            ' Clear out the ListView
            ' ---------------------------------------------------------------------------------------------------------------------------
            ListView1.Items.Clear()

            ' ---------------------------------------------------------------------------------------------------------------------------
            ' get all the records from the tblSites
            ' ---------------------------------------------------------------------------------------------------------------------------
            Dim sSQL As String = ""
            ' Each correlated subquery picks the site's newest `tblentries` row by `DateCreated
            ' DESC LIMIT 1`, so every column after the site fields describes that one latest
            ' entry. A site with no entries gets NULL in all of them, which `ToString` turns into
            ' an empty cell.
            sSQL += "  SELECT `ID` AS SiteID, `SiteName`, `PcName`             "
            sSQL += "      , (SELECT `DateCreated` FROM `snapshotlogs`.`tblentries` WHERE (`tblSites_id` = SiteID) ORDER BY `DateCreated` DESC LIMIT 1) AS 'Last_Backup'             "
            ' Whole days from the latest entry to today. For example, a last entry three days ago
            ' gives `Num_Days` 3, which `ColorMyList` treats as overdue because it is more than 1.
            sSQL += "      , (SELECT DATEDIFF(CURDATE(), `DateCreated`) FROM `snapshotlogs`.`tblentries` WHERE (`tblSites_id` = SiteID) ORDER BY `DateCreated` DESC LIMIT 1) AS 'Num_Days'             "
            sSQL += "      , (SELECT `BackupResult` FROM `snapshotlogs`.`tblentries` WHERE (`tblSites_id` = SiteID) ORDER BY `DateCreated` DESC LIMIT 1) AS 'Backup_Result'             "
            sSQL += "      , (SELECT `MirrorResult` FROM `snapshotlogs`.`tblentries` WHERE (`tblSites_id` = SiteID) ORDER BY `DateCreated` DESC LIMIT 1) AS 'Mirror_Result'             "
            sSQL += "      , (SELECT `BackupSet` FROM `snapshotlogs`.`tblentries` WHERE (`tblSites_id` = SiteID) ORDER BY `DateCreated` DESC LIMIT 1) AS 'Backup_Set'             "
            sSQL += "      , (SELECT `BackupType` FROM `snapshotlogs`.`tblentries` WHERE (`tblSites_id` = SiteID) ORDER BY `DateCreated` DESC LIMIT 1) AS 'Backup_Type'             "
            sSQL += "      , (SELECT `id` FROM `snapshotlogs`.`tblentries` WHERE (`tblSites_id` = SiteID) ORDER BY `DateCreated` DESC LIMIT 1) AS 'Entry_ID'             "
            ' Unlike the other subqueries, this one skips entries whose `ExpiresOn` is NULL. It
            ' therefore shows the newest known expiry date, even when the latest entry has none.
            sSQL += "      , DATE((SELECT `ExpiresOn` FROM `snapshotlogs`.`tblentries` WHERE (`tblSites_id` = SiteID AND `ExpiresOn` IS NOT NULL) ORDER BY `DateCreated` DESC LIMIT 1)) AS 'Expires_On'             "
            ' Days from today to the latest entry's `ExpiresOn`. It is read into the table but
            ' never added to a list column; the expiry coloring recomputes the gap from
            ' `Expires_On` instead.
            sSQL += "      , (SELECT DATEDIFF(`ExpiresOn`,CURDATE()) FROM `snapshotlogs`.`tblentries` WHERE (`tblSites_id` = SiteID) ORDER BY `DateCreated` DESC LIMIT 1) AS 'Expire_Days'               "
            sSQL += "      , `ObserveSite`     "

            sSQL += "      , (SELECT `LoaderVersion` FROM `snapshotlogs`.`tblentries` WHERE (`tblSites_id` = SiteID) ORDER BY `DateCreated` DESC LIMIT 1) AS 'Loader_Ver'             "
            sSQL += "      , `LastUpdated` AS `CheckedIn`     "
            sSQL += "      , `VmWareSave` AS `VmWareSave`     "
            ' The full log text of the latest entry. It is read only to decide the VM-save column
            ' below, and it is not shown itself.
            sSQL += "      , (SELECT `BackupLog` FROM `snapshotlogs`.`tblentries` WHERE (`tblSites_id` = SiteID) ORDER BY `DateCreated` DESC LIMIT 1) AS 'Backup_Log'             "

            sSQL += "  FROM `snapshotlogs`.`tblsites`             "
            ' An always-true base condition, so the optional monitoring filter can be appended
            ' with `AND` no matter which branch runs.
            sSQL += "  WHERE (`id` >0 )     "
            ' When the box is unchecked, only sites with `ObserveSite = 1` are listed. When it is
            ' checked, every site with a positive ID is listed.
            If chkShowNotMonitored.Checked = True Then
                ' Show all sites
            Else
                ' Show ONLY sites that I am monitoring
                sSQL += "  AND   (`tblsites`.`ObserveSite` = 1 )"
            End If

            ' Rows arrive sorted by site name; a column click can re-sort them afterwards through
            ' `SortMyListViewByColumn`.
            sSQL += "  ORDER BY `SiteName` ASC      "

            dt = RESTBigGet(sSQL)

            ' ---------------------------------------------------------------------------------------------------------------------------
            ' Loop though all the records returned 
            ' ---------------------------------------------------------------------------------------------------------------------------
            If dt.Rows.Count > 0 Then
                ' Each row becomes one item, and its subitems are added strictly in `ListCol`
                ' order: ID, site, days, backup, mirror, VM save, set, expiry, loader, computer,
                ' last backup, check-in, entry ID, observe.
                Dim i As Integer

                For i = 0 To dt.Rows.Count - 1

                    ' ------------------------------------------------------------------------- Create the ListView item

                    Dim itmX As New ListViewItem
                    ' Without this, the item's own style would override the per-cell `BackColor`
                    ' values that `ColorMyList` sets, and no cell coloring would show.
                    itmX.UseItemStyleForSubItems = False

                    itmX.Text = dt.Rows(i)("SiteID").ToString                               ' id
                    itmX.SubItems.Add(dt.Rows(i)("SiteName").ToString)                      ' Site_c()
                    itmX.SubItems.Add(dt.Rows(i)("Num_Days").ToString)                      ' Days_c()
                    itmX.SubItems.Add(dt.Rows(i)("Backup_Result").ToString)                 ' BackupResult_c()
                    itmX.SubItems.Add(dt.Rows(i)("Mirror_Result").ToString)                 ' MirrorResult
                    ' The VM-save column is not read from the database directly. When `VmWareSave`
                    ' is 1, the result comes from searching the backup log for a fixed success
                    ' sentence: found gives "Successful", absent gives "Failed". Any other value
                    ' gives "Not Needed".
                    Dim dVmWareSave As Double = MakeZeroIfNull(dt.Rows(i)("VmWareSave").ToString, "")
                    If dVmWareSave = 1 Then
                        ' -------------------------------------------------------------- Look in the backup log for success/fail statment
                        Dim sBackupLog As String = dt.Rows(i)("Backup_Log").ToString

                        If sBackupLog.Contains("Transfer of the VM Config Files Succeeded") Then
                            itmX.SubItems.Add("Successful")
                        Else
                            itmX.SubItems.Add("Failed")
                        End If

                    Else
                        ' ---------------------------------------------------------- Not enabled
                        itmX.SubItems.Add("Not Needed")
                    End If
                    ' Joins set and type. For example, set 0 of type Full gives "0 - Full", which
                    ' is the exact text `ColorMyList` compares against for a pending mirror.
                    itmX.SubItems.Add(dt.Rows(i)("Backup_Set").ToString & " - " & dt.Rows(i)("Backup_Type").ToString) ' SET_c()
                    itmX.SubItems.Add(dt.Rows(i)("Expires_On").ToString)                    ' ExpiresOn
                    itmX.SubItems.Add(dt.Rows(i)("Loader_Ver").ToString)                    ' LoaderVerion
                    itmX.SubItems.Add(dt.Rows(i)("PcName").ToString)                        ' ComputerName
                    itmX.SubItems.Add(dt.Rows(i)("Last_Backup").ToString)                   ' LastBackup
                    ' Unlike the other dates, the check-in time passes through
                    ' `DateFromDatabaseToStringOrBlank`. `ColorMyList` later parses this text back
                    ' into a `Date` to measure minutes since check-in.
                    itmX.SubItems.Add(DateFromDatabaseToStringOrBlank(dt.Rows(i)("CheckedIn").ToString, True)) ' LastCheckIn
                    ' Carries the latest entry's ID, so the mark-as menu handlers can update that
                    ' exact `tblentries` row rather than the site row.
                    itmX.SubItems.Add(dt.Rows(i)("Entry_ID").ToString)                      ' Entry_ID
                    itmX.SubItems.Add(dt.Rows(i)("ObserveSite").ToString)                   ' ObserveSite

                    ListView1.Items.Add(itmX)

                Next i

                bDataReturned = True

            End If
        Catch ex As Exception
            ' Rows added before the error stay in the list, and the `Finally` block still colors
            ' and counts them.
            WriteToErrorLog(msModuleName, "LoadTheRecord", ex.Message, Erl)
        Finally
            ' The table is no longer needed once its rows have been copied into list items.
            dt.Dispose()
            dt = Nothing

            ' -------------------------------------------------------------------------------------Color the list
            ColorMyList()

            ' -------------------------------------------------------------------------------------Reselect the current 
            CurrentListViewSelection.ReselectOriginal()
            ' Coloring runs before reselection and counting, so the restored selection and the
            ' count both reflect the rebuilt list, whether the load succeeded or not.
            CurrentListViewSelection = Nothing

            ' -------------------------------------------------------------------------------------Update the record count
            lblListCount.Text = ListView1.Items.Count
        End Try

        Return bDataReturned
    End Function

    ' ****************************************************************************************************** 
    ' ****************************************************************************************************** 
    ' ****************************************************************************************************** 
    Private Sub ColorMyList()
        'Format the Listview to show various colors
        'Overdue Backups (2 days or more) - red
        'In Progress Backups - blue
        'Successful Backups - Green
        'Backups not needed (mirror) - green - only on Mirror, a Backup is never NN (not needed)

        Try

            ' The totals shown in `lblOverdueCount`, `lblErrorCount` and `lblInProgress`. They are
            ' rebuilt from zero on every call, so they always match the current list contents.
            Dim iOverdueCount As Integer = 0
            Dim NumberFailedBackups As Integer = 0
            Dim iCurrentlyRunningBackup As Integer = 0

            ' ---------------------------------------------------------------------------------------------------------------------------
            ' Loop though all the records returned 
            ' ---------------------------------------------------------------------------------------------------------------------------
            For Each itmX As ListViewItem In ListView1.Items

                ' Set only in the overdue branch, so inside the `Else` branch it is always `False`
                ' and the status colors there come from the cell text.
                Dim bAbort As Boolean = False

                ' -------------------------------------------------------------------------------------------------- Check the number of days
                Dim iDaysSinceLastBackup As Integer
                ' Days since the latest entry. More than 1 (that is, 2 or more) marks the whole
                ' row as overdue.
                iDaysSinceLastBackup = MakeZeroIfNull(itmX.SubItems(ListCol.Days).Text, "")
                If iDaysSinceLastBackup > 1 Then

                    bAbort = True
                    itmX.SubItems(ListCol.Days).BackColor = Color.LightPink
                    itmX.SubItems(ListCol.BackupResult).BackColor = Color.LightPink
                    itmX.SubItems(ListCol.MirrorResult).BackColor = Color.LightPink
                    itmX.SubItems(ListCol.SaveVM).BackColor = Color.LightPink
                    ' The status texts are overwritten with "Overdue". As a result, the failure
                    ' counters below never count an overdue row, even if its stored result was
                    ' "Failed".
                    itmX.SubItems(ListCol.BackupResult).Text = "Overdue"
                    itmX.SubItems(ListCol.MirrorResult).Text = "Overdue"
                    itmX.SubItems(ListCol.SaveVM).Text = "Overdue"

                Else
                    ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                    itmX.SubItems(ListCol.Days).BackColor = SystemColors.Window       ' Set the color from the original selection in case it was changed

                    ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                    ' Daily Backups
                    ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                    If bAbort = True Then
                        itmX.SubItems(ListCol.BackupResult).BackColor = Color.LightPink
                    Else
                        ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                        If itmX.SubItems(ListCol.BackupResult).Text = "Successful" Then
                            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                            itmX.SubItems(ListCol.BackupResult).BackColor = Color.LightGreen

                        ElseIf itmX.SubItems(ListCol.BackupResult).Text = "In Progress" Then
                            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                            iCurrentlyRunningBackup = iCurrentlyRunningBackup + 1
                            itmX.SubItems(ListCol.BackupResult).BackColor = Color.Cyan

                        Else
                            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                            itmX.SubItems(ListCol.BackupResult).BackColor = Color.LightPink
                        End If
                    End If

                    ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                    ' Mirror Backups
                    ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                    If bAbort = True Then
                        itmX.SubItems(ListCol.MirrorResult).BackColor = Color.LightPink
                    Else
                        ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                        If itmX.SubItems(ListCol.MirrorResult).Text = "Successful" Then
                            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                            itmX.SubItems(ListCol.MirrorResult).BackColor = Color.LightGreen

                        ElseIf itmX.SubItems(ListCol.MirrorResult).Text = "Not Needed" Then
                            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                            itmX.SubItems(ListCol.MirrorResult).BackColor = Color.LightGreen

                        ElseIf itmX.SubItems(ListCol.MirrorResult).Text = "In Progress" Then
                            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                            iCurrentlyRunningBackup = iCurrentlyRunningBackup + 1
                            itmX.SubItems(ListCol.MirrorResult).BackColor = Color.Cyan

                        ElseIf itmX.SubItems(ListCol.MirrorResult).Text = "Will Follow" Then
                            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                            itmX.SubItems(ListCol.MirrorResult).BackColor = Color.LightYellow

                        ElseIf itmX.SubItems(ListCol.MirrorResult).Text = "Pending" And itmX.SubItems(ListCol.Set_c).Text = "0 - Full" Then
                            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                            ' This was set to light yellow, changed to green because it is only set to pending, when it it the first record this full backup
                            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                            itmX.SubItems(ListCol.MirrorResult).BackColor = Color.LightGreen

                        Else
                            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                            itmX.SubItems(ListCol.MirrorResult).BackColor = Color.LightPink
                        End If
                    End If

                    ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                    ' VMware Save
                    ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                    If bAbort = True Then
                        itmX.SubItems(ListCol.SaveVM).BackColor = Color.LightPink
                    Else
                        ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                        If itmX.SubItems(ListCol.SaveVM).Text = "Successful" Then
                            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                            itmX.SubItems(ListCol.SaveVM).BackColor = Color.LightGreen

                        ElseIf itmX.SubItems(ListCol.SaveVM).Text = "Not Needed" Then
                            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                            itmX.SubItems(ListCol.SaveVM).BackColor = SystemColors.Window
                        Else
                            ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                            itmX.SubItems(ListCol.SaveVM).BackColor = Color.LightPink
                        End If
                    End If
                End If

                ' ---------------------------------------------------------------------------------------------------------------
                ' Make the date light pink if it is a week away or less, light yellow if it is a month away or less
                ' ---------------------------------------------------------------------------------------------------------------
                Dim d As Date
                ' A zero date or a blank cell means no expiry is known, so the cell keeps the
                ' plain window color.
                If itmX.SubItems(ListCol.ExpiresOn).Text = "0000-00-00" Or itmX.SubItems(ListCol.ExpiresOn).Text = "" Then
                    itmX.SubItems(ListCol.ExpiresOn).BackColor = SystemColors.Window
                Else
                    ' The text is converted implicitly to a `Date`. If the text cannot be parsed,
                    ' the code jumps to the `Catch` block, so later rows and the three count
                    ' labels are not updated on this call.
                    d = itmX.SubItems(ListCol.ExpiresOn).Text
                    ' Whole days from now to the expiry. For example, 5 days gives pink, 20 days
                    ' gives yellow and 45 days gives the plain color; an expiry already past is
                    ' negative and so is pink.
                    If DateDiff(DateInterval.Day, Now(), d) < 7 Then
                        itmX.SubItems(ListCol.ExpiresOn).BackColor = Color.LightPink
                    ElseIf DateDiff(DateInterval.Day, Now(), d) < 30 Then
                        itmX.SubItems(ListCol.ExpiresOn).BackColor = Color.LightYellow
                    Else
                        itmX.SubItems(ListCol.ExpiresOn).BackColor = SystemColors.Window
                    End If
                End If

                ' -------------------------------------------------------------------------- If the field is zero then leave it white
                If itmX.SubItems(ListCol.LastCheckIn).Text = "0000-00-00" Or itmX.SubItems(ListCol.LastCheckIn).Text = "" Then
                    itmX.SubItems(ListCol.LastCheckIn).BackColor = SystemColors.Window
                Else

                    ' Parsed from the text that `LoadTheList` wrote with
                    ' `DateFromDatabaseToStringOrBlank`; the same parse rule applies as for the
                    ' expiry date.
                    Dim dLastCheckIn As Date = itmX.SubItems(ListCol.LastCheckIn).Text
                    ' Minutes since the site last checked in. For example, 150 minutes gives pink,
                    ' 90 gives yellow and 30 gives the plain color.
                    If DateDiff(DateInterval.Minute, dLastCheckIn, Now) > 120 Then
                        itmX.SubItems(ListCol.LastCheckIn).BackColor = Color.LightPink
                    ElseIf DateDiff(DateInterval.Minute, dLastCheckIn, Now) > 60 Then
                        itmX.SubItems(ListCol.LastCheckIn).BackColor = Color.LightYellow
                    Else
                        itmX.SubItems(ListCol.LastCheckIn).BackColor = SystemColors.Window
                    End If
                End If

                ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                ' Count the record if it is over due
                ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                If MakeZeroIfNull(itmX.SubItems(ListCol.Days).Text, "") >= 2 Then
                    iOverdueCount = iOverdueCount + 1
                End If

                ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                ' Count the backup failures
                ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                If itmX.SubItems(ListCol.BackupResult).Text = "Failed" Then
                    NumberFailedBackups = NumberFailedBackups + 1
                End If

                ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                ' Count the mirror failures
                ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                If itmX.SubItems(ListCol.MirrorResult).Text = "Failed" Then
                    NumberFailedBackups = NumberFailedBackups + 1
                End If

                ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                ' The site observation should be Gray and not white - Gray site connot be observed
                ' ---------------------------------------------------------------------------------------------------------------------------------------------------------------
                If itmX.SubItems(ListCol.ObserveSite).Text = 1 Then
                    itmX.SubItems(ListCol.SiteName).BackColor = SystemColors.Window
                Else
                    itmX.SubItems(ListCol.SiteName).BackColor = Color.LightGray
                End If
            Next

            ' ------------------------------------------------------------------------------------------------------------------------------------------- Set the error count
            lblErrorCount.Text = NumberFailedBackups
            If NumberFailedBackups > 0 Then
                lblErrorCount.BackColor = Color.LightPink
            Else
                lblErrorCount.BackColor = SystemColors.Control
            End If

            ' ------------------------------------------------------------------------------------------------------------------------------------------- Set the overdue count
            lblOverdueCount.Text = iOverdueCount
            If iOverdueCount > 0 Then
                lblOverdueCount.BackColor = Color.LightPink
            Else
                lblOverdueCount.BackColor = SystemColors.Control
            End If

            ' ------------------------------------------------------------------------------------------------------------------------------------------- Set the InProgress count
            lblInProgress.Text = iCurrentlyRunningBackup
            If iCurrentlyRunningBackup > 0 Then
                lblInProgress.BackColor = Color.Cyan
            Else
                lblInProgress.BackColor = SystemColors.Control
            End If
        Catch ex As Exception
            ' Reached on the first failing row, so the counts and labels keep whatever they showed
            ' before this call.
            WriteToErrorLog(msModuleName, "ColorMyList", ex.Message, Erl)

        End Try
    End Sub


    ''' <summary>
    ''' A manual reload. It does not reset the countdown, so an automatic reload still follows when
    ''' the counter reaches zero.
    ''' </summary>
    Private Sub cmdReload_Click(sender As Object, e As EventArgs) Handles cmdReload.Click
        LoadTheList()
    End Sub

    Private Sub ListView1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListView1.ColumnClick
        ' The `False` argument is passed on to `SortMyListViewByColumn` unchanged; the sort itself
        ' happens in that helper.
        Call SortMyListViewByColumn(ListView1, e.Column, False)
    End Sub

    ''' <summary>
    ''' Each tick takes 1 off the countdown and shows it. At zero, the timer is stopped for the
    ''' reload and restarted only after the counter is reset to 610, so no tick can run the
    ''' countdown during the load.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Try

            ' -----------------------------------------------------------------------------------------------------------------
            miSecondsToRefresh = miSecondsToRefresh - 1
            lblSecondsToRefresh.Text = miSecondsToRefresh

            If miSecondsToRefresh <= 0 Then
                ' -----------------------------------------------------------------------------------------------------------------
                ' Load data
                ' -----------------------------------------------------------------------------------------------------------------
                Timer1.Enabled = False
                LoadTheList()
                miSecondsToRefresh = 600 + 10
                Timer1.Enabled = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Timer1_Tick", ex.Message, Erl)
        End Try
    End Sub


    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        ' Passes `Nothing` for both arguments, which works because `cmdOpen_Click` reads only the
        ' selection.
        cmdOpen_Click(Nothing, Nothing)
    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged
    End Sub


    ''' <summary>
    ''' Opens the account form for the first selected row only. The ID comes from the item's `Text`,
    ''' which holds `SiteID`, and this form is passed along with it.
    ''' </summary>
    Private Sub cmdOpen_Click(sender As Object, e As EventArgs) Handles cmdOpen.Click
        If ListView1.SelectedItems.Count > 0 Then
            ' --------------------------------------------------------------------------------------------------------------------------
            Dim frm As New frmBackupsAccount
            frm.LoadTheForm(MakeZeroIfNull(ListView1.SelectedItems(0).Text, ""), Me)
        End If ' ----------------------------------------------------------------------------------------  If listview has a selected item
    End Sub

    ''' <summary>
    ''' Flips `Checked` in code and then reloads; `LoadTheList` reads `Checked` to decide whether to
    ''' add the `ObserveSite = 1` filter.
    ''' </summary>
    Private Sub chkShowNotMonitored_Click(sender As Object, e As EventArgs) Handles chkShowNotMonitored.Click
        If chkShowNotMonitored.Checked = True Then
            chkShowNotMonitored.Checked = False
        Else
            chkShowNotMonitored.Checked = True
        End If
        LoadTheList()
    End Sub

    Private Sub OpenSelectedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenSelectedToolStripMenuItem.Click
        cmdOpen_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Two confirmations are needed. Each selected site's row is then removed from `tblsites` by
    ''' its ID in column 0. The list is reloaded even when either confirmation is declined.
    ''' </summary>
    Private Sub DeleteSelectedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteSelectedToolStripMenuItem.Click
        Try

            If ConfirmDeletion("") Then
                If ConfirmDeletion("Are you sure?!?!?!") = True Then
                    For Each itmX As ListViewItem In ListView1.SelectedItems
                        DeleteMyRowUsingREST2("`snapshotlogs`.`tblsites`", "id", itmX.Text)
                    Next
                End If
            End If
            LoadTheList()

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DeleteSelectedToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Renames the first selected site. The input box starts with the current name, and the list
    ''' reloads only when `UpdateBackupSiteName` reports `True`.
    ''' </summary>
    Private Sub RenameSiteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RenameSiteToolStripMenuItem.Click
        Try
            If ListView1.SelectedItems.Count > 0 Then

                Dim iID As Long = MakeZeroIfNull(ListView1.SelectedItems(0).Text, "")
                ' `InputBox` returns an empty string when the user cancels. That value is passed
                ' on to `UpdateBackupSiteName` like any other name.
                Dim sNewName As String = InputBox("New Site Name", "", ListView1.SelectedItems(0).SubItems(ListCol.SiteName).Text)


                If UpdateBackupSiteName(iID, sNewName) = True Then
                    LoadTheList()
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RenameSiteToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub


    ''' <summary>
    ''' `ID` is a `tblentries` ID (a site's latest `Entry_ID`), not a site ID. The function returns
    ''' `True` only when the REST update replies with exactly "1".
    ''' </summary>
    Private Function ChangeBackupResult(ID As Long, WhatField As Backup_Result_e, sValue As String) As Boolean
        Dim bReturn As Boolean = False

        Try

            ' -------------------------------------------------------------------------------------------------------------------------------------------- figure out what field I am changing
            Dim sWhatField As String = ""
            If WhatField = Backup_Result_e.Backup_e Then
                sWhatField = "BackupResult"
            Else
                sWhatField = "MirrorResult"
            End If
            ' ---------------------------------------------------------------------------------------------------------------------------------- Make the update
            Dim sSQL As String = ""
            sSQL += " UPDATE `snapshotlogs`.`tblentries` SET "
            ' Backslashes are doubled first, then single quotes. For example, `a'b\c` becomes
            ' `a''b\\c`, so quotes added by the first step are not escaped twice.
            sSQL += " `" + sWhatField + "` = '" + Replace(Replace(sValue, "\", "\\"), "'", "''") + "' "
            sSQL += " WHERE ID  =  " & ID & "  "

            If RESTUpdateFromQuery(sSQL) = "1" Then
                bReturn = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ChangeBackupResult", ex.Message, Erl)
        End Try

        Return bReturn
    End Function

    ''' <summary>
    ''' Writes the enum's number (0 or 1) into the site's `ObserveSite`. It returns `True` only when
    ''' the REST update replies with exactly "1".
    ''' </summary>
    Private Function ChangeObserveState(ID As Long, Observe As ObserveSite_e) As Boolean
        Dim bReturn As Boolean = False

        Try
            ' ---------------------------------------------------------------------------------------------------------------------------------- Make the update
            Dim sSQL As String = ""
            sSQL += " UPDATE `snapshotlogs`.`tblsites` SET "
            sSQL += " `ObserveSite` = '" & Observe & "' "
            sSQL += " WHERE ID  =  " & ID & "  "

            If RESTUpdateFromQuery(sSQL) = "1" Then
                bReturn = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ChangeObserveState", ex.Message, Erl)
        End Try

        Return bReturn
    End Function

    ''' <summary>
    ''' Marks the mirror result as "Successful" on the latest entry of every selected site, then
    ''' reloads once after all updates. Failed updates are ignored here.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        If ListView1.SelectedItems.Count > 0 Then
            ' ----------------------------------------------------------------------------------------------------------------
            For Each item As ListViewItem In ListView1.SelectedItems

                Dim iID As Long = MakeZeroIfNull(item.SubItems(ListCol.Entry_ID).Text, "")
                ChangeBackupResult(iID, Backup_Result_e.Mirror_e, "Successful")
            Next
            LoadTheList()
            ' ----------------------------------------------------------------------------------------------------------------
        End If
    End Sub

    ''' <summary>
    ''' Same as the handler above, but it writes "Failed" to the mirror result of each selected
    ''' site's latest entry.
    ''' </summary>
    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        If ListView1.SelectedItems.Count > 0 Then
            ' ----------------------------------------------------------------------------------------------------------------
            For Each item As ListViewItem In ListView1.SelectedItems

                Dim iID As Long = MakeZeroIfNull(item.SubItems(ListCol.Entry_ID).Text, "")
                ChangeBackupResult(iID, Backup_Result_e.Mirror_e, "Failed")
            Next
            LoadTheList()
        End If
        ' ----------------------------------------------------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' One handler serves both menu items. The sender decides the value: "Failed" when it is the
    ''' mark-as-failed item, "Successful" otherwise.
    ''' </summary>
    Private Sub MarkAsSuccessfulToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarkAsSuccessfulToolStripMenuItem.Click, MarkAsFailedToolStripMenuItem.Click
        If ListView1.SelectedItems.Count > 0 Then
            For Each item As ListViewItem In ListView1.SelectedItems
                ChangeBackupResult(MakeZeroIfNull(item.SubItems(ListCol.Entry_ID).Text, ""), Backup_Result_e.Backup_e, IIf(sender Is MarkAsFailedToolStripMenuItem, "Failed", "Successful"))
            Next
            LoadTheList()
        End If
    End Sub

    ''' <summary>
    ''' Only the first selected site is changed, unlike the mark-as handlers, which loop over every
    ''' selected row.
    ''' </summary>
    Private Sub MonitorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MonitorToolStripMenuItem.Click
        If ListView1.SelectedItems.Count > 0 Then
            ' ----------------------------------------------------------------------------------------------------------------
            Dim sID As String = ListView1.SelectedItems(0).Text
            ChangeObserveState(sID, ObserveSite_e.DoObserve)
            LoadTheList()
            ' ----------------------------------------------------------------------------------------------------------------
        End If
    End Sub

    ''' <summary>
    ''' Sets only the first selected site to not observed. When the show-all box is unchecked, that
    ''' site drops out of the list after the reload.
    ''' </summary>
    Private Sub DoNotMonitorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DoNotMonitorToolStripMenuItem.Click
        If ListView1.SelectedItems.Count > 0 Then
            ' ----------------------------------------------------------------------------------------------------------------
            Dim sID As String = ListView1.SelectedItems(0).Text
            ChangeObserveState(sID, ObserveSite_e.DoNotObserve)
            LoadTheList()
            ' ----------------------------------------------------------------------------------------------------------------
        End If
    End Sub

    ''' <summary>
    ''' Selects the next site whose row holds the search text, from the selected one on.
    ''' </summary>
    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        Try
            ' The search starts one row after the current selection, so repeated presses step
            ' through matches. It never wraps back to the top.
            Dim iStart As Integer = If(ListView1.SelectedItems.Count > 0, ListView1.SelectedItems(0).Index + 1, 0)
            SelectUnselectListViewItems(ListView1, False)
            For Each li As ListViewItem In ListView1.Items
                If li.Index >= iStart Then
                    For Each si As ListViewItem.ListViewSubItem In li.SubItems
                        ' Both sides are upper-cased, and the search text is trimmed, so the match
                        ' ignores case and outer spaces. Empty search text matches every cell, so
                        ' each press then just moves to the next row.
                        If si.Text.ToUpper.Contains(txtSearch.Text.Trim.ToUpper) Then
                            li.Selected = True
                            li.EnsureVisible()
                            Exit Sub
                        End If
                    Next
                End If
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdSearch_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Stops the Enter key from reaching the text box as a normal keystroke; Enter then
            ' behaves the same as pressing the search button.
            e.SuppressKeyPress = True
            cmdSearch_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub cmdCleanup_Click(sender As Object, e As EventArgs) Handles cmdCleanup.Click
        ' Shown modally with this form as owner. The list is not reloaded afterwards, so changes
        ' from the clean-up form appear only at the next reload.
        frmBackupsCleanUp.ShowDialog(Me)
    End Sub
End Class
