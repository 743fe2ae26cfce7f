Public Class StationsTests

    ' A station row as the outside collector writes it; returns its id.
    Private Function NewStation(ByVal sName As String, Optional ByVal Extra As NameValueCollection = Nothing) As String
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
        nvc.Add("computer_name", "WS-01")
        nvc.Add("mikrotik_firmware", "7.12")
        nvc.Add("active_sessions", "jane,Active" & vbCrLf & "admin,Disconnected")
        ' Extra values replace the defaults above (Add would join both into one comma-separated value).
        If Extra IsNot Nothing Then
            For Each sKey As String In Extra.AllKeys
                nvc(sKey) = Extra(sKey)
            Next
        End If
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
            Assert.Equal("WS-01", f.txtComputerName.Text)
            Assert.Equal("7.12", f.txtMikrotik_Firmware.Text)
            Assert.Equal(2, f.lstActiveSessions.Items.Count)
            f.txtID.Text = GenerateSugarID()
            Assert.False(f.LoadTheRecord())
        End Using
    End Sub

    <Fact>
    Public Sub LinkedStationsShowInTheirAccountsList()
        UseStandIn()
        Dim sAccount1 As String = NewAccount("Acme " & GenerateSugarID())
        Dim sAccount2 As String = NewAccount("Other " & GenerateSugarID())
        ' The first reads its ILO (the collector's "date, result" text) and has never checked in; the second has a failing drive.
        Dim sStation1 As String = NewStation("PC-A", New NameValueCollection From {{"config_ilo_read", "1"}, {"ilo_last_read", Format(Now, "yyyy-MM-dd HH:mm:ss") & ", OK"}, {"last_checked_in", ""}})
        Dim sStation2 As String = NewStation("PC-B", New NameValueCollection From {{"hard_drives", "C:,Error"}})
        For Each sStation As String In New String() {sStation1, sStation2}
            Dim MyStation As New Station_Struc
            MyStation.ID = sStation
            MyStation.StationAccountRelationID = ""
            MyStation.AccountID = sAccount1
            Assert.True(SaveStationRelation(MyStation))
        Next
        Dim lv As ListView = New frmStations().ListView1
        Assert.True(LoadStationList(lv, sAccount1))
        Assert.Equal(2, lv.Items.Count)
        Assert.Equal(Drawing.Color.LightPink, lv.Items(1).SubItems(6).BackColor)
        Dim iErrors, iWarnings As Integer
        CountErrorsAndWarnings(lv, iErrors, iWarnings)
        Assert.Equal(1, iErrors)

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
