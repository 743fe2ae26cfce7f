' Edits one station record in a modal dialog. LoadTheForm resets the controls, applies per-user
' permissions and default schedule choices, calls LoadTheRecord to fill the controls from the
' station row and its account link, then shows the form and returns mbOK once it closes.
' LoadTheRecord also fills moStation, and cmdSave_Click later copies the controls back into that
' same structure before passing it to SaveStation, so fields with no control go back as they were
' read. The station's account link is written separately through SaveAccountLink. A blank
' configured account is written straight to the field by cmdConfigAccountClear_Click. Any
' successful write during the session sets mbOK, so the caller learns that something changed even
' if the user then cancels.
Imports System.Security.Cryptography
Imports CandyWrapper
Imports System.Management
Imports System.ComponentModel
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Partial Public Class frmStation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts a message in the status label and repaints at once, so the message shows before the
    ''' caller's next blocking step. Returns True unless setting the label throws.
    ''' </summary>
    Public Function SetStatus(ByVal sText As String, Optional ByVal cBackColor As Color = Nothing) As Boolean

        SetStatus = False

        Try

            'Set the status text
            lblStatus.Text = sText

            ' An omitted colour arrives as Nothing, which for the Color structure is Color.Empty,
            ' so both give the neutral ButtonFace background. Callers pass LightPink to flag a
            ' failure.
            If cBackColor = Nothing Then
                lblStatus.BackColor = SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If

            'Force the screen to refresh to 
            'display the new status
            lblStatus.Invalidate()

            Me.Refresh()

            SetStatus = True

        Catch ex As Exception

            ' Errors are logged rather than shown, and the function keeps the False it was given
            ' at the start.
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl)

        End Try

    End Function
    ''' <summary>
    ''' Counts blank required fields and returns True only when the count is zero. Only the friendly
    ''' name is highlighted. A blank id or local id fails silently, so the user sees just the status
    ''' message. Example: a friendly name of three spaces trims to "", the count becomes 1, the box
    ''' turns pink and the result is False.
    ''' </summary>
    Private Function ValidateControls() As Boolean

        ValidateControls = False

        Try

            Dim iErrorCount As Integer

            iErrorCount = 0

            ' txtStationLocalID is only filled by LoadTheRecord, so a form whose record never
            ' loaded always fails here.
            If txtStationLocalID.Text.Trim = "" Then iErrorCount = iErrorCount + 1

            If txtID.Text.Trim = "" Then iErrorCount = iErrorCount + 1

            'SPECIFIC TO THIS SCREEN
            If txtFriendlyName.Text.Trim = "" Then
                iErrorCount = iErrorCount + 1
                txtFriendlyName.BackColor = Color.LightPink
            Else
                ' Resetting the colour on each check removes the pink once the user has filled the
                ' field in.
                txtFriendlyName.BackColor = SystemColors.Window
            End If

            If iErrorCount > 0 Then
                ValidateControls = False
            Else
                ValidateControls = True
            End If

        Catch ex As Exception

            WriteToErrorLog(msModuleName, "ValidateControls", ex.Message, Erl)

        End Try

    End Function

    ''' <summary>
    ''' Empties the controls between records so values from the previous station cannot survive a
    ''' failed load. Any exception is swallowed, leaving the remaining controls as they were.
    ''' </summary>
    Private Sub ClearControls()

        Try

            Me.txtFriendlyName.Text = ""
            txtOperatingSystem.Text = ""
            txtOSVersion.Text = ""
            txtSystemType.Text = ""
            txtCpuName.Text = ""
            txtCpuIdentifier.Text = ""
            txtCpuSpeed.Text = ""
            txtTotalMemory.Text = ""
            txtFreeMemory.Text = ""
            txtAccount.Text = ""
            ' The Tag holds the linked account id and is cleared together with the shown name.
            txtAccount.Tag = ""
            txtComputerName.Text = ""
            txtComputerModel.Text = ""
            txtManufacturer.Text = ""
            txtUpTimeInSeconds.Text = ""
            txtUpTime.Text = ""
            txtWindowsKey.Text = ""
            txtOfficeVersion.Text = ""
            txtOfficeKey.Text = ""

            txtAnyDeskID.Text = ""
            txtAnyDeskName.Text = ""
            txtAnyDeskVersion.Text = ""

            Me.lstHardDrives.Items.Clear()
            Me.lstProcesses.Items.Clear()
            Me.lstServices.Items.Clear()

            Me.txtRunningVersion.Text = ""
            Me.lstActiveSessions.Items.Clear()

            Me.txtIloLastRead.Text = ""
            Me.txtIloResult.Text = ""

            Me.txtInternalIP.Text = ""
            Me.txtExternalIP.Text = ""
            Me.txtIspName.Text = ""
            Me.txtIspCity.Text = ""
            Me.txtInternetSpeed.Text = ""

            Me.txtLocation.Text = ""
            Me.txtCreatedBy.Text = ""
            Me.txtModifiedBy.Text = ""
            Me.txtDateCreated.Text = ""
            Me.txtDateModified.Text = ""
            Me.txtLastCheckedIn.Text = ""

            Me.txtID.Text = ""
            Me.txtStationLocalID.Text = ""

            txtConfigFriendlyName.Text = ""
            chkConfigHdAuto.Checked = False
            txtConfigHardDrives.Text = ""
            chkHdAutoClear.Checked = False
            txtConfigProcessMonitor.Text = ""
            txtConfigServiceMonitor.Text = ""
            ' An index of -1 leaves the combo with no item selected.
            cboConfigServiceInterval.SelectedIndex = -1
            chkConfigAnyDeskUpdate.Checked = False
            chkConfigMonitorThisStation.Checked = False
            chkConfigAlwaysON.Checked = False
            txtConfigAccountName.Text = ""
            lblConfigAccountID.Text = ""
            cboConfigReportToServer.SelectedIndex = -1
            chkConfigIloRead.Checked = False
            txtConfigIloUrl.Text = ""
            txtConfigIloUser.Text = ""
            txtConfigIloPassword.Text = ""
            cboConfigIloVersion.SelectedIndex = -1
            chkConfigSendToStation.Checked = False

        Catch ex As Exception
            'Don't display any errors
        End Try

    End Sub


    ''' <summary>
    ''' Does nothing. All setup is done in LoadTheForm before ShowDialog raises Load.
    ''' </summary>
    Private Sub frmStation_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub


    ''' <summary>
    ''' Entry point for callers. It returns after the dialog closes, with True when any save, link
    ''' or clear succeeded while it was open. ID and CallingForm are only read.
    ''' </summary>
    Public Function LoadTheForm(ByRef ID As String, ByRef CallingForm As Form) As Boolean

        LoadTheForm = False

        Try

            ' Only the user name "adminuser" may edit the friendly name and the account, and only
            ' that user sees the account picker button.
            Me.txtFriendlyName.ReadOnly = gsSugarUserName <> "adminuser"
            Me.txtAccount.ReadOnly = gsSugarUserName <> "adminuser"

            Me.cmdAccount.Visible = gsSugarUserName = "adminuser"

            ' These four combos are not touched by ClearControls, so the defaults set here stay
            ' unless LoadTheRecord finds stored values for them.
            Me.cboConfig_WU_Day.SelectedIndex = 1
            Me.cboConfig_WU_Time.SelectedIndex = 22

            Me.cboRebootDay.SelectedIndex = 3
            Me.cboRebootTime.SelectedIndex = 2

            ' The flag is reset on every call, so the result reflects only this showing of the
            ' form.
            mbOK = False

            ClearControls()

            txtID.Text = ID

            ' With an empty id no query runs. The blank form cannot then be saved, because
            ' ValidateControls rejects a blank txtID.
            If txtID.Text <> "" Then

                If LoadTheRecord() Then
                    SetStatus("Record Loaded Successfully")
                Else
                    SetStatus("Failed to Loaded Record from ID: " & ID)
                End If

            End If

            ' Blocks until the form is closed, with the calling form as owner.
            Me.ShowDialog(CallingForm)

            LoadTheForm = mbOK

        Catch ex As Exception

            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)

        End Try

    End Function

    ' The station as read by LoadTheRecord; keeps the values no control shows for SaveStation.
    Private moStation As Station_Struc

    ''' <summary>
    ''' Reads the gr_stations row of txtID into the controls, and its account link into txtAccount
    ''' (name in Text, account id in Tag). False when no row has that id.
    ''' </summary>
    Friend Function LoadTheRecord() As Boolean

        ' MyData starts as an empty table so the Finally block can always dispose it, even when
        ' the query throws.
        LoadTheRecord = False
        Dim MyData As New DataTable

        Try
            Dim sSQL As String = ""
            sSQL &= " SELECT `gr_stations`.*, `ConfigAccount`.`name` AS `ConfigAccountName`, `Creator`.`user_name` AS `CreatorName`, `Modifier`.`user_name` AS `ModifierName` "
            sSQL &= " FROM `sugarcrm`.`gr_stations` "
            sSQL &= " LEFT JOIN `sugarcrm`.`accounts` AS `ConfigAccount` ON (`gr_stations`.`account_id_c` = `ConfigAccount`.`id`) "
            sSQL &= " LEFT JOIN `sugarcrm`.`users` AS `Creator` ON (`gr_stations`.`created_by` = `Creator`.`id`) "
            sSQL &= " LEFT JOIN `sugarcrm`.`users` AS `Modifier` ON (`gr_stations`.`modified_user_id` = `Modifier`.`id`) "
            ' The id is passed through EscapeSqlValue before being placed inside the quotes.
            sSQL &= " WHERE (`gr_stations`.`id` = '" & EscapeSqlValue(txtID.Text) & "'); "

            MyData = RESTGet(sSQL)
            ' No matching row leaves the result False. Exit Function still runs the Finally block.
            If MyData.Rows.Count = 0 Then Exit Function
            Dim r As DataRow = MyData.Rows(0)

            ' A new structure is made on every load so values read for another station do not
            ' carry over to this one.
            moStation = New Station_Struc
            moStation.ID = txtID.Text
            moStation.StationAccountRelationID = ""
            ' This column has no control, so it is kept only in moStation and is saved back
            ' exactly as read.
            moStation.config_anydesk_auto_update = MakeZeroIfNull(r("config_anydesk_auto_update"))

            ' ToString on a DBNull column gives an empty string, so a null column shows as blank
            ' instead of throwing.
            txtFriendlyName.Text = r("name").ToString
            txtOperatingSystem.Text = r("operating_system").ToString
            txtWindowsKey.Text = r("windows_key").ToString
            txtUpTime.Text = r("up_time").ToString
            txtAnyDeskID.Text = r("anydesk_id").ToString
            txtRunningVersion.Text = r("running_version").ToString
            txtComputerName.Text = r("computer_name").ToString
            txtManufacturer.Text = r("manufacturer").ToString
            txtComputerModel.Text = r("computer_model").ToString
            txtOSVersion.Text = r("os_version").ToString
            txtSystemType.Text = r("system_type").ToString
            txtCpuName.Text = r("cpu_name").ToString
            txtCpuIdentifier.Text = r("cpu_identifier").ToString
            txtCpuSpeed.Text = r("cpu_speed").ToString
            txtTotalMemory.Text = r("total_memory").ToString
            txtFreeMemory.Text = r("free_memory").ToString
            txtUpTimeInSeconds.Text = r("up_time_in_seconds").ToString
            txtOfficeVersion.Text = r("office_version").ToString
            txtOfficeKey.Text = r("office_key").ToString
            txtAnyDeskName.Text = r("anydesk_name").ToString
            txtAnyDeskVersion.Text = r("anydesk_version").ToString
            txtDescription.Text = r("description").ToString
            txtWindowsUpdateLog.Text = r("windows_update_log").ToString
            txtInternalIP.Text = r("internal_ip").ToString
            txtExternalIP.Text = r("external_ip").ToString
            txtIspName.Text = r("isp_name").ToString
            txtIspCity.Text = r("isp_city").ToString
            txtLocation.Text = r("location").ToString
            txtInternetSpeed.Text = r("internet_speed").ToString

            ' Each multi-line column becomes one list row per line. See TextToList for the format.
            TextToList(lstHardDrives, r("hard_drives").ToString)
            TextToList(lstProcesses, r("process_monitor").ToString)
            TextToList(lstServices, r("services_monitor").ToString)
            TextToList(lstActiveSessions, r("active_sessions").ToString)
            txtIloResult.Text = r("ilo_result").ToString
            ' The collector's "date, result" text.
            txtIloLastRead.Text = r("ilo_last_read").ToString

            txtStationLocalID.Text = r("station_local_id").ToString
            ' Date columns go through DateOrBlankFromDatabase. The creator and modifier names come
            ' from the LEFT JOINs and are blank when no user matches.
            txtLastCheckedIn.Text = DateOrBlankFromDatabase(r("last_checked_in"))
            txtDateCreated.Text = DateOrBlankFromDatabase(r("date_entered"))
            txtDateModified.Text = DateOrBlankFromDatabase(r("date_modified"))
            txtCreatedBy.Text = r("CreatorName").ToString
            txtModifiedBy.Text = r("ModifierName").ToString

            txtConfigFriendlyName.Text = r("config_friendly_name").ToString
            ' The configured account id is kept in a label for cmdSave_Click. Its name comes from
            ' the joined accounts row and is blank when no account is configured.
            lblConfigAccountID.Text = r("account_id_c").ToString
            txtConfigAccountName.Text = r("ConfigAccountName").ToString
            ' MakeZeroIfNull turns a null flag into 0, so only a stored value of exactly 1 ticks
            ' the box.
            chkConfigMonitorThisStation.Checked = MakeZeroIfNull(r("monitor_this_station")) = 1
            chkConfigAlwaysON.Checked = MakeZeroIfNull(r("always_on")) = 1
            chkConfigSendToStation.Checked = MakeZeroIfNull(r("send_to_station")) = 1
            chkConfigAnyDeskUpdate.Checked = MakeZeroIfNull(r("config_anydesk_update")) = 1
            ' Numeric settings are set through Text. cmdSave_Click reads them back with Val.
            cboConfigReportToServer.Text = r("config_report_to_server_every").ToString
            txtConfigHardDrives.Text = r("config_hard_drives").ToString
            chkConfigHdAuto.Checked = MakeZeroIfNull(r("config_hd_find_drives_auto")) = 1
            chkHdAutoClear.Checked = MakeZeroIfNull(r("config_hd_auto_clear")) = 1
            txtConfigProcessMonitor.Text = r("config_process_monitor").ToString
            txtConfigServiceMonitor.Text = r("config_services_to_monitor").ToString
            cboConfigServiceInterval.Text = r("config_services_interval").ToString
            chkConfig_WU_Control.Checked = MakeZeroIfNull(r("config_wu_control")) = 1
            ' A blank day or time keeps the default that LoadTheForm selected.
            If r("config_wu_day").ToString <> "" Then cboConfig_WU_Day.SelectedIndex = CInt(r("config_wu_day"))
            ' The stored values are list indexes, matching how cmdSave_Click saves SelectedIndex.
            ' A number outside the item range throws, which lands in the Catch and makes the load
            ' report failure.
            If r("config_wu_time").ToString <> "" Then cboConfig_WU_Time.SelectedIndex = CInt(r("config_wu_time"))
            If r("reboot_day").ToString <> "" Then cboRebootDay.SelectedIndex = CInt(r("reboot_day"))
            If r("reboot_time").ToString <> "" Then cboRebootTime.SelectedIndex = CInt(r("reboot_time"))
            chkConfigIloRead.Checked = MakeZeroIfNull(r("config_ilo_read")) = 1
            txtConfigIloUrl.Text = r("config_ilo_url").ToString
            txtConfigIloUser.Text = r("config_ilo_user").ToString
            txtConfigIloPassword.Text = r("config_ilo_password").ToString
            cboConfigIloVersion.Text = r("config_ilo_version").ToString

            txtMikrotik_Model.Text = r("mikrotik_model").ToString
            txtMikrotik_Firmware.Text = r("mikrotik_firmware").ToString
            txtMikrotik_SerialNumber.Text = r("mikrotik_serialnumber").ToString
            txtMikrotik_ExternalIP.Text = r("mikrotik_externalip").ToString
            txtMikrotik_Cloud.Text = r("mikrotik_cloud").ToString
            txtMikrotik_RemoteRequest.Text = r("mikrotik_remoterequest").ToString
            txtMikrotik_IpServices.Text = r("mikrotik_ipservice").ToString
            lblMikrotik_LastRead.Text = DateOrBlankFromDatabase(r("mikrotik_lastread"))

            chkSfc.Checked = MakeZeroIfNull(r("sfc_run")) = 1
            ' Also set here because assigning Checked the value it already has raises no
            ' CheckedChanged event.
            GroupBoxSfc.Enabled = chkSfc.Checked
            cboSfc_Hour.Text = r("sfc_hour").ToString
            cboSfcMinute.Text = r("sfc_minute").ToString
            txtSfcResult.Text = r("sfc_result").ToString
            lblSfcLastRun.Text = DateOrBlankFromDatabase(r("sfc_lastrun"))

            ' The account link lives in gr_stations_accounts_c.
            If LoadStationRelation(moStation) Then
                ' The account id goes in the Tag and its name is looked up separately. Appending
                ' "" turns a Nothing id into an empty string for the lookup.
                txtAccount.Tag = moStation.AccountID
                txtAccount.Text = GetOneThing("accounts", "id", moStation.AccountID & "", "name")
            End If

            ' Reached only if every assignment ran. An exception part way leaves some controls
            ' filled and returns False.
            LoadTheRecord = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheRecord", ex.Message, Erl)
        Finally
            ' Runs on every path, including the early exit when no row is found.
            MyData.Dispose()
            MyData = Nothing
        End Try

    End Function

    ''' <summary>
    ''' One row a line of the text, its columns separated by commas.
    ''' </summary>
    Private Sub TextToList(ByRef MyList As ListView, ByVal sText As String)
        ' Splitting on both CR and LF, with empty entries removed, handles CRLF, LF-only and
        ' trailing blank lines alike. Example: "C:,100,50" CRLF "D:,200,10" gives two rows. In
        ' each row the first value becomes the item text and the rest become subitems.
        For Each sLine As String In sText.Split(New Char() {vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            MyList.Items.Add(New ListViewItem(sLine.Split(","c)))
        Next
    End Sub

    ''' <summary>
    ''' The first column of every row, separated by commas: what the station reports now.
    ''' </summary>
    Private Function ListToText(ByRef MyList As ListView) As String
        ' For the two rows in the TextToList example this gives "C:,D:". An empty list gives "".
        Dim sItems As New List(Of String)
        For Each MyItem As ListViewItem In MyList.Items
            sItems.Add(MyItem.Text)
        Next
        Return String.Join(",", sItems)
    End Function

    ''' <summary>
    ''' Links the station to the account, in place of the link it had.
    ''' </summary>
    Private Function SaveAccountLink(ByVal sAccountID As String) As Boolean

        ' Returns False, and shows a pink status, when the id is blank or when LoadStationRelation
        ' finds no existing relation. In those cases nothing is written.
        SaveAccountLink = False

        Try
            ' A separate structure is used so moStation, which cmdSave_Click later writes back, is
            ' left untouched.
            Dim MyStation As New Station_Struc
            MyStation.ID = txtID.Text
            MyStation.StationAccountRelationID = ""
            If sAccountID <> "" AndAlso LoadStationRelation(MyStation) Then
                MyStation.AccountID = sAccountID
                SaveAccountLink = SaveStationRelation(MyStation)
            End If
            ' On success the shown account is refreshed from the accounts table, and mbOK tells
            ' the caller that data changed.
            If SaveAccountLink Then
                mbOK = True
                txtAccount.Tag = sAccountID
                txtAccount.Text = GetOneThing("accounts", "id", sAccountID, "name")
                SetStatus("Account Link Saved")
            Else
                SetStatus("Failed to Save the Account Link", Color.LightPink)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveAccountLink", ex.Message, Erl)
        End Try

    End Function

    ''' <summary>
    ''' Refuses to save until ValidateControls passes. It then writes moStation, which still holds
    ''' the values from LoadTheRecord for every field not assigned below.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        Try
            If Not ValidateControls() Then
                SetStatus("Some Required Fields are Missing", Color.LightPink)
                Exit Sub
            End If

            moStation.ID = txtID.Text
            moStation.name = txtFriendlyName.Text
            moStation.config_friendly_name = txtConfigFriendlyName.Text
            ' A blank id here is left out by SaveStation (see cmdConfigAccountClear_Click), so a
            ' save alone cannot remove the configured account.
            moStation.config_account_id_c = lblConfigAccountID.Text
            ' IIf returns an Object, which is converted to the field's type on assignment.
            moStation.MonitorThisStation = IIf(chkConfigMonitorThisStation.Checked, 1, 0)
            moStation.AlwaysOn = IIf(chkConfigAlwaysON.Checked, 1, 0)
            moStation.SendToStation = IIf(chkConfigSendToStation.Checked, 1, 0)
            moStation.config_anydesk_update = IIf(chkConfigAnyDeskUpdate.Checked, 1, 0)
            ' Val reads the leading number of the text. For example "15 min" gives 15, and blank
            ' or non-numeric text gives 0.
            moStation.config_report_to_server_every = Val(cboConfigReportToServer.Text)
            moStation.config_hard_drives = txtConfigHardDrives.Text
            moStation.config_hd_find_drives_auto = IIf(chkConfigHdAuto.Checked, 1, 0)
            moStation.config_hd_auto_clear = IIf(chkHdAutoClear.Checked, 1, 0)
            moStation.config_process_monitor = txtConfigProcessMonitor.Text
            moStation.config_services_to_monitor = txtConfigServiceMonitor.Text
            moStation.config_services_interval = Val(cboConfigServiceInterval.Text)
            moStation.config_wu_control = IIf(chkConfig_WU_Control.Checked, 1, 0)
            ' Schedule choices are stored as list positions, which is the form LoadTheRecord
            ' restores them from. A combo with nothing selected stores -1.
            moStation.config_wu_day = cboConfig_WU_Day.SelectedIndex
            moStation.config_wu_time = cboConfig_WU_Time.SelectedIndex
            moStation.reboot_day = cboRebootDay.SelectedIndex
            moStation.reboot_time = cboRebootTime.SelectedIndex
            moStation.config_ilo_read = IIf(chkConfigIloRead.Checked, 1, 0)
            moStation.config_ilo_url = txtConfigIloUrl.Text
            moStation.config_ilo_user = txtConfigIloUser.Text
            moStation.config_ilo_password = txtConfigIloPassword.Text
            moStation.config_ilo_version = Val(cboConfigIloVersion.Text)
            moStation.sfc_run = IIf(chkSfc.Checked, 1, 0)
            ' The hour and minute are saved as the combo text, not as indexes.
            moStation.sfc_hour = cboSfc_Hour.Text
            moStation.sfc_minute = cboSfcMinute.Text

            ' A failed save leaves mbOK as it was, so an earlier success still reaches the caller.
            If SaveStation(moStation) Then
                mbOK = True
                SetStatus("Record Saved Successfully")
            Else
                SetStatus("Failed to Save the Record", Color.LightPink)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdSave_Click", ex.Message, Erl)
        End Try

    End Sub

    ''' <summary>
    ''' Closing ends ShowDialog, and LoadTheForm then returns whatever mbOK holds.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdReload2_Click(sender As Object, e As EventArgs) Handles cmdReload2.Click
        ' The id is kept aside because ClearControls blanks txtID, which LoadTheRecord reads. Any
        ' unsaved edits are discarded.
        Dim sID As String = txtID.Text
        ClearControls()
        txtID.Text = sID
        If LoadTheRecord() Then
            SetStatus("Record Loaded Successfully")
        Else
            SetStatus("Failed to Loaded Record from ID: " & sID)
        End If
    End Sub

    Private Sub cmdAccount_Click(sender As Object, e As EventArgs) Handles cmdAccount.Click
        Dim sID As String = ""
        Dim sName As String = ""
        ' The picker fills sID through its ByRef parameter. The link is written only when the
        ' picker returns True.
        If frmPickAccount.LoadTheForm(sID, sName, Me) Then SaveAccountLink(sID)
    End Sub

    ''' <summary>
    ''' Uses whatever id the label holds, whether from the load or from cmdConfigAccount_Click. A
    ''' blank label makes SaveAccountLink report failure.
    ''' </summary>
    Private Sub cmdAccountSave_Click(sender As Object, e As EventArgs) Handles cmdAccountSave.Click
        ' Links the station to the account picked on the Configuration tab.
        SaveAccountLink(lblConfigAccountID.Text)
    End Sub

    Private Sub cmdConfigAccount_Click(sender As Object, e As EventArgs) Handles cmdConfigAccount.Click
        ' Passing the Text properties to ByRef parameters makes VB copy them in and write the
        ' returned values back, so the picked id and name land in the label and text box. They
        ' reach the database only on the next save.
        frmPickAccount.LoadTheForm(lblConfigAccountID.Text, txtConfigAccountName.Text, Me)
    End Sub

    Private Sub cmdConfigAccountClear_Click(sender As Object, e As EventArgs) Handles cmdConfigAccountClear.Click
        ' SaveStation leaves a blank account id out, so the clear is written at once.
        If ModifyAFieldOnOneRecord("gr_stations", "account_id_c", "", txtID.Text) Then
            ' The controls are cleared only after the database write succeeds.
            txtConfigAccountName.Text = ""
            lblConfigAccountID.Text = ""
            mbOK = True
            SetStatus("Configured Account Cleared")
        End If
    End Sub

    Private Sub cmdDefaultDrives_Click(sender As Object, e As EventArgs) Handles cmdDefaultDrives.Click
        ' Replaces the configured drive text with the first column of every drive the station last
        ' reported.
        txtConfigHardDrives.Text = ListToText(lstHardDrives)
    End Sub

    Private Sub cmdDefaultProcess_Click(sender As Object, e As EventArgs) Handles cmdDefaultProcess.Click
        ' Replaces the configured process text with the first column of each reported process.
        txtConfigProcessMonitor.Text = ListToText(lstProcesses)
    End Sub

    Private Sub cmdDefaultService_Click(sender As Object, e As EventArgs) Handles cmdDefaultService.Click
        ' Replaces the configured services text with the first column of each reported service.
        txtConfigServiceMonitor.Text = ListToText(lstServices)
    End Sub

    Private Sub chkSfc_CheckedChanged(sender As Object, e As EventArgs) Handles chkSfc.CheckedChanged
        ' The scan settings can be edited only while the scan is switched on.
        GroupBoxSfc.Enabled = chkSfc.Checked
    End Sub

End Class
