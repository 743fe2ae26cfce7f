' Sets up and loads the account form. On Load it fills lists, restores the saved window position
' and calls LoadTheForm with an empty ID; that call registers the form's controls with a new
' Control_Class in the Disabled state and fills the company combo. When an ID is given, or a
' record is picked through frmAccountOpen, LoadRecord fetches the account into moAccount, copies
' it to the controls, fills the contact, misc, station, related and active-case lists, and
' switches moControls to Reading. Queries are built as SQL text and run through RESTGet, which
' hands back DataTables. Closing while moControls is Editing asks whether to save, and the close
' can be cancelled.
Imports MySql.Data.MySqlClient

Partial Public Class frmAccount
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds a fresh Control_Class and registers each control with four flags and three colour
    ''' arguments. Every data field uses True, True, True, False; only the command buttons differ.
    ''' Because a new instance replaces moControls, any earlier state is dropped, and LoadTheForm
    ''' calls this on every load.
    ''' </summary>
    Private Sub SetControlClass()
        moControls = New Control_Class

        moControls.AddControl(lblState, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(cmdNew, True, True, True, True, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(cmdReload, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(cmdOpen, True, True, True, True, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(cmdEdit, True, False, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(cmdSave, False, True, False, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtReferenceNumber, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(cboProfileType, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(cboCompany, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtName, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(rbCustomerYes, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(rbCustomerNo, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtAddress, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtCity, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtProvince, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtCountry, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtPostalCode, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtPhone, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtPollerID, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtFax, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtData, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtDataExtension, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtCellular, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtCellularName, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtPager, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtPagerName, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtOther, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtOtherName, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        ' The two list boxes are the only entries given colours, with SystemColors.Window in each
        ' of the three colour slots.
        moControls.AddControl(lstContacts, True, True, True, False, SystemColors.Window, SystemColors.Window, SystemColors.Window, Nothing)
        moControls.AddControl(lstMisc, True, True, True, False, SystemColors.Window, SystemColors.Window, SystemColors.Window, Nothing)
        moControls.AddControl(txtNotes, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtLmiAccountUser, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtLmiAccountPass, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtLmiUser, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtLmiPass, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtLmiAddress, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtAmmyID, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtAmmyyPass, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtTvID, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtTvPass, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtAnyDeskID, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtAnyDeskPass, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtServerUser, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtServerPass, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtIp_P, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtDns_P, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtHs_P, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtDomain_P, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtInternetLogonName_P, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtInternetLogonPass_P, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtIp_S, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtDns_S, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtHs_S, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtDomain_S, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtInternetLogonName_S, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtInternetLogonPass_S, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtIp_W, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtDns_W, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtHs_W, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtDomain_W, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtInternetLogonName_W, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtInternetLogonPass_W, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtInternetMemo, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        ' Ending in Disabled means lblStatus shows Disabled until LoadRecord succeeds and sets
        ' Reading.
        moControls.State = Control_Class.State_enum.Disabled


    End Sub

    ''' <summary>
    ''' Lists and window position are set up before LoadTheForm, so the combos exist before any
    ''' record is copied into them.
    ''' </summary>
    Private Sub frmAccounts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Call SetLists()
            Call LoadFormPosition(Me, False, 0, 0)
            ' An empty ID only prepares the form; no record is fetched.
            Call LoadTheForm("")

        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "frmAccounts_Load", ex.Message, Erl)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when every step finishes without an exception. Any exception is logged and
    ''' the function returns False, but the form may already be shown by then.
    ''' </summary>
    Public Function LoadTheForm(ByRef ID As String) As Boolean
        LoadTheForm = False

        Try
            MdiParent = frmMain
            ' The first Show raises this form's Load event, whose handler itself calls
            ' LoadTheForm(""). So on a first call with an ID, the set-up steps below run once
            ' inside Load and again here before the record loads.
            Show()
            BringToFront()
            rbCustomerNo.Checked = True

            ' Re-registering resets moControls to Disabled, so a reload leaves the form Disabled
            ' unless LoadRecord succeeds.
            Call SetControlClass()
            Call PopulateCorporationComboBox()

            ' Only a non-empty ID clears moAccount, gives it the requested ID and fetches the
            ' record; ClearControls runs first so no field from the previous account survives a
            ' partial load.
            If ID <> "" Then
                moAccount = Nothing
                moAccount.ID = ID
                Call ClearControls() 'make sure nothing is filled in from the last loaded item
                Call LoadRecord()
            End If

            ' Enum ToString gives the state's name, for example Reading after a successful fetch,
            ' or Disabled when ID is empty or the fetch returns False.
            lblStatus.Text = moControls.State.ToString()
            LoadTheForm = True

        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)
        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Function
    ''' <summary>
    ''' Fills cboCompany with the corporations whose deleted flag is 0, ordered by name, passing the
    ''' id and name columns to PopulateComboBoxFromDataTable.
    ''' </summary>
    Private Sub PopulateCorporationComboBox()
        Dim lrTable As New DataTable

        Try

            Dim lsSql As String = ""
            lsSql &= " SELECT `id`, `name` "
            lsSql &= " FROM `sugarcrm`.`gr_corporations` "
            lsSql &= " WHERE (`deleted` =0) "
            lsSql &= " ORDER BY `name` "

            lrTable = RESTGet(lsSql)
            ' An empty result leaves cboCompany as it was rather than clearing it.
            If (lrTable.Rows.Count > 0) Then PopulateComboBoxFromDataTable(cboCompany, lrTable, "id", "name")

        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "PopulateCorporationComboBox", ex.Message, Erl)
        Finally
            ' If RESTGet throws, lrTable is still the table created at its declaration, so Dispose
            ' still has an object to release.
            lrTable.Dispose()
            lrTable = Nothing
        End Try
    End Sub
    Private Sub frmAccounts_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            Dim llLeaveForm As Boolean = True
            ' Only the Editing state prompts; in any other state the form closes without asking.
            If moControls.State = Control_Class.State_enum.Editing Then
                Select Case MsgBox("Save changes?", MsgBoxStyle.YesNoCancel)
                    Case MsgBoxResult.Yes
                        ' A save that returns False keeps the form open, just as Cancel does, so
                        ' the edits are not lost.
                        If SaveTheForm() Then
                            llLeaveForm = True
                        Else
                            llLeaveForm = False
                        End If
                    Case MsgBoxResult.No
                        llLeaveForm = True
                    Case MsgBoxResult.Cancel
                        llLeaveForm = False
                End Select
            End If

            ' Position is saved and the fields released only when the close goes ahead.
            If llLeaveForm Then
                Call SaveFormPosition(Me)
                moAccount = Nothing
                moControls = Nothing
            Else
                ' Setting e.Cancel stops WinForms from closing the form.
                e.Cancel = True
            End If

        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "frmAccounts_FormClosing", ex.Message, Erl)
        End Try
    End Sub
    Private Sub cmdOpen_Click(sender As Object, e As EventArgs) Handles cmdOpen.Click
        Try
            Me.Cursor = Cursors.WaitCursor

            ' LoadRecord runs only when the open dialog returns True, and it fetches whatever
            ' account moAccount identifies at that point.
            If frmAccountOpen.LoadTheForm(moAccount.ID, Me, "") Then
                Call LoadRecord()
            End If
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "cmdOpen_Click", ex.Message, Erl)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub LoadRecord()
        Try
            ' When GetAccountFromDatabase returns False, none of the controls, lists or the state
            ' change.
            If GetAccountFromDatabase(moAccount) Then
                ' The wait cursor is set after the fetch, so it covers filling the controls and
                ' lists, and the Finally block always restores it.
                Me.Cursor = Cursors.WaitCursor

                Call StructureToControls()
                Call LoadContactList()
                Call LoadMiscList()
                ' The station, related and case lists read the account ID from lblID.Text rather
                ' than from moAccount. Stations are sorted ascending by "AccountName, Name".
                Call LoadStationList(lstStations, lblID.Text, False, False, "AccountName, Name", "ASC", "")
                Call LoadRelatedCombo()
                Call LoadMyCasesList()

                ' Reading is set only after every list has been filled, so a failure partway
                ' through leaves the earlier state.
                moControls.State = Control_Class.State_enum.Reading
                ' The time is formatted as yyyy-MM-dd HH:mm:ss on a 24-hour clock.
                Call SetStatus("Loaded record at " & Format(Now(), "yyyy-MM-dd HH:mm:ss"), Nothing)
            End If
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "LoadRecord", ex.Message, Erl)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    Private Sub LoadMyCasesList()
        Try
            Call LoadCasesListByAccount(lstActiveCases, lblID.Text, False)

            ' The item count is written to the label as text, and the tab caption reuses it. For
            ' example, 3 cases give "Active Cases (3)".
            lblListCountOfActiveCases.Text = lstActiveCases.Items.Count
            ' TabPages is zero-based, so index 5 is the sixth tab.
            TabControl1.TabPages(5).Text = "Active Cases (" & lblListCountOfActiveCases.Text & ")"
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "LoadMyCasesList", ex.Message, Erl)
        End Try
    End Sub
    Private Sub LoadRelatedCombo()
        Dim lrTable As New DataTable

        Try

            Dim lsSQL As String = ""
            ' Starts from the current account, finds its corporation through
            ' gr_corporations_accounts_c, and then joins that table to itself on the same
            ' corporation. This lists every account linked to that corporation, the current one
            ' included, with its name.
            lsSQL &= " SELECT `gr_corporations_accounts_c_1`.`gr_corporations_accountsaccounts_idb` AS `OtherIDs` , `accounts_1`.`name` AS `OtherNames` "
            lsSQL &= " FROM `sugarcrm`.`accounts`  "
            lsSQL &= " RIGHT JOIN `sugarcrm`.`gr_corporations_accounts_c` ON (`accounts`.`id` = `gr_corporations_accounts_c`.`gr_corporations_accountsaccounts_idb`) "
            lsSQL &= " INNER JOIN `sugarcrm`.`gr_corporations_accounts_c` AS `gr_corporations_accounts_c_1` ON (`gr_corporations_accounts_c`.`gr_corporations_accountsgr_corporations_ida` = `gr_corporations_accounts_c_1`.`gr_corporations_accountsgr_corporations_ida`) "
            lsSQL &= " INNER JOIN `sugarcrm`.`accounts` AS `accounts_1` ON (`gr_corporations_accounts_c_1`.`gr_corporations_accountsaccounts_idb` = `accounts_1`.`id`) "
            ' Backslashes are doubled and single quotes doubled before the ID is placed inside the
            ' quoted literal. For example, O'Brien becomes O''Brien, so the quote cannot end the
            ' literal early.
            lsSQL &= " WHERE (`accounts`.`id` = '" & lblID.Text.Replace("\", "\\").Replace("'", "''") & "') "
            lsSQL &= " ORDER BY `OtherNames` ASC; "

            lrTable = RESTGet(lsSQL)

            ' An empty result leaves cboRelated untouched rather than cleared.
            If (lrTable.Rows.Count > 0) Then
                PopulateComboBoxFromDataTable(cboRelated, lrTable, "OtherIDs", "OtherNames")
            End If

        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "LoadRelatedCombo", ex.Message, Erl)
        Finally
            ' The table is disposed in Finally so it is released whether or not the query or the
            ' combo fill throws.
            lrTable.Dispose()
            lrTable = Nothing
        End Try
    End Sub
End Class
