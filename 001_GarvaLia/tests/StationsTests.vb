Public Class StationsTests

    ' A station row as the outside collector writes it; returns its id.
    Private Function NewStation(ByVal sName As String) As String
        Dim sID As String = GenerateSugarID()
        Dim nvc As New NameValueCollection
        nvc.Add("id", sID)
        nvc.Add("name", sName)
        nvc.Add("created_by", "1")
        nvc.Add("modified_user_id", "1")
        nvc.Add("monitor_this_station", "1")
        nvc.Add("last_checked_in", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
        nvc.Add("station_local_id", "7")
        nvc.Add("hard_drives", "C:,OK" & vbCrLf & "D:,OK")
        Assert.Equal("0", RESTInsert("gr_stations", nvc))
        Return sID
    End Function

    Private Function NewAccount(ByVal sName As String) As String
        Dim sID As String = GenerateSugarID()
        Dim nvc As New NameValueCollection
        nvc.Add("id", sID)
        nvc.Add("name", sName)
        Assert.Equal("0", RESTInsert("accounts", nvc))
        Return sID
    End Function

    <Fact>
    Public Sub SavedConfigurationShowsInTheStationForm()
        UseStandIn()
        gsSugarUserID = "1"
        Dim sName As String = "PC-" & GenerateSugarID()
        Dim sID As String = NewStation(sName)
        Dim MyStation As New Station_Struc
        MyStation.ID = sID
        MyStation.config_friendly_name = "Front desk"
        MyStation.config_hard_drives = "C:"
        MyStation.reboot_day = 5
        MyStation.sfc_run = 1
        MyStation.sfc_hour = "03"
        Assert.True(SaveStation(MyStation))

        Using f As New frmStation
            f.txtID.Text = sID
            Assert.True(f.LoadTheRecord())
            Assert.Equal(sName, f.txtFriendlyName.Text)
            Assert.Equal("Front desk", f.txtConfigFriendlyName.Text)
            Assert.Equal("C:", f.txtConfigHardDrives.Text)
            Assert.Equal(5, f.cboRebootDay.SelectedIndex)
            Assert.True(f.chkSfc.Checked)
            Assert.Equal("03", f.cboSfc_Hour.Text)
            Assert.Equal("7", f.txtStationLocalID.Text)
            Assert.Equal(2, f.lstHardDrives.Items.Count)
            f.txtID.Text = GenerateSugarID()
            Assert.False(f.LoadTheRecord())
        End Using
    End Sub

    <Fact>
    Public Sub LinkedStationsShowInTheirAccountsList()
        UseStandIn()
        Dim sAccount1 As String = NewAccount("Acme " & GenerateSugarID())
        Dim sAccount2 As String = NewAccount("Other " & GenerateSugarID())
        Dim sStation1 As String = NewStation("PC-A")
        Dim sStation2 As String = NewStation("PC-B")
        For Each sStation As String In New String() {sStation1, sStation2}
            Dim MyStation As New Station_Struc
            MyStation.ID = sStation
            MyStation.StationAccountRelationID = ""
            MyStation.AccountID = sAccount1
            Assert.True(SaveStationRelation(MyStation))
        Next
        Dim lv As New ListView
        Assert.True(LoadStationList(lv, sAccount1))
        Assert.Equal(2, lv.Items.Count)

        ' Changing the link moves the station to the other account's list.
        Dim Moved As New Station_Struc
        Moved.ID = sStation2
        Moved.StationAccountRelationID = ""
        Assert.True(LoadStationRelation(Moved))
        Moved.AccountID = sAccount2
        Assert.True(SaveStationRelation(Moved))
        LoadStationList(lv, sAccount1)
        Assert.Equal(sStation1, lv.Items(0).Text)
        Assert.Equal(1, lv.Items.Count)
        LoadStationList(lv, sAccount2)
        Assert.Equal(sStation2, lv.Items(0).Text)
    End Sub

    <Fact>
    Public Sub MarkedDeletedStationShowsOnlyWithDeleted()
        UseStandIn()
        Dim sName As String = "PC-" & GenerateSugarID()
        Dim sID As String = NewStation(sName)
        Dim lv As New ListView
        LoadStationList(lv, "", False, False, "AccountName, Name", "ASC", sName)
        Assert.Equal(1, lv.Items.Count)
        Assert.True(MarkAsDeleted("`sugarcrm`.`gr_stations`", sID, "id", False))
        LoadStationList(lv, "", False, False, "AccountName, Name", "ASC", sName)
        Assert.Equal(0, lv.Items.Count)
        LoadStationList(lv, "", True, False, "AccountName, Name", "ASC", sName)
        Assert.Equal("Yes", lv.Items(0).SubItems(14).Text)
    End Sub

End Class
