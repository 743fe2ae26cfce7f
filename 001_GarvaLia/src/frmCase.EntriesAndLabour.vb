' Implements the case form's data binding, its labour time tracking, its case entry list and
' reader, saving, opening by case number, and report printing. StructureToForm and FormToStructure
' copy between moCaseSctructure and the controls, and SaveTheForm chains validation,
' FormToStructure and SaveCase. The entry and labour lists are filled by SQL run through
' modREST.RESTBigGet, filtered by the case id held in lblID.Text. The list views are then the
' working state for later steps: CalculateLabour, punch-out and the rich text reader read their
' subitem columns, so the column order set by the loaders must match LabourListColumn and
' CaseEntryListColum. Every change made through an editor or a delete ends by reloading the
' affected list.
Imports CandyWrapper
Imports MySql.Data.MySqlClient
Imports System.ComponentModel
Imports System.Linq.Expressions

Partial Public Class frmCase
    Inherits Form

#Region "Data Handling"

    ''' <summary>
    ''' Fills the header controls from moCaseSctructure and returns True only if every assignment
    ''' succeeds; any exception is logged and leaves the result False.
    ''' </summary>
    Private Function StructureToForm() As Boolean
        StructureToForm = False
        Try
            ' Shows the creator's name joined to the raw entry date, with no time zone conversion,
            ' unlike the printed date further down.
            lblCreatedBy.Text = moCaseSctructure.created_by_name & " on " & moCaseSctructure.date_entered

            txtAccount.Text = moCaseSctructure.AccountName
            ' Tag holds the account id that FormToStructure reads back. The text box below only
            ' displays it.
            txtAccount.Tag = moCaseSctructure.AccountID
            txtAccountID.Text = moCaseSctructure.AccountID
            txtWhoCalled.Text = moCaseSctructure.WhoCalled
            txtForWhom.Text = moCaseSctructure.ForWhom
            txtPhoneNumber.Text = moCaseSctructure.PhoneNumber
            lblCaseNumber.Text = moCaseSctructure.CaseNumber
            lblQuaraVoNumber.Text = moCaseSctructure.QuaraVoID
            cboStatus.Text = moCaseSctructure.Status
            cboPriority.Text = moCaseSctructure.Priority
            cboAssignedTo.Text = moCaseSctructure.assigned_user_name
            txtSubject.Text = moCaseSctructure.name
            cboState.Text = moCaseSctructure.State
            lblPrinted.Text = moCaseSctructure.Printed
            lblFsrNumber.Text = moCaseSctructure.FsrNumber
            ' The printed date is stored in UTC and shown in local time.
            lblPrintedDate.Text = modDataInOut.UtcDateToLocalDate(moCaseSctructure.PrintedDate)

            StructureToForm = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "StructureToForm", ex.Message, Erl)
        End Try
    End Function
    ''' <summary>
    ''' Copies the editable controls back into moCaseSctructure for SaveCase. Printed state, FSR
    ''' number, QuaraVo id and printed date are not copied, so they keep the values last loaded.
    ''' </summary>
    Private Function FormToStructure() As Boolean
        FormToStructure = False
        Try
            moCaseSctructure.AccountName = txtAccount.Text
            ' The account id comes from Tag, which cmdAccount_Click's picker updates, and not from
            ' txtAccountID.
            moCaseSctructure.AccountID = txtAccount.Tag
            moCaseSctructure.WhoCalled = txtWhoCalled.Text
            moCaseSctructure.ForWhom = txtForWhom.Text
            moCaseSctructure.PhoneNumber = txtPhoneNumber.Text
            moCaseSctructure.CaseNumber = lblCaseNumber.Text
            moCaseSctructure.Status = cboStatus.Text
            moCaseSctructure.Priority = cboPriority.Text
            moCaseSctructure.assigned_user_name = cboAssignedTo.Text
            ' SelectedItem is late bound here. If no user is selected the call throws, the
            ' function returns False, and SaveTheForm stops before SaveCase.
            moCaseSctructure.assigned_user_id = cboAssignedTo.SelectedItem.value
            moCaseSctructure.name = txtSubject.Text
            moCaseSctructure.State = cboState.Text

            FormToStructure = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FormToStructure", ex.Message, Erl)
        End Try
    End Function

