''' <summary>
''' Lists virtual machine rows, each joined with its host server and that server's account, fetched
''' through RESTBigGet with one SQL query, and lets the user act on the selected row. LoadTheListVM
''' fills lstVMs in the column order given by ListCol, then SetListColor tints the status cells, so
''' the enum, the order of the SubItems.Add calls and the color rules must stay in step. Both form
''' load and the Reload button run LoadTheListVM. The edit and connect actions both read the server
''' ID from the selected item's Text.
''' </summary>
Public Class frmEsxiVMs
  Dim msModuleName As String = "frmEsxiVMs"
  ''' <summary>
  ''' 2024.02.19
  ''' </summary>
  Private Enum ListCol
    ''' <summary>
    ''' Values are SubItems indexes. ServerID is 0 because it is the item's own Text, and each later
    ''' member must match the order in which LoadTheListVM adds sub-items, ending with UUID at 13.
    ''' </summary>
    ServerID
    AccountName
    ServerName
    VM_Name
    HearBeat
    Overall
    Config
    OperatingSystem
    Memory
    CpuCore
    SnapshotInfo
    Power_
    Tools_
    UUID
  End Enum
  Private Sub frmEsxiVMs_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Try
      LoadTheListVM()
    Catch ex As Exception
      WriteToErrorLog(msModuleName, "frmEsxiVMs_Load", ex.Message, Erl)
    End Try
  End Sub
  Private Sub SetListColor()
    Dim MyItem As ListViewItem
    Try
      For Each MyItem In lstVMs.Items
        ' Unless this is turned off, the ListView draws every sub-item with the item's own colors
        ' and ignores the per-cell BackColor set below.
        MyItem.UseItemStyleForSubItems = False
        '
        MyItem.SubItems(ListCol.HearBeat).BackColor = SetColor(MyItem.SubItems(ListCol.HearBeat).Text)
        MyItem.SubItems(ListCol.Overall).BackColor = SetColor(MyItem.SubItems(ListCol.Overall).Text)
        MyItem.SubItems(ListCol.Config).BackColor = SetColor(MyItem.SubItems(ListCol.Config).Text)
        ' A snapshot text of exactly "NA" counts as no snapshot and shows green, while any other
        ' text, including empty, shows pink. Power is green only for the exact text "On", which is
        ' case-sensitive here, unlike in SetColor.
        MyItem.SubItems(ListCol.SnapshotInfo).BackColor = IIf(MyItem.SubItems(ListCol.SnapshotInfo).Text = "NA", Color.LightGreen, Color.LightPink)
        MyItem.SubItems(ListCol.Power_).BackColor = IIf(MyItem.SubItems(ListCol.Power_).Text = "On", Color.LightGreen, Color.LightYellow)
        ' For tools, "Current" shows green, "Need Uprg" shows yellow, and any other text shows
        ' pink.
        If MyItem.SubItems(ListCol.Tools_).Text = "Current" Then
          MyItem.SubItems(ListCol.Tools_).BackColor = Color.LightGreen
        Else
          If MyItem.SubItems(ListCol.Tools_).Text = "Need Uprg" Then
            MyItem.SubItems(ListCol.Tools_).BackColor = Color.LightYellow
          Else
            MyItem.SubItems(ListCol.Tools_).BackColor = Color.LightPink
          End If
        End If
      Next
    Catch ex As Exception
      WriteToErrorLog(msModuleName, "SetListColor", ex.Message, Erl)
    End Try
  End Sub

  Private Function LoadTheListVM() As Boolean
    Dim MyItem As ListViewItem
    Dim RS As New DataTable
    Dim x As Integer, sSQL As String
    Try
      ' Clearing first makes a reload replace the list rather than add to it.
      lstVMs.Items.Clear()
      sSQL = ""
      ' The inner joins keep only VMs linked to a server that is itself linked to an account, and
      ' a server tied to two accounts gives each of its VMs two rows. Rows are sorted by account,
      ' then server, then VM name.
      sSQL += " SELECT `gr_esx_vm_gr_esx_server_c`.`gr_esx_vm_gr_esx_servergr_esx_server_ida` AS `ServerID`, `accounts`.`name` AS `AccountName` "
      sSQL += "     , `gr_esx_server`.`name` AS `ServerName`, `gr_esx_vm`.`name` AS `VmName`, `gr_esx_vm`.`heartbeat`, `gr_esx_vm`.`overall` "
      sSQL += "     , `gr_esx_vm`.`config_stat`, `gr_esx_vm`.`operating_system`, `gr_esx_vm`.`memory`, `gr_esx_vm`.`cpu_cores` "
      sSQL += "     , `gr_esx_vm`.`snapshot`, `gr_esx_vm`.`pwr`, `gr_esx_vm`.`tools`, `gr_esx_vm`.`uuid` "
      sSQL += " FROM `sugarcrm`.`gr_esx_vm` "
      sSQL += " INNER JOIN `sugarcrm`.`gr_esx_vm_gr_esx_server_c` ON (`gr_esx_vm`.`id` = `gr_esx_vm_gr_esx_server_c`.`gr_esx_vm_gr_esx_servergr_esx_vm_idb`) "
      sSQL += " INNER JOIN `sugarcrm`.`gr_esx_server_accounts_c` ON (`gr_esx_vm_gr_esx_server_c`.`gr_esx_vm_gr_esx_servergr_esx_server_ida` = `gr_esx_server_accounts_c`.`gr_esx_server_accountsgr_esx_server_idb`) "
      sSQL += " INNER JOIN `sugarcrm`.`gr_esx_server` ON (`gr_esx_vm_gr_esx_server_c`.`gr_esx_vm_gr_esx_servergr_esx_server_ida` = `gr_esx_server`.`id`) "
      sSQL += " INNER JOIN `sugarcrm`.`accounts` ON (`gr_esx_server_accounts_c`.`gr_esx_server_accountsaccounts_ida` = `accounts`.`id`) "
      sSQL += " ORDER BY `AccountName` ASC, `ServerName` ASC, `gr_esx_vm`.`name` ASC; "
      RS = RESTBigGet(sSQL)
      If RS.Rows.Count > 0 Then
        For x = 0 To RS.Rows.Count - 1
          ' Rows with an empty VmName are skipped, so the count label can be lower than
          ' RS.Rows.Count.
          If RS.Rows(x).Item("VmName").ToString <> "" Then
            MyItem = New ListViewItem
            ' ServerID goes into Text, which is sub-item 0, and the edit and connect handlers read
            ' it back from there.
            MyItem.Text = RS.Rows(x).Item("ServerID").ToString
            MyItem.SubItems.Add(RS.Rows(x).Item("AccountName").ToString)
            MyItem.SubItems.Add(RS.Rows(x).Item("ServerName").ToString)
            MyItem.SubItems.Add(RS.Rows(x).Item("VmName").ToString)
            MyItem.SubItems.Add(RS.Rows(x).Item("heartbeat").ToString)
            MyItem.SubItems.Add(RS.Rows(x).Item("overall").ToString)
            MyItem.SubItems.Add(RS.Rows(x).Item("config_stat").ToString)
            MyItem.SubItems.Add(RS.Rows(x).Item("operating_system").ToString)
            MyItem.SubItems.Add(RS.Rows(x).Item("memory").ToString)
            MyItem.SubItems.Add(RS.Rows(x).Item("cpu_cores").ToString)
            MyItem.SubItems.Add(RS.Rows(x).Item("snapshot").ToString)
            MyItem.SubItems.Add(RS.Rows(x).Item("pwr").ToString)
            MyItem.SubItems.Add(RS.Rows(x).Item("tools").ToString)
            MyItem.SubItems.Add(RS.Rows(x).Item("uuid").ToString) '13
            lstVMs.Items.Add(MyItem)
          End If
        Next
      End If
      ' Colors are applied only after all items exist, because SetListColor walks the whole list.
      lblListCount.Text = lstVMs.Items.Count
      SetListColor()
      Return True
    Catch ex As Exception
      ' On error the function ends without reaching Return, so it yields the default False.
      WriteToErrorLog(msModuleName, "LoadTheListVM", ex.Message, Erl)
    Finally
      ' This runs on both success and failure and releases the table that RESTBigGet returned.
      RS.Dispose()
      RS = Nothing
    End Try
  End Function 'LoadTheListVM

  Private Sub cmdReload_Click(sender As Object, e As EventArgs) Handles cmdReload.Click
    LoadTheListVM()
  End Sub

  ''' <summary>
  ''' Maps status text without regard to case: "on" and "green" give light green, "off" and "yellow"
  ''' give light yellow, "gray" gives light gray, and "red" gives light pink. Any other text, such
  ''' as an empty string, leaves the result at the default Color.Empty.
  ''' </summary>
  Private Function SetColor(sText As String) As Color
    Try
      sText = sText.ToLower
      If sText = "on" Then SetColor = Color.LightGreen
      If sText = "off" Then SetColor = Color.LightYellow
      If sText = "green" Then SetColor = Color.LightGreen
      If sText = "gray" Then SetColor = Color.LightGray
      If sText = "yellow" Then SetColor = Color.LightYellow
      If sText = "red" Then SetColor = Color.LightPink
    Catch ex As Exception
      WriteToErrorLog(msModuleName, "SetColor", ex.Message, Erl)
    End Try
  End Function

  Private Sub ViewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ViewToolStripMenuItem.Click, cmdEdit.Click
    Try
      If lstVMs.SelectedItems.Count > 0 Then
        ' Only the first selected row is used. Its server ID and this form are passed to
        ' frmEsxi.LoadTheForm, and the returned result is not acted on.
        If frmEsxi.LoadTheForm((lstVMs.SelectedItems(0).Text), Me) Then
        End If
      End If
    Catch ex As Exception
      WriteToErrorLog(msModuleName, "ViewToolStripMenuItem_Click", ex.Message, Erl)
    End Try
  End Sub
  ''' <summary>
  ''' This will start vSphere
  ''' </summary>
  Private Sub ConnectWithVSphereToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ConnectWithVSphereToolStripMenuItem.Click
    Dim sServerID As String, sIpAddress As String
    Try
      If lstVMs.SelectedItems.Count > 0 Then
        sServerID = lstVMs.SelectedItems(0).Text
        ' Looks up the host's ip_address in gr_esx_server by server ID, and nothing is launched
        ' when the result is empty.
        sIpAddress = GetOneThing("gr_esx_server", "id", sServerID, "ip_address")
        If sIpAddress <> "" Then
          Dim program As String = """C:\Program Files (x86)\VMware\Infrastructure\Virtual Infrastructure Client\Launcher\VpxClient.exe"""
          ' Double quotes are removed from the address so it cannot end the quoted -s argument
          ' early.
          Dim arguments As String = "" & " -s """ & sIpAddress.Replace("""", "") & """ -u root -p <password>"
          Process.Start(program, _
             arguments)
        End If
      End If
    Catch ex As Exception
      WriteToErrorLog(msModuleName, "ConnectWithVSphereToolStripMenuItem_Click", ex.Message, Erl)
    End Try
  End Sub

  Private Sub lstVMs_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstVMs.SelectedIndexChanged
  End Sub

  Private Sub lstVMs_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lstVMs.ColumnClick
    SortMyListViewByColumn(lstVMs, e.Column, False)
  End Sub

End Class
