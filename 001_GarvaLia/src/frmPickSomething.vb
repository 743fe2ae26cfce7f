Imports System.Windows.Forms.ListView

Public Class frmPickSomething
    ''' <summary>
    ''' Passed to WriteToErrorLog as the first argument by every handler in this form, so logged
    ''' errors are tagged with this form's name.
    ''' </summary>
    Private msModuleName As String = "frmPickSomething"

    '-- Date range selection
    Private mbFilterDate As Boolean = False
    ''' <summary>
    ''' mdStart and mdEnd are the inclusive bounds of the date filter. They are only applied to the
    ''' query while mbFilterDate is True.
    ''' </summary>
    Private mdStart As Date
    Private mdEnd As Date

    '-- Who called, for what and return what
    Public Enum PickFrom_e
        ''' <summary>
        ''' The enum values 0 and 1 are assigned straight to cboPickFrom.SelectedIndex, so the combo
        ''' box items must stay in the same order as these members.
        ''' </summary>
        Cases
        Purchases
    End Enum

    '-- Record selection validator
    Private mbOK As Boolean = False
    ''' <summary>
    ''' mbOK is set True only by ListView1_DoubleClick when a row is selected. LoadTheForm reads it
    ''' after the modal dialog closes to decide whether to hand a selection back.
    ''' </summary>
    Private mPickFrom As PickFrom_e

    ''' <summary>
    ''' Logs the text, shows it in lblStatus and repaints at once. Returns True unless an exception
    ''' is caught and logged. Color is a structure, so the omitted argument arrives as the empty
    ''' default colour, and passing Color.Empty also gives the ButtonFace background.
    ''' </summary>
    Public Function SetStatus(sText As String, Optional cBackColor As Color = Nothing) As Boolean
        SetStatus = False

        Try
            '-- Write to the log
            WriteToProgramLog(sText)

            '-- Set the status message
            lblStatus.Text = sText

            '-- Set the background color
            If cBackColor = Nothing Then : lblStatus.BackColor = SystemColors.ButtonFace
            Else : lblStatus.BackColor = cBackColor

            End If
            ' Invalidate only marks the label as dirty. The Refresh call below paints it
            ' immediately, so the message shows even while the caller is still busy.
            lblStatus.Invalidate()

            '-- Force a refresh and allow processing
            Me.Refresh()

            '-- Set the status
            SetStatus = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl())

        End Try

    End Function

    ''' <summary>
    ''' Rebuilds the ListView columns for the current mPickFrom. LoadTheList fills sub-items by
    ''' position, so headers line up with query columns in order. For Cases, the nine headers follow
    ''' the nine fields selected in ReturnMySelectStatement.
    ''' </summary>
    Private Sub SetLists()

        Try
            With ListView1
                .Items.Clear()
                .Columns.Clear()
                ' Columns are only visible in Details view. FullRowSelect lets a click anywhere on
                ' a row select the item that LoadTheForm later reads.
                .View = View.Details
                .FullRowSelect = True

                '-- Set up the columns
                Select Case mPickFrom
                    Case PickFrom_e.Cases
                        '-- Cases
                        .Columns.Add("ID", 0, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("Case Num.", 60, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("AccountID", 0, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("Account", 90, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("Description", 250, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("Date Created", 120, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("Employee ID", 0, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("Employee", 65, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("Entry", 290, HorizontalAlignment.Left).Tag = ""

                    Case PickFrom_e.Purchases
                        '-- Purchases
                        .Columns.Add("ID", 0, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("PO Num.", 100, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("Invoice Num.", 100, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("Account ID", 0, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("Account Name", 100, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("Ref", 100, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("Order Date", 100, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("Invoice Date", 100, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("Date Created", 100, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("Make", 100, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("Model", 100, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("Description", 100, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("Serial1", 100, HorizontalAlignment.Left).Tag = ""
                        .Columns.Add("Serial2", 100, HorizontalAlignment.Left).Tag = ""

                End Select

            End With

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetLists", ex.Message, Erl())

        End Try

    End Sub

    ''' <summary>
    ''' Builds the SQL text for the current mode from the fixed column list, the search text and the
    ''' optional date range. Returns an empty string if an exception is logged or mPickFrom matches
    ''' neither case. The wait cursor is reset in Finally on both paths.
    ''' </summary>
    Private Function ReturnMySelectStatement() As String
        ReturnMySelectStatement = ""

        Try
            Dim sSql As String = ""

            Me.Cursor = Cursors.WaitCursor

            Select Case mPickFrom
                Case PickFrom_e.Cases
                    '-- Cases
                    '-- Set the columns:    
                    sSql = "SELECT `cases`.`id`, `cases`.`case_number`, `accounts`.`id` AS `AccountID`, `accounts`.`name` AS `AccountName`  "
                    sSql &= "    , `cases`.`name` AS `CaseDescription`, `cases`.`date_entered`, `users`.`id` AS `UserID`  "
                    sSql &= "    , `users`.`first_name`, `gr_entries`.`description` AS `CaseEntry`  "
                    sSql &= "FROM `sugarcrm`.`cases`  "
                    sSql &= "    INNER JOIN `sugarcrm`.`accounts` ON (`cases`.`account_id` = `accounts`.`id`)  "
                    sSql &= "    INNER JOIN `sugarcrm`.`users` ON (`cases`.`assigned_user_id` = `users`.`id`)  "
                    ' The inner joins drop cases with no matching account or assigned user. The
                    ' left joins keep cases with no entries, and a case with several entries comes
                    ' back once per entry.
                    sSql &= "    LEFT JOIN `sugarcrm`.`gr_case_entries_cases_c` ON (`cases`.`id` = `gr_case_entries_cases_c`.`gr_case_entries_casescases_ida`)  "
                    sSql &= "    LEFT JOIN `sugarcrm`.`gr_entries` ON (`gr_case_entries_cases_c`.`gr_case_entries_casesgr_entries_idb` = `gr_entries`.`id`)  "
                    '-- Set the Where columns
                    sSql &= BuildMyWhereStatement("`cases`.`id`, `cases`.`case_number`, `accounts`.`id`, `accounts`.`name`, `cases`.`name`, `cases`.`date_entered`, `users`.`id`, `users`.`first_name`, `gr_entries`.`description`", txtSearch.Text)
                    '-- Date range filter?
                    If mbFilterDate Then
                        ' The clause starts with AND, so it is appended to the condition built
                        ' just above. Format gives a 24-hour timestamp with zero-padded parts, and
                        ' both ends of the range are inclusive.
                        sSql &= "AND (`cases`.`date_entered` >= '" & Format(mdStart, "yyyy-MM-dd HH:mm:ss") & "') AND (`cases`.`date_entered` <= '" & Format(mdEnd, "yyyy-MM-dd HH:mm:ss") & "')  "

                    End If
                    sSql &= "ORDER BY `cases`.`case_number` ASC  "
                    ' Caps each search at 500 rows, so the Found count never goes above 500.
                    sSql &= "LIMIT 500  "

                ' All joins here are left joins, so every matching purchase is kept even without
                ' items or an account, and it appears once per linked item.
                Case PickFrom_e.Purchases
                    '-- Purchases
                    '-- Set the columns:
                    sSql = "SELECT `gr_purchases`.`id`, `gr_purchases`.`name` AS `PoNumber`, `gr_purchases`.`invoice_number`, `gr_purchases`.`account_id_c`   "
                    sSql &= "    , `accounts`.`name` AS `AccountName`, `gr_purchases`.`reference`, `gr_purchases`.`order_date`, `gr_purchases`.`invoice_date`    "
                    sSql &= "    , `gr_items`.`make`, `gr_items`.`name` AS `Model`, `gr_items`.`description`, `gr_items`.`serialnumber1`    "
                    sSql &= "    , `gr_items`.`serialnumber2`    "
                    sSql &= "FROM `sugarcrm`.`gr_purchases`    "
                    sSql &= "    LEFT JOIN `sugarcrm`.`gr_items_gr_purchases_c` ON (`gr_purchases`.`id` = `gr_items_gr_purchases_c`.`gr_items_gr_purchasesgr_purchases_ida`)    "
                    sSql &= "    LEFT JOIN `sugarcrm`.`accounts` ON (`gr_purchases`.`account_id_c` = `accounts`.`id`)    "
                    sSql &= "    LEFT JOIN `sugarcrm`.`gr_items` ON (`gr_items_gr_purchases_c`.`gr_items_gr_purchasesgr_items_idb` = `gr_items`.`id`)    "
                    '-- Set the Where columns
                    sSql &= BuildMyWhereStatement("`gr_purchases`.`name`, `gr_purchases`.`date_entered`, `gr_purchases`.`date_modified`, `gr_purchases`.`description`, `gr_purchases`.`invoice_number`, `gr_purchases`.`order_date`, `gr_purchases`.`invoice_date`, `gr_purchases`.`reference`, `accounts`.`name`, `gr_items`.`name`, `gr_items`.`date_entered`, `gr_items`.`date_modified`, `gr_items`.`description`, `gr_items`.`type`, `gr_items`.`make`, `gr_items`.`serialnumber1`, `gr_items`.`serialnumber2`, `gr_items`.`note`, `gr_items`.`quantity`, `gr_items`.`cost`, `gr_items`.`price`, `gr_items`.`hw_type`", txtSearch.Text)
                    '-- Date range filter?
                    If mbFilterDate Then
                        sSql &= "AND (`gr_purchases`.`order_date` >= '" & Format(mdStart, "yyyy-MM-dd HH:mm:ss") & "') AND (`gr_purchases`.`order_date` <= '" & Format(mdEnd, "yyyy-MM-dd HH:mm:ss") & "')  "

                    End If
                    ' Newest orders first, so the 500-row limit keeps the most recent purchases.
                    sSql &= "ORDER BY `gr_purchases`.`order_date` DESC    "
                    sSql &= "LIMIT 500    "

            End Select

            '-- Set the results
            ReturnMySelectStatement = sSql

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReturnMySelectStatement", ex.Message, Erl())

        Finally
            Me.Cursor = Cursors.Default

        End Try

    End Function

    ''' <summary>
    ''' Shows only the date parts of the range, or None when the filter is off, although the query
    ''' also compares times.
    ''' </summary>
    Private Sub DisplayFilter()

        If mbFilterDate Then : lblFilters.Text = "From Date:  " & Format(mdStart, "yyyy-MM-dd") & "  To:  " & Format(mdEnd, "yyyy-MM-dd")
        Else : lblFilters.Text = "None"

        End If

    End Sub

    Private Sub frmPickSomething_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    ''' <summary>
    ''' Entry point for callers. It sets the mode, gives Cases a one-year default filter, builds the
    ''' columns and shows the form modally. ShowDialog blocks until the form closes, then a chosen
    ''' row is written back through the ByRef ID (item Text) and Name (sub-item 1). On cancel or
    ''' error it returns False and leaves ID and Name unchanged.
    ''' </summary>
    Public Function LoadTheForm(ByRef ID As String, ByRef Name As String, ByRef CallingForm As Form, PickFrom As PickFrom_e) As Boolean
        LoadTheForm = False

        '-- ID = what we actually want
        '-- Name = a search field used when [ID] is a GUID
        Try
            '-- Set the global values
            mbOK = False
            ' The module-level fields persist between calls on the same form instance, so they are
            ' reset here. For Purchases, the date filter is left as the previous call set it.
            mPickFrom = PickFrom

            '-- Set the combo box
            cboPickFrom.SelectedIndex = mPickFrom

            If mPickFrom = PickFrom_e.Cases Then
                '-- First time - default to the last year
                mbFilterDate = True
                ' Both bounds carry the current time of day, so the range runs from this moment
                ' one year ago up to now.
                mdStart = DateAdd(Microsoft.VisualBasic.DateInterval.Year, -1, Now)
                mdEnd = Now

            End If
            DisplayFilter()

            '-- Set up the list columns
            SetLists()

            '-- Force focus onto the form
            Me.ShowDialog(CallingForm)

            '-- Return the value as True if selected
            If mbOK Then
                ' Always True at this point, because this branch only runs when mbOK is set.
                LoadTheForm = mbOK

                '-- Get the value
                ID = ListView1.SelectedItems(0).Text
                ' SelectedItems(0) exists here because mbOK is only set when SelectedItems.Count >
                ' 0. In both modes sub-item 1 is the second selected column: the case number or
                ' the PO number.
                Select Case mPickFrom
                    Case PickFrom_e.Cases
                        '-- Case Number
                        Name = ListView1.SelectedItems(0).SubItems(1).Text

                    Case PickFrom_e.Purchases
                        '-- PO Number
                        Name = ListView1.SelectedItems(0).SubItems(1).Text

                End Select

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())

        End Try

    End Function

    ''' <summary>
    ''' Clears the list and fetches rows through RESTBigGet. Each row becomes one item, with column
    ''' 0 as Text and the remaining columns as sub-items in query order. Database nulls become empty
    ''' text through ToString. It returns True when no exception occurs, including when zero rows
    ''' come back.
    ''' </summary>
    Private Function LoadTheList(sSelect As String) As Boolean
        LoadTheList = False

        Dim dt As DataTable = New DataTable

        Try
            ListView1.Items.Clear()

            '-- Get data from the source table
            dt = RESTBigGet(sSelect)
            If dt.Rows.Count > 0 Then
                For iRow As Integer = 0 To dt.Rows.Count - 1
                    '-- Set the primary ID
                    Dim lvItem As New ListViewItem
                    lvItem.Text = dt.Rows(iRow).Item(0).ToString
                    '-- Set all other values
                    For iColumn As Integer = 1 To dt.Columns.Count - 1
                        lvItem.SubItems.Add(dt.Rows(iRow).Item(iColumn).ToString)
                    Next

                    ListView1.Items.Add(lvItem)

                Next

                '-- Return the results
                LoadTheList = True

            End If

            '-- Made it this far, so it must have worked
            LoadTheList = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheList", ex.Message, Erl())

        Finally
            '-- Clean up
            dt.Dispose()
            dt = Nothing

        End Try

    End Function

#Region "Form object funtions"
    ''' <summary>
    ''' Runs the search for the current mode and filter. Because the count is read from the list
    ''' after loading, an empty result shows Found: 0. The LemonChiffon message appears when
    ''' LoadTheList returns False after a logged exception.
    ''' </summary>
    Private Sub SearchToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SearchToolStripMenuItem.Click

        Try
            Dim sSelect As String = ReturnMySelectStatement()

            '-- Load the list
            If LoadTheList(sSelect) Then : SetStatus("Found: " & ListView1.Items.Count)
            Else : SetStatus("Did not find any matching records", Color.LemonChiffon)

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SearchToolStripMenuItem_Click", ex.Message, Erl())

        End Try

    End Sub

    Private Sub txtSearch_Click(sender As Object, e As EventArgs) Handles txtSearch.Click

    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown

        Try
            ' Enter in the search box reuses the menu handler. It ignores its sender and event
            ' arguments, so Nothing is passed for both.
            If e.KeyCode = Keys.Enter Then : SearchToolStripMenuItem_Click(Nothing, Nothing)

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "txtSearch_KeyDown", ex.Message, Erl())

        End Try

    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Does nothing without a selection. Otherwise it flags success and closes the modal form,
    ''' which lets ShowDialog in LoadTheForm return.
    ''' </summary>
    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick

        If ListView1.SelectedItems.Count > 0 Then
            mbOK = True

            '-- Exit
            Me.Close()

        End If

    End Sub

    ''' <summary>
    ''' Routes Enter through the double-click handler so the keyboard follows the same selection
    ''' path.
    ''' </summary>
    Private Sub ListView1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListView1.KeyDown

        '-- double clicking is the same as enter
        If e.KeyCode = Keys.Enter Then : ListView1_DoubleClick(Nothing, Nothing)

        End If

    End Sub
#End Region

    ''' <summary>
    ''' True asks the picker to start from the range start. DisplayFilter runs again here after
    ''' PickDateRange has already refreshed the label.
    ''' </summary>
    Private Sub FromThisDate_Click(sender As Object, e As EventArgs) Handles FromThisDate.Click
        PickDateRange(True)
        DisplayFilter()

    End Sub

    ''' <summary>
    ''' Opens the date picker with the current bounds and multiple selection allowed. Errors are
    ''' logged under the name cmdFrom_Click.
    ''' </summary>
    Private Sub PickDateRange(bFromStart As Boolean)

        Try
            Dim bMultipleSelected As Boolean = True

            ' When the picker returns True, an end earlier than the start is raised to equal it,
            ' giving a one-instant range, and the filter is switched on. When it returns False,
            ' mbFilterDate is left unchanged.
            If frmPickDate.LoadTheForm(mdStart, mdEnd, bFromStart, bMultipleSelected, Me) Then
                '-- Set the values
                If mdEnd < mdStart Then : mdEnd = mdStart

                End If
                mbFilterDate = True

            End If
            DisplayFilter()

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdFrom_Click", ex.Message, Erl())

        End Try

    End Sub

    ''' <summary>
    ''' False tells the picker to work from the end of the range, the counterpart of FromThisDate.
    ''' </summary>
    Private Sub ToThisDate_Click(sender As Object, e As EventArgs) Handles ToThisDate.Click
        PickDateRange(False)
        DisplayFilter()

    End Sub

    Private Sub OptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OptionsToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Only turns the filter off. mdStart and mdEnd keep their values, so the next date pick opens
    ''' with them.
    ''' </summary>
    Private Sub ClearDateRangeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ClearDateRangeToolStripMenuItem.Click
        mbFilterDate = False
        DisplayFilter()

    End Sub
End Class