#End Region

#Region "Labour Handling"

    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        ' Switching moControls to Editing is the only thing the Edit button does. cmdSave_Click
        ' switches it back to Reading after a successful save.
        moControls.State = Control_Class.State_enum.Editing
    End Sub

#Region "Saved Entries"

    ''' <summary>
    ''' Rebuilds lstLabour from the database for the case in lblID.Text and then calls
    ''' CalculateLabour, so the total time and the punch buttons always reflect the freshly loaded
    ''' rows.
    ''' </summary>
    Private Function LoadTheListOfLabour() As Boolean
        LoadTheListOfLabour = False
        Dim myDataTable As New DataTable
        Try

            lstLabour.Items.Clear()
            ' First do a database load

            Dim sSQL As String

            sSQL = ""
            sSQL &= "  SELECT `gr_labour`.`id` AS `LabourID`, `gr_case_labour_cases_c`.`id` AS `RelationID`, `users`.`user_name`  "
            sSQL &= "       , `gr_labour`.`assigned_user_id`, `gr_labour`.`datetime_start`, `gr_labour`.`datetime_end`, `gr_labour`.`reference`  "
            sSQL &= "       , `gr_labour`.`no_charge`, `gr_case_labour_cases_c`.`gr_case_labour_casescases_ida`  "
            sSQL &= "  FROM `sugarcrm`.`gr_labour`  "
            sSQL &= "       LEFT JOIN `sugarcrm`.`users` ON (`gr_labour`.`assigned_user_id` = `users`.`id`)  "
            sSQL &= "       LEFT JOIN `sugarcrm`.`gr_case_labour_cases_c` ON (`gr_labour`.`id` = `gr_case_labour_cases_c`.`gr_case_labour_casesgr_labour_idb`)  "
            ' Backslashes are doubled first and single quotes second, so the case id can sit
            ' inside the quoted literal. Reversing the order would double the backslashes added
            ' for the quotes.
            sSQL &= "  WHERE (`gr_case_labour_cases_c`.`gr_case_labour_casescases_ida` = '" & Me.lblID.Text.Replace("\", "\\").Replace("'", "''") & "'  "
            ' Both the labour row and its case link must be undeleted. Filtering on the link
            ' table's columns keeps only labour that has a live link to this case.
            sSQL &= "       AND `gr_labour`.`deleted` =0 AND `gr_case_labour_cases_c`.`deleted` =0)  "
            ' Ascending start times make the list read chronologically.
            sSQL &= "  ORDER BY `gr_labour`.`datetime_start` ASC;  "

            myDataTable = modREST.RESTBigGet(sSQL)

            If myDataTable.Rows.Count > 0 Then
                For i = 0 To myDataTable.Rows.Count - 1
                    Dim lvItem As New ListViewItem

                    ' Sets the column layout: labour id, relation id, user name, user id, start,
                    ' end, reference, no charge. The LabourListColumn indexes used elsewhere
                    ' depend on this order.
                    lvItem.Text = myDataTable.Rows(i)("LabourID").ToString
                    lvItem.SubItems.Add(myDataTable.Rows(i)("RelationID").ToString)
                    lvItem.SubItems.Add(myDataTable.Rows(i)("user_name").ToString)
                    lvItem.SubItems.Add(myDataTable.Rows(i)("assigned_user_id").ToString)
                    ' Start and end come back as UTC and are stored as local text. An empty end
                    ' marks an open punch-in.
                    lvItem.SubItems.Add(modDataInOut.UtcDateToLocalDate(myDataTable.Rows(i)("datetime_start").ToString))
                    lvItem.SubItems.Add(modDataInOut.UtcDateToLocalDate(myDataTable.Rows(i)("datetime_end").ToString))
                    lvItem.SubItems.Add(myDataTable.Rows(i)("reference").ToString)

                    ' A no_charge value that reads as zero becomes False and any other value
                    ' becomes True. The Boolean is added as a subitem and later read back as text
                    ' by punch-out.
                    lvItem.SubItems.Add(IIf(modValidation.MakeZeroIfNull(myDataTable.Rows(i)("no_charge").ToString, "") = 0, False, True))

                    lstLabour.Items.Add(lvItem)


                Next
            End If

            lblListCountLabour.Text = lstLabour.Items.Count

            CalculateLabour()

            LoadTheListOfLabour = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheListOfLabour", ex.Message, Erl)
        Finally
            ' The Finally block disposes the table on both the success and the error path.
            myDataTable.Dispose()
            myDataTable = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Walks the loaded labour rows to total the closed time spans and to decide which punch button
    ''' is enabled. It reads only list text, so it must run after LoadTheListOfLabour has filled the
    ''' list.
    ''' </summary>
    Private Sub CalculateLabour()
        Try
            Dim PunchedIn As Boolean
            Dim TotalSeconds As Long
            Dim SecondsChunk As Long

            PunchedIn = False
            TotalSeconds = 0
            SecondsChunk = 0

            For Each item As ListViewItem In lstLabour.Items
                ' columns 4 and 5 are datetime_start and datetime_end
                If item.SubItems(LabourListColumn.StarDate).Text <> "" And item.SubItems(LabourListColumn.EndDate).Text = "" And item.SubItems(LabourListColumn.AssignedName).Text = gsSugarUserName Then PunchedIn = True

                ' Only rows with both times contribute to the total. Open rows add nothing until
                ' they are punched out.
                If item.SubItems(LabourListColumn.StarDate).Text <> "" And item.SubItems(LabourListColumn.EndDate).Text <> "" Then
                    Dim dFrom As DateTime
                    Dim dTo As DateTime

                    dFrom = item.SubItems(LabourListColumn.StarDate).Text
                    dTo = item.SubItems(LabourListColumn.EndDate).Text

                    ' Each span is measured in seconds. For example, a start of 09:00:00 and an
                    ' end of 10:30:00 give 5400 seconds, and a second span of 1800 brings
                    ' TotalSeconds to 7200.
                    SecondsChunk = DateDiff(DateInterval.Second, dFrom, dTo)
                    TotalSeconds += SecondsChunk

                End If

            Next

            lblTotalLabourTime.Text = SecondsToText(TotalSeconds, modValidation.UpToUnit.Hours)
            ' Exactly one of the two buttons is enabled, so a user with an open row cannot punch
            ' in again.
            cmdLabourPunchOut.Enabled = PunchedIn
            cmdLabourPunchIn.Enabled = Not PunchedIn
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CalculateLabour", ex.Message, Erl)
        End Try
    End Sub

