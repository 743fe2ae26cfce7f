' Lists VoIP accounts in a ListView with their monthly fee and spending totals, and opens the
' related edit, call-detail, account, calling and phone-system forms. LoadTheList builds one SQL
' query from the active-only flag, provider dropdown and search box, fetches it through RESTBigGet
' and fills one row per account. SumTheList then totals the monthly-fee column and highlights rows
' linked to a phone system. Handlers that change data reload the list through LoadTheList, so the
' totals and highlights are recalculated after each change. The handlers read cells by the column
' enum, so row building and the enum must stay in the same order.
Imports System.Collections.Specialized

Public Class frmVoIPSpending
    ''' <summary>
    ''' Positions of the ListView columns: ID is the item's Text and the rest are SubItems in the
    ''' order LoadTheList adds them, so adding or moving a column here means changing that order
    ''' too.
    ''' </summary>
    Private Enum ListCol_e
        ID = 0
        Name_c = 1
        Provider = 2
        DID_Number = 3
        BillingType = 4
        Protocol = 5
        MonthlyFee = 6
        Rate_c = 7
        PurchaseDate = 8
        NexBilling = 9
        RelatingAccount = 10
        RelatingAccountID = 11
        Active_c = 12
        LastMonth = 13
        LastThree = 14
        LastYear = 15
        PhoneSystemID = 16
    End Enum

    ''' <summary>
    ''' Name passed to WriteToErrorLog so logged errors can be traced to this form.
    ''' </summary>
    Dim msModuleName As String = "frmVoIPSpending"
    ''' <summary>
    ''' Read by LoadTheList to choose the active-only filter; starts True, so the first load hides
    ''' inactive accounts until Show All Rows is chosen.
    ''' </summary>
    Dim mbOnlyShowActive As Boolean = True

    ''' <summary>
    ''' Shows a status message with an optional background color and returns True unless setting the
    ''' label throws.
    ''' </summary>
    Function SetStatus(ByVal sText As String, Optional ByVal cBackColor As Color = Nothing) As Boolean

        Dim bResult As Boolean = False

        Try

            'Set our label's value
            lblStatus.Text = sText


            'If we passed in a color use it
            'otherwise, use the buttonface color
            If cBackColor = Nothing Then
                ' No color given (the Nothing default), so the label falls back to the normal
                ' control face color.
                lblStatus.BackColor = SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If


            ' Forces an immediate repaint so the message shows while LoadTheList's blocking query
            ' runs, rather than after it ends.
            lblStatus.Invalidate()
            Me.Refresh()


            'Return True
            bResult = True

        Catch ex As Exception

            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl)
        End Try

        'Return the result
        Return bResult

    End Function

    ''' <summary>
    ''' Sets up the provider filter and the window position, then does the first load.
    ''' </summary>
    Private Sub frmVoIPSpending_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try


            ' Index 0 means no provider filter, and LoadTheList reads this index, so it must be
            ' set before the first load.
            cboProvider.SelectedIndex = 0

            'Set the form's position
            LoadFormPosition(Me, False, 0, 0)


            LoadTheList()

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmVoIPSpending_Load", ex.Message, Erl)
        End Try

    End Sub

    ''' <summary>
    ''' Builds and runs the query for the list, fills ListView1 one row per returned account, then
    ''' refreshes the count and totals. Returns True when the query and fill finish without an
    ''' exception, even if no rows come back.
    ''' </summary>
    Private Function LoadTheList() As Boolean

        Dim bResult As Boolean = False

        Dim dt As New DataTable

        'Wrap the whole thing in a try-catch block

        Try

            ListView1.Items.Clear()

            'Set our status
            SetStatus("Loading the list", Color.Yellow)

            Dim sSQL As String = ""


            ' The account id is aliased RowID and the account name ThisDID so the correlated
            ' subqueries below can reach the outer row's values.
            sSQL += " SELECT `gr_voip_accounts`.`id` as `RowID`, `gr_voip_accounts`.*, `accounts`.`name` AS `AccountName`, `gr_voip_accounts`.`name` AS `ThisDID`  "

            'Sums
            sSQL += " ,(SELECT SUM(`gr_voip_transactions`.`total`)  "
            ' The three spending subqueries differ only in the start of their date window; each
            ' sums transaction totals linked to this account through the relation table, and gives
            ' NULL when there are none.
            sSQL += " FROM `sugarcrm`.`gr_voip_transactions`  "
            sSQL += " INNER JOIN `sugarcrm`.`gr_voip_accounts_gr_voip_transactions_c` ON (`gr_voip_transactions`.`id` = `gr_voip_accounts_gr_voip_transactions_c`.`gr_voip_accounts_gr_voip_transactionsgr_voip_transactions_idb`)  "
            sSQL += " WHERE (`gr_voip_accounts_gr_voip_transactions_c`.`gr_voip_accounts_gr_voip_transactionsgr_voip_accounts_ida` = RowID)  "
            ' Window runs from one month before now at midnight to the end of today; run on the
            ' 15th, it covers the 15th of last month through today.
            sSQL += " AND (`gr_voip_transactions`.`transacation_date` >= '" & Format(DateAdd(DateInterval.Month, -1, Now), "yyyy-MM-dd") & " 00:00:00' AND `gr_voip_transactions`.`transacation_date` <= '" & Format(Now, "yyyy-MM-dd") & " 23:59:59')  "
            sSQL += " ) as LastMonth  "

            'Last Three Months
            sSQL += " ,(SELECT SUM(`gr_voip_transactions`.`total`)  "
            sSQL += " FROM `sugarcrm`.`gr_voip_transactions`  "
            sSQL += " INNER JOIN `sugarcrm`.`gr_voip_accounts_gr_voip_transactions_c` ON (`gr_voip_transactions`.`id` = `gr_voip_accounts_gr_voip_transactions_c`.`gr_voip_accounts_gr_voip_transactionsgr_voip_transactions_idb`)  "
            sSQL += " WHERE (`gr_voip_accounts_gr_voip_transactions_c`.`gr_voip_accounts_gr_voip_transactionsgr_voip_accounts_ida` = RowID)  "
            ' Same sum over three months back; run on the 15th, it starts on the 15th three months
            ' earlier.
            sSQL += " AND (`gr_voip_transactions`.`transacation_date` >= '" & Format(DateAdd(DateInterval.Month, -3, Now), "yyyy-MM-dd") & " 00:00:00' AND `gr_voip_transactions`.`transacation_date` <= '" & Format(Now, "yyyy-MM-dd") & " 23:59:59')  "
            sSQL += " ) as LastThree  "

            'Last Year
            sSQL += " ,(SELECT SUM(`gr_voip_transactions`.`total`)  "
            sSQL += " FROM `sugarcrm`.`gr_voip_transactions`  "
            sSQL += " INNER JOIN `sugarcrm`.`gr_voip_accounts_gr_voip_transactions_c` ON (`gr_voip_transactions`.`id` = `gr_voip_accounts_gr_voip_transactions_c`.`gr_voip_accounts_gr_voip_transactionsgr_voip_transactions_idb`)  "
            sSQL += " WHERE (`gr_voip_accounts_gr_voip_transactions_c`.`gr_voip_accounts_gr_voip_transactionsgr_voip_accounts_ida` = RowID)  "
            ' Same sum over one year back to the end of today.
            sSQL += " AND (`gr_voip_transactions`.`transacation_date` >= '" & Format(DateAdd(DateInterval.Year, -1, Now), "yyyy-MM-dd") & " 00:00:00' AND `gr_voip_transactions`.`transacation_date` <= '" & Format(Now, "yyyy-MM-dd") & " 23:59:59')  "
            sSQL += " ) as LastYear  "

            ' Finds the phone system whose trunk name matches this account's name (ThisDID); left
            ' joins keep trunks with no linked system, which give a NULL id and later a blank
            ' cell.
            sSQL += " ,(SELECT `gr_phone_system`.`id` FROM `sugarcrm`.`gr_phone_trunks` "
            sSQL += " LEFT JOIN `sugarcrm`.`gr_phone_system_gr_phone_trunks_c` ON (`gr_phone_trunks`.`id` = `gr_phone_system_gr_phone_trunks_c`.`gr_phone_system_gr_phone_trunksgr_phone_trunks_idb`)  "
            sSQL += " LEFT JOIN `sugarcrm`.`gr_phone_system` ON (`gr_phone_system_gr_phone_trunks_c`.`gr_phone_system_gr_phone_trunksgr_phone_system_ida` = `gr_phone_system`.`id`) "
            sSQL += " WHERE (`gr_phone_trunks`.`name` LIKE ThisDID) "
            sSQL += " ) as PhoneSystemID  "

            ' Left join keeps accounts with no linked company; their AccountName comes back NULL
            ' and shows blank.
            sSQL += " FROM `sugarcrm`.`gr_voip_accounts` "
            sSQL += " LEFT JOIN `sugarcrm`.`accounts` ON (`gr_voip_accounts`.`account_id_c` = `accounts`.`id`) "
            ' A condition that is always present, so every optional filter below can start with
            ' AND.
            sSQL += " WHERE ( `gr_voip_accounts`.`id` <> '' )  "


            'Include or exclude inactive
            If mbOnlyShowActive Then
                'Only show active
                lblShowing.Text = "Showing Only Active Rows"
                ' The menu check marks are set here on every load so they always match the flag,
                ' whichever handler changed it.
                Me.OnlyShowActiveRowsToolStripMenuItem.Checked = True
                Me.ShowAllRowsToolStripMenuItem.Checked = False

                sSQL += " AND ( `gr_voip_accounts`.`active_did` = 1 ) "
            Else

                'All
                Me.OnlyShowActiveRowsToolStripMenuItem.Checked = False
                Me.ShowAllRowsToolStripMenuItem.Checked = True

                lblShowing.Text = "Showing All Rows"
            End If

            If cboProvider.SelectedIndex > 0 Then

                ' Dropdown entries after the first map to provider numbers one lower; index 3
                ' filters on provider = 2.
                sSQL += " AND ( `gr_voip_accounts`.`provider` = " & (cboProvider.SelectedIndex - 1) & " ) "

            End If

            ' The emptiness test uses the untrimmed text, so a search of only spaces trims to
            ' nothing and becomes LIKE '%%', which matches any non-null value.
            If txtSearch.Text <> "" Then

                'Escape the search text so it stays a literal
                Dim sSearch As String = txtSearch.Text.Trim.Replace("\", "\\").Replace("'", "''")

                'This does: AND (abc OR def OR ghi)

                sSQL += " AND ( `gr_voip_accounts`.`name` like '%" & sSearch & "%'  "
                ' The same escaped text is tried against each account column and the linked
                ' company name; a match in any one keeps the row.
                sSQL += " OR `gr_voip_accounts`.`date_entered` like '%" & sSearch & "%'  "
                sSQL += " OR `gr_voip_accounts`.`date_modified` like '%" & sSearch & "%'  "
                sSQL += " OR `gr_voip_accounts`.`modified_user_id` like '%" & sSearch & "%'  "
                sSQL += " OR `gr_voip_accounts`.`created_by` like '%" & sSearch & "%'  "
                sSQL += " OR `gr_voip_accounts`.`description` like '%" & sSearch & "%'  "
                sSQL += " OR `gr_voip_accounts`.`deleted` like '%" & sSearch & "%'  "
                sSQL += " OR `gr_voip_accounts`.`assigned_user_id` like '%" & sSearch & "%'  "
                sSQL += " OR `gr_voip_accounts`.`provider` like '%" & sSearch & "%'  "
                sSQL += " OR `gr_voip_accounts`.`protocol` like '%" & sSearch & "%'  "
                sSQL += " OR `gr_voip_accounts`.`authentication_type` like '%" & sSearch & "%'  "
                sSQL += " OR `gr_voip_accounts`.`billing_type` like '%" & sSearch & "%'  "
                sSQL += " OR `gr_voip_accounts`.`monthly_fee` like '%" & sSearch & "%'  "
                sSQL += " OR `gr_voip_accounts`.`currency_id` like '%" & sSearch & "%'  "
                sSQL += " OR `gr_voip_accounts`.`rate` like '%" & sSearch & "%'  "
                sSQL += " OR `gr_voip_accounts`.`next_billing` like '%" & sSearch & "%'  "
                sSQL += " OR `gr_voip_accounts`.`purchase_date` like '%" & sSearch & "%'  "
                sSQL += " OR `gr_voip_accounts`.`user_name` like '%" & sSearch & "%'  "
                sSQL += " OR `gr_voip_accounts`.`reference` like '%" & sSearch & "%'  "
                sSQL += " OR `gr_voip_accounts`.`account_id_c` like '%" & sSearch & "%'  "
                sSQL += " OR `gr_voip_accounts`.`active_did` like '%" & sSearch & "%'  "
                sSQL += " OR `accounts`.`name` like '%" & sSearch & "%'  "


                ' Closes the group of OR tests so they are joined to the earlier filters as one
                ' AND condition.
                sSQL += "  ) "

            End If

            sSQL += " ORDER BY `name` ASC; "

            ' Every filter above is already part of sSQL, so the result holds only rows to show.
            dt = RESTBigGet(sSQL)

            If dt.Rows.Count > 0 Then

                For i As Integer = 0 To dt.Rows.Count - 1


                    ' Sub-items must be added in the order of ListCol_e, since SumTheList and the
                    ' menu handlers read cells by those indexes.
                    Dim oItem As New ListViewItem

                    oItem.Text = dt.Rows(i)("id").ToString
                    oItem.SubItems.Add(dt.Rows(i)("name").ToString)
                    oItem.SubItems.Add(VoipProviderFromNumber(MakeBlankIfNull(dt.Rows(i)("Provider").ToString, -1)))
                    ' The DID_Number column shows the reference field, while the Name_c column
                    ' holds the account name used as the phone number elsewhere.
                    oItem.SubItems.Add(dt.Rows(i)("Reference").ToString)
                    oItem.SubItems.Add(dt.Rows(i)("Billing_Type").ToString)
                    oItem.SubItems.Add(dt.Rows(i)("protocol").ToString)
                    oItem.SubItems.Add(dt.Rows(i)("monthly_fee").ToString)
                    oItem.SubItems.Add(dt.Rows(i)("rate").ToString)
                    oItem.SubItems.Add(dt.Rows(i)("Purchase_Date").ToString)
                    oItem.SubItems.Add(dt.Rows(i)("Next_Billing").ToString)
                    oItem.SubItems.Add(dt.Rows(i)("AccountName").ToString)
                    oItem.SubItems.Add(dt.Rows(i)("account_id_c").ToString)
                    ' Shows Yes only when the active flag is 1; any other value shows No.
                    oItem.SubItems.Add(IIf(dt.Rows(i)("Active_DID").ToString = 1, "Yes", "No"))

                    ' Sums arrive as NULL when an account has no transactions in the window;
                    ' converting to a number lets MakeBlankIfZero show them as blank cells.
                    Dim nLastMonth As Double = MakeZeroIfNull(dt.Rows(i)("LastMonth").ToString, "")
                    Dim nLastThree As Double = MakeZeroIfNull(dt.Rows(i)("LastThree").ToString, "")
                    Dim nLastYear As Double = MakeZeroIfNull(dt.Rows(i)("LastYear").ToString, "")


                    oItem.SubItems.Add(MakeBlankIfZero(nLastMonth))
                    oItem.SubItems.Add(MakeBlankIfZero(nLastThree))
                    oItem.SubItems.Add(MakeBlankIfZero(nLastYear))

                    oItem.SubItems.Add(dt.Rows(i)("PhoneSystemID").ToString)


                    ListView1.Items.Add(oItem)
                Next

                bResult = True


            End If

            bResult = True


            ' Shows zero after a load that returned nothing.
            lblListCount.Text = ListView1.Items.Count

            ' Totals and highlights depend on the rows just added, so this runs after the fill.
            SumTheList()

        Catch ex As Exception

            ' The catch skips the count and totals, but Finally still runs.
            WriteToErrorLog(msModuleName, "LoadTheRecord", ex.Message, Erl)

        Finally
            ' Runs on success and failure alike, so the table is released and the yellow loading
            ' status is always replaced.
            dt.Dispose()
            dt = Nothing

            ' No color is passed, so the label returns to the default face color.
            SetStatus("List Loaded")
        End Try

        Return bResult

    End Function


    ''' <summary>
    ''' Turns a number into display text: zero becomes an empty string, anything else gets two
    ''' decimals and digit grouping, so 1234.5 shows as 1,234.50 under a culture with comma
    ''' grouping.
    ''' </summary>
    Private Function MakeBlankIfZero(dValue As Object) As String

        Dim sResult As String = ""

        Try

            ' Left empty on purpose so zero keeps the empty result and the cell shows blank.
            If dValue = 0 Then

            Else

                'Format the result with a thousands seperator and with 2 decimal places
                sResult = FormatNumber(dValue, 2, , , True)

            End If


        Catch ex As Exception
            ' On an error the empty string is returned, so the cell shows blank.
            WriteToErrorLog(msModuleName, "MakeBlankIfZero", ex.Message, Erl)
        End Try

        Return sResult

    End Function

    ''' <summary>
    ''' Adds up the monthly-fee column for all rows and for the selected rows, fills the three total
    ''' labels and highlights the name cell of rows linked to a phone system.
    ''' </summary>
    Private Sub SumTheList()

        Try


            Dim total As Double = 0
            Dim selectedTotal As Double = 0
            Dim selectedYearlyTotal As Double = 0

            For Each lsv As ListViewItem In ListView1.Items

                ' Monthly fee cells are converted through MakeZeroIfNull before adding, so a blank
                ' cell does not stop the sum.
                total = total + MakeZeroIfNull(lsv.SubItems(ListCol_e.MonthlyFee).Text, "")

                'Are we selected?
                If lsv.Selected Then
                    ' Keeps the selected fees apart so the yearly label can multiply them by 12
                    ' below.
                    selectedYearlyTotal = selectedYearlyTotal + MakeZeroIfNull(lsv.SubItems(ListCol_e.MonthlyFee).Text, "")

                    selectedTotal = selectedTotal + MakeZeroIfNull(lsv.SubItems(ListCol_e.MonthlyFee).Text, "")
                End If


                'Check to see if there is a linked phone system
                If lsv.SubItems(ListCol_e.PhoneSystemID).Text <> "" Then
                    ' A ListView only paints a sub-item's own back color when item style is turned
                    ' off for that row.
                    lsv.UseItemStyleForSubItems = False
                    lsv.SubItems(ListCol_e.Name_c).BackColor = Color.LemonChiffon
                Else
                    ' Rows without a phone system go back to the normal window color, which clears
                    ' a highlight left from an earlier pass over the same item.
                    lsv.UseItemStyleForSubItems = True
                    lsv.SubItems(ListCol_e.Name_c).BackColor = SystemColors.Window
                End If


            Next

            ' Total of the monthly fee across every listed row, selected or not.
            lblTotalMonthly.Text = FormatNumber(total, 2, , , True)
            lblSelectedSum.Text = FormatNumber(selectedTotal, 2, , , True)
            ' With two selected fees of 10 and 5, this shows 15 * 12 = 180.
            lblSelectedYearlySum.Text = FormatNumber(selectedYearlyTotal * 12, 2, , , True)


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SumTheList", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Opens the download form as a modal dialog; the list is not reloaded afterwards.
    ''' </summary>
    Private Sub cmdDownload_Click(sender As Object, e As EventArgs) Handles cmdDownload.Click

        frmVoipDownload.ShowDialog(Me)

    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged


        Return


    End Sub

    ''' <summary>
    ''' Sorts the clicked column with the shared sort routine.
    ''' </summary>
    Private Sub ListView1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListView1.ColumnClick

        SortMyListViewByColumn(ListView1, e.Column, False)

        Return


    End Sub

    ''' <summary>
    ''' Reruns the query with the current search text and filters.
    ''' </summary>
    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click

        LoadTheList()

    End Sub

    Private Sub cboProvider_Click(sender As Object, e As EventArgs) Handles cboProvider.Click

    End Sub

    ''' <summary>
    ''' Reloads when the dropdown closes, so the chosen provider filter is applied at once.
    ''' </summary>
    Private Sub cboProvider_DropDownClosed(sender As Object, e As EventArgs) Handles cboProvider.DropDownClosed

        LoadTheList()

    End Sub

    ''' <summary>
    ''' Selection is changed with the mouse, so the selected totals and the phone-system menu item
    ''' are refreshed here on mouse up.
    ''' </summary>
    Private Sub ListView1_MouseUp(sender As Object, e As MouseEventArgs) Handles ListView1.MouseUp

        'Update the list's total
        SumTheList()

        'Check to see if anything is selecte
        If ListView1.SelectedItems.Count > 0 Then
            'Check to see if the first item has a phone system assigned
            'If not, disable the menu option
            If ListView1.SelectedItems(0).SubItems(ListCol_e.PhoneSystemID).Text = "" Then

                ' The menu item follows only the first selected row; with no selection it keeps
                ' its last state.
                EditPhoneSystemToolStripMenuItem.Enabled = False

            Else
                EditPhoneSystemToolStripMenuItem.Enabled = True

            End If


        End If

        Return

    End Sub


    ''' <summary>
    ''' Opens the edit form for the first selected account and reloads when that form returns True.
    ''' </summary>
    Private Sub cmdOpen_Click(sender As Object, e As EventArgs) Handles cmdOpen.Click

        Try


            If ListView1.SelectedItems.Count > 0 Then

                ' Only the first selected row is opened, even when several are selected.
                Dim ID As String = ListView1.SelectedItems(0).SubItems(ListCol_e.ID).Text

                If frmVoipSpendingEdit.LoadTheForm(ID, Me) Then

                    LoadTheList()

                End If

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdOpen_Click", ex.Message, Erl)
        End Try


    End Sub

    ''' <summary>
    ''' Double-click opens the call-detail form for the first selected account instead of the edit
    ''' form.
    ''' </summary>
    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick

        Try


            If ListView1.SelectedItems.Count > 0 Then

                Dim ID As String = ListView1.SelectedItems(0).SubItems(ListCol_e.ID).Text

                If frmVoipSpendingCDR.LoadTheForm(ID, Me) Then

                    LoadTheList()

                End If

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdOpen_Click", ex.Message, Erl)
        End Try

    End Sub

    ''' <summary>
    ''' Menu route to the same action as the Open button.
    ''' </summary>
    Private Sub EditThisEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditThisEntryToolStripMenuItem.Click

        cmdOpen_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' For each selected row, looks up companies by the row's account name used as a phone number
    ''' and links a match through UpdateAccount.
    ''' </summary>
    Private Sub FindRelatingAccountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FindRelatingAccountToolStripMenuItem.Click

        Try

            'First make sure we have something selected
            If ListView1.SelectedItems.Count > 0 Then


                'Loop thru our selected items
                For Each lvs As ListViewItem In ListView1.SelectedItems

                    'Get the row ID
                    Dim sID As String = lvs.SubItems(ListCol_e.ID).Text

                    'and the phone number
                    Dim sPhoneNumber As String = lvs.SubItems(ListCol_e.Name_c).Text

                    'Try to get any accounts with this phone number


                    Dim dt As New DataTable

                    'See if we got any
                    If GetAccountsFromPhoneNumber(sPhoneNumber, dt) Then

                        ' Rows with no lookup result are skipped; a successful update reloads the
                        ' list.
                        UpdateAccount(sID, dt)

                    End If


                Next

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FindRelatingAccountToolStripMenuItem_Click", ex.Message, Erl)
        End Try

    End Sub

    ''' <summary>
    ''' Writes a company id into the account's account_id_c field and reloads the list when the
    ''' update reports success. One lookup row is used directly; otherwise the user picks one.
    ''' </summary>
    Private Function UpdateAccount(ID As String, ByRef dt As DataTable) As Boolean

        Dim bResult As Boolean = False

        Try

            Dim bProceed As Boolean = False
            Dim sAccountID As String = ""

            If dt.Rows.Count = 1 Then

                ' The first column of the single row is taken as the company id, with no prompt.
                sAccountID = dt.Rows(0).Item(0).ToString
                bProceed = True

            Else

                'Prompt for an account
                If frmVoipAccountSelector.LoadTheForm(dt, Me, sAccountID) Then
                    ' Zero or several rows end up here; the selector gets sAccountID, and its
                    ' value is written only when the selector returns True.
                    bProceed = True
                End If

            End If

            If bProceed Then


                Dim nvCol As New NameValueCollection

                nvCol.Add("account_id_c", sAccountID)

                ' Success means the update's result, converted by MakeZeroIfNull, equals 1.
                bResult = MakeZeroIfNull(RESTUpdate("`sugarcrm`.`gr_voip_accounts`", ID, nvCol, "id"), "") = 1

                If bResult Then

                    LoadTheList()

                End If

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "UpdateAccount", ex.Message, Erl)
        End Try

        Return bResult

    End Function

    Private Sub OpenRelatingAccountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenRelatingAccountToolStripMenuItem.Click

        Try

            'First make sure we have something selected
            If ListView1.SelectedItems.Count > 0 Then

                ' Reads the hidden company id column, not the company name shown in the
                ' RelatingAccount column.
                Dim sAccountID As String = ListView1.SelectedItems(0).SubItems(ListCol_e.RelatingAccountID).Text

                If frmAccount.LoadTheForm(sAccountID) Then

                End If

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "OpenRelatingAccountToolStripMenuItem_Click", ex.Message, Erl)
        End Try

    End Sub

    ''' <summary>
    ''' An empty ID is passed to the edit form; the list reloads when that form returns True.
    ''' </summary>
    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click

        Try

            If frmVoipSpendingEdit.LoadTheForm("", Me) Then

                LoadTheList()

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdNew_Click", ex.Message, Erl)
        End Try

    End Sub

    ''' <summary>
    ''' Menu route to the same action as the New button.
    ''' </summary>
    Private Sub NewEntryToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewEntryToolStripMenuItem.Click

        cmdNew_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' Saves the window position so the next load puts the form back in the same place.
    ''' </summary>
    Private Sub frmVoIPSpending_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Try

            'Set the form's position
            SaveFormPosition(Me)


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmVoIPSpending_FormClosing", ex.Message, Erl)
        End Try

    End Sub

    Private Sub txtSearch_Click(sender As Object, e As EventArgs) Handles txtSearch.Click

    End Sub

    Private Sub txtSearch_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtSearch.KeyPress


    End Sub

    ''' <summary>
    ''' Makes Enter in the search box run the search.
    ''' </summary>
    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key stops the Enter keystroke from reaching the text box.
            e.SuppressKeyPress = True
            e.Handled = True

            'Search for this
            cmdSearch_Click(Nothing, Nothing)
        End If

    End Sub

    ''' <summary>
    ''' Clears the search text and reloads; the provider and active filters stay as they are.
    ''' </summary>
    Private Sub cmdClear_Click(sender As Object, e As EventArgs) Handles cmdClear.Click

        txtSearch.Text = ""
        LoadTheList()

    End Sub

    ''' <summary>
    ''' Passes the first selected row's company name and its account name as the number to dial.
    ''' </summary>
    Private Sub CallDIDNumberToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CallDIDNumberToolStripMenuItem.Click

        If ListView1.SelectedItems.Count > 0 Then

            If frmCallANumber.LoadTheForm(ListView1.SelectedItems(0).SubItems(ListCol_e.RelatingAccount).Text, ListView1.SelectedItems(0).SubItems(ListCol_e.Name_c).Text, Me) Then


            End If

        End If

    End Sub

    ''' <summary>
    ''' Opens the phone system linked to the first selected row; with no link the cell is blank and
    ''' that empty id is passed.
    ''' </summary>
    Private Sub EditPhoneSystemToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditPhoneSystemToolStripMenuItem.Click

        If ListView1.SelectedItems.Count > 0 Then

            If frmPhoneSystemEditor.LoadTheForm(ListView1.SelectedItems(0).SubItems(ListCol_e.PhoneSystemID).Text, Me) Then


            End If

        End If

    End Sub

    ''' <summary>
    ''' Copies the list's contents with the shared clipboard routine.
    ''' </summary>
    Private Sub CopyToClipboardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CopyToClipboardToolStripMenuItem.Click

        CopyListViewToClipBoard2(ListView1)

    End Sub

    ''' <summary>
    ''' Changing the flag alone does not refresh the list, so a reload follows; LoadTheList also
    ''' updates the check marks.
    ''' </summary>
    Private Sub ShowAllRowsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowAllRowsToolStripMenuItem.Click

        'Include InActive rows
        mbOnlyShowActive = False

        LoadTheList()

    End Sub

    ''' <summary>
    ''' Same as above but hides inactive accounts again.
    ''' </summary>
    Private Sub OnlyShowActiveRowsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OnlyShowActiveRowsToolStripMenuItem.Click

        'Exclude InActive rows
        mbOnlyShowActive = True

        LoadTheList()

    End Sub
End Class
