' Shows tracker records in a ListView, loaded by SQL text sent through a web service object, with
' filters for provider, free-text words and active-only. Form load creates the web service, fills
' the provider combo, restores the window position and then calls LoadTheList. LoadTheList builds
' the query, adds rows in ListCol order, and hands off to ColorTheList to grey rows and tint
' expiration cells. mbShowOnlyActive is shared by PopulateProviderComboBox and LoadTheList, so the
' menu handlers set it before calling both. Opening or creating a tracker goes through
' frmTracker.LoadTheForm, and a True return reloads the list.
Imports MySql.Data.MySqlClient
Imports System.Net

Public Class frmTrackers2
    ''' <summary>
    ''' Passed as the first argument of every WriteToErrorLog call so logged errors name this form.
    ''' </summary>
    Private msModuleName As String = "frmTrackers2"

    ''' <summary>
    ''' When True, LoadTheList adds active = 1 and deleted = 0 to its WHERE clause, and the provider
    ''' combo query adds active = 1.
    ''' </summary>
    Private mbShowOnlyActive As Boolean = True      '###  TRUE shows only 'active'

    Private moWS As WebService_class
    ''' <summary>
    ''' LoadTheList sets this back to 60 at the end of each load that does not throw.
    ''' </summary>
    Private miSecondsToRefresh As Integer = 60       '###  60 seconds until the next refresh event

    ''' <summary>
    ''' Sub-item indexes: id = 0 is the item's own Text, and the rest follow the SubItems.Add order
    ''' in LoadTheList, so Active is index 12. ColorTheList reads Active and expiration_date by
    ''' these numbers, so reordering either the enum or the Add calls breaks the colouring.
    ''' </summary>
    Private Enum ListCol
        id = 0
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

    Private Sub frmTrackers_Load(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Runs after LoadTheList has filled the ListView and works only on the text already in the
    ''' cells.
    ''' </summary>
    Private Sub ColorTheList()
        '###  Turns any inactive items to grey
        '###  Change the colour used for the expiration dates
        Try
            For Each oItem As ListViewItem In ListView1.Items
                '###  Color
                If modValidation.MakeZeroIfNull(oItem.SubItems(ListCol.Active).Text, "") = 0 Then       '###  No longer active?  Then turn item gray.
                    ' With UseItemStyleForSubItems True the item's style governs every cell, so
                    ' the whole row greys and the expiration cell colour set below does not show
                    ' for inactive rows.
                    oItem.UseItemStyleForSubItems = True
                    oItem.ForeColor = Color.Gray
                Else
                    ' False lets each sub-item keep its own BackColor, which the expiration
                    ' colouring needs.
                    oItem.UseItemStyleForSubItems = False
                End If

                '###  Change the background colour of cell depending on the amount of time until the expiration date.
                If oItem.SubItems(ListCol.expiration_date).Text.Trim <> "" Then
                    ' The string is converted to DateTime implicitly using the current culture;
                    ' text that does not parse throws, and the Catch then stops colouring every
                    ' item after this one.
                    Dim dDate As DateTime = oItem.SubItems(ListCol.expiration_date).Text
                    '###  1 week = RED
                    '####  >= 1 week = LightPink
                    '####  >=2 weeks = LightYellow
                    If DateDiff(DateInterval.Day, Now.Date, dDate) < 7 Then
                        ' DateDiff counts whole days from today to the expiration date. Example: a
                        ' date 10 days ahead is not under 7 but is under 14, so it gets LightPink;
                        ' a date already past gives a negative count and turns Red. Dates 14–29
                        ' days out get LightYellow, and 30 or more get the normal window colour.
                        oItem.SubItems(ListCol.expiration_date).BackColor = Color.Red
                    ElseIf DateDiff(DateInterval.Day, Now.Date, dDate) < 14 Then
                        oItem.SubItems(ListCol.expiration_date).BackColor = Color.LightPink
                    ElseIf DateDiff(DateInterval.Day, Now.Date, dDate) < 30 Then
                        oItem.SubItems(ListCol.expiration_date).BackColor = Color.LightYellow
                    Else
                        oItem.SubItems(ListCol.expiration_date).BackColor = SystemColors.Window
                    End If
                End If

            Next

        Catch ex As Exception
            ' Any exception ends the loop, leaving the remaining items uncoloured.
            modErrorHandling.WriteToErrorLog(msModuleName, "ColorTheList", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdReload_Click(sender As Object, e As EventArgs)
        LoadTheList()
    End Sub

    Private Sub RefreshTheListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RefreshTheListToolStripMenuItem.Click
        LoadTheList()
    End Sub

    Private Sub OpenRelatedCustomer_Click(sender As Object, e As EventArgs) Handles OpenRelatedCustomer.Click

    End Sub

    Private Sub OpenProviderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenProviderToolStripMenuItem.Click

    End Sub

    Private Sub OpenRelatedCaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenRelatedCaseToolStripMenuItem.Click

    End Sub

    Private Sub OpenRelatedPurchaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenRelatedPurchaseToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Opens the first selected row by its id, which is the item Text. A True return from
    ''' LoadTheForm reloads the list so edits appear. The menu and double-click handlers call this
    ''' with Nothing arguments.
    ''' </summary>
    Private Sub cmdOpen_Click(sender As Object, e As EventArgs)
        Try
            If ListView1.SelectedItems.Count > 0 Then
                Dim sID As String = ListView1.SelectedItems.Item(0).Text
                If frmTracker.LoadTheForm(sID, Me) Then
                    LoadTheList()
                End If
            End If
        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "cmdOpen_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub OpenEditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OpenEditToolStripMenuItem.Click
        cmdOpen_Click(Nothing, Nothing)
    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs)
    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs)
        cmdOpen_Click(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' sID starts empty for a new tracker. After a True return the list is reloaded and focused,
    ''' and the row whose id column equals whatever sID holds after the call gets selected.
    ''' </summary>
    Private Sub cmdNew_Click(sender As Object, e As EventArgs)
        Dim sID As String = ""
        If frmTracker.LoadTheForm(sID, Me) Then
            LoadTheList()
            ListView1.Focus()
            modControls.SelectItemInListViewByID(ListView1, sID, ListCol.id)
        End If
    End Sub

    Private Sub ListView1_ColumnClick(sender As Object, e As ColumnClickEventArgs)
        '###  Sort LV depending on which column header is clicked on.
        modControls.SortMyListViewByColumn(ListView1, e.Column, False)  '###  True=make numeric sort
    End Sub

    ''' <summary>
    ''' Paired with LoadFormPosition in the Load handler so the window reopens where it was.
    ''' </summary>
    Private Sub frmTrackers_FormClosing(sender As Object, e As FormClosingEventArgs)
        modFormControl.SaveFormPosition(Me)
    End Sub

    ''' <summary>
    ''' Rebuilds the whole list from the database on every call. It keeps the current selection,
    ''' builds one SQL string from the combo, search box and active flag, fills the rows, colours
    ''' them and then restores the selection.
    ''' </summary>
    Private Sub LoadTheList()
        '###  Load the ListView with all the data from all the Customers that matches the criteria
        Dim oDT As DataTable = New DataTable
        Dim oListOfFieldsDT As DataTable = New DataTable
        Dim oListOfFieldsDTTracker As DataTable = New DataTable
        Try
            ' Captures the selection before Items.Clear so ReselectOriginal can restore it after
            ' the reload.
            Dim oListView1 = New ListViewRemember_class(ListView1)

            ' Splits on single spaces, so two spaces in a row give an empty word, and its LIKE
            ' '%%' condition puts no limit on the text.
            Dim oWords() As String = txtSearch.Text.Split(" ")

            '###  Get a list of fields from the customer table to make building the WHERE clause easier
            oListOfFieldsDT = GetListOfFields("accounts", "id")
            ' Each call fetches at most one row only to get column names. The search below ORs
            ' every gr_traker column with every accounts column, checked once under the Customer
            ' alias and once under the Provider alias.
            oListOfFieldsDTTracker = GetListOfFields("gr_traker", "id")

            ' Turning sorting off before adding keeps the rows in the query's ORDER BY order
            ' instead of being sorted as they are inserted.
            ListView1.Sorting = SortOrder.None
            ListView1.Items.Clear()

            ' LEFT JOINs keep trackers that have no customer, provider, case or purchase; those
            ' name columns come back empty.
            Dim sSQL = ""
            sSQL &= "SELECT `gr_traker`.`id`, `gr_traker`.`name` AS `TrackerName`, `gr_traker`.`account_id_c` AS `CustomerID`  "
            sSQL &= "    , `Customer`.`name` AS `CustomerName`, `gr_traker`.`expiration_date`, `gr_traker`.`start_date`  "
            sSQL &= "    , `gr_traker`.`account_id1_c` AS `ProviderID`, `Provider`.`name` AS `ProviderName`  "
            sSQL &= "    , `gr_traker`.`acase_id_c` AS `CaseID`, `cases`.`case_number` AS `CaseNumber`  "
            sSQL &= "    , `gr_traker`.`gr_purchases_id_c` AS `PurchaseID`, `gr_purchases`.`name` AS `PurchaseName`, `gr_traker`.`active`  "
            sSQL &= "    , `gr_traker`.`entry_type` "
            sSQL &= "FROM `sugarcrm`.`gr_traker`  "
            sSQL &= "    LEFT JOIN `sugarcrm`.`accounts` AS `Customer` ON (`gr_traker`.`account_id_c` = `Customer`.`id`)  "
            sSQL &= "    LEFT JOIN `sugarcrm`.`accounts` AS `Provider` ON (`gr_traker`.`account_id1_c` = `Provider`.`id`)  "
            sSQL &= "    LEFT JOIN `sugarcrm`.`cases` ON (`gr_traker`.`acase_id_c` = `cases`.`id`)  "
            sSQL &= "    LEFT JOIN `sugarcrm`.`gr_purchases` ON (`gr_traker`.`gr_purchases_id_c` = `gr_purchases`.`id`)  "
            If cboProvider.SelectedIndex = 0 Then
                ' Index 0 is the "_ Show All _" entry. This placeholder condition opens the WHERE
                ' so each later filter can always be added with AND.
                sSQL &= "WHERE  (`gr_traker`.`id` > '' )  "
            Else
                ' Filters by provider name, escaped with MySqlHelper.EscapeString before it goes
                ' inside the quotes.
                sSQL &= "WHERE  (`Provider`.`name` = '" & MySqlHelper.EscapeString(cboProvider.Text) & "' )  "
            End If

            '########################   Search  all   ############################
            If txtSearch.Text <> "" Then
                LabelFilter.Visible = True
                lblFilter.Visible = True
                lblFilter.Text = "Filtering on " & txtSearch.Text
                ' Each word adds its own AND group, and inside a group every column is ORed.
                ' Example: "smith north" keeps a row only if some column contains "smith" and some
                ' column (not necessarily the same one) contains "north".
                For Each oWord In oWords
                    Dim sWord As String = MySqlHelper.EscapeString(oWord)
                    sSQL &= " AND (   "
                    For iCol = 0 To oListOfFieldsDTTracker.Columns.Count - 1
                        ' Only the first tracker column goes without a leading OR, so the customer
                        ' and provider loops can always start with OR.
                        If iCol > 0 Then sSQL &= " OR "
                        sSQL &= " ( `gr_traker`.`" & oListOfFieldsDTTracker.Columns(iCol).ColumnName & "` LIKE '%" & sWord & "%' ) "
                    Next

                    For iCol = 0 To oListOfFieldsDT.Columns.Count - 1
                        sSQL &= " OR ( `Customer`.`" & oListOfFieldsDT.Columns(iCol).ColumnName & "` LIKE '%" & sWord & "%' ) "
                    Next

                    For iCol = 0 To oListOfFieldsDT.Columns.Count - 1
                        sSQL &= " OR ( `Provider`.`" & oListOfFieldsDT.Columns(iCol).ColumnName & "` LIKE '%" & sWord & "%' ) "
                    Next
                    sSQL &= " )   "
                Next
            Else
                LabelFilter.Visible = False
                lblFilter.Visible = False
            End If

            '###  Only load ACTIVE = 1 records
            If mbShowOnlyActive = True Then
                ' Added with AND after the WHERE already opened by the provider condition.
                sSQL &= "AND  ( `gr_traker`.`active` = 1       "
                sSQL &= "  AND    `gr_traker`.`deleted` = 0 )  "
            End If

            ' Soonest expiry first; in MySQL, NULL expiration dates sort before all others in
            ' ascending order.
            sSQL &= "ORDER BY `gr_traker`.`expiration_date` ASC;  "

            '###  Run the query
            oDT = moWS.BigGet(sSQL)

            ' An empty result leaves the list empty, and the count label then shows 0.
            If oDT.Rows.Count > 0 Then
                For iRow = 0 To oDT.Rows.Count - 1
                    Dim oNewLVItem As New ListViewItem
                    '###  Grey out entires that are not 'active'
                    If modValidation.MakeZeroIfNull(oDT.Rows(iRow).Item("Active").ToString, "") = 0 Then       '###  No longer active?  Then turn item gray.
                        ' Greys inactive rows as they are added; ColorTheList repeats the same
                        ' check afterwards.
                        oNewLVItem.UseItemStyleForSubItems = True
                        oNewLVItem.ForeColor = Color.Gray
                    End If

                    ' Columns are added in ListCol order. entry_type is added after Active, past
                    ' the last enum member.
                    oNewLVItem.Text = oDT.Rows(iRow).Item("id").ToString
                    oNewLVItem.SubItems.Add(oDT.Rows(iRow).Item("TrackerName").ToString)
                    oNewLVItem.SubItems.Add(oDT.Rows(iRow).Item("CustomerID").ToString)

                    oNewLVItem.SubItems.Add(oDT.Rows(iRow).Item("CustomerName").ToString)
                    oNewLVItem.SubItems.Add(oDT.Rows(iRow).Item("expiration_date").ToString)
                    oNewLVItem.SubItems.Add(oDT.Rows(iRow).Item("start_date").ToString)
                    oNewLVItem.SubItems.Add(oDT.Rows(iRow).Item("ProviderID").ToString)
                    oNewLVItem.SubItems.Add(oDT.Rows(iRow).Item("ProviderName").ToString)
                    oNewLVItem.SubItems.Add(oDT.Rows(iRow).Item("CaseID").ToString)
                    oNewLVItem.SubItems.Add(oDT.Rows(iRow).Item("CaseNumber").ToString)
                    oNewLVItem.SubItems.Add(oDT.Rows(iRow).Item("PurchaseID").ToString)
                    oNewLVItem.SubItems.Add(oDT.Rows(iRow).Item("PurchaseName").ToString)
                    oNewLVItem.SubItems.Add(oDT.Rows(iRow).Item("Active").ToString)
                    oNewLVItem.SubItems.Add(oDT.Rows(iRow).Item("entry_type").ToString)

                    ListView1.Items.Add(oNewLVItem)
                Next
            End If

            lblListCount.Text = ListView1.Items.Count

            '###  Set the list colours
            ColorTheList()

            ' Selects again whatever rows the remember object stored before the list was cleared.
            oListView1.ReselectOriginal()
            oListView1 = Nothing

            miSecondsToRefresh = 60
        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "LoadTheList", ex.Message, Erl())
        Finally
            oDT.Dispose
            oDT = Nothing
            oListOfFieldsDT.Dispose
            oListOfFieldsDT = Nothing
            oListOfFieldsDTTracker.Dispose
            oListOfFieldsDTTracker = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The flag changes which providers qualify, so the combo is rebuilt before the list reloads.
    ''' </summary>
    Private Sub ShowAllToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowAllToolStripMenuItem.Click
        mbShowOnlyActive = False
        PopulateProviderComboBox()
        LoadTheList()
    End Sub

    ''' <summary>
    ''' Same order as Show All: set the flag, rebuild the providers, then reload.
    ''' </summary>
    Private Sub HideDisabledToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HideDisabledToolStripMenuItem.Click
        mbShowOnlyActive = True
        PopulateProviderComboBox()
        LoadTheList()
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
    End Sub

    Private Sub cboProvider_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub cboProvider_TextChanged(sender As Object, e As EventArgs)
        '###  Nothing happens here.
    End Sub

    ''' <summary>
    ''' Rebuilds the provider names from trackers that have a provider account, keeping the earlier
    ''' choice if that name is still listed.
    ''' </summary>
    Private Sub PopulateProviderComboBox()
        '###  Fill the combo box up with the Customer Providers
        Dim oDT As DataTable = New DataTable
        Try
            '###  Remember what has been selected
            Dim sText = ""
            If cboProvider.Text <> "" Then sText = cboProvider.Text

            cboProvider.Items.Clear()
            cboProvider.Items.Add("_ Show All _")    '###  reserved for the list to reload the entire list by customer

            ' Selecting the "Show All" entry first means an earlier provider that is no longer
            ' listed falls back to the full list.
            cboProvider.SelectedIndex = 0     '###  Reload the entire list rather than try to find the customer.

            '###  Select the list of Providers
            Dim sSQL = ""
            sSQL &= " SELECT DISTINCT `accounts`.`name` "
            sSQL &= " FROM `sugarcrm`.`gr_traker` "
            sSQL &= " INNER JOIN `sugarcrm`.`accounts` ON (`gr_traker`.`account_id1_c` = `accounts`.`id`) "
            ' INNER JOIN lists only providers that some tracker points to. This filter checks
            ' active only, while LoadTheList also checks deleted.
            If mbShowOnlyActive = True Then sSQL &= " WHERE (`gr_traker`.`active` = 1) "
            sSQL &= " ORDER BY `accounts`.`name` "
            ' Goes through modREST.RESTBigGet, not the moWS object that LoadTheList uses.
            oDT = modREST.RESTBigGet(sSQL)
            If oDT.Rows.Count > 0 Then
                For iRow = 0 To oDT.Rows.Count - 1
                    cboProvider.Items.Add(oDT.Rows(iRow).Item("name").ToString)
                Next
            End If
            ' Setting Text back selects the earlier provider again if that name is still among the
            ' items.
            cboProvider.Text = sText    '###  Reset the selected
        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "PopulateProviderComboBox", ex.Message, Erl())
        Finally
            oDT.Dispose
            oDT = Nothing
        End Try
    End Sub

    Private Sub cboProvider_SelectedIndexChanged(sender As Object, e As EventArgs)
        Try
        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "cboProvider_SelectedIndexChanged", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Reloads only after the drop-down closes, so a new provider choice filters the list once.
    ''' </summary>
    Private Sub cboProvider_DropDownClosed(sender As Object, e As EventArgs)
        Try
            LoadTheList()
            lblListCount.Text = ListView1.Items.Count
        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "cboProvider_DropDownClosed", ex.Message, Erl())
        End Try
    End Sub

    Private Sub txtSearch_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs)
        Try
            ' Enter runs the search; Handled and SuppressKeyPress stop the key from reaching the
            ' text box.
            If e.KeyCode = Keys.Enter Then
                e.Handled = True   '###  Disable the 'ENTER' key
                e.SuppressKeyPress = True
                cmdSearch_Click(Nothing, Nothing)
            End If
        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "txtSearch_KeyDown", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Emptying the search box makes LoadTheList hide the filter labels and skip all word
    ''' conditions.
    ''' </summary>
    Private Sub cmdClearFilter_Click(sender As Object, e As EventArgs)
        '###  Clears the filter option
        txtSearch.Text = ""     '###  Wipe out the txt
        LoadTheList()
    End Sub

    Private Sub cmdSearch_Click(sender As Object, e As EventArgs)
        LoadTheList()
    End Sub

    Private Sub cmdOptions_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub cmdSearch_DisplayStyleChanged(sender As Object, e As EventArgs)
        Stop
    End Sub

    Private Sub cmdReload_Click_1(sender As Object, e As EventArgs) Handles cmdReload.Click
        LoadTheList()
    End Sub

    ''' <summary>
    ''' moWS must be created first because GetListOfFields and LoadTheList query through it. The
    ''' result of Connect changes nothing here, and the providers are filled before the first list
    ''' load.
    ''' </summary>
    Private Sub frmTrackers2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            moWS = New WebService_class("sugarcrm.example", SecurityProtocolType.SystemDefault)
            If moWS.Connect = True Then
            End If

            mbShowOnlyActive = True
            PopulateProviderComboBox()
            modFormControl.LoadFormPosition(Me, False, 0, 0)

            LoadTheList()
        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "frmTrackers_Load", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Reads one row of a table only so the caller can use the returned table's column names. The
    ''' table and id column names are inserted into the SQL as given. If the query throws, the error
    ''' is logged and the empty new DataTable is returned, with no columns, so the search loops add
    ''' no conditions for that table.
    ''' </summary>
    Private Function GetListOfFields(sTableName As String, IDFieldName As String) As DataTable
        '###  Returns a 1 row data table
        Dim bFound As Boolean = False
        Dim oDT As DataTable = New DataTable
        Try
            Dim sSQL = ""
            sSQL &= " SELECT `" & sTableName & "`.* "
            sSQL &= " FROM `SugarCRM`.`" & sTableName & "` "
            sSQL &= " WHERE (`" & sTableName & "`.`" & IDFieldName & "` is not null) "
            sSQL &= " LIMIT 1; "
            oDT = moWS.BigGet(sSQL)
        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "GetListOfFields", ex.Message, Erl())
        Finally
        End Try
        Return oDT
    End Function

End Class