#End Region

#End Region

#Region "Entries"

    Private Sub cmdEntriesRefresh_Click(sender As Object, e As EventArgs) Handles cmdEntriesRefresh.Click
        LoadTheListOfEntries()
        ' Shows the rich text reader after reloading the list.
        ChangeEntryState(EntryState.Reading)
    End Sub

    ''' <summary>
    ''' Removes only the link rows between the selected entries and this case, looked up by relation
    ''' id; the entries themselves remain. If one deletion fails, the sub exits before the list is
    ''' reloaded.
    ''' </summary>
    Private Sub DeleteRelationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteRelationToolStripMenuItem.Click
        Try


            If lstEntries.SelectedItems.Count > 0 Then
                If ConfirmDeletion("Are you sure you want to delete this RELATION?") Then

                    For Each item As ListViewItem In lstEntries.SelectedItems
                        If item.Selected Then
                            Dim sID As String

                            sID = item.SubItems(CaseEntryListColum.RelationID).Text

                            If DeleteMyRow("`sugarcrm`.`gr_case_entries_cases_c`", "id", sID) Then
                            Else
                                Exit Sub
                            End If
                        End If
                    Next

                End If
            End If

            LoadTheListOfEntries()


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DeleteRelationToolStripMenuItem_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds lstEntries for the current case, then regenerates the reader text and switches to
    ''' the reader view. Any errors are logged under the name "LoadTheRecord".
    ''' </summary>
    Private Function LoadTheListOfEntries() As Boolean
        LoadTheListOfEntries = False
        Dim myDataTable As New DataTable

        Try
            lstEntries.Items.Clear()
            ' First do a database load

            Dim sSQL As String

            sSQL = ""
            sSQL &= "  SELECT `gr_entries`.`id` , `gr_entries`.`date_entered` , `users`.`user_name` , `gr_entries`.`assigned_user_id`, `gr_entries`.`description`, `gr_case_entries_cases_c`.`gr_case_entries_casescases_ida`, `gr_case_entries_cases_c`.`id` AS `RelationID`  "
            sSQL &= "  FROM `sugarcrm`.`gr_entries`  "
            ' The inner joins keep only entries that have a case link and an assigned user found
            ' in the users table.
            sSQL &= "  INNER JOIN `sugarcrm`.`gr_case_entries_cases_c` ON (`gr_entries`.`id` = `gr_case_entries_cases_c`.`gr_case_entries_casesgr_entries_idb`)  "
            sSQL &= "  INNER JOIN `sugarcrm`.`users` ON (`gr_entries`.`assigned_user_id` = `users`.`id`)  "
            ' The case id is escaped the same way as in the labour query. Only the link's deleted
            ' flag is checked here.
            sSQL &= "  WHERE (`gr_case_entries_cases_c`.`gr_case_entries_casescases_ida` = '" & Me.lblID.Text.Replace("\", "\\").Replace("'", "''") & "' AND `gr_case_entries_cases_c`.`deleted` = 0 )  "
            sSQL &= "  ORDER BY `gr_entries`.`date_entered` ASC;  "
            sSQL &= "    "
            myDataTable = modREST.RESTBigGet(sSQL)
            If myDataTable.Rows.Count > 0 Then

                For i = 0 To myDataTable.Rows.Count - 1
                    Dim lvItem As New ListViewItem
                    ' Sets the column layout: entry id, relation id, local date, user name, user
                    ' id, description. CaseEntryListColum has to match this order.
                    lvItem.Text = myDataTable.Rows(i)("id").ToString

                    lvItem.SubItems.Add(myDataTable.Rows(i)("RelationID").ToString)

                    ' The stored date is parsed and passed through ToLocalTime. A value parsed
                    ' without a kind is treated as UTC, and the result is formatted as yyyy-MM-dd
                    ' HH:mm:ss.
                    lvItem.SubItems.Add(Format(CDate(myDataTable.Rows(i)("date_entered").ToString).ToLocalTime, "yyyy-MM-dd HH:mm:ss"))

                    lvItem.SubItems.Add(myDataTable.Rows(i)("user_name").ToString)
                    lvItem.SubItems.Add(myDataTable.Rows(i)("assigned_user_id").ToString)
                    lvItem.SubItems.Add(myDataTable.Rows(i)("description").ToString)

                    lstEntries.Items.Add(lvItem)

                Next

            End If

            lblEntriesListCount.Text = lstEntries.Items.Count

            PopulateEntriesTextBox()
            ChangeEntryState(EntryState.Reading)

            LoadTheListOfEntries = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheRecord", ex.Message, Erl)
        Finally
            myDataTable.Dispose()
            myDataTable = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Renders every entry into txtEntries with a bold blue header of date and user, followed by
    ''' the text. Setting the selection font and colour just before each AppendText makes the
    ''' appended text take that style.
    ''' </summary>
    Private Sub PopulateEntriesTextBox()
        Try
            Dim bBlackText As Boolean

            bBlackText = False

            Me.txtEntries.Text = ""

            For Each item As ListViewItem In lstEntries.Items
                ' bBlackText flips before each entry, so the first entry's body is black, the
                ' second's saddle brown, and so on, which separates neighbouring entries.
                If bBlackText Then
                    bBlackText = False
                Else
                    bBlackText = True
                End If

                txtEntries.SelectionFont = New Font("Microsoft Sans Serif", 9, FontStyle.Bold)

                txtEntries.SelectionColor = Color.Blue
                txtEntries.AppendText(item.SubItems(CaseEntryListColum.Date_e).Text & " [" & item.SubItems(CaseEntryListColum.UserName).Text & "]   ")

                txtEntries.SelectionFont = New Font("Microsoft Sans Serif", 9, FontStyle.Regular)

                If bBlackText Then
                    txtEntries.SelectionColor = Color.Black
                Else
                    txtEntries.SelectionColor = Color.SaddleBrown
                End If

                txtEntries.AppendText(item.SubItems(CaseEntryListColum.Text_e).Text & vbCrLf & vbCrLf)

            Next

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "PopulateEntriesTextBox", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdReload_Click(sender As Object, e As EventArgs) Handles cmdReload.Click
        LoadMyRecord()
    End Sub

    Private Sub cmdHelp_Click(sender As Object, e As EventArgs) Handles cmdHelp.Click

        ' Only sets the style of the current selection in txtEntries. Nothing else happens.
        txtEntries.SelectionFont = New Font("Microsoft Sans Serif", 18, FontStyle.Bold)
        txtEntries.SelectionColor = Color.Blue

    End Sub

    Private Enum EntryState
        Listing
        Reading
    End Enum

    ''' <summary>
    ''' Hides both views and then shows the one the state selects, so exactly one of the list and
    ''' the reader is visible for either value.
    ''' </summary>
    Private Sub ChangeEntryState(MyState As EntryState)
        Try
            ' lstEntries txtEntries


            lstEntries.Visible = False
            txtEntries.Visible = False

            Select Case MyState
                Case EntryState.Listing
                    lstEntries.Visible = True
                Case EntryState.Reading
                    txtEntries.Visible = True
            End Select


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ChangeEntryState", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdEntriesNew_Click(sender As Object, e As EventArgs) Handles cmdEntriesNew.Click

        ' An empty entry id asks the editor for a new entry on this case. The list reloads only
        ' when the editor returns True.
        If frmCaseEntryEditor.LoadTheForm("", lblID.Text, Me) Then
            LoadTheListOfEntries()
        End If

    End Sub

    Private Sub cmdEntriesEdit_Click(sender As Object, e As EventArgs) Handles cmdEntriesEdit.Click

        ' The list view is shown first so the user can see what is selected. With no selection the
        ' sub ends with the list left visible.
        ChangeEntryState(EntryState.Listing)

        If lstEntries.SelectedItems.Count > 0 Then
            ' Edits only the first selected entry.
            If frmCaseEntryEditor.LoadTheForm(lstEntries.SelectedItems.Item(0).Text, lblID.Text, Me) Then
                LoadTheListOfEntries()
            Else

            End If


        End If


    End Sub

    Private Sub lstEntries_DoubleClick(sender As Object, e As EventArgs) Handles lstEntries.DoubleClick
        cmdEntriesEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub lstEntries_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstEntries.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Deletes the first selected entry's own row from gr_entries after two confirmations. The list
    ''' reloads only if the delete succeeds.
    ''' </summary>
    Private Sub cmdEntriesDelete_Click(sender As Object, e As EventArgs) Handles cmdEntriesDelete.Click

        Try
            If lstEntries.SelectedItems.Count > 0 Then
                Dim EntriesID As String

                EntriesID = lstEntries.SelectedItems.Item(0).Text

                If ConfirmDeletion("") Then

                    If ConfirmDeletion("Are you absolutely sure?!") Then
                        If DeleteMyRow("gr_entries", "id", EntriesID) Then
                            LoadTheListOfEntries()

                        End If
                    End If

                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdEntriesDelete_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub NewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewToolStripMenuItem.Click
        cmdEntriesNew_Click(Nothing, Nothing)
    End Sub

    Private Sub EditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditToolStripMenuItem.Click
        cmdEntriesEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub DeleteRowToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteRowToolStripMenuItem.Click
        cmdEntriesDelete_Click(Nothing, Nothing)
    End Sub

