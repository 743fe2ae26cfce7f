Imports System.Windows.Forms.ListView
Imports System.Windows.Forms

Partial Public Class frmAccount
    Inherits System.Windows.Forms.Form

#Region "Functions"
    ''' <summary>
    ''' Shows sText in lblStatus and returns True once the label is updated and the form repainted,
    ''' or False if any step throws, after logging it; omitting cBackColor leaves it at Color.Empty.
    ''' </summary>
    Public Function SetStatus(ByVal sText As String, Optional ByVal cBackColor As System.Drawing.Color = Nothing) As Boolean

        SetStatus = False
        Try
            lblStatus.Text = sText
            ' An omitted colour, or Color.Empty passed in, compares equal to Nothing, so the label
            ' falls back to ButtonFace; ValidateControls relies on this for its plain success
            ' message.
            If cBackColor = Nothing Then
                lblStatus.BackColor = SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If
            lblStatus.Invalidate()
            ' Refresh repaints the form at once, so the new status shows even if the caller keeps
            ' the UI thread busy right after this call.
            Me.Refresh()
            SetStatus = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl)
        End Try
    End Function
    ''' <summary>
    ''' Calling this again rebuilds lstActiveCases from scratch: rows go first, then columns, so the
    ''' eleven columns are never added twice.
    ''' </summary>
    Private Sub SetLists()

        'This routine sets up listview columns and other properties.

        Try
            With lstActiveCases
                .Items.Clear()
                .Columns.Clear()
                .View = System.Windows.Forms.View.Details
                .FullRowSelect = True
                .HideSelection = False
                ' ID at index 0 and AccountID at index 7 are width 0, so they stay hidden but
                ' still hold values; rows added here must give their subitems in this column
                ' order.
                .Columns.Add("ID", 0, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Case #", 75, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Employee", 100, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Status", 100, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Pri", 50, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Date In", 130, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Account", 150, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("AccountID", 0, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Contact", 100, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Phone", 100, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Description", 250, HorizontalAlignment.Left).Tag = ""
            End With
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetLists", ex.Message, Erl)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when name, phone and profile type are all filled; each field is recoloured
    ''' on every call, so a corrected field loses its pink at once.
    ''' </summary>
    Private Function ValidateControls() As Boolean

        ValidateControls = False
        Try
            ' Example: name filled, phone only spaces, profile chosen gives a count of 1, so the
            ' phone box turns pink, the status turns pink and the result stays False.
            Dim iErrorCount As Integer = 0

            'Check for proper data.
            If txtName.Text.Trim = "" Then
                iErrorCount += 1
                txtName.BackColor = Color.LightPink
            Else
                txtName.BackColor = System.Drawing.SystemColors.Window
            End If
            If txtPhone.Text.Trim = "" Then
                iErrorCount += 1
                txtPhone.BackColor = Color.LightPink
            Else
                txtPhone.BackColor = System.Drawing.SystemColors.Window
            End If
            ' Unlike the two text boxes this is not trimmed, and the pink marks LabelProfileType
            ' rather than the combo itself.
            If cboProfileType.Text = "" Then
                iErrorCount += 1
                LabelProfileType.BackColor = Color.LightPink
            Else
                LabelProfileType.BackColor = System.Drawing.SystemColors.Control
            End If
            'Set result.
            If iErrorCount = 0 Then
                ValidateControls = True
                SetStatus("Controls Validate")
            Else
                SetStatus("Look for something in RED", Color.LightPink)
            End If
        Catch ex As Exception
            ' On an exception the result stays False and the message only reaches debug output,
            ' not the error log.
            Debug.Print(ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Resets every field to a blank profile, which ValidateControls would then reject for missing
    ''' name, phone and profile type.
    ''' </summary>
    Private Sub ClearControls()

        Try
            'Clear values.

            lstContacts.Items.Clear()
            lstMisc.Items.Clear()

            lblID.Text = ""
            txtAddress.Text = ""
            txtAmmyID.Text = ""
            txtAmmyyPass.Text = ""
            txtAnyDeskID.Text = ""
            txtAnyDeskPass.Text = ""
            txtCellular.Text = ""
            txtCellularName.Text = ""
            txtCity.Text = ""
            cboCompany.SelectedIndex = -1
            cboCompany.Text = ""
            txtCountry.Text = ""
            txtData.Text = ""
            txtDataExtension.Text = ""
            txtFax.Text = ""
            ' The customer flag defaults to No, so a cleared profile never shows neither radio
            ' button checked.
            rbCustomerYes.Checked = False
            rbCustomerNo.Checked = True
            txtLmiAddress.Text = ""
            txtLmiPass.Text = ""
            txtLmiUser.Text = ""
            txtServerPass.Text = ""
            txtServerUser.Text = ""
            txtName.Text = ""
            txtOther.Text = ""
            txtOtherName.Text = ""
            txtPager.Text = ""
            txtPagerName.Text = ""
            txtPhone.Text = ""
            txtPollerID.Text = ""
            txtPostalCode.Text = ""
            ' Setting SelectedIndex to -1 removes the selection, so ValidateControls treats the
            ' profile type as missing until one is chosen. The company combo is cleared above by
            ' its index and text (Mono keeps the last selection when only the text is blanked).
            cboProfileType.SelectedIndex = -1
            txtProvince.Text = ""
            txtReferenceNumber.Text = ""
            txtTvID.Text = ""
            txtTvPass.Text = ""
            txtNotes.Text = ""

            ' The _P, _S and _W suffixes name three parallel sets of connection fields, and each
            ' set is cleared in full.
            txtDns_P.Text = ""
            txtDns_S.Text = ""
            txtDns_W.Text = ""
            txtIp_P.Text = ""
            txtIp_S.Text = ""
            txtIp_W.Text = ""
            txtInternetLogonName_P.Text = ""
            txtInternetLogonName_S.Text = ""
            txtInternetLogonName_W.Text = ""
            txtInternetLogonPass_P.Text = ""
            txtInternetLogonPass_S.Text = ""
            txtInternetLogonPass_W.Text = ""
            txtInternetMemo.Text = ""
            txtDomain_P.Text = ""
            txtDomain_S.Text = ""
            txtDomain_W.Text = ""
            txtHs_P.Text = ""
            txtHs_S.Text = ""
            txtHs_W.Text = ""

        Catch ex As Exception
            ' An exception stops the clearing partway, so fields after the failing one keep their
            ' old values.
            WriteToErrorLog(msModuleName, "ClearControls", ex.Message, Erl)
        End Try
    End Sub

#End Region


End Class
