Public Class frmBackupsAccount
    Private msModuleName As String = "frmBackupsAccount"
    Private miSiteID As Long

    ''' <summary>
    ''' Shows one backup site (snapshotlogs.tblsites) with its entries, newest first.
    ''' </summary>
    Public Function LoadTheForm(ByVal SiteID As Long, ByRef CallingForm As Form) As Boolean
        LoadTheForm = False
        Try
            miSiteID = SiteID
            LoadTheList()
            Me.ShowDialog(CallingForm)
            LoadTheForm = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
    End Function

    Private Function LoadTheList() As Boolean
        LoadTheList = False
        Dim dt As New DataTable
        Try
            lstEntries.Items.Clear()
            dt = RESTBigGet("SELECT `SiteName`, `PcName`, `LastUpdated` FROM `snapshotlogs`.`tblsites` WHERE `id` = " & miSiteID)
            If dt.Rows.Count > 0 Then
                txtSiteName.Text = dt.Rows(0)("SiteName").ToString
                txtPcName.Text = dt.Rows(0)("PcName").ToString
                txtLastCheckIn.Text = dt.Rows(0)("LastUpdated").ToString
            End If
            dt = RESTBigGet("SELECT `ID`, `DateCreated`, `BackupResult`, `MirrorResult`, `BackupSet`, `BackupType`, DATE(`ExpiresOn`) AS `Expires`, `LoaderVersion` FROM `snapshotlogs`.`tblentries` WHERE `tblSites_id` = " & miSiteID & " ORDER BY `DateCreated` DESC")
            For Each dr As DataRow In dt.Rows
                Dim itmX As New ListViewItem(dr("ID").ToString)
                itmX.SubItems.Add(dr("DateCreated").ToString)
                itmX.SubItems.Add(dr("BackupResult").ToString)
                itmX.SubItems.Add(dr("MirrorResult").ToString)
                itmX.SubItems.Add(dr("BackupSet").ToString & " - " & dr("BackupType").ToString)
                itmX.SubItems.Add(dr("Expires").ToString)
                itmX.SubItems.Add(dr("LoaderVersion").ToString)
                lstEntries.Items.Add(itmX)
            Next
            lblListCount.Text = lstEntries.Items.Count
            LoadTheList = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheList", ex.Message, Erl())
        Finally
            dt.Dispose()
        End Try
    End Function

    Private Sub cmdOpen_Click(sender As Object, e As EventArgs) Handles cmdOpen.Click, lstEntries.DoubleClick
        If lstEntries.SelectedItems.Count > 0 Then
            Dim frm As New frmBackupsViewer
            If frm.LoadTheForm(lstEntries.SelectedItems(0).Text, Me) Then LoadTheList()
        End If
    End Sub

    Private Sub cmdReload_Click(sender As Object, e As EventArgs) Handles cmdReload.Click
        LoadTheList()
    End Sub

    Private Sub lstEntries_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lstEntries.ColumnClick
        SortMyListViewByColumn(lstEntries, e.Column, False)
    End Sub
End Class
