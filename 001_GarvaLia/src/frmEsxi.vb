''' <summary>
''' Loads one ESXi server record by its id through RESTBigGet queries, shows its details in text
''' boxes, and fills three list views with the server's VMs, datastores and sensors. LoadTheForm is
''' the entry point. It stores the id in msServer_ID, which every query reads. Only when the server
''' row is found does it fill the lists, size the split panels and color the status cells, and then
''' it shows the form modally. The ListCol enums name subitem positions in the order the loaders add
''' them, and both ColorTheLists and the delete handlers read cells through them. Each delete menu
''' handler removes rows with DeleteMyRow, then reloads and recolors the list it changed.
''' </summary>
Public Class frmEsxi
    '--------------------------------------------------------------------------
    ' Module         : [ frmEsxi ]
    '
    ' Description    : [ show esxi server management items ]

    Private Enum ListCol_VM
        ''' <summary>
        ''' These are indexes into SubItems, in the order LoadTheListVM adds them. Index 0 is the
        ''' item Text, the VM id. RelationID = 12 must match the thirteenth value added.
        ''' ColorTheLists uses the members heartbeat, overall, config, snapshot and power.
        ''' </summary>
        id = 0
        name
        heartbeat
        overall
        config
        operatingsystem
        memory
        cpucore
        snapshot
        power
        tools
        uuid
        RelationID
    End Enum

    ''' <summary>
    ''' These indexes follow the order LoadTheListDataStore adds values, so RelationID = 9.
    ''' ColorTheLists uses health.
    ''' </summary>
    Private Enum ListCol_DS
        id = 0
        name
        health
        capacity
        free
        unused
        type
        lastupdated
        datastoreid
        RelationID
    End Enum

    ''' <summary>
    ''' Indexes into SubItems, in the order LoadTheListSensor adds them: type comes before name
    ''' here, unlike the other lists. RelationID = 5 must stay the last value added, because the
    ''' sensor delete handler reads it.
    ''' </summary>
    Private Enum ListCol_Sensor
        id = 0
        type
        health
        name
        value
        RelationID
    End Enum
#Region "################# MODULE SPECIFIC VAR ###################"
    ''' <summary>
    ''' Passed to WriteToErrorLog in every catch block so the log shows which form raised the error.
    ''' </summary>
    Private msModuleName As String = "frmEsxi"
    '  This will be the server ID passed to this form to be edited or saved
    Private msServer_ID As String
    ''' <summary>
    ''' LoadTheForm returns this after the dialog closes, and resets it to False at the start of
    ''' each call.
    ''' </summary>
    Private mbOK As Boolean = False
#End Region
#Region "################# PUBLIC INTERFACE ###############"
    ''' <summary>
    ''' Left empty: the records are loaded by LoadTheForm before ShowDialog, not when the form
    ''' loads.
    ''' </summary>
    Private Sub frmEsxi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Other forms call this instead of Show. The loaders run before ShowDialog, so the lists are
    ''' already filled and colored when the dialog appears. If no server row is found, the dialog
    ''' still opens with empty fields and lists. An exception is logged, and the function then
    ''' returns its default False.
    ''' </summary>
    Public Function LoadTheForm(ByRef ID As String, ByRef CallingForm As Form) As Boolean
        '   Find and Return the reocords by the ID 
        LoadTheForm = False 'default

        Try
            '   set default and load the reords 
            mbOK = False
            msServer_ID = ID
            ' The order matters. ResizePanels measures items that must already be loaded, and
            ' ColorTheLists must come after every load because each load rebuilds its items
            ' without colors.
            If LoadTheServer() Then
                LoadTheListVM()
                LoadTheListDataStore()
                LoadTheListSensor()
                ResizePanels()
                ColorTheLists()
            End If

            '   set the form display and return 
            Me.ShowDialog(CallingForm)
            ' ShowDialog blocks until the user closes the form, so mbOK is read only after the
            ' dialog ends.
            LoadTheForm = mbOK
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
    End Function

