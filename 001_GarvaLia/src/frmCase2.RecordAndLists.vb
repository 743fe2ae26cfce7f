Partial Public Class frmCase2

#Region "Record"

    ''' <summary>
    ''' Shows the case ID with its entries, labour and items used. A case that does not load leaves
    ''' the form cleared and disabled.
    ''' </summary>
    Private Sub LoadMyRecord(ByVal ID As String)
        Try
            ' Filled before the case is mapped, so the stored assignee can match an entry.
            Rest_PopulateComboBox(cboAssignedTo, "`sugarcrm`.`users`", "id", "user_name")
            ClearControls()
            msID = ID
            lblID.Text = ID
            moCaseSctructure = Nothing
            moCaseSctructure.id = ID
            If GetCase(moCaseSctructure) AndAlso StructureToForm() Then
                LoadTheListOfEntries()
                LoadTheListOfLabour()
                LoadTheListOfItemsUsed()
                moControls.State = Control_Class.State_enum.Reading
                SetStatus("Record Loaded")
            Else
                moControls.State = Control_Class.State_enum.Disabled
            End If
            TabControlCaseRelated.Enabled = ID <> ""
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadMyRecord", ex.Message, Erl())
        End Try
    End Sub

    Private Function StructureToForm() As Boolean
        StructureToForm = False
        Try
            lblCreatedBy.Text = moCaseSctructure.created_by_name
            lblCreationDate.Text = moCaseSctructure.date_entered

            txtAccount.Text = moCaseSctructure.AccountName
            ' The Tag keeps the account id that FormToStructure writes back.
            txtAccount.Tag = moCaseSctructure.AccountID
            txtWhoCalled.Text = moCaseSctructure.WhoCalled
            txtForWhom.Text = moCaseSctructure.ForWhom
            txtPhoneNumber.Text = moCaseSctructure.PhoneNumber
            lblCaseNumber.Text = moCaseSctructure.CaseNumber
            cboStatus.Text = moCaseSctructure.Status
            cboPriority.Text = moCaseSctructure.Priority
            cboAssignedTo.Text = moCaseSctructure.assigned_user_name
            txtSubject.Text = moCaseSctructure.name
            lblPrinted.Text = moCaseSctructure.Printed
            lblFsrNumber.Text = moCaseSctructure.FsrNumber
            lblPrintedDate.Text = moCaseSctructure.PrintedDate

            StructureToForm = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "StructureToForm", ex.Message, Erl())
        End Try
    End Function

    Private Function FormToStructure() As Boolean
        FormToStructure = False
        Try
            moCaseSctructure.AccountName = txtAccount.Text
            moCaseSctructure.AccountID = txtAccount.Tag
            moCaseSctructure.WhoCalled = txtWhoCalled.Text
            moCaseSctructure.ForWhom = txtForWhom.Text
            moCaseSctructure.PhoneNumber = txtPhoneNumber.Text
            moCaseSctructure.CaseNumber = lblCaseNumber.Text
            moCaseSctructure.Status = cboStatus.Text
            moCaseSctructure.Priority = cboPriority.Text
            moCaseSctructure.assigned_user_name = cboAssignedTo.Text
            ' With no user selected this throws and nothing is saved.
            moCaseSctructure.assigned_user_id = cboAssignedTo.SelectedItem.value
            moCaseSctructure.name = txtSubject.Text

            FormToStructure = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FormToStructure", ex.Message, Erl())
        End Try
    End Function

    Private Function SaveTheForm() As Boolean
        SaveTheForm = False
        Try
            If ValidateControls() = True Then
                If FormToStructure() Then
                    If SaveCase(moCaseSctructure) Then
                        SaveTheForm = True
                    End If
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveTheForm", ex.Message, Erl())
        End Try
    End Function

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        If SaveTheForm() = True Then
            moControls.State = Control_Class.State_enum.Reading
            SetStatus("Record Saved", Color.LightGreen)
            If MyFormIsOpened(MyFormName.Case_e) Then
                RefreshMyList()
            End If
        End If
    End Sub

    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        moControls.State = Control_Class.State_enum.Editing
        ' The punch buttons follow the open labour lines, not only the state.
        CalculateLabour()
    End Sub

    Private Sub cmdReload_Click(sender As Object, e As EventArgs) Handles cmdReload.Click
        LoadMyRecord(lblID.Text)
    End Sub

    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click
        Dim sCaseID As String = ""
        If frmCaseNew.LoadTheForm(Me, sCaseID, "", "", "", "") Then
            LoadMyRecord(sCaseID)
            RefreshMyList()
        End If
    End Sub

    Public Function OpenCaseByNumber(ByVal sCaseNumber As String) As Boolean
        OpenCaseByNumber = False
        Try
            Dim sStructure As New Case_struc
            sStructure.CaseNumber = sCaseNumber
            If GetCaseFromCaseNumber(sStructure) Then
                LoadMyRecord(sStructure.id)
                OpenCaseByNumber = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "OpenCaseByNumber", ex.Message, Erl())
        End Try
    End Function

    Private Sub cmdOpen_Click(sender As Object, e As EventArgs) Handles cmdOpen.Click
        Try
            Dim sCaseNumber As String = InputBox("Case Number")
            ' Cancel gives "", which opens nothing.
            If sCaseNumber <> "" Then
                OpenCaseByNumber(sCaseNumber)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdOpen_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        Dim sID As String = ""
        Dim sCaseNumber As String = ""
        If frmPickSomething.LoadTheForm(sID, sCaseNumber, Me, frmPickSomething.PickFrom_e.Cases) Then
            LoadMyRecord(sID)
        End If
    End Sub

    Private Sub cmdAccount_Click(sender As Object, e As EventArgs) Handles cmdAccount.Click
        frmPickAccount.LoadTheForm(txtAccount.Tag, txtAccount.Text, Me)
    End Sub

    Private Sub cmdWhoCalled_Click(sender As Object, e As EventArgs) Handles cmdWhoCalled.Click
        Dim sContactID As String = ""
        frmPickContact.LoadTheForm(sContactID, txtWhoCalled.Text, txtAccount.Tag, Me)
    End Sub

    Private Sub cmdGoToAccount_Click(sender As Object, e As EventArgs) Handles cmdGoToAccount.Click
        If txtAccount.Tag <> "" Then frmAccount.LoadTheForm(txtAccount.Tag)
    End Sub

    Private Sub cmdPhone_Click(sender As Object, e As EventArgs) Handles cmdPhone.Click
        Try
            If txtPhoneNumber.Text.Trim <> "" Then
                DialMyNumberFromAnyWhere(txtWhoCalled.Text, txtPhoneNumber.Text, False, txtAccount.Tag)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdPhone_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdRemote_Click(sender As Object, e As EventArgs) Handles cmdRemote.Click
        If txtAccount.Tag <> "" Then OpenOnSugarRemote("Account", txtAccount.Tag)
    End Sub

    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Try
            Dim PrintReport As Boolean = False

            If lblPrinted.Text = "True" Then
                If MsgBox("This report was already printed." & vbCrLf & "Do you want to preview it again?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    PrintReport = True
                End If
            Else
                PrintReport = True
            End If

            If PrintReport Then
                Dim ReportToShow As ReportToShow_enum = ReportToShow_enum.Case_1Page_1
                ' Only No selects the multi-page FSR.
                If MsgBox("Use a Single Page FSR?", MsgBoxStyle.YesNoCancel) = MsgBoxResult.No Then
                    ReportToShow = ReportToShow_enum.CaseFSR_e
                End If

                MouseWait(Me)
                If ShowMyReport(ReportToShow, lblID.Text) Then
                    If MsgBox("Did the report print correctly?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                        Dim FsrNumber As String = InputBox("What is the FSR Number?")
                        If MarkCaseAsPrinted(lblID.Text, FsrNumber, True) Then
                            LoadMyRecord(lblID.Text)
                        End If
                    End If
                End If
            End If
            MouseGo(Me)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdPrint_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdHelp_Click(sender As Object, e As EventArgs) Handles cmdHelp.Click
        txtEntries.SelectionFont = New Font("Microsoft Sans Serif", 18, FontStyle.Bold)
        txtEntries.SelectionColor = Color.Blue
    End Sub

    Private Sub frmCase2_Move(sender As Object, e As EventArgs) Handles Me.Move
        If Not mbFormIsOpening Then SaveFormPosition(Me)
    End Sub

#End Region

#Region "Case Lists"

    ''' <summary>
    ''' Reloads the three case lists.
    ''' </summary>
    Public Sub RefreshMyList()
        LoadTheListByEmployee()
        LoadTheListByAccount()
        LoadTheListOfAll()
    End Sub

    Private Sub LoadTheListByEmployee()
        If cboByEmployee.SelectedItem Is Nothing Then Exit Sub
        Dim sWhere As String = " WHERE `cases`.`assigned_user_id` = '" & EscapeSqlValue(cboByEmployee.SelectedItem.value) & "' "
        sWhere &= " AND `cases`.`date_entered` >= '" & Format(dpByEmployeeStart.Value.ToUniversalTime, "yyyy-MM-dd HH:mm:ss") & "' "
        If Not chkByEmployeeClosed.Checked Then sWhere &= msActiveCases
        LoadCaseList(lstByEmployee, sWhere)
        lblListCountByEmployee.Text = "List Count: " & lstByEmployee.Items.Count
    End Sub

    Private Sub LoadTheListByAccount()
        If cboByAccount.SelectedItem Is Nothing Then Exit Sub
        LoadCasesListByAccount(lstByAccount, cboByAccount.SelectedItem.value, chkExistingSameCompany.Checked, chkExistingClosed.Checked)
        lblListCountByExisting.Text = "List Count: " & lstByAccount.Items.Count
    End Sub

    Private Sub LoadTheListOfAll()
        ' The Before date counts as a whole day.
        Dim sWhere As String = " WHERE `cases`.`date_entered` >= '" & Format(dpAllFrom.Value.ToUniversalTime, "yyyy-MM-dd HH:mm:ss") & "' "
        sWhere &= " AND `cases`.`date_entered` < '" & Format(dpAllTo.Value.Date.AddDays(1).ToUniversalTime, "yyyy-MM-dd HH:mm:ss") & "' "
        If Not chkShowClosed.Checked Then sWhere &= msActiveCases
        LoadCaseList(lstAll, sWhere)
        lblListCountAllButClosed.Text = "List Count: " & lstAll.Items.Count
    End Sub

    ' The statuses that the by-account list leaves out unless closed cases are included.
    Private msActiveCases As String = " AND `cases`.`status` NOT IN ('Closed', 'Invoiced', 'Rejected') "

    ''' <summary>
    ''' Fills MyList with the columns of SetLists for the cases that sWhere selects.
    ''' </summary>
    Private Sub LoadCaseList(ByRef MyList As ListView, ByVal sWhere As String)
        Dim dt As New DataTable
        Try
            MyList.Items.Clear()
            Dim sSQL As String = ""
            sSQL &= " SELECT `cases`.`id`, `cases`.`case_number`, `users`.`first_name`, `cases`.`status`, `cases`.`priority`, `cases`.`date_entered` "
            sSQL &= "      , `accounts`.`name` AS `AccountName`, `accounts`.`id` AS `AccountID`, `cases_cstm`.`who_called_c`, `cases_cstm`.`phone_number_c`, `cases`.`name` "
            sSQL &= " FROM `sugarcrm`.`cases` "
            sSQL &= " INNER JOIN `sugarcrm`.`cases_cstm` ON (`cases`.`id` = `cases_cstm`.`id_c`) "
            sSQL &= " LEFT JOIN `sugarcrm`.`users` ON (`cases`.`assigned_user_id` = `users`.`id`) "
            sSQL &= " LEFT JOIN `sugarcrm`.`accounts_cases` ON (`cases`.`id` = `accounts_cases`.`case_id`) "
            sSQL &= " LEFT JOIN `sugarcrm`.`accounts` ON (`accounts_cases`.`account_id` = `accounts`.`id`) "
            sSQL &= sWhere & " AND `cases`.`deleted` = 0 "
            sSQL &= " ORDER BY `cases`.`date_entered` DESC LIMIT 1000 "
            dt = RESTBigGet(sSQL)
            For Each dr As DataRow In dt.Rows
                Dim MyItem As New ListViewItem(dr("id").ToString)
                For Each sColumn As String In {"case_number", "first_name", "status", "priority", "date_entered", "AccountName", "AccountID", "who_called_c", "phone_number_c", "name"}
                    MyItem.SubItems.Add(dr(sColumn).ToString)
                Next
                MyList.Items.Add(MyItem)
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadCaseList", ex.Message, Erl())
        Finally
            dt.Dispose()
        End Try
    End Sub

    Private Sub cmdRefreshListByEmployee_Click(sender As Object, e As EventArgs) Handles cmdRefreshListByEmployee.Click, cboByEmployee.SelectedIndexChanged, chkByEmployeeClosed.CheckedChanged
        If Not mbFormIsOpening Then LoadTheListByEmployee()
    End Sub

    Private Sub cmdRefreshListByAccount_Click(sender As Object, e As EventArgs) Handles cmdRefreshListByAccount.Click, cboByAccount.SelectedIndexChanged, chkExistingClosed.CheckedChanged, chkExistingSameCompany.CheckedChanged
        If Not mbFormIsOpening Then LoadTheListByAccount()
    End Sub

    Private Sub cmdRefreshListOfAllActive_Click(sender As Object, e As EventArgs) Handles cmdRefreshListOfAllActive.Click, chkShowClosed.CheckedChanged
        LoadTheListOfAll()
    End Sub

    ''' <summary>
    ''' Lists the cases of the loaded case's account.
    ''' </summary>
    Private Sub cmdFromAccount_Click(sender As Object, e As EventArgs) Handles cmdFromAccount.Click, cmdListByAccount.Click
        ' An account made after the form opened is not in the combo yet.
        If Not SelectComboItemByValue(cboByAccount, txtAccount.Tag) Then
            Rest_PopulateComboBox(cboByAccount, "accounts", "id", "name")
            SelectComboItemByValue(cboByAccount, txtAccount.Tag)
        End If
        TabControl1.SelectedTab = ByAccount
    End Sub

    Private Sub lstCases_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lstAll.ColumnClick, lstByAccount.ColumnClick, lstByEmployee.ColumnClick
        SortMyListViewByColumn(sender, e.Column, e.Column = 1)
    End Sub

    Private Sub lstCases_DoubleClick(sender As Object, e As EventArgs) Handles lstAll.DoubleClick, lstByAccount.DoubleClick, lstByEmployee.DoubleClick
        If sender.SelectedItems.Count > 0 Then LoadMyRecord(sender.SelectedItems(0).Text)
    End Sub

#End Region

#Region "Entries"

    Private Enum EntryState
        Listing
        Reading
    End Enum

    ''' <summary>
    ''' Columns: 0 entry id, 1 relation id, 2 local date, 3 user name, 4 user id, 5 description.
    ''' </summary>
    Private Function LoadTheListOfEntries() As Boolean
        LoadTheListOfEntries = False
        Dim myDataTable As New DataTable
        Try
            lstEntries.Items.Clear()
            Dim sSQL As String = ""
            sSQL &= "  SELECT `gr_entries`.`id` , `gr_entries`.`date_entered` , `users`.`user_name` , `gr_entries`.`assigned_user_id`, `gr_entries`.`description`, `gr_case_entries_cases_c`.`gr_case_entries_casescases_ida`, `gr_case_entries_cases_c`.`id` AS `RelationID`  "
            sSQL &= "  FROM `sugarcrm`.`gr_entries`  "
            sSQL &= "  INNER JOIN `sugarcrm`.`gr_case_entries_cases_c` ON (`gr_entries`.`id` = `gr_case_entries_cases_c`.`gr_case_entries_casesgr_entries_idb`)  "
            sSQL &= "  INNER JOIN `sugarcrm`.`users` ON (`gr_entries`.`assigned_user_id` = `users`.`id`)  "
            sSQL &= "  WHERE (`gr_case_entries_cases_c`.`gr_case_entries_casescases_ida` = '" & Me.lblID.Text.Replace("\", "\\").Replace("'", "''") & "' AND `gr_case_entries_cases_c`.`deleted` = 0 )  "
            sSQL &= "  ORDER BY `gr_entries`.`date_entered` ASC;  "
            myDataTable = modREST.RESTBigGet(sSQL)
            For i = 0 To myDataTable.Rows.Count - 1
                Dim lvItem As New ListViewItem
                lvItem.Text = myDataTable.Rows(i)("id").ToString
                lvItem.SubItems.Add(myDataTable.Rows(i)("RelationID").ToString)
                lvItem.SubItems.Add(Format(CDate(myDataTable.Rows(i)("date_entered").ToString).ToLocalTime, "yyyy-MM-dd HH:mm:ss"))
                lvItem.SubItems.Add(myDataTable.Rows(i)("user_name").ToString)
                lvItem.SubItems.Add(myDataTable.Rows(i)("assigned_user_id").ToString)
                lvItem.SubItems.Add(myDataTable.Rows(i)("description").ToString)
                lstEntries.Items.Add(lvItem)
            Next

            lblEntriesListCount.Text = lstEntries.Items.Count
            PopulateEntriesTextBox()
            ChangeEntryState(EntryState.Reading)
            LoadTheListOfEntries = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheListOfEntries", ex.Message, Erl())
        Finally
            myDataTable.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Each entry is a bold blue header "date [user]" followed by its text, alternately black
    ''' and saddle brown.
    ''' </summary>
    Private Sub PopulateEntriesTextBox()
        Try
            Dim bBlackText As Boolean = False
            txtEntries.Text = ""
            For Each item As ListViewItem In lstEntries.Items
                bBlackText = Not bBlackText
                txtEntries.SelectionFont = New Font("Microsoft Sans Serif", 9, FontStyle.Bold)
                txtEntries.SelectionColor = Color.Blue
                txtEntries.AppendText(item.SubItems(CaseEntryListColum.Date_e).Text & " [" & item.SubItems(CaseEntryListColum.UserName).Text & "]   ")
                txtEntries.SelectionFont = New Font("Microsoft Sans Serif", 9, FontStyle.Regular)
                txtEntries.SelectionColor = IIf(bBlackText, Color.Black, Color.SaddleBrown)
                txtEntries.AppendText(item.SubItems(CaseEntryListColum.Text_e).Text & vbCrLf & vbCrLf)
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "PopulateEntriesTextBox", ex.Message, Erl())
        End Try
    End Sub

    Private Sub ChangeEntryState(MyState As EntryState)
        lstEntries.Visible = (MyState = EntryState.Listing)
        txtEntries.Visible = (MyState = EntryState.Reading)
    End Sub

    Private Sub cmdEntriesRefresh_Click(sender As Object, e As EventArgs) Handles cmdEntriesRefresh.Click, RefreshListToolStripMenuItem.Click
        LoadTheListOfEntries()
    End Sub

    Private Sub cmdEntriesNew_Click(sender As Object, e As EventArgs) Handles cmdEntriesNew.Click, NewToolStripMenuItem.Click
        If frmCaseEntryEditor.LoadTheForm("", lblID.Text, Me) Then
            LoadTheListOfEntries()
        End If
    End Sub

    Private Sub cmdEntriesEdit_Click(sender As Object, e As EventArgs) Handles cmdEntriesEdit.Click, EditToolStripMenuItem.Click, lstEntries.DoubleClick
        ' The list is shown so the entry to edit can be selected.
        ChangeEntryState(EntryState.Listing)
        If lstEntries.SelectedItems.Count > 0 Then
            If frmCaseEntryEditor.LoadTheForm(lstEntries.SelectedItems.Item(0).Text, lblID.Text, Me) Then
                LoadTheListOfEntries()
            End If
        End If
    End Sub

    Private Sub cmdEntriesDelete_Click(sender As Object, e As EventArgs) Handles cmdEntriesDelete.Click, DeleteRowToolStripMenuItem.Click
        Try
            ChangeEntryState(EntryState.Listing)
            If lstEntries.SelectedItems.Count > 0 Then
                Dim EntriesID As String = lstEntries.SelectedItems.Item(0).Text
                If ConfirmDeletion("") Then
                    If ConfirmDeletion("Are you absolutely sure?!") Then
                        If DeleteMyRow("gr_entries", "id", EntriesID) Then
                            LoadTheListOfEntries()
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdEntriesDelete_Click", ex.Message, Erl())
        End Try
    End Sub

#End Region

#Region "Labour"

    ''' <summary>
    ''' Columns: 0 labour id, 1 relation id, 2 user name, 3 user id, 4 local start, 5 local end, 6
    ''' reference, 7 no-charge. CalculateLabour and punch-out read them by index.
    ''' </summary>
    Private Function LoadTheListOfLabour() As Boolean
        LoadTheListOfLabour = False
        Dim myDataTable As New DataTable
        Try
            lstLabour.Items.Clear()
            Dim sSQL As String = ""
            sSQL &= "  SELECT `gr_labour`.`id` AS `LabourID`, `gr_case_labour_cases_c`.`id` AS `RelationID`, `users`.`user_name`  "
            sSQL &= "       , `gr_labour`.`assigned_user_id`, `gr_labour`.`datetime_start`, `gr_labour`.`datetime_end`, `gr_labour`.`reference`  "
            sSQL &= "       , `gr_labour`.`no_charge`, `gr_case_labour_cases_c`.`gr_case_labour_casescases_ida`  "
            sSQL &= "  FROM `sugarcrm`.`gr_labour`  "
            sSQL &= "       LEFT JOIN `sugarcrm`.`users` ON (`gr_labour`.`assigned_user_id` = `users`.`id`)  "
            sSQL &= "       LEFT JOIN `sugarcrm`.`gr_case_labour_cases_c` ON (`gr_labour`.`id` = `gr_case_labour_cases_c`.`gr_case_labour_casesgr_labour_idb`)  "
            sSQL &= "  WHERE (`gr_case_labour_cases_c`.`gr_case_labour_casescases_ida` = '" & Me.lblID.Text.Replace("\", "\\").Replace("'", "''") & "'  "
            sSQL &= "       AND `gr_labour`.`deleted` =0 AND `gr_case_labour_cases_c`.`deleted` =0)  "
            sSQL &= "  ORDER BY `gr_labour`.`datetime_start` ASC;  "
            myDataTable = modREST.RESTBigGet(sSQL)
            For i = 0 To myDataTable.Rows.Count - 1
                Dim lvItem As New ListViewItem
                lvItem.Text = myDataTable.Rows(i)("LabourID").ToString
                lvItem.SubItems.Add(myDataTable.Rows(i)("RelationID").ToString)
                lvItem.SubItems.Add(myDataTable.Rows(i)("user_name").ToString)
                lvItem.SubItems.Add(myDataTable.Rows(i)("assigned_user_id").ToString)
                lvItem.SubItems.Add(modDataInOut.UtcDateToLocalDate(myDataTable.Rows(i)("datetime_start").ToString))
                lvItem.SubItems.Add(modDataInOut.UtcDateToLocalDate(myDataTable.Rows(i)("datetime_end").ToString))
                lvItem.SubItems.Add(myDataTable.Rows(i)("reference").ToString)
                lvItem.SubItems.Add(IIf(modValidation.MakeZeroIfNull(myDataTable.Rows(i)("no_charge").ToString, "") = 0, False, True))
                lstLabour.Items.Add(lvItem)
            Next

            lblListCountLabour.Text = lstLabour.Items.Count
            lblLabourCount.Text = lstLabour.Items.Count
            CalculateLabour()
            LoadTheListOfLabour = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheListOfLabour", ex.Message, Erl())
        Finally
            myDataTable.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Only closed lines add time. An open line of this user enables Punch Out; one of another
    ''' user lights lblPunchOhers.
    ''' </summary>
    Private Sub CalculateLabour()
        Try
            Dim PunchedIn As Boolean = False
            Dim OthersPunchedIn As Boolean = False
            Dim TotalSeconds As Long = 0

            For Each item As ListViewItem In lstLabour.Items
                If item.SubItems(LabourListColumn.StarDate).Text <> "" And item.SubItems(LabourListColumn.EndDate).Text = "" Then
                    If item.SubItems(LabourListColumn.AssignedName).Text = gsSugarUserName Then PunchedIn = True Else OthersPunchedIn = True
                End If
                If item.SubItems(LabourListColumn.StarDate).Text <> "" And item.SubItems(LabourListColumn.EndDate).Text <> "" Then
                    TotalSeconds += DateDiff(DateInterval.Second, CDate(item.SubItems(LabourListColumn.StarDate).Text), CDate(item.SubItems(LabourListColumn.EndDate).Text))
                End If
            Next

            lblTotalLabourTime.Text = SecondsToText(TotalSeconds, modValidation.UpToUnit.Hours)
            lblTotalLabour2.Text = lblTotalLabourTime.Text
            lblPunchIn.Visible = PunchedIn
            lblPunchOhers.Visible = OthersPunchedIn
            If moControls.State = Control_Class.State_enum.Editing Then
                cmdLabourPunchOut.Enabled = PunchedIn
                cmdLabourPunchIn.Enabled = Not PunchedIn
                cmdPunchOut.Enabled = PunchedIn
                cmdPunchIn.Enabled = Not PunchedIn
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CalculateLabour", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdLabourPunchIn_Click(sender As Object, e As EventArgs) Handles cmdLabourPunchIn.Click, cmdPunchIn.Click
        Try
            Dim MyStructure As New CaseLabour_struc
            MyStructure.id = ""
            MyStructure.RelationID = ""
            MyStructure.CaseID = lblID.Text
            MyStructure.assigned_user_id = gsSugarUserID
            ' Stored in UTC; the list shows local time.
            MyStructure.StartDate = Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss")
            MyStructure.Reference = ""
            MyStructure.NoCharge = False
            If SaveCaseLabour(MyStructure) Then
                LoadTheListOfLabour()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdLabourPunchIn_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdLabourPunchOut_Click(sender As Object, e As EventArgs) Handles cmdLabourPunchOut.Click, cmdPunchOut.Click
        Try
            For Each item As ListViewItem In lstLabour.Items
                If item.SubItems(LabourListColumn.StarDate).Text <> "" And item.SubItems(LabourListColumn.EndDate).Text = "" And item.SubItems(LabourListColumn.AssignedName).Text = gsSugarUserName Then
                    Dim MyStructure As New CaseLabour_struc
                    MyStructure.id = item.Text
                    MyStructure.CaseID = lblID.Text
                    MyStructure.EndDate = Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss")
                    MyStructure.NoCharge = item.SubItems(LabourListColumn.NoCharge).Text
                    MyStructure.Reference = item.SubItems(LabourListColumn.Reference).Text
                    MyStructure.RelationID = item.SubItems(LabourListColumn.RelationID).Text
                    SaveCaseLabour(MyStructure)
                End If
            Next
            LoadTheListOfLabour()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdLabourPunchOut_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdLabourNew_Click(sender As Object, e As EventArgs) Handles cmdLabourNew.Click, rcLabourNew.Click
        If frmCaseLaboutEditor.LoadTheForm("", lblID.Text, Me, Control_Class.State_enum.Reading) Then
            LoadTheListOfLabour()
        End If
    End Sub

    Private Sub cmdLabourEdit_Click(sender As Object, e As EventArgs) Handles cmdLabourEdit.Click, rcLabourEdit.Click, lstLabour.DoubleClick
        If lstLabour.SelectedItems.Count > 0 Then
            If frmCaseLaboutEditor.LoadTheForm(lstLabour.SelectedItems.Item(0).Text, lblID.Text, Me, Control_Class.State_enum.Reading) Then
                LoadTheListOfLabour()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected line with its relation to the case.
    ''' </summary>
    Private Sub cmdLabourDelete_Click(sender As Object, e As EventArgs) Handles cmdLabourDelete.Click, rcLabourDelete.Click
        Try
            If lstLabour.SelectedItems.Count > 0 Then
                If ConfirmDeletion("") Then
                    If DeleteMyRow("gr_case_labour_cases_c", "id", lstLabour.SelectedItems(0).SubItems(LabourListColumn.RelationID).Text) Then
                        DeleteMyRow("gr_labour", "id", lstLabour.SelectedItems(0).Text)
                    End If
                    LoadTheListOfLabour()
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdLabourDelete_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        LoadTheListOfLabour()
    End Sub

#End Region

#Region "Items Used"

    Private Sub LoadTheListOfItemsUsed()
        LoadTheItemUsedList(lblID.Text, lstItemsUsed, ItemUsedModule_e.Cases)
        lblListCountItems.Text = lstItemsUsed.Items.Count
        lblItemsCount.Text = lstItemsUsed.Items.Count
    End Sub

    Private Sub cmdItemsUsedOpen_Click(sender As Object, e As EventArgs) Handles cmdItemsUsedOpen.Click, ToolStripMenuOpenItem.Click, lstItemsUsed.DoubleClick
        If lstItemsUsed.SelectedItems.Count > 0 Then
            If frmItemUsedEditor.LoadTheForm(lstItemsUsed.SelectedItems.Item(0).Text, lblID.Text, frmItemUsedEditor.ItemRelation_enum.Case_e, Me, Control_Class.State_enum.Reading) Then
                LoadTheListOfItemsUsed()
            End If
        End If
    End Sub

    Private Sub cmdItemsUsedNew_Click(sender As Object, e As EventArgs) Handles cmdItemsUsedNew.Click, ToolStripMenuItem10.Click
        If frmItemUsedEditor.LoadTheForm("", lblID.Text, frmItemUsedEditor.ItemRelation_enum.Case_e, Me, Control_Class.State_enum.Reading) Then
            LoadTheListOfItemsUsed()
        End If
    End Sub

    Private Sub ToolStripMenuItem14_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem14.Click
        LoadTheListOfItemsUsed()
    End Sub

    ''' <summary>
    ''' Deletes the relation row (column 1), then the item (column 0).
    ''' </summary>
    Private Sub cmdItemsUsedDelete_Click(sender As Object, e As EventArgs) Handles cmdItemsUsedDelete.Click, ToolStripMenuItem12.Click
        Try
            If lstItemsUsed.SelectedItems.Count > 0 Then
                Dim sItemUsedID As String = lstItemsUsed.SelectedItems.Item(0).Text
                Dim sRelationID As String = lstItemsUsed.SelectedItems.Item(0).SubItems(ItemUsedColum.RelationID).Text
                If sItemUsedID <> "" And sRelationID <> "" Then
                    If ConfirmDeletion("") Then
                        If DeleteMyRow("gr_items_case_cases_c", "id", sRelationID) Then
                            If DeleteMyRow("gr_items_case", "id", sItemUsedID) Then
                                LoadTheListOfItemsUsed()
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdItemsUsedDelete_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub DuplicateEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DuplicateEntryToolStripMenuItem.Click
        If lstItemsUsed.SelectedItems.Count > 0 Then
            If DuplicateItemUsed(lblID.Text, lstItemsUsed, ItemRelation_enum.Case_e) Then
                LoadTheListOfItemsUsed()
            End If
        End If
    End Sub

#End Region

End Class
