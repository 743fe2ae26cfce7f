Public Class frmBackupsViewer
    Private msModuleName As String = "frmBackupsViewer"
    ''' <summary>
    ''' Stays False until an observe change or a log save succeeds. LoadTheForm resets it and
    ''' returns it after the dialog closes, so the caller can tell whether anything was written
    ''' during the session.
    ''' </summary>
    Private mbOK As Boolean = False
    ''' <summary>
    ''' Used when no entry matches. It blanks the text boxes and the result labels, but lblID,
    ''' lblSiteID and lblObserving are left alone; LoadTheRecord sets the last two itself.
    ''' </summary>
    Private Sub ClearControls()
        Try
            txtLastUpdated.Text = ""
            txtLoaderVersion.Text = ""
            txtLog.Text = ""
            txtMapDrive.Text = ""
            txtMapLetter.Text = ""
            txtMirror.Text = ""
            txtMirrorClean.Text = ""
            txtMirrorTarget.Text = ""
            txtNetworkShare.Text = ""
            txtPcName.Text = ""
            txtServiceAs.Text = ""
            txtServiceAsSystem.Text = ""
            txtSourceDrives.Text = ""
            txtTargetFolder.Text = ""
            txtUpdateMinutes.Text = ""
            txtUseVss.Text = ""
            lblBackupResult.Text = ""
            lblBackupSet.Text = ""
            lblDateCreated.Text = ""
            lblMirrorResult.Text = ""
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ClearControls", ex.Message, Erl)
        End Try
    End Sub

    Private Sub frmBackupsViewer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' ID goes through CLng before the dialog opens. A non-numeric string throws, is logged, and
    ''' returns False without showing the form. ShowDialog blocks, so mbOK is read only after every
    ''' save made in the dialog.
    ''' </summary>
    Public Function LoadTheForm(ByRef ID As String, ByRef CallingForm As Form) As Boolean
        LoadTheForm = False
        Try
            mbOK = False
            LoadTheRecord(CLng(ID))
            Me.ShowDialog(CallingForm)
            LoadTheForm = mbOK
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)
        End Try
    End Function

    ''' <summary>
    ''' Reads one backup entry joined to its site row and fills the form from it. Returns True only
    ''' when at least one row came back.
    ''' </summary>
    Private Function LoadTheRecord(ByVal ID As Long) As Boolean
        LoadTheRecord = False
        Dim rsData As New DataTable
        Try
            ' Set before the query so that Reload and Save still target the requested entry even
            ' when no row is found.
            lblID.Text = CStr(ID)
            Dim sSQL As String = ""
            sSQL += " SELECT `tblentries`.`ID`, `tblsites`.`PcName`, `tblsites`.`MapDrivePath` AS `NetworShare`, `tblsites`.`MirrorTarget`, `tblsites`.`ObserveSite`  "
            sSQL += "     , `tblsites`.`ServiceUserName`, `tblsites`.`LastUpdated`, `tblsites`.`SourceDrives`, `tblsites`.`MapDriveLetter`, `tblsites`.`id` AS `SiteID`  "
            sSQL += "     , `tblsites`.`MirrorEnable`, `tblsites`.`ServiceAsSystem`, `tblsites`.`UpdateMinute`, `tblsites`.`TargetFolder`  "
            sSQL += "     , `tblsites`.`MapDrive`, `tblsites`.`MirrorClearOnFull`, `tblsites`.`UseVSS`, `tblsites`.`LoaderVersion`  "
            sSQL += "     , `tblentries`.`DateCreated`, `tblentries`.`BackupResult`, `tblentries`.`MirrorResult`, `tblentries`.`BackupSet`  "
            sSQL += "     , `tblentries`.`BackupType`, `tblentries`.`BackupLog`  "
            sSQL += " FROM `snapshotlogs`.`tblentries`  "
            sSQL += " INNER JOIN `snapshotlogs`.`tblsites` ON (`tblentries`.`tblSites_id` = `tblsites`.`ID`)  "
            ' Should several rows come back, each one overwrites the controls in turn, so the last
            ' row is what shows.
            sSQL += " WHERE (`tblentries`.`ID` = '" & CStr(ID) & "')  "
            rsData = RESTBigGet(sSQL)
            If rsData.Rows.Count > 0 Then
                For i As Integer = 0 To rsData.Rows.Count - 1
                    lblID.Text = rsData.Rows(i)("ID").ToString
                    lblSiteID.Text = rsData.Rows(i)("SiteID").ToString
                    ' An ObserveSite value equal to 0 shows "False"; any other value, for example
                    ' 1, shows "True".
                    lblObserving.Text = CStr(IIf(MakeZeroIfNull(rsData.Rows(i)("ObserveSite").ToString, "") = 0, "False", "True"))

                    txtPcName.Text = rsData.Rows(i)("PcName").ToString
                    txtNetworkShare.Text = rsData.Rows(i)("NetworShare").ToString
                    txtMirrorTarget.Text = rsData.Rows(i)("MirrorTarget").ToString
                    txtServiceAs.Text = rsData.Rows(i)("ServiceUserName").ToString
                    txtLastUpdated.Text = rsData.Rows(i)("LastUpdated").ToString
                    txtMirror.Text = rsData.Rows(i)("MirrorEnable").ToString
                    txtServiceAsSystem.Text = rsData.Rows(i)("ServiceAsSystem").ToString
                    txtUpdateMinutes.Text = rsData.Rows(i)("UpdateMinute").ToString
                    txtTargetFolder.Text = rsData.Rows(i)("TargetFolder").ToString
                    txtSourceDrives.Text = rsData.Rows(i)("SourceDrives").ToString
                    txtMapLetter.Text = rsData.Rows(i)("MapDriveLetter").ToString
                    txtMapDrive.Text = rsData.Rows(i)("MapDrive").ToString
                    txtMirrorClean.Text = rsData.Rows(i)("MirrorClearOnFull").ToString
                    txtUseVss.Text = rsData.Rows(i)("UseVSS").ToString
                    txtLoaderVersion.Text = rsData.Rows(i)("LoaderVersion").ToString

                    lblDateCreated.Text = rsData.Rows(i)("DateCreated").ToString
                    lblBackupResult.Text = rsData.Rows(i)("BackupResult").ToString
                    lblMirrorResult.Text = rsData.Rows(i)("MirrorResult").ToString
                    ' Set and type are joined for display; a set of "3" with type "Full" shows "3
                    ' - Full".
                    lblBackupSet.Text = rsData.Rows(i)("BackupSet").ToString & " - " & rsData.Rows(i)("BackupType").ToString

                    txtLog.Text = rsData.Rows(i)("BackupLog").ToString
                Next
                LoadTheRecord = True
            Else
                ClearControls()
                ' With no match the site id becomes "0", so the observe buttons then send their
                ' update for id 0.
                lblSiteID.Text = "0"
                lblObserving.Text = ""
            End If

            ' Hidden only after txtLog has been filled, because that assignment can raise
            ' TextChanged, which shows Save. Moving this line earlier would leave Save visible on
            ' a freshly loaded, unedited record.
            cmdSave.Visible = False
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheRecord", ex.Message, Erl)
        Finally
            ' Runs on success, on no match and on exception alike.
            rsData.Dispose()
            rsData = Nothing
        End Try
    End Function

    Private Sub cmdReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReload.Click
        ' Re-reads the entry in lblID, which replaces any unsaved edits in the log box.
        LoadTheRecord(CLng(lblID.Text))
    End Sub

    ''' <summary>
    ''' Writes 1 or 0 into ObserveSite on the site row keyed by id. It counts as success only when
    ''' the update result equals 1. On success it marks mbOK and reloads, so lblObserving shows the
    ''' stored value.
    ''' </summary>
    Private Function ChangeObserving(ID As Long, DoObserve As Boolean) As Boolean
        ChangeObserving = False
        Try
            Dim oValues As New Collections.Specialized.NameValueCollection
            oValues.Add("ObserveSite", CStr(IIf(DoObserve = True, 1, 0)))
            ChangeObserving = MakeZeroIfNull(RESTUpdate("`snapshotlogs`.`tblsites`", ID, oValues, "id"), "") = 1
            If ChangeObserving = True Then
                mbOK = True
                LoadTheRecord(CLng(lblID.Text))
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdObserveYes_Click", ex.Message, Erl)
        End Try
    End Function

    Private Sub cmdObserveYes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdObserveYes.Click
        ' lblSiteID comes from the last LoadTheRecord call.
        ChangeObserving(CLng(MakeZeroIfNull(lblSiteID.Text, "")), True)
    End Sub

    Private Sub cmdObserveNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdObserveNo.Click
        ChangeObserving(CLng(MakeZeroIfNull(lblSiteID.Text, "")), False)
    End Sub

    Private Sub txtLog_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtLog.TextChanged
        ' Fires on any text change, including LoadTheRecord's own fill; LoadTheRecord hides the
        ' button again at its end.
        cmdSave.Visible = True
    End Sub

    ''' <summary>
    ''' Replaces the entry's whole BackupLog with the text box contents, keyed by lblID. On success
    ''' the reload refreshes the form and hides Save.
    ''' </summary>
    Private Function UpdateBackupLog() As Boolean
        UpdateBackupLog = False
        Try
            Dim oValues As New Collections.Specialized.NameValueCollection
            oValues.Add("BackupLog", txtLog.Text)
            UpdateBackupLog = MakeZeroIfNull(RESTUpdate("`snapshotlogs`.`tblentries`", lblID.Text, oValues, "id"), "") = 1
            If UpdateBackupLog = True Then
                mbOK = True
                LoadTheRecord(CLng(lblID.Text))
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdObserveYes_Click", ex.Message, Erl)
        End Try
    End Function

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' The result is not used further; on success the only visible feedback is the reload and
        ' Save disappearing.
        If UpdateBackupLog() = True Then
        End If
    End Sub

End Class
