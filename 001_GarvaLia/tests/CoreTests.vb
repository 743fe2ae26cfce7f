Imports System.IO

Public Class CoreTests

    <Fact>
    Public Sub SettingsSavedComeBackThroughLoadProgramSettings()
        Dim sSavedPath As String = gsIniFilePath
        Try
            gsIniFilePath = Path.Combine(Path.GetTempPath(), GenerateSugarID() & "\Settings2.ini")
            gsWebService = "crm.test:9443"
            gsSugarPassword = "s3cret"
            gbOpenAtStartup_Cases = True
            gdTransparentLevel = 0.25
            ' Saved through the settings form, with TLS 1.2 chosen.
            Using f As New frmSettings
                RunPrivate(f, "GlobalVariablesToControls")
                f.cboProtocol.SelectedIndex = 0
                RunPrivate(f, "cmdSave_Click", Nothing, EventArgs.Empty)
            End Using
            Assert.Contains("gsWebService=crm.test:9443", File.ReadAllText(gsIniFilePath))
            Assert.DoesNotContain("s3cret", File.ReadAllText(gsIniFilePath))

            gsWebService = "" : gsSugarPassword = "" : gbOpenAtStartup_Cases = False : gdTransparentLevel = 0
            Assert.True(LoadProgramSettings())
            Assert.Equal("crm.test:9443", gsWebService)
            Assert.Equal("s3cret", gsSugarPassword)
            Assert.True(gbOpenAtStartup_Cases)
            Assert.Equal(0.25, gdTransparentLevel)
            Assert.Equal(Net.SecurityProtocolType.Tls12, goSecurityProtocolType)
        Finally
            gsIniFilePath = sSavedPath
            UseStandIn()
        End Try
    End Sub

    <Fact>
    Public Sub RowGoesThroughInsertUpdateGetAndDelete()
        UseStandIn()
        Dim sID As String = GenerateSugarID()
        Dim nvc As New NameValueCollection
        nvc.Add("id", sID) : nvc.Add("name", "Row test") : nvc.Add("major", "1")
        Assert.Equal("0", RESTInsert("`sugarcrm`.`gr_addon_versions`", nvc))

        Dim nvcChange As New NameValueCollection
        nvcChange.Add("major", "7")
        Assert.Equal("1", RESTUpdate("gr_addon_versions", sID, nvcChange, "id"))

        Dim sSelect As String = "SELECT `name`, `major` FROM `sugarcrm`.`gr_addon_versions` WHERE `id` = '" & sID & "'"
        Dim dt As DataTable = RESTBigGet(sSelect)
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("Row test", dt.Rows(0)("name"))
        Assert.Equal("7", dt.Rows(0)("major"))

        Assert.Equal("1", RESTExecuteStatement("DELETE FROM `sugarcrm`.`gr_addon_versions` WHERE `id` = '" & sID & "'"))
        Assert.Equal(0, RESTGet(sSelect).Rows.Count)
    End Sub

    <Fact>
    Public Sub FailedCallsGiveTheFailureAnswers()
        UseStandIn()
        Dim nvc As New NameValueCollection
        nvc.Add("no_such_column", "x")
        Assert.Equal("-1", RESTInsert("gr_addon_versions", nvc))
        Assert.Equal("0", RESTUpdate("gr_addon_versions", GenerateSugarID(), nvc, "id"))
        Assert.Equal("0", RESTExecuteStatement("DELETE FROM `no_such_table`"))
        Assert.ThrowsAny(Of Exception)(Function() RESTBigGet("SELECT nonsense FROM nowhere"))
    End Sub

    <Fact>
    Public Sub CheckForNewVersionComparesWithTheRunningVersion()
        UseStandIn()
        Dim running As Version = My.Application.Info.Version
        For Each major As Integer In {running.Major + 1, running.Major - 1}
            Dim nvc As New NameValueCollection
            nvc.Add("id", GenerateSugarID()) : nvc.Add("name", "GarvaLia") : nvc.Add("major", CStr(major))
            nvc.Add("minor", "0") : nvc.Add("revision", "0") : nvc.Add("build", "0") : nvc.Add("file_to_download", "https://example.test/GarvaLia.exe")
            RESTInsert("gr_addon_versions", nvc)
            Try
                Assert.Equal(major > running.Major, CheckForNewVersion())
                Assert.Equal("https://example.test/GarvaLia.exe", goLatestViersion.LatestExeLocation)
            Finally
                RESTExecuteStatement("DELETE FROM `gr_addon_versions` WHERE `name` = 'GarvaLia'")
            End Try
        Next
    End Sub

End Class
