Imports CandyWrapper.CandyWrapper
Imports System.Net

Public Class frmSettings
    '------------------------------------------
    'Code Page Specific Variables
    Private msModuleName As String = "frmSettings"
    ''' <summary>
    ''' Created as a field initializer with this form passed in, so the instance exists before Load
    ''' runs and is held for the form's whole lifetime.
    ''' </summary>
    Private MakeMoveTransparent As New TransparentMoveResize_class(Me)
    '-----------------------------------------

    Public Function LoadTheForm() As Boolean
        ' Runs the settings dialog modally; ShowDialog blocks until the form closes. The result is
        ' True whenever the dialog opens and closes without an exception, so it does not tell Save
        ' apart from Cancel or the window's close box.
        Dim RtnVal As Boolean = False
        Try
            ' Returns only after Close is called from Save, Cancel or the close box. Every global
            ' the form edits is set by then.
            Me.ShowDialog()
            RtnVal = True
        Catch ex As Exception
            MsgBox(ex.Message)
            RtnVal = False
        End Try
        Return RtnVal
    End Function

    Private Sub cmdAmmyy_Click(sender As Object, e As EventArgs) Handles cmdAmmyy.Click
        ' Each Browse button passes the shared OpenFileDialog1, the text box that receives the
        ' chosen path, a file filter and a suggested default location.
        modWindows.BrowseMeAFile(OpenFileDialog1, txtAmmyy, "*.exe", "C:\zaldatia\SugarRemote\Ammyy.exe")
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' Closes without copying controls to globals. Values already pushed live by the browser
        ' radio buttons and the transparency slider are not rolled back.
        Me.Close()
    End Sub

    Private Sub cmdUltraVNC_Click(sender As Object, e As EventArgs) Handles cmdUltraVNC.Click
        modWindows.BrowseMeAFile(OpenFileDialog1, txtUltraVNC, "vncviewer.exe", "C:\zaldatia\UltraVNC\vncviewer.exe")
    End Sub

    Private Sub cmdTeamViewer_Click(sender As Object, e As EventArgs) Handles cmdTeamViewer.Click
        modWindows.BrowseMeAFile(OpenFileDialog1, txtTeamViewer, "TeamViewer.exe", "C:\Program Files (x86)\TeamViewer\Version9\TeamViewer.exe")
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        ' Copies every control back into its global, the reverse of GlobalVariablesToControls. The
        ' two methods must list the same settings, or a value will load but never save, or save
        ' but never show.
        gbWebServiceOverWriteSecurity = chkForceProtocols.Checked
        gsWebService = txtWebService.Text
        ' Index 0 maps to Tls12 and any other index maps to Tls13. GlobalVariablesToControls maps
        ' Tls12 back to 0 and everything else to 1, so the round trip is stable.
        If cboProtocol.SelectedIndex = 0 Then
            goSecurityProtocolType = Net.SecurityProtocolType.Tls12
        Else
            goSecurityProtocolType = Net.SecurityProtocolType.Tls13
        End If

        gbWebServiceSecure = chkSecureConnection.Checked
        gbCertificateAcceptAny = chkCertificate.Checked

        'WebService End
        gbUseFortiNet = optIpPhoneSelection.Checked
        gsPhoneIP = txtPhoneIP.Text
        gsPhoneUserName = txtPhoneUserName.Text
        gsPhonePassword = txtPhonePassword.Text
        gsPhonePrefix = txtPhonePrefix.Text
        gbUseFortinetPhone = rbFortiNetPhone.Checked

        gsSoftPhoneProcessName = txtSoftPhoneProcessName.Text
        gsSoftPhonePath = txtSoftPhonePath.Text
        gsAmmyyPath = txtAmmyy.Text
        gsTeamViewerPath = txtTeamViewer.Text
        gsUltraVNCPath = txtUltraVNC.Text
        gsvSpherePath = txtvSphere.Text
        gsAnyDeskPath = txtAnyDesk.Text
        gbMapDrives = chkMapDrives.Checked
        gbInternetExplorer = rbInternetExplorer.Checked
        gsPathOfInternetExplorer = txtInternetExplorer.Text
        gbMozillaFirefox = rbMozillaFirefox.Checked
        gsPathOfMozillaFirefox = txtMozillaFirefox.Text
        gbGoogleChrome = rbGoogleChrome.Checked
        gsPathOfGoogleChrome = txtGoogleChrome.Text
        gbOtherBrowser = rbOther.Checked
        gsPathOfOtherBrowser = txtOther.Text
        gbTransparentWhileMoving = chkTransparent.Checked
        ' The slider's integer percentage becomes a fraction through VB's floating-point "/"
        ' operator, for example 75 becomes 0.75.
        gdTransparentLevel = TrackBarTransparency.Value / 100

        ' Called only after the web-service and option globals above have been assigned, so any of
        ' them it reads already holds the edited value.
        EstablishProperProtocol()

        'Open Tabs At Startup
        gbOpenAtStartup_Accounts = chkOpen_Account.Checked
        gbOpenAtStartup_Backups = chkOpen_Backups.Checked
        gbOpenAtStartup_Cases = chkOpen_Cases.Checked
        gbOpenAtStartup_Esxi = chkOpen_Esxi.Checked
        gbOpenAtStartup_Purchases = chkOpen_Purchases.Checked
        gbOpenAtStartup_Stations = chkOpen_Stations.Checked
        gbOpenAtStartup_Tasks = chkOpen_Tasks.Checked
        gbOpenAtStartup_Trackers = chkOpen_Trackers.Checked

        ' The form closes only when saving reports success. On failure it stays open, but every
        ' global above has already been overwritten with the edited values.
        If SaveProgramSettings() = True Then
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Fills the controls from the globals. Setting Checked on the radio buttons and check boxes
    ''' raises their CheckedChanged handlers, so SetBrowser, the phone group toggling and the
    ''' protocol group enabling all run as a side effect.
    ''' </summary>
    Private Sub GlobalVariablesToControls()
        Try
            'Program Properties
            chkForceProtocols.Checked = gbWebServiceOverWriteSecurity
            txtWebService.Text = gsWebService
            chkSecureConnection.Checked = gbWebServiceSecure
            chkCertificate.Checked = gbCertificateAcceptAny
            ' Any protocol other than Tls12 selects the second entry, which Save reads back as
            ' Tls13.
            If goSecurityProtocolType = Net.SecurityProtocolType.Tls12 Then
                cboProtocol.SelectedIndex = 0
            Else
                cboProtocol.SelectedIndex = 1
            End If
            optIpPhoneSelection.Checked = gbUseFortiNet
            txtPhoneIP.Text = gsPhoneIP
            txtPhoneUserName.Text = gsPhoneUserName
            txtPhonePassword.Text = gsPhonePassword
            txtPhonePrefix.Text = gsPhonePrefix
            rbFortiNetPhone.Checked = gbUseFortinetPhone
            txtSoftPhoneProcessName.Text = gsSoftPhoneProcessName
            txtSoftPhonePath.Text = gsSoftPhonePath
            txtAmmyy.Text = gsAmmyyPath
            txtTeamViewer.Text = gsTeamViewerPath
            txtUltraVNC.Text = gsUltraVNCPath
            txtvSphere.Text = gsvSpherePath
            txtAnyDesk.Text = gsAnyDeskPath
            chkMapDrives.Checked = gbMapDrives
            rbInternetExplorer.Checked = gbInternetExplorer
            txtInternetExplorer.Text = gsPathOfInternetExplorer
            rbMozillaFirefox.Checked = gbMozillaFirefox
            txtMozillaFirefox.Text = gsPathOfMozillaFirefox
            rbGoogleChrome.Checked = gbGoogleChrome
            txtGoogleChrome.Text = gsPathOfGoogleChrome
            rbOther.Checked = gbOtherBrowser
            txtOther.Text = gsPathOfOtherBrowser
            chkTransparent.Checked = gbTransparentWhileMoving
            ' The stored fraction becomes a slider position, for example 0.75 becomes 75. If the
            ' result falls outside the trackbar's range, setting Value throws. The Catch then
            ' skips the open-at-startup assignments below.
            TrackBarTransparency.Value = CInt(gdTransparentLevel * 100)

            'Open Tabs At Startup
            chkOpen_Account.Checked = gbOpenAtStartup_Accounts
            chkOpen_Backups.Checked = gbOpenAtStartup_Backups
            chkOpen_Cases.Checked = gbOpenAtStartup_Cases
            chkOpen_Esxi.Checked = gbOpenAtStartup_Esxi
            chkOpen_Purchases.Checked = gbOpenAtStartup_Purchases
            chkOpen_Stations.Checked = gbOpenAtStartup_Stations
            chkOpen_Tasks.Checked = gbOpenAtStartup_Tasks
            chkOpen_Trackers.Checked = gbOpenAtStartup_Trackers

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GlobalVariablesToControls", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub frmSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The encryption combo must be filled before SelectedIndex is set to 0, or that assignment
        ' would be out of range.
        LoadSecurityProtocolTypeCombo()
        ' Setting False then True guarantees a real change whatever the designer default is.
        ' CheckedChanged then fires and GroupBoxForceProtocol.Enabled is synchronised before the
        ' stored value is applied.
        chkForceProtocols.Checked = False
        chkForceProtocols.Checked = True
        cboWebServiceEncryption.SelectedIndex = 0
        lblAppPath.Text = My.Application.Info.DirectoryPath.ToString
        lblVersions.Text = "THIS VERSION: " & My.Application.Info.Version.ToString
        lblRunningFrom.Text = My.Application.Info.DirectoryPath
        ' Runs after the defaults above, so the stored settings override them.
        GlobalVariablesToControls()
        Me.Opacity = 1
    End Sub

    Private Sub LoadSecurityProtocolTypeCombo()
        Try
            ' Clearing first keeps repeated calls from appending duplicate entries. The four items
            ' added give indexes 0 to 3.
            cboWebServiceEncryption.Items.Clear()
            cboWebServiceEncryption.Items.Add("Ssl3")
            cboWebServiceEncryption.Items.Add("Tls")
            cboWebServiceEncryption.Items.Add("Tls11")
            cboWebServiceEncryption.Items.Add("Tls12")
        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "LoadSecurityProtocolTypeCombo", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub cmdvSphere_Click(sender As Object, e As EventArgs) Handles cmdvSphere.Click
        Dim sSuggestedPath As String
        sSuggestedPath = "C:\Program Files (x86)\VMware\Infrastructure\Virtual Infrastructure Client\Launcher\VpxClient.exe"
        modWindows.BrowseMeAFile(OpenFileDialog1, txtvSphere, "vpxclient.exe", sSuggestedPath)
    End Sub

    Private Sub cmdInternetExplorer_Click(sender As Object, e As EventArgs) Handles cmdInternetExplorer.Click
        Dim sSuggestedPath As String
        sSuggestedPath = "C:\Program Files (x86)\Internet Explorer\iexplore.exe"
        modWindows.BrowseMeAFile(OpenFileDialog1, txtInternetExplorer, "iexplore.exe", sSuggestedPath)
    End Sub

    Private Sub cmdMozillaFirefox_Click(sender As Object, e As EventArgs) Handles cmdMozillaFirefox.Click
        Dim sSuggestedPath As String
        sSuggestedPath = "C:\Program Files (x86)\Mozilla Firefox\firefox.exe"
        modWindows.BrowseMeAFile(OpenFileDialog1, txtMozillaFirefox, "firefox.exe", sSuggestedPath)
    End Sub

    Private Sub cmdGoogleChrome_Click(sender As Object, e As EventArgs) Handles cmdGoogleChrome.Click
        Dim sSuggestedPath As String
        sSuggestedPath = "C:\Program Files (x86)\Google\Chrome\Application\chrome.exe"
        modWindows.BrowseMeAFile(OpenFileDialog1, txtGoogleChrome, "chrome.exe", sSuggestedPath)
    End Sub

    Private Sub cmdOther_Click(sender As Object, e As EventArgs) Handles cmdOther.Click
        modWindows.BrowseMeAFile(OpenFileDialog1, txtOther, "*.exe", "")
    End Sub

    ''' <summary>
    ''' Writes the browser choice into the globals immediately rather than on Save, so Cancel does
    ''' not undo it. The label shows the same display name that is stored.
    ''' </summary>
    Private Sub SetBrowser(ByVal sSelected As String, ByVal sPath As String)
        Try
            'Set Path Variables:
            gsPathOfSelectedBrowser = sPath
            gsSelectedBrowser = sSelected
            'Set Visual:
            lblSelectedBrowser.Text = gsSelectedBrowser
        Catch ex As Exception
            Debug.Print(ex.Message)
            Exit Sub
        End Try
    End Sub

    Private Sub rbInternetExplorer_CheckedChanged(sender As Object, e As EventArgs) Handles rbInternetExplorer.CheckedChanged
        ' CheckedChanged fires both when a button becomes checked and when it becomes unchecked.
        ' These handlers call SetBrowser without testing Checked, and they pass the path text
        ' box's current text.
        SetBrowser("Internet Explorer", txtInternetExplorer.Text)
    End Sub

    Private Sub rbMozillaFirefox_CheckedChanged(sender As Object, e As EventArgs) Handles rbMozillaFirefox.CheckedChanged
        SetBrowser("Mozilla Firefox", txtMozillaFirefox.Text)
    End Sub

    Private Sub rbGoogleChrome_CheckedChanged(sender As Object, e As EventArgs) Handles rbGoogleChrome.CheckedChanged
        SetBrowser("Google Chrome", txtGoogleChrome.Text)
    End Sub

    Private Sub rbOther_CheckedChanged(sender As Object, e As EventArgs) Handles rbOther.CheckedChanged
        SetBrowser("Other", txtOther.Text)
    End Sub

    Private Sub cmdCheckForUpdates_Click(sender As Object, e As EventArgs) Handles cmdCheckForUpdates.Click
        Try
            Dim s As String = ""
            lblVersions.Text = "Checking..."
            Dim bNewVersion As Boolean = False
            If CheckForNewVersion() Then
                bNewVersion = True
            End If
            ' Builds a four-part dotted string, for example 2.1.0.5. It is compared as text
            ' against the running version's ToString, which has the same four-part form.
            s = goLatestViersion.a_Major & "." & goLatestViersion.b_Minor & "." & goLatestViersion.c_Build & "." & goLatestViersion.d_Revision
            lblVersions.Text = "Running Version: " & My.Application.Info.Version.ToString & vbNewLine &
                            "Available Version: " & s
            ' The "latest" message appears only on an exact string match. A running build newer
            ' than the available one leaves the status label unchanged.
            If My.Application.Info.Version.ToString = s Then
                lblUpdateStatus.Text = "No new version, you have the latest."
            End If
            ' Installing requires both that CheckForNewVersion returned True and that a download
            ' location was filled in.
            If bNewVersion Then
                lblVersions.Text = lblVersions.Text & vbNewLine & "Downloading and installing new version..."
                If gsNewVersionToDownload <> "" Then
                    DownloadAndRunUpdate()
                End If

            End If

        Catch ex As Exception
            Debug.Print(ex.Message)
            lblVersions.Text = "THIS VERSION: " & My.Application.Info.Version.ToString
            lblUpdateStatus.Text = "Update check failed: " & ex.Message
        Finally
            cmdCheckForUpdates.Enabled = True
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub optIpPhoneSelection_CheckedChanged(sender As Object, e As EventArgs) Handles optIpPhoneSelection.CheckedChanged
        Try
            ' Exactly one of the two group boxes is enabled at a time, following this option's
            ' state.
            GroupBoxTalkswitch.Enabled = optIpPhoneSelection.Checked
            GroupBoxOther.Enabled = Not optIpPhoneSelection.Checked
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdPickProcessName_Click(sender As Object, e As EventArgs) Handles cmdPickProcessName.Click
        Try
            ' Hands the current process-name text to the selector form.
            frmProcessSelector.LoadTheForm(txtSoftPhoneProcessName.Text)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub cmdSoftPhoneBrowse_Click(sender As Object, e As EventArgs) Handles cmdSoftPhoneBrowse.Click
        modWindows.BrowseMeAFile(OpenFileDialog1, txtSoftPhonePath, "*.exe", "")
    End Sub

    Private Sub cmdAnyDesk_Click(sender As Object, e As EventArgs) Handles cmdAnyDesk.Click
        Dim sSuggestedPath As String
        sSuggestedPath = "C:\Zaldatia\AnyDesk\AnyDesk.exe"
        modWindows.BrowseMeAFile(OpenFileDialog1, txtAnyDesk, "AnyDesk.exe", sSuggestedPath)
    End Sub

    Private Sub cmdConnectREST_Click(sender As Object, e As EventArgs) Handles cmdConnectREST.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Only the button's colour reports the result: green when the check succeeds, pink
            ' when it fails. An exception is logged and leaves the colour unchanged.
            If RESTCheck(Net.SecurityProtocolType.SystemDefault, -2, -2) Then
                'IF REST Was successful
                cmdConnectREST.BackColor = Color.LightGreen
            Else
                'REST was NOT successful
                cmdConnectREST.BackColor = Color.LightPink
            End If
        Catch ex As Exception
            WriteToErrorLog(Me.Name, "cmdConnectREST_Click", ex.Message, 0)
            Exit Sub
        Finally
            ' Finally still runs after the Exit Sub in Catch, so the wait cursor is always
            ' cleared.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub cmdForceUpdate_Click(sender As Object, e As EventArgs) Handles cmdForceUpdate.Click
        Try
            ' The return value is ignored. The call is made for what it sets on goLatestViersion,
            ' and the update dialog opens whenever a latest executable location is known, even
            ' when the version is unchanged.
            If CheckForNewVersion() Then
                'Do Nothing here
            End If
            If goLatestViersion.LatestExeLocation <> "" Then
                Me.Cursor = Cursors.WaitCursor
                lblUpdateStatus.Text = "Downloading Update..."
                ' Lets the status label repaint before the modal update dialog takes over the
                ' message loop.
                My.Application.DoEvents()
                frmUpdate.ShowDialog(Me)
                My.Application.DoEvents()
            End If

        Catch ex As Exception
            WriteToErrorLog(Me.Name, "cmdForceUpdate_Click", ex.Message, 0)
            Exit Sub
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub cmdClearCache_Click(sender As Object, e As EventArgs) Handles cmdClearCache.Click
        Try
            ' Starts three separate rundll32 processes without waiting for any of them, so they
            ' may run concurrently and their failures are not reported here. Only a failure to
            ' start a process reaches the Catch.
            Process.Start("rundll32.exe", "InetCpl.cpl,ClearMyTracksByProcess 2")
            Process.Start("rundll32.exe", "InetCpl.cpl,ClearMyTracksByProcess 1")
            Process.Start("rundll32.exe", "InetCpl.cpl,ClearMyTracksByProcess 16")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdClearCache_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub TrackBarTransparency_Scroll(sender As Object, e As EventArgs) Handles TrackBarTransparency.Scroll
        Try
            lblTransparentLevel.Text = CStr(TrackBarTransparency.Value) & "%"
            ' Updates the global live while dragging, before Save, for example 40 shows "40%" and
            ' stores 0.4.
            gdTransparentLevel = TrackBarTransparency.Value / 100
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "TrackBarTransparency_Scroll", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub cmdLoadFromSharedLocation_Click(sender As Object, e As EventArgs) Handles cmdLoadFromSharedLocation.Click
        Try
            ' Points gsIniFilePath at Settings.ini under the user's roaming application-data
            ' folder. It stays pointing there after the load, then the settings are read into the
            ' globals and redisplayed.
            gsIniFilePath = System.Environment.GetFolderPath(System.Environment.SpecialFolder.ApplicationData) & "\SugarRemote\Settings.ini"
            LoadProgramSettings()
            GlobalVariablesToControls()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdLoadFromSharedLocation_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub cmdLoadFromExeLocation_Click(sender As Object, e As EventArgs) Handles cmdLoadFromExeLocation.Click
        Try
            ' Same as the shared-location load but uses Settings.ini beside the executable.
            ' gsIniFilePath is left at this path afterwards.
            gsIniFilePath = My.Application.Info.DirectoryPath & "\Settings.ini"
            LoadProgramSettings()
            GlobalVariablesToControls()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdLoadFromExeLocation_Click", ex.Message, Erl)
            Exit Sub
        End Try
    End Sub

    Private Sub rbSaveToSharedLocation_CheckedChanged(sender As Object, e As EventArgs) Handles rbSaveToSharedLocation.CheckedChanged

    End Sub

    Private Sub rbSaveToExeLocation_CheckedChanged(sender As Object, e As EventArgs) Handles rbSaveToExeLocation.CheckedChanged

    End Sub

    Private Sub cmdConnectWebService_Click(sender As Object, e As EventArgs) Handles cmdConnectWebService.Click
        Try
            ' Uses the protocol globals as they currently stand. Unsaved edits in the controls are
            ' not copied first, so the test reflects the last saved or loaded values.
            EstablishProperProtocol()
            ' Resetting the colour first keeps an earlier green or pink result from showing while
            ' this check runs.
            cmdConnectWebService.BackColor = SystemColors.ButtonFace
            If RESTCheck(Net.SecurityProtocolType.SystemDefault, -2, -2) Then
                'IF REST Was successful
                cmdConnectWebService.BackColor = Color.LightGreen
            Else
                'REST was NOT successful
                cmdConnectWebService.BackColor = Color.LightPink
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdConnectWebService_Click", ex.Message, Erl)
            ' An exception counts as a failed connection and turns the button pink, like a False
            ' result.
            cmdConnectWebService.BackColor = Color.LightPink
            Exit Sub
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Reuses the web-service check and mirrors its resulting colour onto this button.
        cmdConnectWebService_Click(sender, e)
        Button1.BackColor = cmdConnectWebService.BackColor
    End Sub

    Private Sub cmdOptions_Click(sender As Object, e As EventArgs) Handles cmdOptions.Click
        ' Opens the options dialog modally with this form as its owner.
        frmOptions.ShowDialog(Me)
    End Sub

    Private Sub chkForceProtocols_CheckedChanged(sender As Object, e As EventArgs) Handles chkForceProtocols.CheckedChanged
        ' Keeps the forced-protocol controls usable only while forcing is checked.
        ' frmSettings_Load toggles this box to make sure the handler runs at least once.
        GroupBoxForceProtocol.Enabled = chkForceProtocols.Checked
    End Sub

End Class
