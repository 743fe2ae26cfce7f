' Shows tracker records in a list, joined with their customer, provider, case and purchase names,
' and keeps that list filtered, colored and refreshed. LoadTheList is the one path that rebuilds
' the list. It builds a query from the provider combo box, the search words and the active-only
' flag, runs it through RESTBigGet, fills ListView1, and then calls ColorTheList to mark expiry
' dates and update the counters. PopulateProviderComboBox must run before LoadTheList because the
' list query reads cboProvider. The context-menu and button handlers read IDs from the selected
' row by ListCol position and open the related form, reloading only when that form reports a
' change.
Option Explicit On
Imports vb = Microsoft.VisualBasic

Public Class frmTrackers


    ''' <summary>
    ''' Sub-item positions in each list row. LoadTheList adds columns in exactly this order, with id
    ''' as the item Text at index 0, so adding or reordering columns there means changing this enum
    ''' too. LoadTheList also appends entry_type as a fourteenth column that has no member here, and
    ''' CaseName actually holds the case number.
    ''' </summary>
    Private Enum ListCol
        id
        TrackerName
        CustomerID
        CustomerName
        expiration_date
        start_date
        ProviderID
        ProviderName
        CaseID
        CaseName
        PurchaseID
        PurchaseName
        Active
    End Enum

    ''' <summary>
    ''' Module name that every handler passes to WriteToErrorLog.
    ''' </summary>
    Dim msModuleName As String = "frmTrackers"
    ''' <summary>
    ''' Read by both the provider query and the list query, so whenever it changes, the combo box
    ''' and the list are rebuilt together.
    ''' </summary>
    Dim mbShowOnlyActive As Boolean = True
    ''' <summary>
    ''' Counts down by one on each Timer1 tick and triggers a reload when it reaches zero. Manual
    ''' reloads do not reset it.
    ''' </summary>
    Dim miSecondsToRefresh As Integer = 605

    ''' <summary>
    ''' The combo box is filled first so that cboProvider has its "_ Show All _" entry at index 0
    ''' before LoadTheList checks SelectedIndex.
    ''' </summary>
    Private Sub frmTrackers_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try

            mbShowOnlyActive = True

            PopulateProviderComboBox()

            modFormControl.LoadFormPosition(Me, True, 0, 0)

            LoadTheList()

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmTrackers_Load", ex.Message, Erl())
        End Try

    End Sub

    ''' <summary>
    ''' Walks every row, grays out inactive ones, and shades the expiration cell by the number of
    ''' whole days left. For example, an expiry 10 days from today gives DateDiff 10: that is not
    ''' under 7 but is under 14, so the cell turns LightPink and counts as a warning. Past dates
    ''' give negative values and count as urgent.
    ''' </summary>
    Private Sub ColorTheList()

        Dim i_urgent As Integer
        Dim i_warning As Integer
        Dim i_soon As Integer

        Try

            i_urgent = 0
            i_warning = 0
            i_soon = 0

            For Each myItem As ListViewItem In ListView1.Items

                ' A row whose Active value comes out as 0 uses the item style for every cell, so
                ' WinForms ignores the sub-item BackColor set below and the whole row stays gray.
                ' Active rows switch this off so the expiry cell color shows.
                If MakeZeroIfNull(myItem.SubItems(ListCol.Active).Text, "") = 0 Then

                    ' color it somehow
                    myItem.UseItemStyleForSubItems = True

                    myItem.ForeColor = Color.Gray

                Else

                    myItem.UseItemStyleForSubItems = False

                End If

                ' A row with a blank expiry date keeps its cell color and is left out of all three
                ' counters.
                If myItem.SubItems(ListCol.expiration_date).Text.Trim <> "" Then

                    ' The text is parsed with the current culture. If the text cannot be parsed,
                    ' the conversion throws and the Catch skips the remaining rows and the label
                    ' updates.
                    Dim dtExpirationDate As Date = CType(myItem.SubItems(ListCol.expiration_date).Text, Date)

                    ' The bands are under 7 days for red, 7 to 13 for pink, 14 to 29 for yellow,
                    ' and anything later for the normal window color.
                    If vb.DateDiff(vb.DateInterval.Day, Now.Date, dtExpirationDate) < 7 Then

                        myItem.SubItems(ListCol.expiration_date).BackColor = Color.Red

                        i_urgent = i_urgent + 1

                    ElseIf vb.DateDiff(vb.DateInterval.Day, Now.Date, dtExpirationDate) < 14 Then

                        myItem.SubItems(ListCol.expiration_date).BackColor = Color.LightPink

                        i_warning = i_warning + 1

                    ElseIf vb.DateDiff(vb.DateInterval.Day, Now.Date, dtExpirationDate) < 30 Then

                        myItem.SubItems(ListCol.expiration_date).BackColor = Color.LightYellow

                        i_soon = i_soon + 1

                    Else

                        myItem.SubItems(ListCol.expiration_date).BackColor = System.Drawing.SystemColors.Window

                    End If

                End If

            Next

            ' The integer counts convert implicitly to label text.
            lblUrgentCount.Text = i_urgent

            lblWarningCount.Text = i_warning

            lblSoonCount.Text = i_soon

        Catch ex As Exception

            WriteToErrorLog(msModuleName, "ColorTheList", ex.Message, Erl())

        End Try

    End Sub

    Private Sub cmdReload_Click(sender As Object, e As EventArgs) Handles cmdReload.Click

        LoadTheList()

    End Sub

    Private Sub RefreshTheListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshTheListToolStripMenuItem.Click

        LoadTheList()

    End Sub

    ''' <summary>
    ''' Uses only the first selected row. A tracker with no linked customer gives "" here, because
    ''' the LEFT JOIN returns DBNull and ToString turns it into an empty string, so nothing opens.
    ''' </summary>
    Private Sub OpenRelatedCustomer_Click(sender As Object, e As EventArgs) Handles OpenRelatedCustomer.Click

        Try

            If Me.ListView1.SelectedItems.Count > 0 Then

                Dim s_ID As String = ListView1.SelectedItems(0).SubItems(ListCol.CustomerID).Text

                If s_ID <> "" Then


                    frmAccount.LoadTheForm(s_ID)

                End If

            End If

        Catch ex As Exception

            WriteToErrorLog(msModuleName, "OpenAccountToolStripMenuItem_Click", ex.Message, Erl())

        End Try

    End Sub

    ''' <summary>
    ''' Providers are rows of the same accounts table as customers, so the same account form opens
    ''' them.
    ''' </summary>
    Private Sub OpenProviderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenProviderToolStripMenuItem.Click

        Try

            If Me.ListView1.SelectedItems.Count > 0 Then

                Dim s_ID As String = ListView1.SelectedItems(0).SubItems(ListCol.ProviderID).Text

                If s_ID <> "" Then

                    frmAccount.LoadTheForm(s_ID)

                End If

            End If

        Catch ex As Exception

            WriteToErrorLog(msModuleName, "OpenProviderToolStripMenuItem_Click", ex.Message, Erl())

        End Try

    End Sub

    Private Sub OpenRelatedCaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenRelatedCaseToolStripMenuItem.Click

        Try

            If Me.ListView1.SelectedItems.Count > 0 Then

                Dim s_ID As String = ListView1.SelectedItems(0).SubItems(ListCol.CaseID).Text

                If s_ID <> "" Then

                    frmCase2.LoadTheForm(s_ID, Me, False)

                End If

            End If

        Catch ex As Exception

            WriteToErrorLog(msModuleName, "OpenRelatedCaseToolStripMenuItem_Click", ex.Message, Erl())

        End Try

    End Sub

    Private Sub OpenRelatedPurchaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenRelatedPurchaseToolStripMenuItem.Click

        Try

            If Me.ListView1.SelectedItems.Count > 0 Then

                Dim s_ID As String = ListView1.SelectedItems(0).SubItems(ListCol.PurchaseID).Text

                If s_ID <> "" Then

                    frmPurchase.LoadTheForm(s_ID, Me)

                End If

            End If

        Catch ex As Exception

            WriteToErrorLog(msModuleName, "OpenRelatedPurchaseToolStripMenuItem_Click", ex.Message, Erl())

        End Try

    End Sub

    ''' <summary>
    ''' The item Text holds the tracker id. The list reloads only when the tracker form returns
    ''' True.
    ''' </summary>
    Private Sub cmdOpen_Click(sender As Object, e As EventArgs) Handles cmdOpen.Click

        Try

            If Me.ListView1.SelectedItems.Count() > 0 Then

                Dim s_ID As String = ListView1.SelectedItems(0).Text

                If frmTracker.LoadTheForm(s_ID, Me) Then

                    LoadTheList()

                End If

            End If

        Catch ex As Exception

            WriteToErrorLog(msModuleName, "cmdOpen_Click", ex.Message, Erl())

        End Try

    End Sub

    ''' <summary>
    ''' The handler ignores its arguments, so passing Nothing is enough.
    ''' </summary>
    Private Sub OpenEditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenEditToolStripMenuItem.Click

        cmdOpen_Click(Nothing, Nothing)

    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Double-clicking a row behaves the same as the Open button.
    ''' </summary>
    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick

        cmdOpen_Click(Nothing, Nothing)

    End Sub

    ''' <summary>
    ''' An empty s_ID opens the tracker form with no existing record. On True, the list reloads and
    ''' the row matching s_ID is selected.
    ''' </summary>
    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click

        Dim s_ID As String
        s_ID = ""

        If frmTracker.LoadTheForm(s_ID, Me) Then

            LoadTheList()

            ListView1.Focus()

            SelectItemInListViewByID(ListView1, s_ID, ListCol.id)

        End If

    End Sub

    Private Sub ListView1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListView1.ColumnClick

        SortMyListViewByColumn(ListView1, e.Column, False)

    End Sub

    Private Sub frmTrackers_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        SaveFormPosition(Me)

    End Sub

    ''' <summary>
    ''' Rebuilds ListView1 from scratch on every call. On any exception the error is logged and the
    ''' list may be left partly filled.
    ''' </summary>
    Private Sub LoadTheList()

        Dim dtReturned As New DataTable

        Dim dtAccounts As New DataTable

        Dim dtTrackerFields As New DataTable

        Try


            ' Created before Items.Clear and asked to ReselectOriginal after the refill, so
            ' whatever it reads from the list comes from the rows as they stood before clearing.
            Dim objRemember As New ListViewRemember_class(Me.ListView1)
            ' Splitting on single spaces means two spaces in a row give an empty keyword. That
            ' becomes LIKE '%%', which matches any non-null value and so does not narrow the
            ' results.
            Dim aSearchText As String() = txtSearch.Text.Split(" "c)
            Dim sSQL As String = ""


            ' Only the column names of these tables are used, as the set of fields a keyword is
            ' matched against.
            dtAccounts = GetListOfFields("accounts", "id")
            dtTrackerFields = GetListOfFields("gr_traker", "id")

            ' Sorting is turned off so the rows keep the query's expiration order rather than a
            ' previous column sort.
            Me.ListView1.Sorting = Windows.Forms.SortOrder.None
            ListView1.Items.Clear()

            sSQL = ""
            sSQL += "SELECT `gr_traker`.`id`, `gr_traker`.`name` AS `TrackerName`, `gr_traker`.`account_id_c` AS `CustomerID`  "
            sSQL += "    , `Customer`.`name` AS `CustomerName`, `gr_traker`.`expiration_date`, `gr_traker`.`start_date`  "
            sSQL += "    , `gr_traker`.`account_id1_c` AS `ProviderID`, `Provider`.`name` AS `ProviderName`  "
            sSQL += "    , `gr_traker`.`acase_id_c` AS `CaseID`, `cases`.`case_number` AS `CaseNumber`  "
            sSQL += "    , `gr_traker`.`gr_purchases_id_c` AS `PurchaseID`, `gr_purchases`.`name` AS `PurchaseName`, `gr_traker`.`active`  "
            sSQL += "    , `gr_traker`.`entry_type` "
            sSQL += "FROM `sugarcrm`.`gr_traker`  "
            sSQL += "    LEFT JOIN `sugarcrm`.`accounts` AS `Customer` ON (`gr_traker`.`account_id_c` = `Customer`.`id`)  "
            sSQL += "    LEFT JOIN `sugarcrm`.`accounts` AS `Provider` ON (`gr_traker`.`account_id1_c` = `Provider`.`id`)  "
            sSQL += "    LEFT JOIN `sugarcrm`.`cases` ON (`gr_traker`.`acase_id_c` = `cases`.`id`)  "
            sSQL += "    LEFT JOIN `sugarcrm`.`gr_purchases` ON (`gr_traker`.`gr_purchases_id_c` = `gr_purchases`.`id`)  "

            ' Index 0 is the "_ Show All _" entry. The id condition gives the WHERE clause a first
            ' term, so every later filter can start with AND.
            If cboProvider.SelectedIndex = 0 Then

                sSQL += "WHERE  (`gr_traker`.`id` > '' )  "

            Else

                ' Matches the provider name exactly. The escaping keeps quotes in a name from
                ' ending the string literal.
                sSQL += "WHERE  (`Provider`.`name` = '" & EscapeSqlText(cboProvider.Text) & "' )  "

            End If

            If txtSearch.Text <> "" Then

                LabelFilter.Visible = True

                lblFilter.Visible = True

                lblFilter.Text = "Filtering on " & txtSearch.Text

                ' Each word adds its own AND group, and within a group the word may match any
                ' tracker, customer or provider column. Searching "acme renewal" therefore keeps
                ' only rows that contain both words, each in any of those columns.
                For Each s_keyword As String In aSearchText

                    Dim s_escaped As String = EscapeSqlText(s_keyword)

                    sSQL += " AND (   "

                    For i = 0 To dtTrackerFields.Columns.Count - 1
                        ' Only the first tracker condition comes without a leading OR. The
                        ' customer and provider loops always prepend OR because they follow the
                        ' tracker conditions.
                        If i > 0 Then sSQL += " OR "

                        sSQL += " ( `gr_traker`.`" & dtTrackerFields.Columns(i).ColumnName & "` LIKE '%" & s_escaped & "%' ) "

                    Next

                    For i = 0 To dtAccounts.Columns.Count - 1
                        sSQL += " OR ( `Customer`.`" & dtAccounts.Columns(i).ColumnName & "` LIKE '%" & s_escaped & "%' ) "

                    Next

                    For i = 0 To dtAccounts.Columns.Count - 1
                        sSQL += " OR ( `Provider`.`" & dtAccounts.Columns(i).ColumnName & "` LIKE '%" & s_escaped & "%' ) "

                    Next

                    sSQL += " )   "

                Next

            Else

                LabelFilter.Visible = False
                lblFilter.Visible = False

            End If

            ' When the flag is off, both inactive and deleted trackers are listed.
            If mbShowOnlyActive = True Then
                sSQL += "AND  ( `gr_traker`.`active` = 1       "
                sSQL += "  AND    `gr_traker`.`deleted` = 0 )  "
            End If

            ' Rows arrive soonest-expiring first, and that is the order the list keeps until a
            ' column header is clicked.
            sSQL += "ORDER BY `gr_traker`.`expiration_date` ASC;  "

            ' get the list of tracker with given status
            dtReturned = RESTBigGet(sSQL)

            If dtReturned.Rows.Count > 0 Then

                For i As Integer = 0 To dtReturned.Rows.Count - 1

                    Dim newitem As New ListViewItem

                    ' Inactive rows are grayed here as they are created, and ColorTheList applies
                    ' the same rule again afterwards.
                    If MakeZeroIfNull(dtReturned.Rows(i)("Active").ToString, "") = 0 Then

                        ' color it somehow
                        newitem.UseItemStyleForSubItems = True

                        newitem.ForeColor = Color.Gray

                    End If

                    ' The Add order below must match ListCol, because every handler reads cells by
                    ' those positions.
                    newitem.Text = dtReturned.Rows(i)("id").ToString
                    newitem.SubItems.Add(dtReturned.Rows(i)("TrackerName").ToString)
                    newitem.SubItems.Add(dtReturned.Rows(i)("CustomerID").ToString)
                    newitem.SubItems.Add(dtReturned.Rows(i)("CustomerName").ToString)
                    newitem.SubItems.Add(dtReturned.Rows(i)("expiration_date").ToString)
                    newitem.SubItems.Add(dtReturned.Rows(i)("start_date").ToString)
                    newitem.SubItems.Add(dtReturned.Rows(i)("ProviderID").ToString)
                    newitem.SubItems.Add(dtReturned.Rows(i)("ProviderName").ToString)
                    newitem.SubItems.Add(dtReturned.Rows(i)("CaseID").ToString)
                    newitem.SubItems.Add(dtReturned.Rows(i)("CaseNumber").ToString)
                    newitem.SubItems.Add(dtReturned.Rows(i)("PurchaseID").ToString)
                    newitem.SubItems.Add(dtReturned.Rows(i)("PurchaseName").ToString)
                    newitem.SubItems.Add(dtReturned.Rows(i)("Active").ToString)
                    newitem.SubItems.Add(dtReturned.Rows(i)("entry_type").ToString)

                    ListView1.Items.Add(newitem)

                Next

            End If

            lblListCount.Text = ListView1.Items.Count

            ' Runs after the refill because it colors and counts only the items that are already
            ' in the list.
            ColorTheList()

            objRemember.ReselectOriginal()
            objRemember = Nothing

        Catch ex As Exception

            WriteToErrorLog(msModuleName, "LoadTheList", ex.Message, Erl())

        Finally
            ' Runs on success and on error alike, releasing all three tables.
            dtReturned.Dispose()
            dtReturned = Nothing
            dtTrackerFields.Dispose()
            dtTrackerFields = Nothing
            dtAccounts.Dispose()
            dtAccounts = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Doubles backslashes and single quotes so the text stays inside a quoted SQL literal. For
    ''' example, O'Brien becomes O''Brien and a\b becomes a\\b. Nothing is returned unchanged.
    ''' </summary>
    Private Function EscapeSqlText(ByVal sText As String) As String

        If sText Is Nothing Then Return sText

        Return sText.Replace("\", "\\").Replace("'", "''")

    End Function

    ''' <summary>
    ''' The provider query also depends on the flag, so the combo box is rebuilt before the list.
    ''' </summary>
    Private Sub ShowAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowAllToolStripMenuItem.Click

        mbShowOnlyActive = False

        PopulateProviderComboBox()

        LoadTheList()

    End Sub

    Private Sub HideDisabledToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HideDisabledToolStripMenuItem.Click

        mbShowOnlyActive = True

        PopulateProviderComboBox()

        LoadTheList()

    End Sub

    ''' <summary>
    ''' Timer1 is disabled while LoadTheList runs, so no tick is handled mid-reload, and re-enabled
    ''' afterwards. The counter restarts at 605.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        Try

            miSecondsToRefresh -= 1

            lblSecondsToRefresh.Text = miSecondsToRefresh

            If miSecondsToRefresh <= 0 Then

                ' reset the counter
                miSecondsToRefresh = 605
                Timer1.Enabled = False
                LoadTheList()
                Timer1.Enabled = True

            End If

        Catch ex As Exception

            WriteToErrorLog(msModuleName, "Timer1_Tick", ex.Message, Erl())

        End Try

    End Sub

    ''' <summary>
    ''' Asks for confirmation twice, then deletes only the first selected tracker by its id. The
    ''' list reloads only if the delete reports success.
    ''' </summary>
    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click

        Try

            'check if at least one item is selected 
            If Me.ListView1.SelectedItems.Count > 0 Then

                If ConfirmDeletion("") = True Then

                    If ConfirmDeletion("Are you absolutely Sure?") = True Then

                        If DeleteMySugarRowUsingREST("gr_traker", "id", ListView1.SelectedItems(0).Text) Then

                            LoadTheList()

                        End If

                    End If

                End If

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DeleteToolStripMenuItem_Click", ex.Message, Erl())
        End Try

    End Sub

    Private Sub cboProvider_Click(sender As Object, e As EventArgs) Handles cboProvider.Click

    End Sub

    Private Sub cboProvider_TextChanged(sender As Object, e As EventArgs) Handles cboProvider.TextChanged

    End Sub

    ''' <summary>
    ''' Rebuilds the provider choices from providers that have trackers. The INNER JOIN leaves out
    ''' trackers with no provider, and in active-only mode this query filters on active alone. The
    ''' current text is kept and restored after the rebuild.
    ''' </summary>
    Private Sub PopulateProviderComboBox()

        Dim dtProviders As New DataTable
        Try

            Dim s_selected As String = ""
            If cboProvider.Text <> "" Then s_selected = cboProvider.Text

            cboProvider.Items.Clear()

            cboProvider.Items.Add("_ Show All _")
            ' Selecting "_ Show All _" first means that LoadTheList shows everything when no
            ' earlier text is restored.
            cboProvider.SelectedIndex = 0


            Dim s_sql As String = ""
            s_sql += " SELECT DISTINCT `accounts`.`name` "
            s_sql += " FROM `sugarcrm`.`gr_traker` "
            s_sql += " INNER JOIN `sugarcrm`.`accounts` ON (`gr_traker`.`account_id1_c` = `accounts`.`id`) "
            If mbShowOnlyActive = True Then
                s_sql += " WHERE (`gr_traker`.`active` = 1) "
            End If
            s_sql += " ORDER BY `accounts`.`name` "

            dtProviders = RESTBigGet(s_sql)

            If dtProviders.Rows.Count > 0 Then

                For i As Integer = 0 To dtProviders.Rows.Count - 1
                    cboProvider.Items.Add(dtProviders.Rows(i)("name").ToString)
                Next

            End If

            ' Putting the previous provider name back keeps the user's filter across a rebuild.
            cboProvider.Text = s_selected

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "PopulateProviderComboBox", ex.Message, Erl())
        Finally
            dtProviders.Dispose()
            dtProviders = Nothing
        End Try

    End Sub

    Private Sub cboProvider_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboProvider.SelectedIndexChanged

        Try

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cboProvider_SelectedIndexChanged", ex.Message, Erl())
        End Try

    End Sub

    ''' <summary>
    ''' The list reloads only when the drop-down closes, not on every index change.
    ''' </summary>
    Private Sub cboProvider_DropDownClosed(sender As Object, e As EventArgs) Handles cboProvider.DropDownClosed

        Try

            LoadTheList()

            lblListCount.Text = ListView1.Items.Count

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cboProvider_DropDownClosed", ex.Message, Erl())
        End Try


    End Sub

    Private Sub txtSearch_Click(sender As Object, e As EventArgs) Handles txtSearch.Click

    End Sub

    ''' <summary>
    ''' SuppressKeyPress stops Enter from reaching the text box, and the search then runs as if the
    ''' button were pressed.
    ''' </summary>
    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown

        Try

            If e.KeyCode = Keys.Enter Then
                e.Handled = True
                e.SuppressKeyPress = True
                cmdSearch_Click(Nothing, Nothing)
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "txtSearch_KeyDown", ex.Message, Erl())
        End Try


    End Sub

    ''' <summary>
    ''' Clearing the text before reloading also hides the filter labels, because LoadTheList checks
    ''' txtSearch.Text.
    ''' </summary>
    Private Sub cmdClearFilter_Click(sender As Object, e As EventArgs) Handles cmdClearFilter.Click

        txtSearch.Text = ""

        LoadTheList()


    End Sub

    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click

        LoadTheList()


    End Sub

    Private Sub cmdOptions_Click(sender As Object, e As EventArgs) Handles cmdOptions.Click

    End Sub

    ''' <summary>
    ''' Stop suspends execution in the debugger whenever this event fires.
    ''' </summary>
    Private Sub cmdSearch_DisplayStyleChanged(sender As Object, e As EventArgs) Handles cmdSearch.DisplayStyleChanged

        Stop

    End Sub

End Class
