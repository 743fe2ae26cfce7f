Public Class PhoneSystemsTests

    Private Function NewMac() As String
        Return Guid.NewGuid.ToString("N").Substring(0, 12)
    End Function

    Private Function NewSystem() As PhoneSystem_Struc
        UseStandIn()
        Dim ps As New PhoneSystem_Struc
        ps.FriendlyName = "PBX " & NewMac()
        ps.mac_address = NewMac()
        ps.url = "http://192.0.2.10:8080/"
        ps.user_name = "admin"
        ps.account_id_c = GenerateSugarID()
        Assert.True(WritePhoneSystemToDB(ps))
        Return ps
    End Function

    Private Sub AddTrunk(ByVal sSystemID As String, ByVal sNumber As String, ByVal sStatus As String, ByVal sRequired As String)
        Dim tr As New Trunk_Struc
        tr.Number = sNumber
        tr.Status = sStatus
        tr.Required = sRequired
        Assert.True(WriteTrunkToDB(tr, sSystemID))
    End Sub

    ' The editor as LoadTheForm fills it for the system.
    Private Function OpenInEditor(ByVal sID As String) As frmPhoneSystemEditor
        Dim ed As New frmPhoneSystemEditor
        ed.lblID.Text = sID
        RunPrivate(ed, "LoadTheRecord")
        RunPrivate(ed, "LoadTheExtensionList")
        RunPrivate(ed, "LoadTheTrunkList")
        Return ed
    End Function

    <Fact>
    Public Sub SavedSystemShowsItsExtensionsAndTrunks()
        Dim ps As PhoneSystem_Struc = NewSystem()
        For Each sExt As String In {"201", "202"}
            Dim ext As New Extension_Struc
            ext.ExtentionNumber = sExt
            ext.ExtentionName = "Ann Lee" & sExt
            ext.MacAddress = NewMac()
            Assert.True(WriteExtensionToDB(ext, ps.id, True, True))
        Next
        Dim sTrunk As String = "514" & New Random().Next(1000000, 9999999)
        AddTrunk(ps.id, sTrunk, "Registered", "1")

        Dim ed As frmPhoneSystemEditor = OpenInEditor(ps.id)
        Assert.Equal(ps.FriendlyName, ed.txtFriendlyName.Text)
        Assert.Equal({"201", "202"}, ed.lstExtensions.Items.Cast(Of ListViewItem).Select(Function(li) li.SubItems(1).Text).ToArray)
        Assert.Equal("Ann", ed.lstExtensions.Items(0).SubItems(2).Text)
        Assert.Equal(sTrunk, ed.lstTrunks.Items.Cast(Of ListViewItem).Single.SubItems(1).Text)
        Assert.Equal("0", ed.lblErrorCount.Text)

        ' Renumbered in its editor, an extension keeps its own record.
        Using ex As New frmPhoneSystemsExtensionEditor
            ex.lblExtensionID.Text = ed.lstExtensions.Items(1).Text
            RunPrivate(ex, "LoadTheRecord")
            ex.txtExtensionNumber.Text = "203"
            RunPrivate(ex, "cmdSave_Click", Nothing, EventArgs.Empty)
        End Using
        Assert.Equal({"201", "203"}, OpenInEditor(ps.id).lstExtensions.Items.Cast(Of ListViewItem).Select(Function(li) li.SubItems(1).Text).ToArray)
    End Sub

    <Fact>
    Public Sub RequiredTrunkThatIsDownIsFlagged()
        Dim ps As PhoneSystem_Struc = NewSystem()
        Dim sDown As String = "438" & New Random().Next(1000000, 9999999)
        AddTrunk(ps.id, sDown, "Not Registered", "1")
        AddTrunk(ps.id, "450" & New Random().Next(1000000, 9999999), "Link Down", "0")

        Dim ed As frmPhoneSystemEditor = OpenInEditor(ps.id)
        Assert.Equal("1", ed.lblErrorCount.Text)
        Dim pink = ed.lstTrunks.Items.Cast(Of ListViewItem).Where(Function(li) li.BackColor = Drawing.Color.LightPink)
        Assert.Equal(sDown, pink.Single.SubItems(1).Text)

        Dim w As New frmPhoneSystemsWarning
        Assert.True(w.LoadTheList())
        Dim mine = w.lstWarnings.Items.Cast(Of ListViewItem).Where(Function(li) li.Text = ps.id)
        Assert.Equal(sDown, mine.Single.SubItems(3).Text)
    End Sub

End Class
