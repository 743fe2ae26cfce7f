Imports System.Linq
Public Class EsxiTests

    Private Function Link(ByVal sTable As String, ByVal sFieldA As String, ByVal sIdA As String, ByVal sFieldB As String, ByVal sIdB As String) As String
        Dim nvc As New NameValueCollection
        Dim sID As String = GenerateSugarID()
        nvc.Add("id", sID) : nvc.Add(sFieldA, sIdA) : nvc.Add(sFieldB, sIdB)
        RESTInsert(sTable, nvc)
        Return sID
    End Function

    Private Function Row(ByVal sTable As String, ByVal sName As String) As String
        Dim nvc As New NameValueCollection
        Dim sID As String = GenerateSugarID()
        nvc.Add("id", sID) : nvc.Add("name", sName)
        RESTInsert(sTable, nvc)
        Return sID
    End Function

    ' A server with two VMs, a datastore and a sensor, as the collector writes them.
    Private Function NewServer() As String
        Dim sServer As String = Row("gr_esx_server", "esx-test")
        For Each sVm As String In {"VM-A", "VM-B"}
            Link("gr_esx_vm_gr_esx_server_c", "gr_esx_vm_gr_esx_servergr_esx_server_ida", sServer, "gr_esx_vm_gr_esx_servergr_esx_vm_idb", Row("gr_esx_vm", sVm))
        Next
        Link("gr_esx_datastore_gr_esx_server_c", "gr_esx_datastore_gr_esx_servergr_esx_server_ida", sServer, "gr_esx_datastore_gr_esx_servergr_esx_datastore_idb", Row("gr_esx_datastore", "datastore1"))
        Link("gr_esx_sensors_gr_esx_server_c", "gr_esx_sensors_gr_esx_servergr_esx_server_ida", sServer, "gr_esx_sensors_gr_esx_servergr_esx_sensors_idb", Row("gr_esx_sensors", "Fan 1"))
        Return sServer
    End Function

    ' Opens the server view as View does and closes it as soon as it shows.
    Private Function ServerView(ByVal sServer As String) As frmEsxi
        Dim frm As New frmEsxi
        AddHandler frm.Shown, Sub() frm.Close()
        frm.LoadTheForm(sServer, Nothing)
        Return frm
    End Function

    <Fact>
    Public Sub ServerViewListsItsVmsDatastoreAndSensor()
        UseStandIn()
        Using frm As frmEsxi = ServerView(NewServer())
            Assert.Equal("esx-test", frm.txtHostName.Text)
            Assert.Equal({"VM-A", "VM-B"}, frm.lstVMs.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray)
            Assert.Equal("datastore1", frm.lstDataStore.Items(0).SubItems(1).Text)
            Assert.Equal("Fan 1", frm.lstSensors.Items(0).SubItems(3).Text)
            Assert.Equal(1, frm.lstSensors.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub DeletingAVmLinkLeavesTheVm()
        UseStandIn()
        Dim sServer As String = NewServer()
        Dim sVmID As String, sRelationID As String
        Using frm As frmEsxi = ServerView(sServer)
            sVmID = frm.lstVMs.Items(0).Text
            sRelationID = frm.lstVMs.Items(0).SubItems(12).Text
        End Using
        ' What Delete Selected Relation does once confirmed.
        Assert.True(DeleteMyRow("gr_esx_vm_gr_esx_server_c", "id", sRelationID))
        Using frm As frmEsxi = ServerView(sServer)
            Assert.Equal({"VM-B"}, frm.lstVMs.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray)
        End Using
        Assert.Equal("VM-A", GetOneThing("gr_esx_vm", "id", sVmID, "name"))
    End Sub

    <Fact>
    Public Sub SaveContactMonitorSetsAndClearsTheFlag()
        UseStandIn()
        Dim sID As String = GenerateSugarID()
        Dim nvc As New NameValueCollection
        nvc.Add("id_c", sID)
        RESTInsert("contacts_cstm", nvc)
        Assert.True(SaveContactMonitor(sID, 1))
        Assert.Equal("1", GetOneThing("contacts_cstm", "id_c", sID, "monitor_c"))
        Assert.True(SaveContactMonitor(sID, 0))
        Assert.Equal("0", GetOneThing("contacts_cstm", "id_c", sID, "monitor_c"))
        Assert.False(SaveContactMonitor(GenerateSugarID(), 1))
    End Sub

End Class
