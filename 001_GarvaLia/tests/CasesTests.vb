Public Class CasesTests

    ' A case of a new account (in no corporation), saved as frmCaseNew saves it.
    Private Function NewCase(Optional ByVal sStatus As String = "New") As Case_struc
        UseStandIn()
        gsSugarUserID = "1"
        gsSugarUserName = "admin"
        Dim sAccountID As String = GenerateSugarID()
        RESTInsert("accounts", New NameValueCollection From {{"id", sAccountID}, {"name", "Account " & sAccountID}, {"deleted", "0"}})
        Dim MyCase As New Case_struc With {.id = "", .RelationID = "", .AccountID = sAccountID, .name = "Printer does not print",
            .WhoCalled = "Jane", .PhoneNumber = "5145550101", .Status = sStatus, .Priority = "P2", .assigned_user_id = "1"}
        Assert.True(SaveCase(MyCase))
        Return MyCase
    End Function

    ' The case screen as the program opens it on a case.
    Private Function OpenCase(ByVal sID As String) As frmCase2
        Dim f As New frmCase2
        f.LoadTheForm(sID, Nothing)
        Return f
    End Function

    Private Function ListHas(ByVal MyList As ListView, ByVal sID As String) As Boolean
        Return MyList.Items.Cast(Of ListViewItem).Any(Function(i) i.Text = sID)
    End Function

    <Fact>
    Public Sub SaveCaseThenGetCase()
        Dim MyCase As Case_struc = NewCase()
        MyCase.name = "Printer prints blank pages"
        MyCase.Status = "Waiting"
        MyCase.ForWhom = "Dr. Brown"
        Assert.True(SaveCase(MyCase))

        Dim Loaded As New Case_struc With {.id = MyCase.id}
        Assert.True(GetCase(Loaded))
        Assert.Equal({"Printer prints blank pages", "Waiting", "Dr. Brown", MyCase.AccountID, "admin"},
                     {Loaded.name, Loaded.Status, Loaded.ForWhom, Loaded.AccountID, Loaded.assigned_user_name})
    End Sub

    <Fact>
    Public Sub NewCaseShowsInTheThreeLists()
        Dim MyCase As Case_struc = NewCase()
        Dim f As frmCase2 = OpenCase(MyCase.id)
        SelectComboItemByValue(f.cboByEmployee, "1")
        Rest_PopulateComboBox(f.cboByAccount, "accounts", "id", "name")
        SelectComboItemByValue(f.cboByAccount, MyCase.AccountID)
        f.RefreshMyList()
        Assert.True(ListHas(f.lstByEmployee, MyCase.id))
        Assert.True(ListHas(f.lstByAccount, MyCase.id))
        Assert.True(ListHas(f.lstAll, MyCase.id))
        f.Close()
    End Sub

    <Fact>
    Public Sub ClosedCasesShowOnlyWhenIncluded()
        Dim MyCase As Case_struc = NewCase("Closed")
        Dim f As frmCase2 = OpenCase(MyCase.id)
        SelectComboItemByValue(f.cboByEmployee, "1")
        Rest_PopulateComboBox(f.cboByAccount, "accounts", "id", "name")
        SelectComboItemByValue(f.cboByAccount, MyCase.AccountID)
        For Each MyList As ListView In {f.lstByEmployee, f.lstByAccount, f.lstAll}
            Assert.False(ListHas(MyList, MyCase.id))
        Next
        f.chkByEmployeeClosed.Checked = True
        f.chkExistingClosed.Checked = True
        f.chkShowClosed.Checked = True
        For Each MyList As ListView In {f.lstByEmployee, f.lstByAccount, f.lstAll}
            Assert.True(ListHas(MyList, MyCase.id))
        Next
        f.Close()
    End Sub

    Private Function NewEntry(ByVal sCaseID As String) As CaseEntry_struc
        Dim MyEntry As New CaseEntry_struc With {.id = "", .RelationID = "", .CaseID = sCaseID, .assigned_user_id = "1",
            .TextEntry = "Restarted the spooler", .date_entered = Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss")}
        Assert.True(SaveCaseEntry(MyEntry))
        Return MyEntry
    End Function

    <Fact>
    Public Sub SaveCaseEntryThenTheEntriesList()
        Dim MyCase As Case_struc = NewCase()
        Dim MyEntry As CaseEntry_struc = NewEntry(MyCase.id)
        Dim f As frmCase2 = OpenCase(MyCase.id)
        Assert.Equal(MyEntry.id, f.lstEntries.Items(0).Text)
        Assert.Contains("Restarted the spooler", f.txtEntries.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub DeletedEntryLeavesTheList()
        Dim MyCase As Case_struc = NewCase()
        Dim MyEntry As CaseEntry_struc = NewEntry(MyCase.id)
        Dim f As frmCase2 = OpenCase(MyCase.id)
        Assert.True(DeleteMyRow("gr_entries", "id", MyEntry.id))
        f.cmdEntriesRefresh.PerformClick()
        Assert.Equal(0, f.lstEntries.Items.Count)
        f.Close()
    End Sub

    ' Saving an entry, a labour line or an item used again keeps its one relation to the case.
    <Fact>
    Public Sub SavingAgainKeepsOneRelation()
        Dim MyCase As Case_struc = NewCase()
        Dim MyEntry As New CaseEntry_struc With {.id = NewEntry(MyCase.id).id}
        Assert.True(GetCaseEntry(MyEntry))
        MyEntry.TextEntry = "Printer works now"
        Assert.True(SaveCaseEntry(MyEntry))

        Dim MyLabour As New CaseLabour_struc With {.id = "", .RelationID = "", .CaseID = MyCase.id, .assigned_user_id = "1",
            .StartDate = "2024-01-02 10:00:00", .EndDate = "2024-01-02 11:00:00", .Reference = ""}
        Assert.True(SaveCaseLabour(MyLabour))
        MyLabour = New CaseLabour_struc With {.id = MyLabour.id}
        Assert.True(GetCaseLabour(MyLabour))
        MyLabour.Reference = "Ref 7"
        Assert.True(SaveCaseLabour(MyLabour))

        Dim MyItem As ItemUsed_struc = NewItem(MyCase.id)
        MyItem = New ItemUsed_struc With {.id = MyItem.id}
        Assert.True(GetItemUsed(MyItem, ItemRelation_enum.Case_e))
        MyItem.Make = "HP"
        Assert.True(SaveItemUsed(MyItem, ItemRelation_enum.Case_e))

        Dim f As frmCase2 = OpenCase(MyCase.id)
        Assert.Equal(1, f.lstEntries.Items.Count)
        Assert.Equal(1, f.lstLabour.Items.Count)
        Assert.Equal("Ref 7", f.lstLabour.Items(0).SubItems(6).Text)
        Assert.Equal(1, f.lstItemsUsed.Items.Count)
        Assert.Equal("HP", f.lstItemsUsed.Items(0).SubItems(3).Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub PunchInThenOutGivesOneLabourLine()
        Dim MyCase As Case_struc = NewCase()
        Dim f As frmCase2 = OpenCase(MyCase.id)
        f.cmdEdit.PerformClick()
        f.cmdLabourPunchIn.PerformClick()
        Assert.True(f.cmdLabourPunchOut.Enabled)
        f.cmdLabourPunchOut.PerformClick()

        Assert.Equal(1, f.lstLabour.Items.Count)
        Dim MyLabour As New CaseLabour_struc With {.id = f.lstLabour.Items(0).Text}
        Assert.True(GetCaseLabour(MyLabour))
        Assert.Equal(MyCase.id, MyLabour.CaseID)
        Assert.NotEqual("", MyLabour.StartDate)
        Assert.NotEqual("", MyLabour.EndDate)
        Assert.True(f.cmdLabourPunchIn.Enabled)
        f.Close()
    End Sub

    Private Function NewItem(ByVal sCaseID As String) As ItemUsed_struc
        Dim MyItem As New ItemUsed_struc With {.id = "", .RelationID = "", .MainID = sCaseID, .assigned_user_id = "1", .HardwareType = "Printer",
            .Make = "Brother", .Name = "HL-2270", .Description = "Laser", .SerialNumber1 = "SN1", .SerialNumber2 = "", .Quantity = 1,
            .Cost = "1500", .Price = "1800", .Notes = ""}
        Assert.True(SaveItemUsed(MyItem, ItemRelation_enum.Case_e))
        Return MyItem
    End Function

    <Fact>
    Public Sub SaveItemUsedThenLoadTheItemUsedList()
        Dim MyCase As Case_struc = NewCase()
        Dim MyItem As ItemUsed_struc = NewItem(MyCase.id)
        Dim MyList As New ListView
        Assert.True(LoadTheItemUsedList(MyCase.id, MyList, ItemUsedModule_e.Cases))
        Assert.Equal(1, MyList.Items.Count)
        Assert.Equal({MyItem.id, "Printer", "Brother", "HL-2270"},
                     {MyList.Items(0).Text, MyList.Items(0).SubItems(2).Text, MyList.Items(0).SubItems(3).Text, MyList.Items(0).SubItems(4).Text})
    End Sub

    <Fact>
    Public Sub DuplicateItemUsed()
        Dim MyCase As Case_struc = NewCase()
        NewItem(MyCase.id)
        Dim f As frmCase2 = OpenCase(MyCase.id)
        ' Off screen, Mono counts a selection only once the list has its handle.
        Assert.NotEqual(IntPtr.Zero, f.lstItemsUsed.Handle)
        f.lstItemsUsed.Items(0).Selected = True
        f.DuplicateEntryToolStripMenuItem.PerformClick()

        Assert.Equal(2, f.lstItemsUsed.Items.Count)
        Dim Copy As New ItemUsed_struc With {.id = f.lstItemsUsed.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(6).Text = "Enter a Number").Text}
        Assert.True(GetItemUsed(Copy, ItemRelation_enum.Case_e))
        Assert.Equal({"HL-2270", "1500", "1800"}, {Copy.Name, CDbl(Copy.Cost).ToString, CDbl(Copy.Price).ToString})
        f.Close()
    End Sub

End Class
