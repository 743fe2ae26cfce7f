Imports System.Drawing

Public Class TrackersTests

    Private Function NewTracker(sName As String, iDays As Integer, iActive As Integer) As Tracker_struc
        Dim t As New Tracker_struc
        t.id = "" : t.name = sName : t.description = "" : t.active = iActive : t.entry_type = "Renewable_Service"
        t.start_date = Format(Now.AddDays(-1), "yyyy-MM-dd") : t.expiration_date = Format(Now.AddDays(iDays), "yyyy-MM-dd")
        t.account_id_c = "" : t.account_id1_c = "" : t.acase_id_c = "" : t.gr_purchases_id_c = ""
        Assert.True(SaveTracker(t))
        Return t
    End Function

    ' Opens frmTrackers filtered on sSearch (its Load fills the list) and returns the form.
    Private Function OpenList(sSearch As String) As frmTrackers
        Dim f As New frmTrackers
        CType(f.Controls.Find("ToolStrip1", True)(0), ToolStrip).Items("txtSearch").Text = sSearch
        f.Show()
        Return f
    End Function

    Private Function Rows(f As frmTrackers) As ListView.ListViewItemCollection
        Return CType(f.Controls.Find("ListView1", True)(0), ListView).Items
    End Function

    Private Function Count(f As frmTrackers, sLabel As String) As String
        Return CType(f.Controls.Find("StatusStrip1", True)(0), StatusStrip).Items(sLabel).Text
    End Function

    <Fact>
    Public Sub SavedTrackersListWithTheColourOfTheirExpiry()
        UseStandIn()
        gsSugarUserID = "1"
        Dim sTag As String = GenerateSugarID()
        Dim t5 As Tracker_struc = NewTracker(sTag & " a", 5, 1)
        NewTracker(sTag & " b", 10, 1)
        NewTracker(sTag & " c", 20, 1)
        Dim t60 As Tracker_struc = NewTracker(sTag & " d", 60, 1)
        NewTracker(sTag & " off", 3, 0)

        Dim f As frmTrackers = OpenList(sTag)
        Try
            ' Expiration order; the inactive one is left out of the active-only list.
            Assert.Equal(4, Rows(f).Count)
            Assert.Equal(t5.id, Rows(f)(0).Text)
            Assert.Equal(t60.id, Rows(f)(3).Text)
            Assert.Equal(Color.Red, Rows(f)(0).SubItems(4).BackColor)
            Assert.Equal(Color.LightPink, Rows(f)(1).SubItems(4).BackColor)
            Assert.Equal(Color.LightYellow, Rows(f)(2).SubItems(4).BackColor)
            Assert.Equal(SystemColors.Window, Rows(f)(3).SubItems(4).BackColor)
            Assert.Equal("1", Count(f, "lblUrgentCount"))
            Assert.Equal("1", Count(f, "lblWarningCount"))
            Assert.Equal("1", Count(f, "lblSoonCount"))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Public Sub UpdatedTrackerKeepsItsIdAndDeletedTrackerLeavesTheList()
        UseStandIn()
        gsSugarUserID = "1"
        Dim sTag As String = GenerateSugarID()
        Dim t As Tracker_struc = NewTracker(sTag, 40, 1)
        Dim sID As String = t.id
        t.description = "renewed"
        Assert.True(SaveTracker(t))
        Assert.Equal(sID, t.id)
        Assert.Equal("renewed", RESTBigGet("SELECT description FROM gr_traker WHERE id = '" & sID & "'").Rows(0)(0).ToString)

        Assert.Equal("1", DeleteMySugarRowUsingREST("gr_traker", "id", sID))
        Dim f As frmTrackers = OpenList(sTag)
        Try
            Assert.Equal(0, Rows(f).Count)
        Finally
            f.Close()
        End Try
    End Sub

End Class