#End Region

    ''' <summary>
    ''' Opens the labour editor on the first selected labour row in Reading state, and reloads the
    ''' list, which recalculates totals, when the editor returns True.
    ''' </summary>
    Private Sub cmdLabourEdit_Click(sender As Object, e As EventArgs) Handles cmdLabourEdit.Click
        Try
            If lstLabour.SelectedItems.Count > 0 Then
                Dim LabourID As String

                LabourID = lstLabour.SelectedItems.Item(0).Text

                If frmCaseLaboutEditor.LoadTheForm(LabourID, lblID.Text, Me, Control_Class.State_enum.Reading) Then
                    LoadTheListOfLabour()
                End If


            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdLabourEdit_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click

    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        cmdLabourEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub lstLabour_DoubleClick(sender As Object, e As EventArgs) Handles lstLabour.DoubleClick
        cmdLabourEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub lstLabour_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstLabour.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Starts a new labour record for the current user on this case. The empty id and end time make
    ''' it the open row that CalculateLabour and punch-out look for.
    ''' </summary>
    Private Sub cmdLabourPunchIn_Click(sender As Object, e As EventArgs) Handles cmdLabourPunchIn.Click
        Try
            Dim MyStructure As CaseLabour_struc
            MyStructure = New CaseLabour_struc
            MyStructure.id = ""

            MyStructure.CaseID = lblID.Text

            MyStructure.assigned_user_id = gsSugarUserID

            ' The start time is saved in UTC text form, matching the UTC values
            ' LoadTheListOfLabour converts back to local time.
            MyStructure.StartDate = Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss")

            MyStructure.Reference = ""
            MyStructure.NoCharge = False


            If SaveCaseLabour(MyStructure) Then
                LoadTheListOfLabour()


            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdLabourPunchIn_Click", ex.Message, Erl)
        End Try

    End Sub

    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        LoadTheListOfLabour()

    End Sub

    ''' <summary>
    ''' Closes every open row owned by the current user, not just one, by saving each with a UTC end
    ''' time. The list reloads afterwards whether or not each save succeeded.
    ''' </summary>
    Private Sub cmdLabourPunchOut_Click(sender As Object, e As EventArgs) Handles cmdLabourPunchOut.Click
        Try
            For Each item As ListViewItem In lstLabour.Items
                ' Row 4 is datetime_start  # Row 5 is datetime_end
                If item.SubItems(LabourListColumn.StarDate).Text <> "" And item.SubItems(LabourListColumn.EndDate).Text = "" And item.SubItems(LabourListColumn.AssignedName).Text = gsSugarUserName Then
                    Dim MyStructure As CaseLabour_struc
                    MyStructure = New CaseLabour_struc
                    MyStructure.id = item.Text


                    MyStructure.EndDate = Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss")
                    ' The no charge, reference and relation id values are carried over from the
                    ' list so the save keeps them with the end time.
                    MyStructure.NoCharge = item.SubItems(LabourListColumn.NoCharge).Text ' row 8 
                    MyStructure.Reference = item.SubItems(LabourListColumn.Reference).Text
                    MyStructure.RelationID = item.SubItems(LabourListColumn.RelationID).Text

                    If SaveCaseLabour(MyStructure) Then


                    End If


                End If
            Next

            LoadTheListOfLabour()

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdLabourPunchOut_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdLabourNew_Click(sender As Object, e As EventArgs) Handles cmdLabourNew.Click
        Try
            If frmCaseLaboutEditor.LoadTheForm("", lblID.Text, Me, Control_Class.State_enum.Reading) Then
                LoadTheListOfLabour()
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdLabourNew_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' On a successful save, marks the form saved, returns the controls to Reading, shows a green
    ''' status, and refreshes frmCase2's list if that form is open.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click

        If SaveTheForm() = True Then
            mbSaved = True
            moControls.State = Control_Class.State_enum.Reading
            SetStatus("Record Saved", Color.LightGreen)

            If MyFormIsOpened(MyFormName.Case_e) Then
                frmCase2.RefreshMyList()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Returns True only when validation, copying to the structure and SaveCase all succeed in that
    ''' order. A failure at any step stops the later ones.
    ''' </summary>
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
            WriteToErrorLog(msModuleName, "SaveTheForm", ex.Message, Erl)
        End Try
    End Function

    Private Sub cmdAccount_Click(sender As Object, e As EventArgs) Handles cmdAccount.Click
        ' The picker receives the account id and name and, when it returns True, txtAccountID is
        ' updated to mirror the new Tag.
        If frmPickAccount.LoadTheForm(txtAccount.Tag, txtAccount.Text, Me) Then
            txtAccountID.Text = txtAccount.Tag
        End If

    End Sub

    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click
        Dim sCaseNumber As String

        sCaseNumber = ""
        If frmCaseNew.LoadTheForm(Me, sCaseNumber, "", "", "", "") Then

        End If
    End Sub

    ''' <summary>
    ''' Looks up the case by number. Only if the lookup succeeds does it clear the form, set lblID
    ''' and load the record, returning True. The inner Finally resets the cursor on every path.
    ''' </summary>
    Public Function OpenCaseByNumber(ByVal sCaseNumber As String) As Boolean
        OpenCaseByNumber = False
        Try
            Try

                Dim sStructure As Case_struc
                sStructure = New Case_struc
                sStructure.CaseNumber = sCaseNumber
                If GetCaseFromCaseNumber(sStructure) Then
                    ClearControls()
                    lblID.Text = sStructure.id
                    LoadTheForm(sStructure.id, Nothing)
                    OpenCaseByNumber = True

                End If


            Catch ex As Exception
                WriteToErrorLog(msModuleName, "cmdOpen_Click", ex.Message, Erl)
            Finally
                Cursor = Cursors.Default
            End Try

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "OpenCaseByNumber", ex.Message, Erl)
        End Try
    End Function

    Private Sub cmdOpen_Click(sender As Object, e As EventArgs) Handles cmdOpen.Click
        Dim sCaseNumber As String

        Try
            ' An empty input, including a cancelled dialog, opens nothing.
            sCaseNumber = InputBox("Case Number")

            If sCaseNumber <> "" Then
                OpenCaseByNumber(sCaseNumber)
            End If


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdOpen_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub txtEntries_GotFocus(sender As Object, e As EventArgs) Handles txtEntries.GotFocus
        Debug.Print("txtEntries_GotFocus")


    End Sub

    Private Sub txtEntries_TextChanged(sender As Object, e As EventArgs) Handles txtEntries.TextChanged

    End Sub

    ''' <summary>
    ''' Asks before reprinting a case already marked printed, lets the user pick the report layout,
    ''' shows the report, and when the user confirms it printed, records the FSR number and reloads
    ''' the record.
    ''' </summary>
    Private Sub cmdPrint_Click(sender As Object, e As EventArgs) Handles cmdPrint.Click
        Try
            Dim PrintReport As Boolean

            PrintReport = False

            ' Compares against the text that StructureToForm put in lblPrinted.
            If lblPrinted.Text = "True" Then
                If MsgBox("This report was already printed." & vbCrLf & "Do you want to preview it again?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    PrintReport = True
                Else

                End If

            Else
                PrintReport = True
            End If

            If PrintReport Then

                Dim ReportToShow As ReportToShow_enum

                ReportToShow = ReportToShow_enum.Case_1Page_1

                ' Only an explicit No switches to the FSR report. Yes and Cancel both keep the
                ' single page report.
                If MsgBox("Use a Single Page FSR?", MsgBoxStyle.YesNoCancel) = MsgBoxResult.No Then
                    ReportToShow = ReportToShow_enum.CaseFSR_e
                End If

                MouseWait(Me)
                If ShowMyReport(ReportToShow, lblID.Text) Then
                    If MsgBox("Did the report print correctly?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

                        Dim FsrNumber As String
                        FsrNumber = InputBox("What is the FSR Number?")

                        ' The case is marked printed only after the user confirms, with whatever
                        ' FSR number was typed, which may be empty.
                        If MarkCaseAsPrinted(lblID.Text, FsrNumber, True) Then
                            LoadMyRecord()

                        End If
                    End If

                End If
            End If
            ' MouseGo runs even when the report branch was skipped.
            MouseGo(Me)


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdPrint_Click", ex.Message, Erl)
        End Try
    End Sub


End Class
