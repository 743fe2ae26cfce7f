Imports System.Security.Cryptography
Imports CandyWrapper
Imports System.Management
Imports System.ComponentModel
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Partial Public Class frmStation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only when the label was updated. Any exception is logged and the result stays
    ''' False.
    ''' </summary>
    Public Function SetStatus(ByVal sText As String, Optional ByVal cBackColor As Color = Nothing) As Boolean

        SetStatus = False

        Try

            'Set the status text
            lblStatus.Text = sText

            ' Color is a structure, so an omitted argument arrives as its default value. That
            ' default, or Color.Empty passed in, gives the neutral ButtonFace background.
            If cBackColor = Nothing Then
                lblStatus.BackColor = SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If

            'Force the screen to refresh to 
            'display the new status
            lblStatus.Invalidate()

            ' Repaints at once rather than waiting for the message loop, so the text shows even
            ' while the UI thread stays busy afterwards.
            Me.Refresh()

            SetStatus = True

        Catch ex As Exception

            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl)

        End Try

    End Function
    ''' <summary>
    ''' All three fields must be non-blank after trimming. Only the friendly name is highlighted; a
    ''' blank ID or local ID fails validation with no visual cue. An exception also returns False.
    ''' </summary>
    Private Function ValidateControls() As Boolean

        ValidateControls = False

        Try

            Dim iErrorCount As Integer

            iErrorCount = 0

            If txtStationLocalID.Text.Trim = "" Then iErrorCount = iErrorCount + 1

            If txtID.Text.Trim = "" Then iErrorCount = iErrorCount + 1

            'SPECIFIC TO THIS SCREEN
            If txtFriendlyName.Text.Trim = "" Then
                iErrorCount = iErrorCount + 1
                txtFriendlyName.BackColor = Color.LightPink
            Else
                ' Resets the highlight so a field corrected since the last check no longer shows
                ' pink.
                txtFriendlyName.BackColor = SystemColors.Window
            End If

            If iErrorCount > 0 Then
                ValidateControls = False
            Else
                ValidateControls = True
            End If

        Catch ex As Exception

            WriteToErrorLog(msModuleName, "ValidateControls", ex.Message, Erl)

        End Try

    End Function

    ''' <summary>
    ''' Any error is swallowed, so a control that throws leaves the later controls uncleared. The
    ''' Windows Update and reboot schedule combos are not touched here.
    ''' </summary>
    Private Sub ClearControls()

        Try

            Me.txtFriendlyName.Text = ""
            txtOperatingSystem.Text = ""
            txtOSVersion.Text = ""
            txtSystemType.Text = ""
            txtCpuName.Text = ""
            txtCpuIdentifier.Text = ""
            txtCpuSpeed.Text = ""
            txtTotalMemory.Text = ""
            txtFreeMemory.Text = ""
            txtAccount.Text = ""
            ' The Tag is cleared along with the text so no value from an earlier record stays
            ' attached to the control.
            txtAccount.Tag = ""
            txtComputerName.Text = ""
            txtComputerModel.Text = ""
            txtManufacturer.Text = ""
            txtUpTimeInSeconds.Text = ""
            txtUpTime.Text = ""
            txtWindowsKey.Text = ""
            txtOfficeVersion.Text = ""
            txtOfficeKey.Text = ""

            txtAnyDeskID.Text = ""
            txtAnyDeskName.Text = ""
            txtAnyDeskVersion.Text = ""

            Me.lstHardDrives.Items.Clear()
            Me.lstProcesses.Items.Clear()
            Me.lstServices.Items.Clear()

            Me.txtRunningVersion.Text = ""
            Me.lstActiveSessions.Items.Clear()

            Me.txtIloLastRead.Text = ""
            Me.txtIloResult.Text = ""

            Me.txtInternalIP.Text = ""
            Me.txtExternalIP.Text = ""
            Me.txtIspName.Text = ""
            Me.txtIspCity.Text = ""
            Me.txtInternetSpeed.Text = ""

            Me.txtLocation.Text = ""
            Me.txtCreatedBy.Text = ""
            Me.txtModifiedBy.Text = ""
            Me.txtDateCreated.Text = ""
            Me.txtDateModified.Text = ""
            Me.txtLastCheckedIn.Text = ""

            Me.txtID.Text = ""
            Me.txtStationLocalID.Text = ""

            txtConfigFriendlyName.Text = ""
            chkConfigHdAuto.Checked = False
            txtConfigHardDrives.Text = ""
            chkHdAutoClear.Checked = False
            txtConfigProcessMonitor.Text = ""
            txtConfigServiceMonitor.Text = ""
            cboConfigServiceInterval.SelectedIndex = -1
            chkConfigAnyDeskUpdate.Checked = False
            chkConfigMonitorThisStation.Checked = False
            chkConfigAlwaysON.Checked = False
            txtConfigAccountName.Text = ""
            lblConfigAccountID.Text = ""
            cboConfigReportToServer.SelectedIndex = -1
            chkConfigIloRead.Checked = False
            txtConfigIloUrl.Text = ""
            txtConfigIloUser.Text = ""
            txtConfigIloPassword.Text = ""
            cboConfigIloVersion.SelectedIndex = -1
            chkConfigSendToStation.Checked = False

        Catch ex As Exception
            'Don't display any errors
        End Try

    End Sub


    Private Sub frmStation_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub


    Public Function LoadTheForm(ByRef ID As String, ByRef CallingForm As Form) As Boolean

        LoadTheForm = False

        Try

            ' Only this exact user name can edit the friendly name and account. Everyone else sees
            ' them read-only, and the account button is hidden.
            Me.txtFriendlyName.ReadOnly = gsSugarUserName <> "adminuser"
            Me.txtAccount.ReadOnly = gsSugarUserName <> "adminuser"

            Me.cmdAccount.Visible = gsSugarUserName = "adminuser"

            ' These indexes need at least 2, 23, 4 and 3 items in the four combos. Otherwise the
            ' exception skips the dialog and the method returns False. ClearControls leaves these
            ' combos alone, so the defaults survive it.
            Me.cboConfig_WU_Day.SelectedIndex = 1
            Me.cboConfig_WU_Time.SelectedIndex = 22

            Me.cboRebootDay.SelectedIndex = 3
            Me.cboRebootTime.SelectedIndex = 2

            ' Reset before the dialog so the return value reflects only this session.
            mbOK = False

            ClearControls()

            ' Set after ClearControls, which blanks txtID. An empty ID opens a blank form and
            ' loads nothing.
            txtID.Text = ID

            If txtID.Text <> "" Then

                If LoadTheRecord() Then
                    SetStatus("Record Loaded Successfully")
                Else
                    SetStatus("Failed to Loaded Record from ID: " & ID)
                End If

            End If

            ' The form opens even when loading failed, with the failure shown in the status bar.
            ' Blocks until the dialog closes.
            Me.ShowDialog(CallingForm)

            LoadTheForm = mbOK

        Catch ex As Exception

            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)

        End Try

    End Function

End Class
