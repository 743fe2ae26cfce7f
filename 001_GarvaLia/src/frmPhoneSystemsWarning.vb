Public Class frmPhoneSystemsWarning
    Private msModuleName As String = "frmPhoneSystemsWarning"

    ' Lists the required trunks that are down, as the phone system editor flags them.
    Friend Function LoadTheList() As Boolean
        LoadTheList = False
        Dim dt As New DataTable
        Try
            lstWarnings.Items.Clear()
            Dim sSQL As String = ""
            sSQL += " SELECT `gr_phone_system`.`id`, `accounts`.`name` AS `AccountName`, `gr_phone_system`.`name` AS `PhoneSystemName`, "
            sSQL += " `gr_phone_trunks`.`name` AS `Trunk`, `gr_phone_trunks`.`connection_status`, `gr_phone_trunks`.`required`, `gr_phone_trunks`.`date_modified` "
            sSQL += " FROM `sugarcrm`.`gr_phone_trunks` "
            sSQL += " INNER JOIN `sugarcrm`.`gr_phone_system_gr_phone_trunks_c` ON (`gr_phone_trunks`.`id` = `gr_phone_system_gr_phone_trunks_c`.`gr_phone_system_gr_phone_trunksgr_phone_trunks_idb`) "
            sSQL += " INNER JOIN `sugarcrm`.`gr_phone_system` ON (`gr_phone_system_gr_phone_trunks_c`.`gr_phone_system_gr_phone_trunksgr_phone_system_ida` = `gr_phone_system`.`id`) "
            sSQL += " LEFT JOIN `sugarcrm`.`accounts` ON (`gr_phone_system`.`account_id_c` = `accounts`.`id`) "
            sSQL += " WHERE (`gr_phone_trunks`.`required` = 1) "
            sSQL += " ORDER BY `AccountName` ASC, `PhoneSystemName` ASC, `Trunk` ASC; "
            dt = RESTBigGet(sSQL)
            For Each dRow As DataRow In dt.Rows
                If frmPhoneSystemEditor.TrunkIsDown(dRow("required").ToString, dRow("connection_status").ToString) Then
                    Dim li As New ListViewItem(dRow("id").ToString)
                    li.SubItems.Add(dRow("AccountName").ToString)
                    li.SubItems.Add(dRow("PhoneSystemName").ToString)
                    li.SubItems.Add(dRow("Trunk").ToString)
                    li.SubItems.Add(dRow("connection_status").ToString)
                    li.SubItems.Add(DateFromDBToString(dRow("date_modified").ToString, True))
                    li.BackColor = Color.LightPink
                    lstWarnings.Items.Add(li)
                End If
            Next
            lblListCount.Text = lstWarnings.Items.Count
            LoadTheList = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheList", ex.Message, Erl())
        Finally
            dt.Dispose()
        End Try
    End Function

    Private Sub frmPhoneSystemsWarning_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadTheList()
    End Sub

    Private Sub cmdReload_Click(sender As Object, e As EventArgs) Handles cmdReload.Click
        LoadTheList()
    End Sub

    Private Sub lstWarnings_DoubleClick(sender As Object, e As EventArgs) Handles lstWarnings.DoubleClick
        If lstWarnings.SelectedItems.Count > 0 AndAlso frmPhoneSystemEditor.LoadTheForm(lstWarnings.SelectedItems(0).Text, Me) Then LoadTheList()
    End Sub

    Private Sub lstWarnings_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lstWarnings.ColumnClick
        SortMyListViewByColumn(lstWarnings, e.Column, False)
    End Sub

End Class
