Imports System.Linq
Imports System.Drawing
Imports System.Reflection

Public Class BackupsTests

    Private Function NewSite(ByVal sName As String, ParamArray Entries() As Object) As String
        Dim nvc As New NameValueCollection
        nvc.Add("SiteName", sName) : nvc.Add("ObserveSite", "1")
        Dim sID As String = RESTInsert("`snapshotlogs`.`tblsites`", nvc)
        For i As Integer = 0 To Entries.Length - 1 Step 2
            Dim nvcEntry As New NameValueCollection
            nvcEntry.Add("tblSites_id", sID) : nvcEntry.Add("DateCreated", Format(Entries(i), "yyyy-MM-dd HH:mm:ss"))
            nvcEntry.Add("BackupResult", Entries(i + 1)) : nvcEntry.Add("MirrorResult", "Successful")
            RESTInsert("`snapshotlogs`.`tblentries`", nvcEntry)
        Next
        Return sID
    End Function

    <Fact>
    Public Sub UpdateBackupSiteNameRefusesAnEmptyNameAndRenames()
        UseStandIn()
        Dim sID As String = NewSite("Site " & GenerateSugarID())
        Dim sNewName As String = "Renamed " & GenerateSugarID()
        Assert.False(UpdateBackupSiteName(sID, " "))
        Assert.True(UpdateBackupSiteName(sID, sNewName))
        Assert.Equal(sNewName, RESTBigGet("SELECT `SiteName` FROM `snapshotlogs`.`tblsites` WHERE `ID` = " & sID).Rows(0)(0))
    End Sub

    <Fact>
    Public Sub CleanUpDeletesOnlyEntriesOlderThanTheDate()
        UseStandIn()
        Dim sID As String = NewSite("Site " & GenerateSugarID(), #1/10/2001#, "Successful", #3/10/2001#, "Successful")
        Using frm As New frmBackupsCleanUp
            frm.dpBefore.Value = #2/1/2001#
            Assert.True(GetType(frmBackupsCleanUp).GetMethod("DeleteMyEntries", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, Nothing))
        End Using
        Dim dt As DataTable = RESTBigGet("SELECT `DateCreated` FROM `snapshotlogs`.`tblentries` WHERE `tblSites_id` = " & sID)
        Assert.Equal(1, dt.Rows.Count)
        Assert.StartsWith("2001-03-10", dt.Rows(0)(0).ToString)
    End Sub

    <Fact>
    Public Sub ListShowsAnOverdueSiteAndAFreshSite()
        UseStandIn()
        Dim sOverdue As String = NewSite("Overdue " & GenerateSugarID(), Now.AddDays(-3), "Successful")
        Dim sFresh As String = NewSite("Fresh " & GenerateSugarID(), Now.AddDays(-4), "Failed", Now, "Successful")
        Using frm As New frmBackups
            frm.cmdReload.PerformClick()
            Dim itmOverdue As ListViewItem = frm.ListView1.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = sOverdue)
            Dim itmFresh As ListViewItem = frm.ListView1.Items.Cast(Of ListViewItem).Single(Function(i) i.Text = sFresh)
            Assert.Equal("Overdue", itmOverdue.SubItems(3).Text)
            Assert.Equal(Color.LightPink, itmOverdue.SubItems(2).BackColor)
            Assert.Equal("Successful", itmFresh.SubItems(3).Text)
            Assert.Equal(Color.LightGreen, itmFresh.SubItems(3).BackColor)
        End Using
    End Sub

End Class