#End Region

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value cannot end the quoted literal early; for
    ''' example, O'Brien becomes O''Brien. A Nothing value gives an empty string, so the WHERE
    ''' clause then matches an empty id.
    ''' </summary>
    Private Function SqlText(ByVal sValue As String) As String
        '   escape a value placed inside a quoted sql literal
        If sValue Is Nothing Then Return ""
        Return sValue.Replace("\", "\\").Replace("'", "''")
    End Function 'SqlText

    ''' <summary>
    ''' Returns True only when the query returns at least one row. Because of the LEFT JOINs, a
    ''' server with no linked account still returns a row, and its AccountID and AccountName come
    ''' back empty.
    ''' </summary>
    Private Function LoadTheServer() As Boolean
        '----------------------------------------------------------------------------------------
        '   Find and Return the reocords by the ID  from the rest api interface
        LoadTheServer = False 'default
        ' Created before the Try so that Finally always has a table to dispose, even when
        ' RESTBigGet throws.
        Dim DT As New DataTable   'important to use specificaly NEW table = New DataTable
        Try
            '   Write your query string
            Dim sSql As String = ""
            ' A server linked to several accounts returns one row per account.
            sSql &= " SELECT `gr_esx_server`.* , `accounts`.`id` AS `AccountID` , `accounts`.`name` AS `AccountName` "
            sSql &= " FROM `sugarcrm`.`gr_esx_server` "
            sSql &= " LEFT JOIN `sugarcrm`.`gr_esx_server_accounts_c` ON (`gr_esx_server`.`id` = `gr_esx_server_accounts_c`.`gr_esx_server_accountsgr_esx_server_idb`) "
            sSql &= " LEFT JOIN `sugarcrm`.`accounts` ON (`gr_esx_server_accounts_c`.`gr_esx_server_accountsaccounts_ida` = `accounts`.`id`) "
            sSql &= " WHERE (`gr_esx_server`.`id` = '" & SqlText(msServer_ID) & "'); "
            '   Call RESTFUl API
            DT = RESTBigGet(sSql)
            '   Process the data returned
            If DT.Rows.Count > 0 Then
                '   ENSURE DATA TYPE
                For i = 0 To DT.Rows.Count - 1
                    ' Each pass overwrites the same boxes, so when several rows come back the last
                    ' row's values are the ones shown.
                    txtAccountID.Text = DT.Rows(i)("AccountID").ToString
                    txtAccountName.Text = DT.Rows(i)("AccountName").ToString
                    txtCores.Text = DT.Rows(i)("total_cores").ToString
                    txtCpu.Text = DT.Rows(i)("socket_cores").ToString
                    txtCpuDescription.Text = DT.Rows(i)("cpu_name").ToString
                    txtEsxiVersion.Text = DT.Rows(i)("version").ToString
                    txtHostName.Text = DT.Rows(i)("name").ToString
                    txtIpAddress.Text = DT.Rows(i)("ip_address").ToString
                    txtMemory.Text = DT.Rows(i)("memory").ToString
                    txtModel.Text = DT.Rows(i)("model").ToString
                    ' The credential boxes get fixed text rather than values from the row.
                    txtPassword.Text = "<ESXI_PASSWORD>"
                    txtServerID.Text = DT.Rows(i)("id").ToString
                    lblUuid.Text = DT.Rows(i)("uuid").ToString
                    txtUserName.Text = "root"
                Next
                LoadTheServer = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheServer", ex.Message, Erl())
        Finally
            DT.Dispose()
            DT = Nothing
        End Try

    End Function 'LoadTheServer
    ''' <summary>
    ''' Rebuilds lstVMs from the relation table joined to the VM table. It returns True even when no
    ''' rows come back, and stays False only when an exception occurs.
    ''' </summary>
    Private Function LoadTheListVM() As Boolean
        '   ----------------------------------------------------------------------------------
        '   load the list veiw vm 
        LoadTheListVM = False   'set the default 

        Dim DT As New DataTable()
        Try
            ' claer the lists for reload 
            lstVMs.Items.Clear()
            '   Write your query string
            Dim sSql As String = ""
            ' RelationID is the id of the link row itself. The delete handlers pass it to
            ' DeleteMyRow to remove the link.
            sSql &= " SELECT `gr_esx_vm`.*, `gr_esx_vm_gr_esx_server_c`.`id` AS `RelationID` "
            sSql &= " FROM `sugarcrm`.`gr_esx_vm_gr_esx_server_c` "
            sSql &= " LEFT JOIN `sugarcrm`.`gr_esx_vm` ON (`gr_esx_vm_gr_esx_server_c`.`gr_esx_vm_gr_esx_servergr_esx_vm_idb` = `gr_esx_vm`.`id`) "
            sSql &= " WHERE (`gr_esx_vm_gr_esx_server_c`.`gr_esx_vm_gr_esx_servergr_esx_server_ida` = '" & SqlText(msServer_ID) & "') "
            sSql &= " ORDER BY `gr_esx_vm`.`name` ASC "
            '   Call RESTFUl API
            DT = RESTBigGet(sSql)
            '   Process the data returned
            If DT.Rows.Count > 0 Then
                '   ENSURE DATA TYPE
                For i = 0 To DT.Rows.Count - 1
                    ' A link row whose VM record is missing gets null VM columns from the LEFT
                    ' JOIN. ToString turns DBNull into an empty string, so these rows are skipped.
                    If DT.Rows(i)("name").ToString = "" Then
                        'DoNothing yet
                    Else
                        Dim lsti As New ListViewItem
                        ' The item Text is index 0. The Add calls below must keep the ListCol_VM
                        ' order, or the coloring and delete code will read the wrong cells.
                        lsti.Text = DT.Rows(i)("id").ToString

                        lsti.SubItems.Add(DT.Rows(i)("name").ToString)
                        lsti.SubItems.Add(DT.Rows(i)("heartbeat").ToString)
                        lsti.SubItems.Add(DT.Rows(i)("overall").ToString)
                        lsti.SubItems.Add(DT.Rows(i)("config_stat").ToString)
                        lsti.SubItems.Add(DT.Rows(i)("operating_system").ToString)
                        lsti.SubItems.Add(DT.Rows(i)("memory").ToString)
                        lsti.SubItems.Add(DT.Rows(i)("cpu_cores").ToString)
                        lsti.SubItems.Add(DT.Rows(i)("snapshot").ToString)
                        lsti.SubItems.Add(DT.Rows(i)("pwr").ToString)
                        lsti.SubItems.Add(DT.Rows(i)("tools").ToString)
                        lsti.SubItems.Add(DT.Rows(i)("uuid").ToString)
                        ' Added last, so it sits at index 12, which is ListCol_VM.RelationID.
                        lsti.SubItems.Add(DT.Rows(i)("RelationID").ToString)
                        lstVMs.Items.Add(lsti)
                    End If
                Next
            End If

            LoadTheListVM = True

            ' Shows the number of items added, not rows returned, so skipped rows are not counted.
            lblListCount_VM.Text = lstVMs.Items.Count

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheListVM", ex.Message, Erl())
        Finally
            DT.Dispose()
            DT = Nothing
        End Try
    End Function 'LoadTheListVM
    ''' <summary>
    ''' The INNER JOIN keeps only datastores that have a link row to this server. The function
    ''' returns True whenever no exception is thrown, including when there are no rows.
    ''' </summary>
    Private Function LoadTheListDataStore() As Boolean
        '   ----------------------------------------------------------------------------------
        '   load the list veiw data store 
        LoadTheListDataStore = False   'set the default 

        Dim DT As New DataTable()
        Try
            ' claer the lists for reload 
            lstDataStore.Items.Clear()
            '   Write your query string
            Dim sSql As String = ""
            sSql &= " SELECT `gr_esx_datastore`.*, `gr_esx_datastore_gr_esx_server_c`.`id` AS `RelationID` "
            sSql &= " FROM `sugarcrm`.`gr_esx_datastore` "
            sSql &= " INNER JOIN `sugarcrm`.`gr_esx_datastore_gr_esx_server_c` ON (`gr_esx_datastore`.`id` = `gr_esx_datastore_gr_esx_server_c`.`gr_esx_datastore_gr_esx_servergr_esx_datastore_idb`) "
            sSql &= " WHERE (`gr_esx_datastore_gr_esx_server_c`.`gr_esx_datastore_gr_esx_servergr_esx_server_ida` = '" & SqlText(msServer_ID) & "') "
            sSql &= " ORDER BY `gr_esx_datastore`.`name` ASC; "
            '   Call RESTFUl API
            DT = RESTBigGet(sSql)
            '   Process the data returned
            If DT.Rows.Count > 0 Then
                '   ENSURE DATA TYPE
                For i = 0 To DT.Rows.Count - 1
                    Dim lsti As New ListViewItem
                    ' The Add order must match ListCol_DS. The lastupdate column fills the slot
                    ' named lastupdated.
                    lsti.Text = DT.Rows(i)("id").ToString
                    lsti.SubItems.Add(DT.Rows(i)("name").ToString)
                    lsti.SubItems.Add(DT.Rows(i)("health").ToString)
                    lsti.SubItems.Add(DT.Rows(i)("capacity").ToString)
                    lsti.SubItems.Add(DT.Rows(i)("free").ToString)
                    lsti.SubItems.Add(DT.Rows(i)("unused").ToString)
                    lsti.SubItems.Add(DT.Rows(i)("type").ToString)
                    lsti.SubItems.Add(DT.Rows(i)("lastupdate").ToString)
                    lsti.SubItems.Add(DT.Rows(i)("datastore_id").ToString)
                    lsti.SubItems.Add(DT.Rows(i)("RelationID").ToString)
                    lstDataStore.Items.Add(lsti)
                Next
                LoadTheListDataStore = True

            End If
            ' Also reached when the query returns no rows, so an empty list still counts as a
            ' successful load.
            LoadTheListDataStore = True
            lblListCount_DataStore.Text = lstDataStore.Items.Count
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheListDataStore", ex.Message, Erl())
        Finally
            DT.Dispose()
            DT = Nothing
        End Try
    End Function 'LoadTheListDataStore
    ''' <summary>
    ''' Works the same way as the datastore loader, but for sensors linked through their own
    ''' relation table.
    ''' </summary>
    Private Function LoadTheListSensor() As Boolean
        '   ----------------------------------------------------------------------------------
        '   load the list veiw sensors 
        LoadTheListSensor = False   'set the default 

        Dim DT As New DataTable()
        Try
            ' claer the lists for reload 
            lstSensors.Items.Clear()
            '   Write your query string
            Dim sSql As String = ""
            sSql &= " SELECT `gr_esx_sensors`.*, `gr_esx_sensors_gr_esx_server_c`.`id` as `RelationID` "
            sSql &= " FROM `sugarcrm`.`gr_esx_sensors` "
            sSql &= " INNER JOIN `sugarcrm`.`gr_esx_sensors_gr_esx_server_c` ON (`gr_esx_sensors`.`id` = `gr_esx_sensors_gr_esx_server_c`.`gr_esx_sensors_gr_esx_servergr_esx_sensors_idb`) "
            sSql &= " WHERE (`gr_esx_sensors_gr_esx_server_c`.`gr_esx_sensors_gr_esx_servergr_esx_server_ida` = '" & SqlText(msServer_ID) & "') "
            sSql &= " ORDER BY `gr_esx_sensors`.`name` ASC; "
            '   Call RESTFUl API
            DT = RESTBigGet(sSql)
            '   Process the data returned
            If DT.Rows.Count > 0 Then
                '   ENSURE DATA TYPE
                For i = 0 To DT.Rows.Count - 1
                    Dim lsti As New ListViewItem
                    ' Subitems are added as type, health, name, value, RelationID to match
                    ' ListCol_Sensor. ColorTheLists colors index 2, health.
                    lsti.Text = DT.Rows(i)("id").ToString
                    lsti.SubItems.Add(DT.Rows(i)("type").ToString)
                    lsti.SubItems.Add(DT.Rows(i)("health").ToString)
                    lsti.SubItems.Add(DT.Rows(i)("name").ToString)
                    lsti.SubItems.Add(DT.Rows(i)("value").ToString)
                    lsti.SubItems.Add(DT.Rows(i)("RelationID").ToString)
                    lstSensors.Items.Add(lsti)
                Next
                LoadTheListSensor = True
            End If
            LoadTheListSensor = True
            lblListCount_Sensor.Text = lstSensors.Items.Count
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheListSensor", ex.Message, Erl())
        Finally
            DT.Dispose()
            DT = Nothing
        End Try
    End Function 'LoadTheListSensor
    ''' <summary>
    ''' Grows each top panel until the last item of its list is visible. The distance starts at 10
    ''' and rises by 5, and once the item shows, 20 pixels of margin are added. For example, if the
    ''' item first shows at 85, the distance becomes 105. If it never shows by 300, the distance is
    ''' left at 300. The sensor list is not resized.
    ''' </summary>
    Private Sub ResizePanels()
        Try
            ' Set to 1 first, so an empty VM list leaves the top panel collapsed.
            SplitContainer2.SplitterDistance = 1
            If lstVMs.Items.Count > 0 Then
                Dim i As Integer = 10
                Do While i <= 300
                    SplitContainer2.SplitterDistance = i
                    ' Checks the last item, which is the bottom row in the list's current order.
                    If IsListViewItemInsideVisibleListView(lstVMs.Items(lstVMs.Items.Count - 1)) Then
                        SplitContainer2.SplitterDistance = i + 20
                        Exit Do
                    End If
                    i += 5
                Loop
            End If

            ' The same steps are applied to the datastore split.
            SplitContainer3.SplitterDistance = 1

            If lstDataStore.Items.Count > 0 Then
                Dim i As Integer = 10
                Do While i <= 300
                    SplitContainer3.SplitterDistance = i
                    If IsListViewItemInsideVisibleListView(lstDataStore.Items(lstDataStore.Items.Count - 1)) Then
                        SplitContainer3.SplitterDistance = i + 20
                        Exit Do
                    End If
                    i += 5
                Loop
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ResizePanels", ex.Message, Erl())
        End Try
    End Sub
    ''' <summary>
    ''' Compares text case-insensitively. "on" and "green" give LightGreen, "off" and "yellow" give
    ''' LightYellow, "gray" gives LightGray, and "red" gives LightPink. Any other text matches no
    ''' branch, so the function returns the default Color value. A Nothing argument makes ToLower
    ''' throw; the error is logged and the default is returned.
    ''' </summary>
    Private Function SetColor(ByVal sText As String) As System.Drawing.Color
        '   -------------------- Set Color -----------------------------------------
        Try
            sText = sText.ToLower
            If sText = "on" Then SetColor = Color.LightGreen
            If sText = "off" Then SetColor = Color.LightYellow

            If sText = "green" Then SetColor = Color.LightGreen
            If sText = "gray" Then SetColor = Color.LightGray
            If sText = "yellow" Then SetColor = Color.LightYellow
            If sText = "red" Then SetColor = Color.LightPink

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AAAAAAAAAAA", ex.Message, Erl())
        End Try
    End Function 'SetColor
    ''' <summary>
    ''' Must run after every reload, because newly built items carry no cell colors.
    ''' </summary>
    Private Sub ColorTheLists()
        '   ------------------------------------------------
        ' give me some color in the list of the esx
        Try


            For Each itm As ListViewItem In lstVMs.Items
                ' WinForms ignores subitem BackColor unless this is False.
                itm.UseItemStyleForSubItems = False
                ' Heartbeat Column
                itm.SubItems(ListCol_VM.heartbeat).BackColor = SetColor(itm.SubItems(ListCol_VM.heartbeat).Text)
                ' Overall Column
                itm.SubItems(ListCol_VM.overall).BackColor = SetColor(itm.SubItems(ListCol_VM.overall).Text)
                ' Config Status Column
                itm.SubItems(ListCol_VM.config).BackColor = SetColor(itm.SubItems(ListCol_VM.config).Text)
                ' snap show column
                itm.SubItems(ListCol_VM.snapshot).BackColor = IIf(itm.SubItems(ListCol_VM.snapshot).Text = "NA", Color.LightGreen, Color.LightPink)
                ' pwr column
                itm.SubItems(ListCol_VM.power).BackColor = IIf(itm.SubItems(ListCol_VM.power).Text = "On", Color.LightGreen, Color.LightYellow)
            Next

            ' Only the health cell is colored in the datastore list.
            For Each itm As ListViewItem In lstDataStore.Items
                itm.UseItemStyleForSubItems = False
                ' Health Column
                itm.SubItems(ListCol_DS.health).BackColor = SetColor(itm.SubItems(ListCol_DS.health).Text)

            Next

            ' Sensor health is colored through the same SetColor mapping.
            For Each itm As ListViewItem In lstSensors.Items
                itm.UseItemStyleForSubItems = False
                ' Health Column
                itm.SubItems(ListCol_Sensor.health).BackColor = SetColor(itm.SubItems(ListCol_Sensor.health).Text)

            Next

            '   ----------------------------------------------------------------------------
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ColorTheLists", ex.Message, Erl())
        End Try
    End Sub
    Private Sub lstSensors_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstSensors.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Passing False sorts the clicked column in ascending order.
    ''' </summary>
    Private Sub lstSensors_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lstSensors.ColumnClick
        '   ---------------------------------------
        '   Sorting the list

        ' Call the generic sorting function
        SortMyListViewByColumn(lstSensors, e.Column, False) ' True for descending order
    End Sub
    ''' <summary>
    ''' For each selected sensor, deletes the sensor row first and then its link row. The first
    ''' failure shows a message and leaves the handler. Rows already deleted stay deleted, and the
    ''' list is not reloaded on that path. Finally still restores the cursor.
    ''' </summary>
    Private Sub DeleteSelectedToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteSelectedToolStripMenuItem.Click

        Try
            '   delete relation with sensor and esx server
            If lstSensors.SelectedItems.Count > 0 Then
                'ask afirmation
                If ConfirmDelete("") Then
                    MouseWait(Me)
                    For Each sSelectedItem As ListViewItem In lstSensors.SelectedItems

                        ' The values are read before any reload, while the selected items still
                        ' hold the ids.
                        Dim sSensorId As String = sSelectedItem.Text
                        Dim sRelationId As String = sSelectedItem.SubItems(ListCol_Sensor.RelationID).Text
                        ' delete the bean
                        If DeleteMyRow("gr_esx_sensors", "id", sSensorId) Then
                            '   delete relation
                            If DeleteMyRow("gr_esx_sensors_gr_esx_server_c", "id", sRelationId) Then
                                'DoNothing()
                            Else
                                MsgBox("Error Occured")
                                Exit Sub
                            End If
                        Else
                            MsgBox("Error Occured")
                            Exit Sub
                        End If
                    Next
                End If
                ' Runs even when the user declines the confirmation, so the list is refreshed from
                ' the server either way.
                LoadTheListSensor()
                ColorTheLists()
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DeleteSelectedToolStripMenuItem_Click", ex.Message, Erl())
        Finally
            MouseGo(Me)
        End Try

    End Sub

    ''' <summary>
    ''' Deletes both the VM record and its link row. The VM row goes first, so if the link delete
    ''' fails, the VM record is already gone and the message appears.
    ''' </summary>
    Private Sub DeleteSelectedToolStripVM_Click(sender As Object, e As EventArgs) Handles DeleteSelectedToolStripVM.Click

        Try
            '   delete the vm and its relation with the esx server
            If lstVMs.SelectedItems.Count > 0 Then
                'ask afirmation
                If ConfirmDelete("") Then
                    MouseWait(Me)
                    For Each sSelectedItem As ListViewItem In lstVMs.SelectedItems

                        Dim sVmId As String = sSelectedItem.Text
                        ' Index 12 holds the link row id, not the VM id. The VM id is in the item
                        ' Text.
                        Dim sRelationId As String = sSelectedItem.SubItems(ListCol_VM.RelationID).Text
                        ' delete the bean
                        If DeleteMyRow("gr_esx_vm", "id", sVmId) Then
                            '   delete relation
                            If DeleteMyRow("gr_esx_vm_gr_esx_server_c", "id", sRelationId) Then
                                'DoNothing()
                            Else
                                MsgBox("Error Occured")
                                Exit Sub
                            End If
                        Else
                            MsgBox("Error Occured")
                            Exit Sub
                        End If
                    Next
                End If
                LoadTheListVM()
                ColorTheLists()
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DeleteSelectedToolStripVM_Click", ex.Message, Erl())
        Finally
            MouseGo(Me)
        End Try
    End Sub
    ''' <summary>
    ''' Removes only the link rows and keeps the VM records. Because the VM list query starts from
    ''' the link table, these VMs still disappear from the list after the reload.
    ''' </summary>
    Private Sub DeleteSelectedRelationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteSelectedRelationToolStripMenuItem.Click

        Try
            '   delete relation with vm and esx server
            If lstVMs.SelectedItems.Count > 0 Then
                'ask afirmation
                If ConfirmDelete("") Then
                    MouseWait(Me)
                    For Each sSelectedItem As ListViewItem In lstVMs.SelectedItems

                        ' RelationID is the only value needed here, since the VM record itself is
                        ' not touched.
                        Dim sRelationId As String = sSelectedItem.SubItems(ListCol_VM.RelationID).Text
                        '   delete relation
                        If DeleteMyRow("gr_esx_vm_gr_esx_server_c", "id", sRelationId) Then
                            'DoNothing()
                        Else
                            MsgBox("Error Occured")
                            Exit Sub
                        End If
                    Next
                End If
                ' Reloading rebuilds the items and drops their colors, so ColorTheLists must run
                ' next.
                LoadTheListVM()
                ColorTheLists()
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DeleteSelectedToolStripVM_Click", ex.Message, Erl())
        Finally
            MouseGo(Me)
        End Try
    End Sub
End Class
