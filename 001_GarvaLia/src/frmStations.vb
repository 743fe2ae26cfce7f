' Lists stations in a ListView and lets the user filter, sort, search and act on the selected row.
' Every change to filters or data ends in LoadMyStationList, which rebuilds the list from the
' checkboxes, sort combos and search box, then updates and recolours the counter labels. The row
' actions take the station ID from the selected item's Text, and the name, AnyDesk ID or account
' name from subitems indexed by Stations_List_Column. They then run a delete, clear or launch step
' and reload the list when that step succeeds. A timer counts iSeconds down and reloads at zero,
' and the form's position is restored on load and saved on closing.
Option Explicit On

Imports System.Windows.Forms

Public Class frmStations

    ''' <summary>
    ''' Module name passed to WriteToErrorLog by most handlers here; a few pass Me.Name instead.
    ''' </summary>
    Private msModuleName As String = "frmStations"
    ''' <summary>
    ''' Ticks left before Timer1_Tick forces a reload; set back to 700 after each automatic reload.
    ''' </summary>
    Private iSeconds As Integer = 700
    ''' <summary>
    ''' Toggled by cmdShowColumns_Click to pick which set of column widths to apply next.
    ''' </summary>
    Private mbSowAllColumns As Boolean = False

    Private Sub frmStations_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        SaveFormPosition(Me)

    End Sub

    Private Sub frmStations_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            ' Both combos get index 0 before the first load, because LoadMyStationList passes
            ' their Text as the sort field and direction.
            cboSortField.SelectedIndex = 0
            cboSortAscending.SelectedIndex = 0
            LoadFormPosition(Me, True, 0, 0)
            ' Loaded after the position is restored, so the list fills the form at its final size.
            LoadMyStationList()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmStations_Load", ex.Message, Erl())
        End Try

    End Sub

    Private Sub LoadMyStationList()

        Dim iErrorCount As Integer
        Dim iWarningCount As Integer

        Try
            ' The checkbox states, sort combo texts and trimmed search text all go to
            ' LoadStationList, so any filter change needs a call here to show its effect.
            LoadStationList(ListView1, "", chkShowDeleted.Checked, chkShowNotMonitored.Checked, cboSortField.Text, cboSortAscending.Text, txtSearch.Text.Trim)
            ' The two counts are read back into the locals after this call; if they are not set,
            ' both labels show 0.
            CountErrorsAndWarnings(ListView1, iErrorCount, iWarningCount)
            lblErrorCount.Text = iErrorCount
            lblWarningCount.Text = iWarningCount
            lblListCount.Text = ListView1.Items.Count
            ' Any count above zero highlights its label (pink for errors, yellow for warnings),
            ' and a zero resets it to the system colour, so stale highlighting from an earlier
            ' load is cleared.
            If iErrorCount > 0 Then
                lblErrorCount.BackColor = Color.LightPink
            Else
                lblErrorCount.BackColor = SystemColors.Control
            End If
            If iWarningCount > 0 Then
                lblWarningCount.BackColor = Color.Yellow
            Else
                lblWarningCount.BackColor = SystemColors.Control
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadMyStationList", ex.Message, Erl())
        End Try

    End Sub

    Private Sub lstStations_Click(sender As Object, e As EventArgs) Handles ListView1.Click

        Me.BringToFront()

    End Sub

    Private Sub lstStations_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListView1.ColumnClick

        Call SortMyListViewByColumn(ListView1, e.Column, False)

    End Sub

    Private Sub lstStations_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick

        Try
            ' The list reloads only when LoadMyStation returns True, so closing without changes
            ' keeps the current rows and selection.
            If LoadMyStation(ListView1) Then LoadMyStationList()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "lstStations_DoubleClick", ex.Message, Erl())
        End Try

    End Sub

    Private Sub cmdReload_Click(sender As Object, e As EventArgs) Handles cmdReload.Click

        LoadMyStationList()

    End Sub

    Private Sub cmdOpen_Click(sender As Object, e As EventArgs) Handles cmdOpen.Click

        ' The double-click handler ignores its arguments, so passing Nothing reuses that path for
        ' the button; the menu handlers below chain the same way.
        lstStations_DoubleClick(Nothing, Nothing)

    End Sub

    Private Sub SearchMyList()

        Dim iListIndex As Integer
        Dim FoundList As ListViewItem

        Try
            ' -1 means scanning starts at the first item when nothing is selected; otherwise it
            ' starts just after the selected row.
            iListIndex = -1
            If ListView1.SelectedItems.Count > 0 Then iListIndex = ListView1.SelectedItems(0).Index

            ' All rows are unselected first, so only the new match ends up selected.
            Call SelectUnselectListViewItems(ListView1, False)

            Do
10:          For Each FoundList In ListView1.Items

                ' Rows at or before the start index are skipped; with row 4 selected, the scan
                ' begins at row 5.
                If FoundList.Index > iListIndex Then
                    For i = 0 To ListView1.Columns.Count - 1
                        ' A case-insensitive substring test is run on every column of the row, so
                        ' a hit in any subitem selects the row.
                        If FoundList.SubItems(i).Text.ToUpper.Contains(txtSearch.Text.Trim.ToUpper) Then
                            FoundList.Selected = True
                            FoundList.EnsureVisible()
                            Exit Sub
                        End If
                    Next
                End If
            Next

            ' Answering Yes resets the index to -1 and the Do loop rescans from the top; No leaves
            ' the loop with nothing selected.
            If MsgBox("Reach the end." & vbCrLf & "Do you want to start from the top?", MsgBoxStyle.YesNo) = vbYes Then
                iListIndex = -1
            Else
                Exit Do
            End If

            Loop

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SearchMyList", ex.Message, Erl())
        End Try

    End Sub

    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click

        LoadMyStationList()

    End Sub

    Private Sub txtSearch_Click(sender As Object, e As EventArgs) Handles txtSearch.Click

    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown

        Try
            If e.KeyCode = Keys.Enter Then
                ' Suppressing the key press keeps Enter from reaching the text box, so only the
                ' reload happens.
                e.SuppressKeyPress = True
                e.Handled = True

                LoadMyStationList()

            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AAAAAAAAAAA", ex.Message, Erl())
        End Try

    End Sub

    Private Sub RefreshTheListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshTheListToolStripMenuItem.Click

        cmdReload_Click(Nothing, Nothing)

    End Sub

    Private Sub OpenEditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenEditToolStripMenuItem.Click

        cmdOpen_Click(Nothing, Nothing)

    End Sub

    Private Sub ClearAssociatedAccountsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearAssociatedAccountsToolStripMenuItem.Click

        Dim sID As String
        Dim sName As String

        Try
            sID = ""
            sName = ""
            If ListView1.SelectedItems.Count > 0 Then
                ' The name is used only in the confirmation text; the ID used in the delete comes
                ' from the item's Text.
                sName = ListView1.SelectedItems(0).SubItems(Stations_List_Column.Station_Name).Text
                If ConfirmDeletion("This will delete any associated account for " & sName & "." & vbCrLf & "Are you sure?") Then
                    sID = ListView1.SelectedItems(0).Text

                    ' The list is reloaded only when the delete reports success.
                    If ClearAssociation(sID) Then
                        MsgBox("Cleared Associations Successfully")
                        LoadMyStationList()
                    End If
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ClearAssociatedAccountsToolStripMenuItem_Click", ex.Message, Erl())
        End Try

    End Sub

    Private Function ClearAssociation(sID As String) As Boolean

        Dim bRetVal As Boolean
        Dim sSQL As String
        Dim sResult As String

        Try
            bRetVal = False
            sSQL = ""
            sSQL = sSQL & " DELETE FROM `sugarcrm`.`gr_stations_accounts_c` "
            ' Backslashes are doubled before quotes are doubled, so an ID such as a\'b becomes
            ' a\\''b and cannot end the quoted literal early.
            sSQL = sSQL & " WHERE (`gr_stations_accountsgr_stations_idb` = '" & Replace(Replace(sID, "\", "\\"), "'", "''") & "'); "

            sResult = RESTExecuteStatement(sSQL)
            ' Only the exact reply "1" counts as success; any other reply, including a larger
            ' count or error text, returns False.
            If sResult = "1" Then bRetVal = True
        Catch ex As Exception
            WriteToErrorLog(Me.Name, "ClearAssociation", ex.Message, Erl())
        End Try

        Return bRetVal

    End Function

    Private Sub chkShowDeleted_Click(sender As Object, e As EventArgs) Handles chkShowDeleted.Click

        If chkShowDeleted.Checked Then
            chkShowDeleted.Checked = False
        Else
            chkShowDeleted.Checked = True
        End If

        ' Reloads so the list reflects the checkbox's new state.
        LoadMyStationList()

    End Sub

    Private Sub chkShowNotMonitored_Click(sender As Object, e As EventArgs) Handles chkShowNotMonitored.Click

        If chkShowNotMonitored.Checked Then
            chkShowNotMonitored.Checked = False
        Else
            chkShowNotMonitored.Checked = True
        End If

        LoadMyStationList()

    End Sub

    Private Sub MarkAsDeletedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarkAsDeletedToolStripMenuItem.Click

        Dim sID As String

        Try
            sID = ""
            If ListView1.SelectedItems.Count > 0 Then
                If ConfirmDeletion("") Then
                    sID = ListView1.SelectedItems(0).Text

                    ' The row is passed with its table, ID value and key column "id"; the list
                    ' reloads only when MarkAsDeleted returns True.
                    If MarkAsDeleted("`sugarcrm`.`gr_stations`", sID, "id", False) Then LoadMyStationList()
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(Me.Name, "MarkAsDeletedToolStripMenuItem_Click", ex.Message, Erl())
        End Try

    End Sub

    Private Sub DeleteTheRowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteTheRowToolStripMenuItem.Click

        Dim sID As String

        Try
            sID = ""
            If ListView1.SelectedItems.Count > 0 Then
                If ConfirmDeletion("") Then
                    sID = ListView1.SelectedItems(0).Text

                    ' The row is removed by its "id" value, and the list reloads only on success.
                    If DeleteMyRow("`sugarcrm`.`gr_stations`", "id", sID) Then LoadMyStationList()
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(Me.Name, "DeleteTheRowToolStripMenuItem_Click", ex.Message, Erl())
        End Try

    End Sub

    Private Sub FullDeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FullDeleteToolStripMenuItem.Click

        Dim sID As String
        Dim sName As String

        Try
            sID = ""
            sName = ""
            If ListView1.SelectedItems.Count > 0 Then
                sName = ListView1.SelectedItems(0).SubItems(Stations_List_Column.Station_Name).Text
                If ConfirmDeletion("This will delete any associated account for " & sName & "." & vbCrLf & "And re Row itself." & vbCrLf & "Are you sure?") Then
                    sID = ListView1.SelectedItems(0).Text

                    ' The row delete is attempted only after ClearAssociation returns True, so a
                    ' station whose clear does not return "1" keeps its row.
                    If ClearAssociation(sID) Then
                        If DeleteMyRow("`sugarcrm`.`gr_stations`", "id", sID) Then
                            MsgBox("Cleared Associations Successfully")
                            LoadMyStationList()
                        End If
                    End If

                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FullDeleteToolStripMenuItem_Click", ex.Message, Erl())
        End Try

    End Sub

    Private Sub ConnectAnyDeskToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConnectAnyDeskToolStripMenuItem.Click

        Dim sAnyDeskID As String
        Dim sCommand As String
        Dim sBatFile As String

        If ListView1.SelectedItems.Count > 0 Then
            sAnyDeskID = ListView1.SelectedItems(0).SubItems(Stations_List_Column.AnyDesk_ID).Text
            ' Every character other than letters, digits, @, dot, underscore and hyphen is
            ' removed, so the ID cannot add extra commands to the batch line.
            sAnyDeskID = System.Text.RegularExpressions.Regex.Replace(sAnyDeskID, "[^A-Za-z0-9@._-]", "")
            sCommand = ""
            ' The batch file goes in the user's temp folder under a fixed name, so each run
            ' overwrites the previous file.
            sBatFile = System.IO.Path.GetTempPath & "ConnectToMyAnyDeskClient.bat"
            sCommand = "echo YOUR_ANYDESK_PASSWORD | " & gsAnyDeskPath & " " & sAnyDeskID & " --with-password"
            System.IO.File.WriteAllText(sBatFile, sCommand)
            RunMyProccess(sBatFile, "", False, False, "", False)
            ' The pause before deleting gives the started process time to read the batch file.
            Wait(3)
            System.IO.File.Delete(sBatFile)
        End If

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Try
            ' The label shows the countdown; it reaches zero after 700 ticks.
            iSeconds -= 1
            lblSecondsToRefresh.Text = iSeconds
            If iSeconds <= 0 Then
                ' The timer is disabled during the reload so further ticks cannot start a second
                ' reload while this one runs.
                Timer1.Enabled = False
                LoadMyStationList()
                iSeconds = 700
                Timer1.Enabled = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Timer1_Tick", ex.Message, Erl())
        End Try

    End Sub


    Private Sub OpenAccountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenAccountToolStripMenuItem.Click

        Dim sAccountID As String

        Try
            If ListView1.SelectedItems.Count > 0 Then
                ' The account ID is looked up from the row's account name text, and an empty
                ' result opens nothing.
                sAccountID = GetAccountIDFromName(ListView1.SelectedItems(0).SubItems(Stations_List_Column.AccountName).Text)
                If sAccountID <> "" Then
                    frmAccount.Show()
                    frmAccount.LoadTheForm(sAccountID)
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "OpenAccountToolStripMenuItem_Click", ex.Message, Erl())
        End Try

    End Sub

    Private Sub OpenAccountInSugarRemoteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenAccountInSugarRemoteToolStripMenuItem.Click

        Dim sAccountID As String
        Dim sCommand As String

        Dim iUdpPort As Integer

        Try
            If ListView1.SelectedItems.Count > 0 Then

                sAccountID = GetAccountIDFromName(ListView1.SelectedItems(0).SubItems(Stations_List_Column.AccountName).Text)
                If sAccountID <> "" Then
                    ' If SugarRemote is already running, the account is sent to it over UDP;
                    ' otherwise a new instance is launched with the user and account on its
                    ' command line.
                    If ProcessNameIsRunning("SugarRemote") Then
                        SetStatus("Sending UDP")
                        ' The port comes from the SugarRemote settings key and falls back to 55001
                        ' when the giUdpPort value is absent.
                        iUdpPort = CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\SugarRemote", "giUdpPort", 55001))
                        SendUdpMessage("Account=" & sAccountID, iUdpPort)
                    Else

                        SetStatus("Opening RemoteDesktop")

                        sCommand = ""
                        sCommand = "c:\zaldatia\sugarremote\sugarremote" & _
                                    " UserName=" & gsSugarUserName & _
                                    " UserID=" & gsSugarUserID & _
                                    " Account=" & sAccountID

                        ' The launch does not wait for the process (-1 timeout) and gives it
                        ' focus.
                        Shell(sCommand, AppWinStyle.NormalFocus, False, -1)

                    End If
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdRemote_Click", ex.Message, Erl())
        End Try

    End Sub

    ''' <summary>
    ''' Logs the text, shows it in lblStatus and forces an immediate repaint so the message is
    ''' visible before any slow work that follows; returns False only if one of these steps throws.
    ''' </summary>
    Function SetStatus(sText As String, Optional cBackColor As Drawing.Color = Nothing) As Boolean

        Dim bRetVal As Boolean

        ' Initialize the return value with "False"
        bRetVal = False

        Try
            ' Log the Text
            WriteToProgramLog(sText)


            ' Set The Text
            lblStatus.Text = sText

            ' Set The Color
            If cBackColor = Nothing Then
                ' An omitted colour arrives as the default Color, which compares equal to Nothing
                ' and so selects ButtonFace.
                lblStatus.BackColor = System.Drawing.SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If

            ' Invalidate and make sure it is Refreshed
            lblStatus.Invalidate()

            ' Repainting now keeps the status from waiting until the handler returns.
            Me.Refresh()

            ' Adjust the SetStatus to true
            bRetVal = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl)
        End Try

        ' Return the SetStatus (True/False)
        Return bRetVal

    End Function

    Private Sub cmdShowColumns_Click(sender As Object, e As EventArgs) Handles cmdShowColumns.Click

        ' When mbSowAllColumns is True, the five optional columns get fixed pixel widths back and
        ' the button turns green; otherwise their widths are set to 0, which hides them.
        If mbSowAllColumns Then
            mbSowAllColumns = False
            ListView1.Columns(Stations_List_Column.AnyDesk_ID).Width = 92
            ListView1.Columns(Stations_List_Column.Up_Since).Width = 159
            ListView1.Columns(Stations_List_Column.Mikrotik).Width = 64
            ListView1.Columns(Stations_List_Column.Ilo_Result).Width = 243
            ListView1.Columns(Stations_List_Column.WinVer).Width = 427
            cmdShowColumns.BackColor = Color.LightGreen
        Else
            mbSowAllColumns = True
            ListView1.Columns(Stations_List_Column.AnyDesk_ID).Width = 0
            ListView1.Columns(Stations_List_Column.Up_Since).Width = 0
            ListView1.Columns(Stations_List_Column.Mikrotik).Width = 0
            ListView1.Columns(Stations_List_Column.Ilo_Result).Width = 0
            ListView1.Columns(Stations_List_Column.WinVer).Width = 0
            cmdShowColumns.BackColor = SystemColors.Control
        End If

    End Sub

    Private Sub cmdHelp_Click(sender As Object, e As EventArgs) Handles cmdHelp.Click

        ' The search box is cleared before reloading, so the list comes back without the text
        ' filter.
        txtSearch.Text = ""
        LoadMyStationList()

    End Sub

End Class
