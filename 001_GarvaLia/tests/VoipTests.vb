Imports System.IO

Public Class VoipTests

    Private Function NewDid(ByVal sNumber As String) As Voip_Account_struc
        Dim ud As New Voip_Account_struc
        ud.Name = sNumber
        ud.Provider = VoipProvider_e.Unlimitel
        ud.Monthly_Fee = 12.5
        ud.Rate = 0.01
        ud.Next_Billing = #3/1/2026#
        ud.Purchase_Date = #2/1/2025#
        ud.Active_DID = 1
        ud.RelatingAccountID = GenerateSugarID()
        Assert.True(Save_Voip_Account(ud))
        Return ud
    End Function

    <Fact>
    Public Sub SavedDidReadsBack()
        UseStandIn()
        gsSugarUserID = "1"
        Dim sNumber As String = "514" & New Random().Next(1000000, 9999999)
        Dim ud As Voip_Account_struc = NewDid(sNumber)
        Dim back As New Voip_Account_struc
        back.Name = sNumber
        Assert.True(Get_Voip_Account(back, True))
        Assert.Equal(ud.id, back.id)
        Assert.Equal(VoipProvider_e.Unlimitel, CType(back.Provider, VoipProvider_e))
        Assert.Equal(12.5, back.Monthly_Fee)
        Assert.Equal(#3/1/2026#, back.Next_Billing)
        Assert.Equal(1, back.Active_DID)
    End Sub

    <Fact>
    Public Sub ImportedCallRecordsAreSummedInTheSpendingList()
        UseStandIn()
        gsSugarUserID = "1"
        Dim sNumber As String = "438" & New Random().Next(1000000, 9999999)
        NewDid(sNumber)
        ' The generic file: date, account (the DID), source, destination, description, duration, seconds, rate, total.
        Dim sDay As String = Format(Now, "yyyy-MM-dd")
        Dim sCsv As String = Path.GetTempFileName
        File.WriteAllLines(sCsv, {"Date,Account,Source,Destination,Description,Duration,Seconds,Rate,Total",
                                  sDay & " 00:01:00," & sNumber & ",5145550000,18005550000,Out,00:01:00,60,0.01,1.25",
                                  sDay & " 00:02:00," & sNumber & ",5145550000,18005550001,""Out, long"",00:02:00,120,0.01,2.50"})

        ' As cmdImportFromFile fills the list from the file it is given.
        Dim dl As New frmVoipDownload
        Dim dt As New DataTable
        Assert.True(CsvFileToDataTable(sCsv, dt, ",", False))
        For Each dRow As DataRow In dt.Rows
            Dim li As New ListViewItem("")
            For i As Integer = 0 To 8
                li.SubItems.Add(dRow(i).ToString)
            Next
            dl.lstCDR.Items.Add(li)
        Next
        RunPrivate(dl, "cmdSaveCDRFromUnlimitel_Click", Nothing, EventArgs.Empty)

        Dim sp As New frmVoIPSpending
        RunPrivate(sp, "LoadTheList")
        Dim row As ListViewItem = sp.ListView1.Items.Cast(Of ListViewItem).Single(Function(x) x.SubItems(1).Text = sNumber)
        Assert.Equal("Unlimitel", row.SubItems(2).Text)
        Assert.Equal(FormatNumber(3.75, 2, , , TriState.True), row.SubItems(13).Text)
        Assert.Equal(FormatNumber(3.75, 2, , , TriState.True), row.SubItems(15).Text)
        ' The selected DID's yearly sum is twelve monthly fees.
        row.Selected = True
        RunPrivate(sp, "SumTheList")
        Assert.Equal(FormatNumber(150, 2, , , TriState.True), sp.lblSelectedYearlySum.Text)
    End Sub

    <Fact>
    Public Sub AccountIsFoundFromAContactsNumber()
        UseStandIn()
        Dim sDigits As String = New Random().Next(1000000, 9999999).ToString
        Dim sAccountID As String = GenerateSugarID(), sContactID As String = GenerateSugarID()
        RESTExecuteStatement("INSERT INTO accounts (id, name) VALUES ('" & sAccountID & "', 'Phone lookup " & sDigits & "')")
        RESTExecuteStatement("INSERT INTO accounts_cstm (id_c) VALUES ('" & sAccountID & "')")
        RESTExecuteStatement("INSERT INTO contacts (id, phone_work) VALUES ('" & sContactID & "', '819-" & sDigits.Substring(0, 3) & "-" & sDigits.Substring(3) & "')")
        RESTExecuteStatement("INSERT INTO contacts_cstm (id_c) VALUES ('" & sContactID & "')")
        RESTExecuteStatement("INSERT INTO accounts_contacts (id, contact_id, account_id) VALUES ('" & GenerateSugarID() & "', '" & sContactID & "', '" & sAccountID & "')")
        Dim dt As New DataTable
        Assert.True(GetAccountsFromPhoneNumber("819" & sDigits, dt))
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal(sAccountID, dt.Rows(0)(0).ToString)
        ' An account with no contact is found by its own number.
        Dim sOwnID As String = GenerateSugarID()
        RESTExecuteStatement("INSERT INTO accounts (id, name, phone_office) VALUES ('" & sOwnID & "', 'No contact', '450" & sDigits & "')")
        RESTExecuteStatement("INSERT INTO accounts_cstm (id_c) VALUES ('" & sOwnID & "')")
        Assert.True(GetAccountsFromPhoneNumber("450" & sDigits, dt))
        Assert.Equal(sOwnID, dt.Rows(0)(0).ToString)
    End Sub

End Class
