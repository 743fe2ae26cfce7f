Public Class AccountsTests

    ' A new corporation through SaveCorporation; returns its id.
    Private Function NewCorporation(ByVal sName As String) As String
        Dim sID As String = ""
        Assert.True(SaveCorporation(sName, sID))
        Return sID
    End Function

    ' Fills the account form as a user does after New, then Save; returns the id the form shows.
    Private Function SaveInForm(ByVal f As frmAccount, ByVal sName As String, ByVal sCorporation As String) As String
        f.cmdNew.PerformClick()
        f.txtName.Text = sName
        f.txtPhone.Text = "5145550000"
        f.txtReferenceNumber.Text = "REF-" & sName
        f.cboProfileType.Text = "Customer"
        f.cboCompany.SelectedIndex = f.cboCompany.FindStringExact(sCorporation)
        If f.cboCompany.SelectedIndex < 0 Then f.cboCompany.Text = sCorporation
        f.cmdSave.PerformClick()
        Return f.lblID.Text
    End Function

    <Fact>
    Public Sub TwoAccountsMadeInTheFormShareTheirCorporationAndReachEachOther()
        UseStandIn()
        gsSugarUserID = "1"
        Dim sCorporation As String = "Corp " & GenerateSugarID()
        Dim sCorporationID As String = NewCorporation(sCorporation)
        Using f As New frmAccount
            f.LoadTheForm("")
            Dim sFirst As String = SaveInForm(f, "First " & sCorporationID, sCorporation)
            Dim sSecond As String = SaveInForm(f, "Second " & sCorporationID, sCorporation)
            Assert.Equal(36, sFirst.Length)
            Assert.Equal(36, sSecond.Length)

            For Each sID As String In New String() {sFirst, sSecond}
                Dim a As New Account_Struc
                a.ID = sID
                Assert.True(GetAccountFromDatabase(a))
                Assert.Equal(sCorporationID, a.CompanyID)
                Assert.Equal(sCorporation, a.Company)
                Assert.Equal("5145550000", a.Phone)
                Assert.Equal("Customer", a.ProfileType)
            Next

            ' Related lists both; picking the first one loads it.
            Assert.Equal(2, f.cboRelated.Items.Count)
            f.cboRelated.SelectedIndex = f.cboRelated.FindStringExact("First " & sCorporationID)
            Assert.Equal(sFirst, f.lblID.Text)
            Assert.Equal("REF-First " & sCorporationID, f.txtReferenceNumber.Text)

            ' A company typed that is not in the list becomes a corporation, linked to the account.
            Dim sTyped As String = "Typed " & sCorporationID
            Dim t As New Account_Struc
            t.ID = SaveInForm(f, "Third " & sCorporationID, sTyped)
            Assert.Equal(sTyped, f.cboCompany.Text)
            Assert.True(GetAccountFromDatabase(t))
            Assert.Equal(GetCorporationID(sTyped), t.CompanyID)
            Assert.Equal(36, t.CompanyID.Length)
        End Using
    End Sub

    <Fact>
    Public Sub OpenFindsAnAccountByItsCorporation()
        UseStandIn()
        Dim sCorporation As String = "Corp " & GenerateSugarID()
        Dim a As New Account_Struc
        a.ID = "" : a.Name = "Open me" : a.CompanyID = NewCorporation(sCorporation) : a.RelationID = ""
        Assert.True(SaveAccount(a))
        Using f As New frmAccountOpen
            f.txtSearch.Text = sCorporation
            f.cmdSearch.PerformClick()
            Assert.Equal(1, f.ListView1.Items.Count)
            Assert.Equal(a.ID, f.ListView1.Items(0).Text)
            Assert.Equal("Open me", f.ListView1.Items(0).SubItems(3).Text)
        End Using
    End Sub

    <Fact>
    Public Sub ContactSavedInItsFormShowsInTheAccountUntilDeleted()
        UseStandIn()
        gsSugarUserID = "1"
        Dim a As New Account_Struc
        a.ID = "" : a.Name = "Contacts of " & GenerateSugarID() : a.CompanyID = "" : a.RelationID = ""
        Assert.True(SaveAccount(a))
        Dim sFirstName As String = GenerateSugarID()
        Using c As New frmContacts
            ' A new contact, and its account as LoadTheForm and the account picker leave it.
            c.lblID.Text = ""
            c.lblAccountID.Text = a.ID
            c.txtFirstName.Text = sFirstName
            c.txtEmailAddress.Text = "jane@acme.test"
            c.cmdSave.PerformClick()
        End Using

        Using f As New frmAccount
            f.LoadTheForm(a.ID)
            Assert.Equal(1, f.lstContacts.Items.Count)
            Assert.Equal(sFirstName, f.lstContacts.Items(0).SubItems(2).Text)
            Assert.Equal("jane@acme.test", f.lstContacts.Items(0).SubItems(6).Text)
            Dim oContact As New Contact_Struc
            oContact.ID = f.lstContacts.Items(0).Text
            Assert.True(GetContact(oContact))
            Assert.Equal(a.ID, oContact.AccountID)
            Assert.NotEqual("", DateOrBlankFromDatabase(GetOneThing("contacts", "id", oContact.ID, "date_modified")))
            Using o As New frmContactOpen
                o.txtSearch.Text = sFirstName
                RunPrivate(o, "LoadList")
                Assert.Equal("jane@acme.test", o.lstContacts.Items(0).SubItems(6).Text)
            End Using

            ' Delete marks the contact deleted; Reload leaves it out.
            Assert.True(MarkAsDeleted("contacts", oContact.ID))
            f.cmdContactReload.PerformClick()
            Assert.Equal(0, f.lstContacts.Items.Count)
            Assert.False(GetContact(oContact))
        End Using
    End Sub

    <Fact>
    Public Sub MiscEntrySavedAndEditedKeepsOneLinkToItsAccount()
        UseStandIn()
        Dim sAccountID As String = GenerateSugarID()
        Dim m As New Misc_struc
        m.id = "" : m.RelationID = "" : m.AccountID = sAccountID
        m.name = "Router" : m.value_1 = "192.168.1.1" : m.value_2 = "admin" : m.value_3 = ""
        Assert.True(SaveMisc(m))

        Dim Loaded As New Misc_struc
        Loaded.id = m.id
        Assert.True(GetMisc(Loaded))
        Assert.Equal("192.168.1.1", Loaded.value_1)
        Assert.Equal(sAccountID, Loaded.AccountID)
        Loaded.value_3 = "Main floor"
        Assert.True(SaveMisc(Loaded))

        Dim dt As DataTable = RESTGet("SELECT `gr_miscellaneous`.`value_3` FROM `gr_miscellaneous_accounts_c` INNER JOIN `gr_miscellaneous` ON `gr_miscellaneous`.`id` = `gr_miscellaneous_accountsgr_miscellaneous_idb` WHERE `gr_miscellaneous_accountsaccounts_ida` = '" & sAccountID & "'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("Main floor", dt.Rows(0)("value_3").ToString)
    End Sub

    <Fact>
    Public Sub CorporationIsListedRenamedAndDeleted()
        UseStandIn()
        Dim sName As String = "Corp " & GenerateSugarID()
        Dim sID As String = NewCorporation(sName)
        Assert.Equal(36, sID.Length)
        Assert.Equal(sID, GetCorporationID(sName))
        Using f As New frmCorporations
            f.Show()
            Assert.Contains(sName, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))

            Assert.True(SaveCorporation(sName & " renamed", sID))
            f.cmdContactReload.PerformClick()
            Assert.Contains(sName & " renamed", f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))

            Assert.Equal("1", DeleteMySugarRowUsingREST("gr_corporations", "id", sID))
            f.cmdContactReload.PerformClick()
            Assert.DoesNotContain(sID, f.ListView1.Items.Cast(Of ListViewItem).Select(Function(i) i.Text))
        End Using
    End Sub

End Class
