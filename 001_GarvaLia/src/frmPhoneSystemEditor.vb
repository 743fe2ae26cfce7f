' Edits one phone system record stored in the sugarcrm tables and shows the extensions and trunks
' linked to it. LoadTheForm clears the controls and, when given an id, fills them through
' LoadTheRecord, then fills both lists before showing the form modally over the caller. Every
' query, save and delete reads the record id from lblID, so that label is the shared key and must
' be set before any load. All reads go through modREST.RESTBigGet with SQL built here, and writes
' go through WritePhoneSystemToDB and DeleteMySugarRowUsingREST. mbOK becomes LoadTheForm's return
' value once the dialog closes, and the child editors report back the same way, so a list is
' reloaded only when its editor returns True.
Imports CandyWrapper
Imports MySql.Data.MySqlClient

Public Class frmPhoneSystemEditor
    ''' <summary>
    ''' Passed as the first argument of every WriteToErrorLog call in this form, so log entries
    ''' identify where they came from.
    ''' </summary>
    Private msModuleName As String = "PhoneSystemEditor"
    ''' <summary>
    ''' Reset to False by LoadTheForm and set True only after a successful save or delete, just
    ''' before Close, so cancelling the dialog makes LoadTheForm return False.
    ''' </summary>
    Private mbOK As Boolean = False
    ''' <summary>
    ''' The members follow the column order LoadTheExtensionList fills: the id as the item text,
    ''' then name, first and last name, model, location, IP and MAC address.
    ''' </summary>
    Private Enum ColList
        ID
        ExtensionNumber
        FirstName
        LastName
        Model
        Location
        IPAddress
        MacAddress
    End Enum
    ''' <summary>
    ''' Checks five required fields. A field that trims to empty turns light pink, so a value made
    ''' only of spaces counts as missing, and a filled field is set back to the window colour. Every
    ''' field is checked rather than stopping at the first, so all missing ones are marked at once.
    ''' For example, a blank URL and password give iCount = 2 and the function returns False. It
    ''' also returns False if an exception is logged.
    ''' </summary>
    Private Function ValidateControls() As Boolean
        ValidateControls = False
        Try
            Dim iCount As Integer = 0

            If txtFriendlyName.Text.Trim() = "" Then
                iCount += 1
                txtFriendlyName.BackColor = Color.LightPink
            Else
                txtFriendlyName.BackColor = System.Drawing.SystemColors.Window
            End If
            If txtURL.Text.Trim() = "" Then
                iCount += 1
                txtURL.BackColor = Color.LightPink
            Else
                txtURL.BackColor = System.Drawing.SystemColors.Window
            End If
            If txtUserName.Text.Trim() = "" Then
                iCount += 1
                txtUserName.BackColor = Color.LightPink
            Else
                txtUserName.BackColor = System.Drawing.SystemColors.Window
            End If
            If txtUserPassword.Text.Trim() = "" Then
                iCount += 1
                txtUserPassword.BackColor = Color.LightPink
            Else
                txtUserPassword.BackColor = System.Drawing.SystemColors.Window
            End If
            If txtMacAddress.Text.Trim() = "" Then
                iCount += 1
                txtMacAddress.BackColor = Color.LightPink
            Else
                txtMacAddress.BackColor = System.Drawing.SystemColors.Window
            End If

            ValidateControls = (iCount = 0)

        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "ValidateControls", ex.Message, Erl())
        End Try
    End Function
    ''' <summary>
    ''' Also empties lblID and txtAccount.Tag, which hold the record id and account id the save
    ''' reads. A form opened for a new record therefore saves with an empty id and no account until
    ''' one is picked.
    ''' </summary>
    Private Sub ClearControls()
        Try
            lblID.Text = ""
            txtFriendlyName.Text = ""
            txtAccount.Text = ""
            txtAccount.Tag = ""
            txtDescription.Text = ""
            txtExternalIP.Text = ""
            txtFQDN.Text = ""
            txtInternalIP.Text = ""
            txtLastReboot.Text = ""
            txtMacAddress.Text = ""
            txtModel.Text = ""
            txtSerialNumber.Text = ""
            txtUpTime.Text = ""
            txtURL.Text = ""
            txtUserName.Text = ""
            txtUserPassword.Text = ""
            lblLastModified.Text = "N/A"
            chkObserve.Checked = False
            cboSystemType.SelectedIndex = -1

            lstExtensions.Items.Clear()
            lstTrunks.Items.Clear()

        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "ClearControls", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Left empty; the controls are filled by LoadTheForm before ShowDialog rather than on the Load
    ''' event.
    ''' </summary>
    Private Sub PhoneSystemEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Entry point used by other forms. An empty ID opens a blank form for a new record. Otherwise
    ''' the two lists are loaded only if LoadTheRecord found the row, and their own results are not
    ''' acted on. ID and CallingForm are passed ByRef but are not reassigned here.
    ''' </summary>
    Public Function LoadTheForm(ByRef ID As String, ByRef CallingForm As Form) As Boolean
        LoadTheForm = False
        Try
            ClearControls()
            mbOK = False

            If ID <> "" Then
                lblID.Text = ID
                If LoadTheRecord() Then
                    If LoadTheExtensionList() Then

                    End If
                    If LoadTheTrunkList() Then

                    End If
                End If
            End If

            ' Blocks until the form closes; the save and delete handlers set mbOK before closing,
            ' and that value is returned here.
            ShowDialog(CallingForm)

            LoadTheForm = mbOK

        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
    End Function
    ''' <summary>
    ''' Reads the record whose id is in lblID. The LEFT JOIN keeps a system with no linked account,
    ''' leaving AccountName blank. If several rows came back, each would overwrite the controls and
    ''' the last row's values would remain. The function returns True when at least one row exists.
    ''' </summary>
    Private Function LoadTheRecord() As Boolean
        LoadTheRecord = False

        Dim dt As DataTable = New DataTable
        Try
            Dim sSQL As String = ""
            sSQL += " SELECT `gr_phone_system`.`id`, `gr_phone_system`.`observe`, `gr_phone_system`.`name` AS `FirendlyName`, `gr_phone_system`.`description`, `gr_phone_system`.`fqdn` "
            sSQL += "     , `gr_phone_system`.`external_ip`, `gr_phone_system`.`internal_ip`, `gr_phone_system`.`last_reboot`, `gr_phone_system`.`uptime` "
            sSQL += "     , `gr_phone_system`.`user_name`, `gr_phone_system`.`user_password`, `gr_phone_system`.`url`, `gr_phone_system`.`system_type` "
            sSQL += "     , `gr_phone_system`.`serial_number`, `gr_phone_system`.`mac_address`, `gr_phone_system`.`account_id_c` "
            sSQL += "     , `accounts`.`name` AS `AccountName`, `gr_phone_system`.`Model`, `gr_phone_system`.`date_modified` "
            sSQL += " FROM `sugarcrm`.`gr_phone_system` "
            sSQL += " LEFT JOIN `sugarcrm`.`accounts` ON (`gr_phone_system`.`account_id_c` = `accounts`.`id`) "
            ' Backslashes and single quotes in the id are doubled before it is placed inside the
            ' quotes, so an id such as O'Brien becomes O''Brien in the SQL text.
            sSQL += " WHERE (`gr_phone_system`.`id` = '" & lblID.Text.Replace("\", "\\").Replace("'", "''") & "'); "

            dt = modREST.RESTBigGet(sSQL)
            If dt.Rows.Count > 0 Then
                Dim j As Integer = 0
                For j = 0 To dt.Rows.Count - 1
                    txtFriendlyName.Text = dt.Rows(j)("FirendlyName").ToString
                    txtAccount.Text = dt.Rows(j)("AccountName").ToString
                    txtAccount.Tag = dt.Rows(j)("account_id_c").ToString
                    txtDescription.Text = dt.Rows(j)("description").ToString
                    txtExternalIP.Text = dt.Rows(j)("external_ip").ToString
                    txtFQDN.Text = dt.Rows(j)("fqdn").ToString
                    txtInternalIP.Text = dt.Rows(j)("internal_ip").ToString
                    txtLastReboot.Text = dt.Rows(j)("last_reboot").ToString
                    txtMacAddress.Text = dt.Rows(j)("mac_address").ToString
                    txtModel.Text = dt.Rows(j)("Model").ToString
                    ' The box is checked only when the observe value equals 1; any other value
                    ' leaves it clear.
                    chkObserve.Checked = IIf(MakeZeroIfNull(dt.Rows(j)("observe"), "") = 1, True, False)
                    txtSerialNumber.Text = dt.Rows(j)("serial_number").ToString
                    txtUpTime.Text = dt.Rows(j)("uptime").ToString
                    txtURL.Text = dt.Rows(j)("url").ToString
                    txtUserName.Text = dt.Rows(j)("user_name").ToString
                    txtUserPassword.Text = dt.Rows(j)("user_password").ToString
                    cboSystemType.Text = dt.Rows(j)("system_type").ToString
                    lblLastModified.Text = dt.Rows(j)("date_modified").ToString
                Next
                LoadTheRecord = True
            End If

        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "LoadTheRecord", ex.Message, Erl())
        Finally
            ' Runs whether or not the query threw, so the table is always disposed.
            dt.Dispose()
            dt = Nothing
        End Try
    End Function
    ''' <summary>
    ''' The backgrounds of all trunk rows are reset first, so a row that was pink on an earlier load
    ''' but is no longer down loses its colour. SubItems(3) is the Yes/No required column and
    ''' SubItems(2) is the connection status, matching the order LoadTheTrunkList adds them.
    ''' </summary>
    Private Sub CountErrors()
        Try
            SetBackColorOfListviewItems(lstTrunks, SystemColors.Window)
            Dim iErrorCount = 0
            Dim lvItem As ListViewItem

            For Each lvItem In lstTrunks.Items
                If TrunkIsDown(lvItem.SubItems(3).Text, lvItem.SubItems(2).Text) Then
                    lvItem.BackColor = System.Drawing.Color.LightPink
                    iErrorCount += 1
                End If
            Next
            lblErrorCount.Text = iErrorCount

        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "CountErrors", ex.Message, Erl())
        End Try
    End Sub
    ''' <summary>
    ''' The ListViewRemember_class object is built from the list before Clear, and its
    ''' ReselectOriginal is called after the refill, so whatever it captured comes from the old
    ''' items. The query walks the relation table from the system id to its extensions, sorted by
    ''' name. The result is True even when no rows come back, and errors are logged under the name
    ''' LoadTheList.
    ''' </summary>
    Private Function LoadTheExtensionList() As Boolean
        LoadTheExtensionList = False

        Dim dt As New DataTable
        Try
            Dim lvObj As ListViewRemember_class
            Dim sSQL As String
            lvObj = New ListViewRemember_class(lstExtensions)
            lstExtensions.Items.Clear()

            sSQL = ""
            sSQL += " SELECT `gr_phone_extensions`.* "
            sSQL += " FROM `sugarcrm`.`gr_phone_extensions` "
            sSQL += " INNER JOIN `sugarcrm`.`gr_phone_system_gr_phone_extensions_c` ON (`gr_phone_extensions`.`id` = `gr_phone_system_gr_phone_extensions_c`.`gr_phone_system_gr_phone_extensionsgr_phone_extensions_idb`) "
            sSQL += " WHERE (`gr_phone_system_gr_phone_extensions_c`.`gr_phone_system_gr_phone_extensionsgr_phone_system_ida` = '" & lblID.Text.Replace("\", "\\").Replace("'", "''") & "') "
            sSQL += " ORDER BY `gr_phone_extensions`.`name` ASC; "

            dt = modREST.RESTBigGet(sSQL)

            If dt.Rows.Count > 0 Then
                Dim i As Integer = 0
                For i = 0 To dt.Rows.Count - 1
                    Dim lvItem As New ListViewItem
                    ' The id is the item text, which the open and delete handlers read back as the
                    ' key of the selected extension.
                    lvItem.Text = dt.Rows(i)("id").ToString
                    lvItem.SubItems.Add(dt.Rows(i)("name").ToString)
                    lvItem.SubItems.Add(dt.Rows(i)("first_name").ToString)
                    lvItem.SubItems.Add(dt.Rows(i)("last_name").ToString)
                    lvItem.SubItems.Add(dt.Rows(i)("model").ToString)
                    lvItem.SubItems.Add(dt.Rows(i)("location").ToString)
                    lvItem.SubItems.Add(dt.Rows(i)("ip_address").ToString)
                    lvItem.SubItems.Add(dt.Rows(i)("mac_address").ToString)
                    lstExtensions.Items.Add(lvItem)
                Next
                LoadTheExtensionList = True
            End If
            lvObj.ReselectOriginal()
            lvObj = Nothing

            ' The count is taken after the refill, so it shows zero when nothing is linked.
            lblListCount.Text = lstExtensions.Items.Count

            LoadTheExtensionList = True
        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "LoadTheList", ex.Message, Erl())
        Finally
            dt.Dispose()
            dt = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Mirrors LoadTheExtensionList but for trunks. ReselectOriginal is called only when rows came
    ''' back, and each reload ends by recolouring rows through CountErrors.
    ''' </summary>
    Private Function LoadTheTrunkList() As Boolean
        LoadTheTrunkList = False

        Dim dt As New DataTable
        Try
            Dim lvObj As ListViewRemember_class
            Dim sSQL As String
            lvObj = New ListViewRemember_class(lstTrunks)
            lstTrunks.Items.Clear()

            sSQL = ""
            sSQL += " SELECT `gr_phone_trunks`.* "
            sSQL += " FROM `sugarcrm`.`gr_phone_trunks` "
            sSQL += " INNER JOIN `sugarcrm`.`gr_phone_system_gr_phone_trunks_c` ON (`gr_phone_trunks`.`id` = `gr_phone_system_gr_phone_trunks_c`.`gr_phone_system_gr_phone_trunksgr_phone_trunks_idb`) "
            sSQL += " WHERE (`gr_phone_system_gr_phone_trunks_c`.`gr_phone_system_gr_phone_trunksgr_phone_system_ida` = '" & lblID.Text.Replace("\", "\\").Replace("'", "''") & "') "
            sSQL += " ORDER BY `gr_phone_trunks`.`name` ASC; "

            dt = modREST.RESTBigGet(sSQL)

            ' With no trunk rows, the count and error labels show zero and the function returns
            ' False.
            If dt.Rows.Count > 0 Then
                Dim i As Integer = 0
                For i = 0 To dt.Rows.Count - 1
                    Dim lvItem As New ListViewItem

                    lvItem.Text = dt.Rows(i)("id").ToString
                    lvItem.SubItems.Add(dt.Rows(i)("name").ToString)
                    lvItem.SubItems.Add(dt.Rows(i)("connection_status").ToString)
                    ' Val reads the leading number of the text, so "1" shows as Yes, while "0",
                    ' blank or non-numeric text shows as No. TrunkIsDown later reads this Yes/No
                    ' text.
                    lvItem.SubItems.Add(IIf(Val(dt.Rows(i)("required").ToString) = 1, "Yes", "No"))
                    lvItem.SubItems.Add(DateFromDBToString(dt.Rows(i)("date_modified").ToString, True))

                    lstTrunks.Items.Add(lvItem)
                Next
                lvObj.ReselectOriginal()
                lvObj = Nothing
                LoadTheTrunkList = True
            End If
            lblTrunkListCount.Text = lstTrunks.Items.Count
            ' This also runs after the refresh button and after the trunk editor saves, so the
            ' pink rows and the error count always match the current list.
            CountErrors()

        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "LoadTheTrunkList", ex.Message, Erl())
        Finally
            dt.Dispose()
            dt = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Nothing is written unless all required fields are filled, and the form stays open if
    ''' validation or the write fails. The id comes from lblID, which is empty for a new record. The
    ''' account id comes from txtAccount.Tag, which LoadTheRecord sets from account_id_c. Observe is
    ''' stored as 1 or 0.
    ''' </summary>
    Private Sub SaveToolStripButton_Click(sender As Object, e As EventArgs) Handles SaveToolStripButton.Click
        Try
            If ValidateControls() Then
                Dim oRec As New PhoneSystem_Struc
                oRec.account_id_c = txtAccount.Tag
                oRec.description = txtDescription.Text
                oRec.external_ip = txtExternalIP.Text
                oRec.fqdn = txtFQDN.Text
                oRec.FriendlyName = txtFriendlyName.Text
                oRec.id = lblID.Text
                oRec.internal_ip = txtInternalIP.Text
                oRec.last_reboot = txtLastReboot.Text
                oRec.mac_address = txtMacAddress.Text
                oRec.Model = txtModel.Text
                oRec.serial_number = txtSerialNumber.Text
                oRec.system_type = cboSystemType.Text
                oRec.uptime = txtUpTime.Text
                oRec.observe = IIf(chkObserve.Checked, 1, 0)
                oRec.url = txtURL.Text
                oRec.user_name = txtUserName.Text
                oRec.user_password = txtUserPassword.Text

                If WritePhoneSystemToDB(oRec, True) Then
                    mbOK = True
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "SaveToolStripButton_Click", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Opens the extension editor on the selected item's id, which is its Text. The list is
    ''' reloaded only when the editor returns True, so a cancelled edit leaves the list as it was.
    ''' </summary>
    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles lstExtensions.DoubleClick
        If lstExtensions.SelectedItems.Count > 0 Then
            If My.Forms.frmPhoneSystemsExtensionEditor.LoadTheForm(lstExtensions.SelectedItems(0).Text, Me) Then
                LoadTheExtensionList()
            End If
        End If
    End Sub

    Private Sub cmdExtensionsOpen_Click(sender As Object, e As EventArgs) Handles cmdExtensionsOpen.Click
        ' The handler ignores its arguments, so passing Nothing lets the button reuse the
        ' double-click path.
        ListView1_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub cmdExtensionsNew_Click(sender As Object, e As EventArgs) Handles cmdExtensionsNew.Click
        ' An empty id makes the extension editor start a new record.
        If My.Forms.frmPhoneSystemsExtensionEditor.LoadTheForm("", Me) Then
            LoadTheExtensionList()
        End If
    End Sub

    Private Sub lstTrunks_DoubleClick(sender As Object, e As EventArgs) Handles lstTrunks.DoubleClick
        If lstTrunks.SelectedItems.Count > 0 Then
            ' SubItems(0).Text is the item's own text, which is the trunk id.
            If My.Forms.frmPhoneSystemsTrunkEditor.LoadTheForm(lstTrunks.SelectedItems(0).SubItems(0).Text, Me) Then
                LoadTheTrunkList()
            End If
        End If
    End Sub

    Private Sub lstTrunks_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstTrunks.SelectedIndexChanged

    End Sub

    Private Sub cmdRefreshTheList_Click(sender As Object, e As EventArgs) Handles cmdRefreshTheList.Click
        ' Reloads the trunks only, which also recounts errors through CountErrors.
        LoadTheTrunkList()
    End Sub

    Private Sub ToolStripButton5_Click(sender As Object, e As EventArgs) Handles ToolStripButton5.Click
        ' Reloads the extensions only.
        LoadTheExtensionList()
    End Sub

    ''' <summary>
    ''' A required trunk ("Yes", or 1) whose status reads "Not ..." or "... Down" is a problem;
    ''' frmPhoneSystemsWarning lists them too.
    ''' </summary>
    Friend Shared Function TrunkIsDown(ByVal sRequired As String, ByVal sStatus As String) As Boolean
        ' Matching is by substring after upper-casing, so "yes" with "Cannot connect" counts as
        ' down because CANNOT contains NOT, while "No" with "Down" does not. Or and And evaluate
        ' both sides, so both strings must be non-Nothing.
        Return (sRequired.ToUpper.Contains("YES") Or sRequired = "1") And (sStatus.ToUpper.Contains("NOT") Or sStatus.ToUpper.Contains("DOWN"))
    End Function

    Private Sub cmdAccount_Click(sender As Object, e As EventArgs) Handles cmdAccount.Click
        Try
            ' Gives the picker the account id held in txtAccount.Tag and the account name shown in
            ' txtAccount.
            frmPickAccount.LoadTheForm(txtAccount.Tag, txtAccount.Text, Me)
        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "cmdAccount_Click", ex.Message, Erl())
        End Try
    End Sub

    ' Deletes the list's selected row of sTable and its relation row; True when it was deleted.
    Private Function DeleteSelected(ByVal lv As ListView, ByVal sTable As String, ByVal sRelationTable As String, ByVal sRelationField As String) As Boolean
        DeleteSelected = False
        ' AndAlso means the confirmation is asked only when a row is selected.
        If lv.SelectedItems.Count > 0 AndAlso ConfirmDeletion() Then
            ' The relation row whose relation field equals the selected id is deleted first and
            ' its result is ignored. Only the main row's result, compared with "1", decides the
            ' return value and therefore whether the caller reloads.
            DeleteMySugarRowUsingREST(sRelationTable, sRelationField, lv.SelectedItems(0).Text)
            DeleteSelected = DeleteMySugarRowUsingREST(sTable, "id", lv.SelectedItems(0).Text) = "1"
        End If
    End Function

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        ' Only an existing record can be deleted. A blank form has no id, so the button does
        ' nothing there.
        If lblID.Text <> "" AndAlso ConfirmDeletion() Then
            If DeleteMySugarRowUsingREST("gr_phone_system", "id", lblID.Text) = "1" Then
                ' Setting mbOK makes LoadTheForm return True, so the caller can tell the record
                ' changed.
                mbOK = True
                Me.Close()
            End If
        End If
    End Sub

    Private Sub cmdExtensionsDelete_Click(sender As Object, e As EventArgs) Handles cmdExtensionsDelete.Click
        ' Deletes the selected extension and its link to a system, then reloads the list only if
        ' the extension row itself was deleted.
        If DeleteSelected(lstExtensions, "gr_phone_extensions", "gr_phone_system_gr_phone_extensions_c", "gr_phone_system_gr_phone_extensionsgr_phone_extensions_idb") Then LoadTheExtensionList()
    End Sub

    Private Sub ToolStripButton2_Click(sender As Object, e As EventArgs) Handles ToolStripButton2.Click
        ' Opens the trunk editor on an empty id for a new trunk and reloads the trunks if it
        ' reports success.
        If My.Forms.frmPhoneSystemsTrunkEditor.LoadTheForm("", Me) Then
            LoadTheTrunkList()
        End If
    End Sub

    Private Sub ToolStripButton3_Click(sender As Object, e As EventArgs) Handles ToolStripButton3.Click
        ' Reuses the double-click path to open the selected trunk; nothing happens if no row is
        ' selected.
        lstTrunks_DoubleClick(Nothing, Nothing)
    End Sub

    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        ' Deletes the selected trunk and its link row, then reloads and recounts errors only when
        ' the trunk row was deleted.
        If DeleteSelected(lstTrunks, "gr_phone_trunks", "gr_phone_system_gr_phone_trunks_c", "gr_phone_system_gr_phone_trunksgr_phone_trunks_idb") Then LoadTheTrunkList()
    End Sub
End Class
