' Fills and reads back the account form, loads its contact and miscellaneous lists, and handles
' the form's buttons, list clicks and menus. StructureToControls copies the shared moAccount
' object into the controls. ControlsToStructure copies the controls back into the same object, and
' SaveTheForm then saves it. The contact and misc lists are refilled from SQL text sent through
' RESTGet, keyed by the account id held in lblID. Most dialog handlers reload the matching list
' only when the dialog's LoadTheForm returns True. Every method logs its exceptions through
' WriteToErrorLog instead of letting them reach the caller.
Imports System.Data.Odbc
Imports MySql.Data.MySqlClient
Partial Public Class frmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when every assignment runs; any exception is logged and the function
    ''' returns False, leaving the controls partly filled. moAccount must be set before the call.
    ''' </summary>
    Private Function StructureToControls() As Boolean

        StructureToControls = False

        Try

            ' lblID holds the account key that the list queries, dialogs, dial calls and remote
            ' commands below all read back from the label.
            lblID.Text = moAccount.ID
            txtAddress.Text = moAccount.Address
            txtAmmyID.Text = moAccount.AmmyID
            txtAmmyyPass.Text = moAccount.AmmyPass
            txtAnyDeskID.Text = moAccount.AnyDeskID
            txtAnyDeskPass.Text = moAccount.AnyDeskPass
            txtCellular.Text = moAccount.Cellular
            txtCellularName.Text = moAccount.CellularName
            txtCity.Text = moAccount.City
            ' The index first: Mono keeps the last company selected when the text is only blanked.
            cboCompany.SelectedIndex = -1
            cboCompany.Text = moAccount.Company
            txtCountry.Text = moAccount.Country
            txtData.Text = moAccount.Data
            txtDataExtension.Text = moAccount.DataExtension
            txtFax.Text = moAccount.Fax
            rbCustomerYes.Checked = moAccount.IsCustomer
            rbCustomerYes.Checked = (moAccount.IsCustomer = 1)
            rbCustomerNo.Checked = (moAccount.IsCustomer = 0)
            txtLmiAddress.Text = moAccount.LmiAddress
            txtLmiPass.Text = moAccount.LmiPass
            txtLmiUser.Text = moAccount.LmiUser
            txtServerPass.Text = moAccount.MainAdminPass
            txtServerUser.Text = moAccount.MainAdminUser
            txtName.Text = moAccount.Name
            txtOther.Text = moAccount.Other
            txtOtherName.Text = moAccount.OtherName
            txtPager.Text = moAccount.Pager
            txtPagerName.Text = moAccount.PagerName
            txtPhone.Text = moAccount.Phone
            txtPollerID.Text = moAccount.PollerID
            txtPostalCode.Text = moAccount.PostalCode
            cboProfileType.Text = moAccount.ProfileType
            txtProvince.Text = moAccount.Province
            txtReferenceNumber.Text = moAccount.Reference
            txtTvID.Text = moAccount.TvID
            txtTvPass.Text = moAccount.TvPass
            txtNotes.Text = moAccount.Notes

            ' The Yes/No pair is set again after all fields are filled. A value of 1 checks Yes
            ' and 0 checks No; any other value sets both to False, so neither button shows as
            ' checked.
            rbCustomerYes.Checked = (moAccount.IsCustomer = 1)
            rbCustomerNo.Checked = (moAccount.IsCustomer = 0)

            txtDns_P.Text = moAccount.Dns_P
            txtDns_S.Text = moAccount.Dns_S
            txtDns_W.Text = moAccount.Dns_W
            txtIp_P.Text = moAccount.Ip_P
            txtIp_S.Text = moAccount.Ip_S
            txtIp_W.Text = moAccount.Ip_W
            txtInternetLogonName_P.Text = moAccount.InternetLogonName_P
            txtInternetLogonName_S.Text = moAccount.InternetLogonName_S
            txtInternetLogonName_W.Text = moAccount.InternetLogonName_W
            txtInternetLogonPass_P.Text = moAccount.InternetLogonPass_P
            txtInternetLogonPass_S.Text = moAccount.InternetLogonPass_S
            txtInternetLogonPass_W.Text = moAccount.InternetLogonPass_W
            txtInternetMemo.Text = moAccount.InternetMemo
            txtDomain_P.Text = moAccount.DomainName_P
            txtDomain_S.Text = moAccount.DomainName_S
            txtDomain_W.Text = moAccount.DomainName_W
            txtHs_P.Text = moAccount.HsNumber_P
            txtHs_S.Text = moAccount.HsNumber_S
            txtHs_W.Text = moAccount.HsNumber_W

            StructureToControls = True

        Catch ex As Exception
            ' Erl passes the line number of the failing statement when the code has numbered
            ' lines; otherwise it passes 0.
            WriteToErrorLog(msModuleName, "StructureToControls", ex.Message, Erl)
        End Try

    End Function

    ''' <summary>
    ''' The reverse of StructureToControls, but not a mirror of it: it also reads CompanyID,
    ''' LmiAccountUser and LmiAccountPassword, which StructureToControls does not write to the
    ''' controls. Returns False after logging when any assignment throws, for example when moAccount
    ''' is Nothing.
    ''' </summary>
    Private Function ControlsToStructure() As Boolean

        ControlsToStructure = False

        Try

            ' The account's identity comes back from the label, so the record saved is whichever
            ' id StructureToControls or a clear last put there.
            moAccount.ID = lblID.Text
            moAccount.Reference = txtReferenceNumber.Text
            moAccount.ProfileType = cboProfileType.Text
            moAccount.Name = txtName.Text
            moAccount.Company = cboCompany.Text
            ' When no list item is selected, for example when typed text matches no entry,
            ' CompanyID is left empty while Company keeps the typed text; SaveTheForm then saves
            ' that text as a corporation.
            If cboCompany.SelectedItem Is Nothing Then
                moAccount.CompanyID = ""
            Else
                ' The item's value member supplies the key, while Company keeps the display text
                ' from the line above.
                moAccount.CompanyID = cboCompany.SelectedItem.value
            End If
            ' The radio pair is stored as a number: Yes gives 1, and No or neither gives 0.
            moAccount.IsCustomer = IIf(rbCustomerYes.Checked, 1, 0)
            moAccount.Address = txtAddress.Text
            moAccount.City = txtCity.Text
            moAccount.Province = txtProvince.Text
            moAccount.Country = txtCountry.Text
            moAccount.PostalCode = txtPostalCode.Text
            moAccount.Phone = txtPhone.Text
            moAccount.Fax = txtFax.Text
            moAccount.PollerID = txtPollerID.Text
            moAccount.Data = txtData.Text
            moAccount.DataExtension = txtDataExtension.Text
            moAccount.Cellular = txtCellular.Text
            moAccount.CellularName = txtCellularName.Text
            moAccount.Pager = txtPager.Text
            moAccount.PagerName = txtPagerName.Text
            moAccount.Other = txtOther.Text
            moAccount.OtherName = txtOtherName.Text
            moAccount.Notes = txtNotes.Text
            moAccount.MainAdminUser = txtServerUser.Text
            moAccount.MainAdminPass = txtServerPass.Text

            moAccount.AnyDeskID = txtAnyDeskID.Text
            moAccount.AnyDeskPass = txtAnyDeskPass.Text

            moAccount.LmiAddress = txtLmiAddress.Text
            moAccount.LmiAccountUser = txtLmiAccountUser.Text
            moAccount.LmiAccountPassword = txtLmiAccountPass.Text
            moAccount.LmiUser = txtLmiUser.Text
            moAccount.LmiPass = txtLmiPass.Text

            moAccount.TvID = txtTvID.Text
            moAccount.TvPass = txtTvPass.Text

            moAccount.AmmyID = txtAmmyID.Text
            moAccount.AmmyPass = txtAmmyyPass.Text

            moAccount.Dns_P = txtDns_P.Text
            moAccount.Dns_S = txtDns_S.Text
            moAccount.Dns_W = txtDns_W.Text
            moAccount.Ip_P = txtIp_P.Text
            moAccount.Ip_S = txtIp_S.Text
            moAccount.Ip_W = txtIp_W.Text
            moAccount.InternetLogonName_P = txtInternetLogonName_P.Text
            moAccount.InternetLogonName_S = txtInternetLogonName_S.Text
            moAccount.InternetLogonName_W = txtInternetLogonName_W.Text
            moAccount.InternetLogonPass_P = txtInternetLogonPass_P.Text
            moAccount.InternetLogonPass_S = txtInternetLogonPass_S.Text
            moAccount.InternetLogonPass_W = txtInternetLogonPass_W.Text
            moAccount.DomainName_P = txtDomain_P.Text
            moAccount.DomainName_S = txtDomain_S.Text
            moAccount.DomainName_W = txtDomain_W.Text
            moAccount.HsNumber_P = txtHs_P.Text
            moAccount.HsNumber_S = txtHs_S.Text
            moAccount.HsNumber_W = txtHs_W.Text

            moAccount.InternetMemo = txtInternetMemo.Text

            ControlsToStructure = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ControlsToStructure", ex.Message, Erl)
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds lstContacts for the account in lblID and keeps the user's selection across the
    ''' rebuild. It returns True once the list is filled, even when the query returns no rows.
    ''' </summary>
    Private Function LoadContactList() As Boolean

        LoadContactList = False

        Dim oTempDT As New DataTable

        Try

            ' The selected contact id is read before the clear, because Items.Clear drops the
            ' selection.
            Dim mySelectedItemID As String = ""

            If lstContacts.SelectedItems.Count > 0 Then
                mySelectedItemID = lstContacts.SelectedItems(0).Text
            End If

            lstContacts.Items.Clear()

            Dim sTmp As String
            sTmp = ""
            sTmp += " SELECT `accounts_contacts`.`account_id` AS `AccountID` , `contacts`.`id` , `contacts`.`title` AS `Position` "
            sTmp += "   , `contacts`.`first_name` AS `FirstName` , `contacts`.`last_name` AS `LastName` "
            sTmp += "   , `contacts_cstm`.`phone_extention_c` AS `Ext` , `contacts`.`phone_mobile` AS `Cellular` "
            sTmp += "   , `contacts_cstm`.`windows_logon_name_c` AS `UserName` , `contacts_cstm`.`anydeskid_c` AS `AnyDesk`, `contacts_cstm`.`internet_ip_address_c` AS `IP`  "
            ' The correlated subquery picks only the contact's address flagged primary_address =
            ' 1, giving one email column per contact.
            sTmp += "   , (SELECT `email_addresses`.`email_address` FROM `sugarcrm`.`email_addr_bean_rel` LEFT JOIN `sugarcrm`.`email_addresses` ON (`email_addr_bean_rel`.`email_address_id` = `email_addresses`.`id`) WHERE (`email_addr_bean_rel`.`bean_id` = `contacts`.`id` AND `email_addr_bean_rel`.`primary_address` = 1)) AS `email` "
            sTmp += " FROM `sugarcrm`.`accounts_contacts` "
            sTmp += " INNER JOIN `sugarcrm`.`contacts` ON (`accounts_contacts`.`contact_id` = `contacts`.`id`) "
            sTmp += " INNER JOIN `sugarcrm`.`contacts_cstm` ON (`contacts`.`id` = `contacts_cstm`.`id_c`) "
            ' Each backslash is doubled first, then each single quote, so the id goes into the SQL
            ' as a literal string. For example, O'B becomes O''B. Only contacts not flagged
            ' deleted are listed.
            sTmp += " WHERE `accounts_contacts`.`account_id` = '" & lblID.Text.Replace("\", "\\").Replace("'", "''") & "' AND `contacts`.`deleted` = 0 "
            sTmp += " ORDER BY  `contacts`.`first_name`, `contacts`.`last_name` "
            ' RESTGet takes the SQL text and returns its rows as a DataTable, which replaces the
            ' empty table created above.
            oTempDT = RESTGet(sTmp)

            If oTempDT.Rows.Count > 0 Then
                For Each r As DataRow In oTempDT.Rows
                    Dim li As ListViewItem
                    ' Column order matters elsewhere: index 0 is the contact id, 2 and 3 are first
                    ' and last name, and 5 is Cellular. The MouseUp handler and the call menu read
                    ' these subitems by index.
                    li = lstContacts.Items.Add(r("ID").ToString)
                    li.SubItems.Add(r("Position").ToString)
                    li.SubItems.Add(r("FirstName").ToString)
                    li.SubItems.Add(r("LastName").ToString)
                    li.SubItems.Add(r("Ext").ToString)
                    li.SubItems.Add(r("Cellular").ToString)
                    li.SubItems.Add(r("email").ToString)
                    li.SubItems.Add(r("UserName").ToString)
                    li.SubItems.Add(r("AnyDesk").ToString)
                Next
            End If

            LoadContactList = True

            ' Reselects the contact remembered before the clear by matching column 0. When nothing
            ' was selected before, an empty id is passed.
            SelectItemInListViewByID(lstContacts, mySelectedItemID, 0)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadContactList", ex.Message, Erl)
        Finally
            ' The Finally block runs on both success and failure, so the table from RESTGet is
            ' released either way.
            oTempDT.Dispose()
            oTempDT = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Rebuilds lstMisc from the link table that joins miscellaneous records to this account. Rows
    ''' are sorted by name, then value_1, then value_2. Unlike LoadContactList, it does not restore
    ''' the previous selection.
    ''' </summary>
    Private Function LoadMiscList() As Boolean

        LoadMiscList = False

        Dim oTempDT As New DataTable

        Try

            lstMisc.Items.Clear()

            Dim sTmp As String
            sTmp = ""
            sTmp += " SELECT `gr_miscellaneous`.`id`, `gr_miscellaneous`.`name`, `gr_miscellaneous`.`value_1`, `gr_miscellaneous`.`value_2`, `gr_miscellaneous`.`value_3`, `gr_miscellaneous_accounts_c`.`id` AS `RelationID` "
            sTmp += " FROM `sugarcrm`.`gr_miscellaneous_accounts_c` "
            sTmp += " INNER JOIN `sugarcrm`.`gr_miscellaneous` ON (`gr_miscellaneous_accounts_c`.`gr_miscellaneous_accountsgr_miscellaneous_idb` = `gr_miscellaneous`.`id`) "
            ' The account id is escaped the same way as in LoadContactList before it is placed in
            ' the WHERE clause.
            sTmp += " WHERE (`gr_miscellaneous_accounts_c`.`gr_miscellaneous_accountsaccounts_ida` = '" & lblID.Text.Replace("\", "\\").Replace("'", "''") & "') "
            sTmp += " ORDER BY `gr_miscellaneous`.`name` ASC, `gr_miscellaneous`.`value_1` ASC, `gr_miscellaneous`.`value_2` ASC "
            oTempDT = RESTGet(sTmp)

            If oTempDT.Rows.Count > 0 Then
                For Each r As DataRow In oTempDT.Rows
                    Dim li As ListViewItem
                    li = lstMisc.Items.Add(r("ID").ToString)
                    li.SubItems.Add(r("name").ToString)
                    li.SubItems.Add(r("Value_1").ToString)
                    li.SubItems.Add(r("Value_2").ToString)
                    li.SubItems.Add(r("Value_3").ToString)
                    ' Subitem 5 holds the link row's own id, not the misc record's id. The delete
                    ' handler reads it to remove only the link.
                    li.SubItems.Add(r("RelationID").ToString)
                Next
            End If

            LoadMiscList = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadContactList", ex.Message, Erl)
        Finally
            oTempDT.Dispose()
            oTempDT = Nothing
        End Try

    End Function

    Private Sub ToolStrip1_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub

    Private Sub lstContacts_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles lstContacts.ColumnClick

        ' The False argument is passed through on every ListView sort in this form.
        SortMyListViewByColumn(lstContacts, e.Column, False)

    End Sub

    ''' <summary>
    ''' Opens a fresh frmContacts instance for the selected contact, passing the account id and
    ''' name. The list is reloaded when LoadTheForm returns True.
    ''' </summary>
    Private Sub lstContacts_DoubleClick(sender As Object, e As System.EventArgs) Handles lstContacts.DoubleClick

        Try

            Dim sSelectedContactID As String = ""

            If lstContacts.SelectedItems.Count > 0 Then
                sSelectedContactID = lstContacts.SelectedItems(0).SubItems(0).Text
                Dim x As New frmContacts
                If x.LoadTheForm(sSelectedContactID, lblID.Text, txtName.Text, Me) Then
                    LoadContactList()
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "lstContacts_DoubleClick", ex.Message, Erl)
        End Try

    End Sub

    ''' <summary>
    ''' Enables the call menu item only when the selected contact has a nonblank cellular number in
    ''' subitem 5. With no selection, the item keeps its last state.
    ''' </summary>
    Private Sub lstContacts_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles lstContacts.MouseUp

        If lstContacts.SelectedItems.Count > 0 Then

            If lstContacts.SelectedItems(0).SubItems(5).Text.Trim <> "" Then
                CallCellularNumberToolStripMenuItem.Enabled = True
            Else
                CallCellularNumberToolStripMenuItem.Enabled = False
            End If

        End If

    End Sub

    Private Sub lstContacts_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lstContacts.SelectedIndexChanged

    End Sub

    Private Sub cmdCut_Click(sender As System.Object, e As System.EventArgs)
        moControls.State = Control_Class.State_enum.Reading
    End Sub

    Private Sub cmdPaste_Click(sender As System.Object, e As System.EventArgs)
        moControls.State = Control_Class.State_enum.Locked
    End Sub

    ''' <summary>
    ''' LoadRecord runs before the state change, so editing starts from the stored values rather
    ''' than from whatever the controls last showed.
    ''' </summary>
    Private Sub cmdEdit_Click(sender As System.Object, e As System.EventArgs) Handles cmdEdit.Click

        Try
            LoadRecord()
            moControls.State = Control_Class.State_enum.Editing
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdEdit_Click", ex.Message, Erl)
        End Try

    End Sub

    ''' <summary>
    ''' After a successful save, the form reloads from the store, shows a status and returns to
    ''' read-only. When SaveTheForm returns False, the form stays in editing with the user's input.
    ''' </summary>
    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        Try
            If SaveTheForm() = True Then
                ' Reloading shows the values as stored, including anything the save itself set.
                LoadRecord()
                SetStatus("Record Saved", Nothing)
                moControls.State = Control_Class.State_enum.Reading
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdSave_Click", ex.Message, Erl)
        End Try

    End Sub

    ''' <summary>
    ''' Runs in a fixed order: validate, copy the controls into moAccount, save a new corporation if
    ''' needed, then save the account. It returns True only when SaveAccount succeeds; a failed step
    ''' stops the later ones.
    ''' </summary>
    Private Function SaveTheForm() As Boolean

        SaveTheForm = False

        Try
            If ValidateControls() Then
                If ControlsToStructure() Then
                    ' A corporation is saved only when the company text is not empty and matches
                    ' no list item, as set up in ControlsToStructure.
                    If cboCompany.SelectedItem Is Nothing AndAlso moAccount.Company <> "" Then SaveCorporation(moAccount)
                    If SaveAccount(moAccount) Then
                        SaveTheForm = True
                    End If
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveTheForm", ex.Message, Erl)
        End Try

    End Function

    Private Sub cmdReload_Click(sender As System.Object, e As System.EventArgs) Handles cmdReload.Click
        Try
            LoadRecord()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdReload_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Each label's double-click handler below calls ShowHidePassword on the password box it names.
    ''' For example, Label24 toggles txtLmiAccountPass and Label55 toggles txtServerPass.
    ''' </summary>
    Private Sub Label55_DoubleClick(sender As Object, e As System.EventArgs) Handles Label55.DoubleClick
        ShowHidePassword(txtServerPass)
    End Sub

    Private Sub Label33_Click(sender As Object, e As System.EventArgs) Handles Label33.Click

    End Sub

    Private Sub Label33_DoubleClick(sender As Object, e As System.EventArgs) Handles Label33.DoubleClick
        ShowHidePassword(txtAnyDeskPass)
    End Sub

    Private Sub Label24_Click(sender As Object, e As System.EventArgs) Handles Label24.Click

    End Sub

    Private Sub Label24_DoubleClick(sender As Object, e As System.EventArgs) Handles Label24.DoubleClick
        ShowHidePassword(txtLmiAccountPass)
    End Sub

    Private Sub Label27_Click(sender As Object, e As System.EventArgs) Handles Label27.Click

    End Sub

    Private Sub Label27_DoubleClick(sender As Object, e As System.EventArgs) Handles Label27.DoubleClick
        ShowHidePassword(txtLmiPass)
    End Sub

    Private Sub txtTvPass_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtTvPass.TextChanged

    End Sub

    Private Sub Label29_Click(sender As Object, e As System.EventArgs) Handles Label29.Click

    End Sub

    Private Sub Label29_DoubleClick(sender As Object, e As System.EventArgs) Handles Label29.DoubleClick
        ShowHidePassword(txtTvPass)
    End Sub

    Private Sub txtAmmyyPass_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtAmmyyPass.TextChanged

    End Sub

    Private Sub Label32_Click(sender As Object, e As System.EventArgs) Handles Label32.Click

    End Sub

    Private Sub Label32_DoubleClick(sender As Object, e As System.EventArgs) Handles Label32.DoubleClick
        ShowHidePassword(txtAmmyyPass)
    End Sub

    Private Sub Label36_Click(sender As Object, e As System.EventArgs) Handles Label36.Click

    End Sub

    Private Sub Label36_DoubleClick(sender As Object, e As System.EventArgs) Handles Label36.DoubleClick
        ShowHidePassword(txtInternetLogonPass_P)
    End Sub

    Private Sub Label42_Click(sender As Object, e As System.EventArgs) Handles Label42.Click

    End Sub

    Private Sub Label42_DoubleClick(sender As Object, e As System.EventArgs) Handles Label42.DoubleClick
        ShowHidePassword(txtInternetLogonPass_S)
    End Sub

    Private Sub Label48_Click(sender As Object, e As System.EventArgs) Handles Label48.Click

    End Sub

    Private Sub Label48_DoubleClick(sender As Object, e As System.EventArgs) Handles Label48.DoubleClick
        ShowHidePassword(txtInternetLogonPass_W)
    End Sub

    Private Sub cmdNew_Click(sender As System.Object, e As System.EventArgs) Handles cmdNew.Click

        Try
            ' The state is set after the clear so that the blank form opens ready for input.
            ClearControls()
            ' A new account keeps nothing of the last one, such as its corporation link's id.
            moAccount = Nothing
            moControls.State = Control_Class.State_enum.Editing

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdNew_Click", ex.Message, Erl)
        End Try

    End Sub

    ''' <summary>
    ''' Builds a directions path from a fixed origin to the account's address and opens it with the
    ''' system's default handler for the link.
    ''' </summary>
    Private Sub cmdGetDirection_Click(sender As System.Object, e As System.EventArgs) Handles cmdGetDirection.Click

        Try

            Dim sAddress As String = ""
            ' Blank parts are skipped. Spaces become plus signs, and every part except the postal
            ' code gets a trailing comma. For example, address 12 Main St, city Hull, no province
            ' and postal code J8X 1A1 give 12+Main+St,Hull,J8X+1A1. With no postal code, the path
            ' ends in a comma.
            If txtAddress.Text.Trim <> "" Then sAddress = txtAddress.Text.Trim.Replace(" ", "+") & ","
            Dim sCity As String = ""
            If txtCity.Text.Trim <> "" Then sCity = txtCity.Text.Trim.Replace(" ", "+") & ","
            Dim sProvince As String = ""
            If txtProvince.Text.Trim <> "" Then sProvince = txtProvince.Text.Trim.Replace(" ", "+") & ","
            Dim sPostalCode As String = ""
            If txtPostalCode.Text.Trim <> "" Then sPostalCode = txtPostalCode.Text.Trim.Replace(" ", "+")

            Dim sdest As String = sAddress & sCity & sProvince & sPostalCode

            Dim myURL As String = "https://www.google.com/maps/dir/100+Example+Street,+Sampletown,+QC+A1A+1A1/" & sdest & "/"
            ' Process.Start hands the link to the shell, which opens it in the default browser.
            Process.Start(myURL)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AAAAAAAAAAA", ex.Message, Erl)
        End Try

    End Sub

    Private Sub lstStations_DoubleClick(sender As Object, e As System.EventArgs)

        Try
            If LoadMyStation(lstStations) Then
                LoadStationList(lstStations, lblID.Text, False, False, "AccountName, Name", "ASC", "")
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "lstStations_DoubleClick", ex.Message, Erl)
        End Try

    End Sub

    Private Sub lstStations_SelectedIndexChanged(sender As Object, e As System.EventArgs)

    End Sub

    Private Sub lstStations_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles lstStations.ColumnClick
        SortMyListViewByColumn(lstStations, e.Column, False)
    End Sub

    ''' <summary>
    ''' This is the double-click handler wired to lstStations. It reloads the account's stations
    ''' when LoadMyStation returns True, sorted by AccountName and then Name, ascending.
    ''' </summary>
    Private Sub lstStations_DoubleClick1(sender As Object, e As System.EventArgs) Handles lstStations.DoubleClick

        Try
            If LoadMyStation(lstStations) Then
                LoadStationList(lstStations, lblID.Text, False, False, "AccountName, Name", "ASC", "")
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "lstStations_DoubleClick", ex.Message, Erl)
        End Try

    End Sub

    Private Sub lstStations_SelectedIndexChanged_1(sender As Object, e As System.EventArgs) Handles lstStations.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Both radio handlers pass their own button to CheckToGreenOnCheck, so each change in the
    ''' Yes/No pair is handled for each button.
    ''' </summary>
    Private Sub rbCustomerYes_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbCustomerYes.CheckedChanged
        CheckToGreenOnCheck(rbCustomerYes)
    End Sub

    Private Sub rbCustomerNo_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbCustomerNo.CheckedChanged
        CheckToGreenOnCheck(rbCustomerNo)
    End Sub

    Private Sub InternetInfo_Click(sender As System.Object, e As System.EventArgs) Handles InternetInfo.Click

    End Sub

    Private Sub TabControl1_Click(sender As System.Object, e As System.EventArgs) Handles TabControl1.Click

    End Sub


    Private Sub TabControl2_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles TabControl2.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Opens the selected misc record, using its id from column 0 and this account's id, and
    ''' reloads the list when the dialog returns True.
    ''' </summary>
    Private Sub cmdMiscOpen_Click(sender As System.Object, e As System.EventArgs) Handles cmdMiscOpen.Click

        Try
            If lstMisc.SelectedItems.Count > 0 Then
                If frmMisc.LoadTheForm(lstMisc.SelectedItems(0).Text, lblID.Text, Me) Then
                    LoadMiscList()
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdMiscOpen_Click", ex.Message, Erl)
        End Try

    End Sub

    Private Sub cmdMiscReload_Click(sender As System.Object, e As System.EventArgs) Handles cmdMiscReload.Click
        LoadMiscList()
    End Sub

    ''' <summary>
    ''' An empty id opens the misc dialog for a new record, linked to the account in lblID.
    ''' </summary>
    Private Sub cmdMiscNew_Click(sender As System.Object, e As System.EventArgs) Handles cmdMiscNew.Click

        Try
            If frmMisc.LoadTheForm("", lblID.Text, Me) Then
                LoadMiscList()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdMiscNew_Click", ex.Message, Erl)
        End Try

    End Sub

    Private Sub lstMisc_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles lstMisc.ColumnClick
        SortMyListViewByColumn(lstMisc, e.Column, False)
    End Sub

    ''' <summary>
    ''' Double-click and the open button share one path; sender and e are not used there.
    ''' </summary>
    Private Sub lstMisc_DoubleClick(sender As Object, e As System.EventArgs) Handles lstMisc.DoubleClick
        cmdMiscOpen_Click(Nothing, Nothing)
    End Sub

    Private Sub lstMisc_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lstMisc.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Removes only the link between the misc record and this account, by the relation id in
    ''' subitem 5. Two confirmations are needed, and the list reloads only when DeleteMyRow returns
    ''' True.
    ''' </summary>
    Private Sub MiscList_DeleteThisRelationToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles MiscList_DeleteThisRelationToolStripMenuItem.Click

        Try

            Dim mySelectedRelationID As String = ""

            If lstMisc.SelectedItems.Count > 0 Then

                mySelectedRelationID = lstMisc.SelectedItems(0).SubItems(5).Text

                If ConfirmDeletion("") Then
                    If ConfirmDeletion("Are you absolutly sure?") Then
                        If DeleteMyRow("`sugarcrm`.`gr_miscellaneous_accounts_c`", "id", mySelectedRelationID) Then
                            LoadMiscList()
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MiscList_DeleteThisRelationToolStripMenuItem_Click", ex.Message, Erl)
        End Try

    End Sub

    ''' <summary>
    ''' Edits the selected contact through frmContacts' default instance, not a new one as the
    ''' double-click does. The list reloads when LoadTheForm returns True.
    ''' </summary>
    Private Sub cmdConactEdit_Click(sender As System.Object, e As System.EventArgs) Handles cmdConactEdit.Click

        If lstContacts.SelectedItems.Count > 0 Then
            If frmContacts.LoadTheForm(lstContacts.SelectedItems(0).SubItems(0).Text, lblID.Text, txtName.Text, Me) Then
                LoadContactList()
            End If
        End If

    End Sub

    Private Sub cmdMiscDelete_Click(sender As System.Object, e As System.EventArgs) Handles cmdMiscDelete.Click
        MiscList_DeleteThisRelationToolStripMenuItem_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Switches the form to the related account chosen in cboRelated by writing its value into
    ''' moAccount.ID before LoadRecord. A SelectedIndex of -1, meaning nothing chosen, does nothing.
    ''' </summary>
    Private Sub cboRelated_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cboRelated.SelectedIndexChanged

        Try

            If cboRelated.SelectedIndex >= 0 Then
                moAccount.ID = cboRelated.SelectedItem.value
                LoadRecord()
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cboRelated_SelectedIndexChanged", ex.Message, Erl)
        End Try

    End Sub

    Private Sub cmdActiveCasesReload_Click(sender As System.Object, e As System.EventArgs) Handles cmdActiveCasesReload.Click
        LoadMyCasesList()
    End Sub

    ''' <summary>
    ''' Opens the selected case by its column 0 id. Whatever the dialog returns, lstActiveCases is
    ''' left as it was; the reload button refreshes it.
    ''' </summary>
    Private Sub cmdActiveCasesEdit_Click(sender As System.Object, e As System.EventArgs) Handles cmdActiveCasesEdit.Click

        Try
            If lstActiveCases.SelectedItems.Count > 0 Then
                If frmCase2.LoadTheForm(lstActiveCases.SelectedItems(0).Text, Me, False) Then

                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdActiveCasesEdit_Click", ex.Message, Erl)
        End Try

    End Sub

    ''' <summary>
    ''' An empty contact id opens frmContacts for a new contact of this account, passing the
    ''' account's name from txtName.
    ''' </summary>
    Private Sub cmdContactNew_Click(sender As Object, e As EventArgs) Handles cmdContactNew.Click
        Try
            If frmContacts.LoadTheForm("", lblID.Text, txtName.Text, Me) Then
                LoadContactList()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdContactNew_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdContactReload_Click(sender As Object, e As EventArgs) Handles cmdContactReload.Click
        LoadContactList()
    End Sub

    ''' <summary>
    ''' Only one confirmation is asked here, unlike the two for removing a misc link.
    ''' </summary>
    Private Sub cmdContactDelete_Click(sender As Object, e As EventArgs) Handles cmdContactDelete.Click
        Try
            ' The contact is marked deleted, which the contact lists and GetContact leave out.
            If lstContacts.SelectedItems.Count > 0 Then
                If ConfirmDeletion("") Then
                    If MarkAsDeleted("contacts", lstContacts.SelectedItems(0).Text) Then
                        LoadContactList()
                    End If
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdContactDelete_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Dials the selected contact's cellular number, passing the contact's full name built from
    ''' subitems 2 and 3, the account id and the contact id.
    ''' </summary>
    Private Sub CallCellularNumberToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CallCellularNumberToolStripMenuItem.Click
        Try
            If lstContacts.SelectedItems.Count > 0 Then
                With lstContacts.SelectedItems(0)
                    DialMyNumberFromAnyWhere(.SubItems(2).Text & " " & .SubItems(3).Text, .SubItems(5).Text, True, lblID.Text, .Text, False)
                End With
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CallCellularNumberToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Dials the account's main phone only when an account id is shown. The literal text NULL goes
    ''' in the slot where the contact call passes a contact id.
    ''' </summary>
    Private Sub cmdPhone_Click(sender As Object, e As EventArgs) Handles cmdPhone.Click
        Try
            If lblID.Text <> "" Then
                DialMyNumberFromAnyWhere(txtName.Text, txtPhone.Text, False, lblID.Text, "NULL", False)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdPhone_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Sends the account command to the remote tool only for a loaded account; the contact menu
    ''' item below does the same with the selected contact's id.
    ''' </summary>
    Private Sub cmdRemote_Click(sender As Object, e As EventArgs) Handles cmdRemote.Click
        If lblID.Text <> "" Then OpenInSugarRemote("Account=" & lblID.Text)
    End Sub

    Private Sub OpenInSugarRemoteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenInSugarRemoteToolStripMenuItem.Click
        If lstContacts.SelectedItems.Count > 0 Then OpenInSugarRemote("Contact=" & lstContacts.SelectedItems(0).Text)
    End Sub

    ''' <summary>
    ''' As frmStations does: a running SugarRemote gets the command over UDP, otherwise SugarRemote
    ''' starts with it on its command line.
    ''' </summary>
    Private Sub OpenInSugarRemote(ByVal sCommand As String)
        Try
            If ProcessNameIsRunning("SugarRemote") Then
                ' The UDP port is read from the current user's registry settings, with 55001 used
                ' when that value is absent.
                SendUdpMessage(sCommand, CInt(My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\VB and VBA Program Settings\SugarRemote", "giUdpPort", 55001)))
            Else
                ' When the process is not running, it is started with the user name, user id and
                ' the command as arguments. The final -1 tells Shell not to wait, since Wait is
                ' False.
                Shell("c:\zaldatia\sugarremote\sugarremote UserName=" & gsSugarUserName & " UserID=" & gsSugarUserID & " " & sCommand, AppWinStyle.NormalFocus, False, -1)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "OpenInSugarRemote", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the new-case dialog for this account and reloads the cases list when the dialog
    ''' returns True.
    ''' </summary>
    Private Sub cmdActiveCasesNew_Click(sender As Object, e As EventArgs) Handles cmdActiveCasesNew.Click
        Try
            Dim sCaseID As String = ""
            If frmCaseNew.LoadTheForm(Me, sCaseID, lblID.Text, txtName.Text, "", "") Then
                LoadMyCasesList()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdActiveCasesNew_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub lstActiveCases_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lstActiveCases.ColumnClick
        SortMyListViewByColumn(lstActiveCases, e.Column, False)
    End Sub

    ''' <summary>
    ''' Double-clicking a case takes the same path as the edit button.
    ''' </summary>
    Private Sub lstActiveCases_DoubleClick(sender As Object, e As EventArgs) Handles lstActiveCases.DoubleClick
        cmdActiveCasesEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub lstActiveCases_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstActiveCases.SelectedIndexChanged

    End Sub

End Class
