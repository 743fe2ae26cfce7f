' Shows a dialog listing VoIP call transactions from the sugarcrm MySQL schema within a date
' range, and totals their charges. The list is filtered either by the account ID passed in or by
' provider. LoadTheForm sets up the filter controls and opens the dialog modally. From then on,
' each filter control's change event calls LoadTheList, which rebuilds the query, fills the list
' view and header labels, and then calls SumTheList. SumTheList recomputes the overall and
' selected totals from the list's text, so it must run after every fill and every selection
' change.
Imports MySql.Data
Imports MySql.Data.MySqlClient

Public Class frmVoipSpendingCDR
#Region "Global"
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Enum ListCol
        ''' <summary>
        ''' Column indexes of ListView1. Index 0 is the item text (the id), and 1 to 8 follow the
        ''' order in which LoadTheList adds sub-items, so the enum and that code must change
        ''' together.
        ''' </summary>
        id = 0
        Date_c = 1
        Source = 2
        Destination = 3
        Description = 4
        Duration = 5
        Seconds = 6
        Rate_c = 7
        Total_c = 8
    End Enum
    '--------------------------------------------------------------------------------------------------------------------------------
    Dim msModuleName As String = "frmVoipSpendingCDR"
    Dim mbOkToLoadTheList As Boolean = False
    '--------------------------------------------------------------------------------------------------------------------------------
#End Region

#Region "Startup / Load"
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub frmVoipSpendingCDR_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Public Function LoadTheForm(ByRef ID As String, ByRef CallingForm As Form) As Boolean
        ' Returns True only after the dialog has been shown and closed; any exception is logged
        ' and leaves the result False.
        LoadTheForm = False
        Try
            ' stop updating until we have set the values
            mbOkToLoadTheList = False
            ' Each assignment below raises its control's change event when the value actually
            ' differs, and those handlers reload the list, so queries can run with partly set
            ' filters; the explicit LoadTheList call afterwards makes sure the final load uses all
            ' four values.
            cboProvider.SelectedIndex = 0
            lblID.Text = ID
            ' From is set 30 days before today and To is today, so the default window spans 31
            ' calendar days, both ends included.
            dpFrom.Value = DateAdd(DateInterval.Day, -30, Now.Date)
            dpTo.Value = Now.Date
            LoadTheList()
            ' ShowDialog blocks until the user closes the form; while it is open, the event
            ' handlers below drive every reload.
            Me.ShowDialog(CallingForm)
            LoadTheForm = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)
        End Try
    End Function
    '--------------------------------------------------------------------------------------------------------------------------------
#End Region

#Region "LoadTheList"
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Function LoadTheList() As Boolean
        LoadTheList = False
        Dim dt As New DataTable
        Try
            ' clear the list first
            Dim DIDNumber As String = ""
            Dim AccountName As String = ""
            ListView1.Items.Clear()
            Dim SQL As String = ""
            ' Each transaction reaches its VoIP account through the link table. The LEFT JOIN
            ' keeps transactions whose account has no matching accounts row, which gives them an
            ' empty AccountName.
            SQL += " SELECT `gr_voip_transactions`.*, `gr_voip_accounts`.`name` AS `DIDNumber`, `accounts`.`name` AS `AccountName` "
            SQL += " FROM `sugarcrm`.`gr_voip_transactions` "
            SQL += " INNER JOIN `sugarcrm`.`gr_voip_accounts_gr_voip_transactions_c` ON (`gr_voip_transactions`.`id` = `gr_voip_accounts_gr_voip_transactions_c`.`gr_voip_accounts_gr_voip_transactionsgr_voip_transactions_idb`) "
            SQL += " INNER JOIN `sugarcrm`.`gr_voip_accounts` ON (`gr_voip_accounts_gr_voip_transactions_c`.`gr_voip_accounts_gr_voip_transactionsgr_voip_accounts_ida` = `gr_voip_accounts`.`id`) "
            SQL += " LEFT JOIN `sugarcrm`.`accounts` ON (`gr_voip_accounts`.`account_id_c` = `accounts`.`id`) "
            ' The combo index picks the provider filter only while the by-provider button is
            ' checked. An index n above 0 maps to provider code n-1, so Babytel at index 1 queries
            ' provider 0. Otherwise the list filters by the ID in lblID.
            If rbByProvider.Checked AndAlso cboProvider.SelectedIndex > 0 Then
                SQL += " WHERE (`gr_voip_accounts`.`provider` = " + CStr(cboProvider.SelectedIndex - 1) + ") " ' BY Provider
            Else
                ' Backslashes are doubled before quotes are doubled, so a backslash in the ID
                ' cannot escape the closing quote of the literal.
                SQL += " WHERE (`gr_voip_accounts_gr_voip_transactions_c`.`gr_voip_accounts_gr_voip_transactionsgr_voip_accounts_ida` = '" + lblID.Text.Replace("\", "\\").Replace("'", "''") + "') " ' BY DID
            End If
            ' The range runs from midnight of the From day to 23:59:59 of the To day, so picking
            ' the same day in both covers that whole day; a From later than To returns no rows.
            SQL += " AND (`gr_voip_transactions`.`transacation_date` >= '" + Format(dpFrom.Value, "yyyy-MM-dd") + " 00:00:00' AND `gr_voip_transactions`.`transacation_date` <= '" + Format(dpTo.Value, "yyyy-MM-dd") + " 23:59:59') "
            ' Newest transactions come first, which decides whose DID number and account name the
            ' labels show below.
            SQL += " ORDER BY `gr_voip_transactions`.`transacation_date` DESC; "
            dt = RESTBigGet(SQL)
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    ' NEW ROW
                    Dim NewRow As New ListViewItem
                    ' TEXT
                    NewRow.Text = dt.Rows(i).Item("id").ToString
                    ' SUB ITEMS
                    NewRow.SubItems.Add(dt.Rows(i).Item("transacation_date").ToString)
                    NewRow.SubItems.Add(dt.Rows(i).Item("source").ToString)
                    NewRow.SubItems.Add(dt.Rows(i).Item("destination").ToString)
                    NewRow.SubItems.Add(dt.Rows(i).Item("description").ToString)
                    NewRow.SubItems.Add(dt.Rows(i).Item("duration").ToString)
                    NewRow.SubItems.Add(dt.Rows(i).Item("seconds").ToString)
                    NewRow.SubItems.Add(dt.Rows(i).Item("rate").ToString)
                    NewRow.SubItems.Add(dt.Rows(i).Item("total").ToString)
                    'the DID number and Account Name
                    DIDNumber = dt.Rows(i).Item("DIDNumber").ToString
                    AccountName = dt.Rows(i).Item("AccountName").ToString
                    ' ADD THE NEW ROW
                    ListView1.Items.Add(NewRow)
                Next i
            End If
            lblAccountName.Text = AccountName
            lblDIDNumber.Text = DIDNumber
            ' The count and totals are refreshed even when the query returns nothing, so stale
            ' figures from an earlier filter are cleared.
            lblListCount.Text = CStr(ListView1.Items.Count)
            SumTheList()
            LoadTheList = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheRecord", ex.Message, Erl)
        Finally
            ' Runs even when the query throws, in which case dt is still the empty table created
            ' at the start.
            dt.Dispose()
            dt = Nothing
        End Try
    End Function
    '--------------------------------------------------------------------------------------------------------------------------------
#End Region

#Region "Form Controls Click / Select"
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub cmdRefresh_Click(sender As System.Object, e As System.EventArgs) Handles cmdRefresh.Click
        LoadTheList()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub SumTheList()
        Try
            Dim Total As Double = 0
            Dim SelectedValue As Double = 0
            For Each item As ListViewItem In ListView1.Items
                ' Totals are read back from the list text rather than from the query result, so
                ' they match whatever rows the list currently holds. Example: rows with totals
                ' 1.50 and 2.25, with the second selected, give a total of 3.75 and a selected sum
                ' of 2.25.
                Total += MakeZeroIfNull(item.SubItems(ListCol.Total_c).Text, "")
                If item.Selected = True Then
                    SelectedValue += MakeZeroIfNull(item.SubItems(ListCol.Total_c).Text, "")
                End If
            Next
            ' Two decimals with digit grouping, so 1234.5 shows as 1,234.50 where the culture
            ' groups with commas.
            lblTotalMonthly.Text = FormatNumber(Total, 2, , , TriState.True)
            lblSelectedSum.Text = FormatNumber(SelectedValue, 2, , , TriState.True)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SumTheList", ex.Message, Erl)
        End Try
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub ListView1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        ' Both the selection event and mouse-up recompute the sums, so the selected total follows
        ' the current selection.
        SumTheList()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub ListView1_ColumnClick(sender As System.Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
        ' Sorts the rows by whichever column header was clicked.
        SortMyListViewByColumn(ListView1, e.Column, False)
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub ListView1_MouseUp(sender As System.Object, e As System.Windows.Forms.MouseEventArgs) Handles ListView1.MouseUp
        SumTheList()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub dpFrom_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dpFrom.ValueChanged
        LoadTheList()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub dpTo_ValueChanged(sender As System.Object, e As System.EventArgs) Handles dpTo.ValueChanged
        LoadTheList()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub ProviderButtonClicked(ByRef sender As Object)
        ' Shared by both radio buttons. Switching mode raises CheckedChanged on the button being
        ' cleared and on the one being set, so the list reloads twice. The provider label and
        ' combo are enabled only in by-provider mode, matching LoadTheList, which ignores the
        ' combo otherwise.
        mbOkToLoadTheList = False
        CheckBoxToGreen(sender)
        lblProvider.Enabled = rbByProvider.Checked
        cboProvider.Enabled = rbByProvider.Checked
        mbOkToLoadTheList = True
        LoadTheList()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub rbByDID_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbByDID.CheckedChanged
        ProviderButtonClicked(sender)
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub cboProvider_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cboProvider.SelectedIndexChanged
        ' Changing the provider reloads the list even in by-ID mode, where the query ignores the
        ' combo.
        LoadTheList()
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
    Private Sub rbByProvider_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbByProvider.CheckedChanged
        ProviderButtonClicked(sender)
    End Sub
    '--------------------------------------------------------------------------------------------------------------------------------
#End Region

End Class
