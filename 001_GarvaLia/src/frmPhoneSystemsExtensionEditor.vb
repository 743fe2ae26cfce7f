' Edits one phone extension in a modal dialog and reports whether it was saved. LoadTheForm clears
' the controls, puts the extension ID in a label and fills the fields from a three-table join
' fetched through RESTBigGet. It then blocks on ShowDialog and returns mbOK. Save validates, packs
' the fields into an Extension_Struc and hands it to WriteExtensionToDB, closing only on success.
' txtPhoneSystem.Tag carries the chosen phone system id between loading, picking from the owning
' editor and validation.
Imports GarvaLia.modDataInOut
Imports GarvaLia.modErrorHandling
Imports GarvaLia.modProgram
Imports GarvaLia.modValidation
Imports GarvaLia.modREST

Public Class frmPhoneSystemsExtensionEditor
    ''' <summary>
    ''' Dialog result read by LoadTheForm after ShowDialog returns; reset there and set True only
    ''' after a successful write.
    ''' </summary>
    Dim mbOK As Boolean = False
    Dim msModuleName As String = "frmExtensionEditor"

    Private Sub ClearControls()
        lblExtensionID.Text = ""
        txtExtensionNumber.Text = ""
        txtFirstName.Text = ""
        txtLastName.Text = ""
        cboLocation.Text = ""
        txtPhoneSystem.Text = ""
        ' Tag is cleared as well as Text because ValidateControls checks the Tag, not the shown
        ' name.
        txtPhoneSystem.Tag = ""
        txtModel.Text = ""
        txtIpAddress.Text = ""
        txtMacAddress.Text = ""
        optFixIpNo.Checked = True
        rbRequiredNo.Checked = True
        txtDescription.Text = ""
        lblLastModified.Text = "N/A"
    End Sub
    ''' <summary>
    ''' Marks each empty required field pink and counts it; returns True only with zero errors, and
    ''' False if an exception is logged.
    ''' </summary>
    Private Function ValidateControls() As Boolean
        Dim bAns As Boolean = False
        Try
            Dim iErrors As Integer = 0

            ' The phone system counts as chosen only when its id is in the Tag, whatever name is
            ' shown.
            If txtPhoneSystem.Tag.Trim = "" Then
                iErrors += 1
                txtPhoneSystem.BackColor = Color.LightPink
            Else
                txtPhoneSystem.BackColor = SystemColors.Window
            End If

            If txtExtensionNumber.Text.Trim = "" Then
                iErrors += 1
                txtExtensionNumber.BackColor = Color.LightPink
            Else
                txtExtensionNumber.BackColor = SystemColors.Window
            End If

            bAns = (iErrors = 0)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ValidateControls", ex.Message, Erl())
        Finally

        End Try
        Return bAns
    End Function
    Private Sub frmExtensionEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    ''' <summary>
    ''' The record is loaded before ShowDialog blocks, and mbOK is read only after the dialog
    ''' closes, so the return says whether the user saved.
    ''' </summary>
    Public Function LoadTheForm(ByRef ID As String, ByRef CallingForm As Form) As Boolean
        Dim bAns As Boolean = False
        Try
            mbOK = False
            ClearControls()
            ' LoadTheRecord reads the ID from this label, so it must be set first.
            lblExtensionID.Text = ID
            ' The result is ignored; when no row matches, the dialog still opens with cleared
            ' fields and only the ID filled.
            LoadTheRecord()

            Me.ShowDialog(CallingForm)

            bAns = mbOK
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        Finally
        End Try
        Return bAns
    End Function
    Private Function LoadTheRecord() As Boolean
        Dim bAns As Boolean = False
        Dim dt As New DataTable
        Try
            ' To load the record, we will need to join three tables: 
            '   gr_phone_extensions
            '   gr_phone_system_gr_phone_extensions_c
            '   gr_phone_system
            ' The phone system table is our PHONE SYSTEM table. 
            ' We will need the relationship id to update the relationship, so we also need the gr_phone_system_gr_phone_extensions_c
            ' We need on the phone table the name of the phone system. The ID is needed to update the relationship if needed.
            Dim sSQL As String
            sSQL = ""
            sSQL += " SELECT `gr_phone_extensions`.*, `gr_phone_system`.`name` AS `PhoneSystemModel`, `gr_phone_system`.`id` AS `PhoneSystemID`, `gr_phone_system_gr_phone_extensions_c`.`id` AS `RelationID` "
            sSQL += " FROM `sugarcrm`.`gr_phone_extensions` "
            sSQL += " INNER JOIN `sugarcrm`.`gr_phone_system_gr_phone_extensions_c` ON (`gr_phone_extensions`.`id` = `gr_phone_system_gr_phone_extensions_c`.`gr_phone_system_gr_phone_extensionsgr_phone_extensions_idb`) "
            sSQL += " INNER JOIN `sugarcrm`.`gr_phone_system` ON (`gr_phone_system_gr_phone_extensions_c`.`gr_phone_system_gr_phone_extensionsgr_phone_system_ida` = `gr_phone_system`.`id`) "
            ' Backslashes are doubled, then single quotes, so an ID a\b'c goes into the literal as
            ' a\\b''c.
            sSQL += " WHERE (`gr_phone_extensions`.`id` = '" & Replace(Replace(lblExtensionID.Text, "\", "\\"), "'", "''") & "'); "
            dt = modREST.RESTBigGet(sSQL)
            ' With several matching rows, each pass overwrites the controls, so the last row's
            ' values remain.
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    lblPhoneSystemID.Text = dt.Rows(i)("PhoneSystemID").ToString
                    txtExtensionNumber.Text = dt.Rows(i)("name").ToString

                    txtFirstName.Text = dt.Rows(i)("first_name").ToString
                    txtLastName.Text = dt.Rows(i)("last_name").ToString
                    cboLocation.Text = dt.Rows(i)("location").ToString
                    txtPhoneSystem.Text = dt.Rows(i)("PhoneSystemModel").ToString
                    txtPhoneSystem.Tag = dt.Rows(i)("PhoneSystemID").ToString
                    txtModel.Text = dt.Rows(i)("model").ToString
                    txtIpAddress.Text = dt.Rows(i)("ip_address").ToString
                    txtMacAddress.Text = dt.Rows(i)("mac_address").ToString
                    ' Only the Yes buttons are set; when the flag isn't 1, the No buttons that
                    ' ClearControls checked stay selected.
                    optFixIpYes.Checked = (MakeZeroIfNull(dt.Rows(i)("fixed_ip").ToString, "") = 1)
                    rbRequiredYes.Checked = (MakeZeroIfNull(dt.Rows(i)("required").ToString, "") = 1)
                    txtDescription.Text = dt.Rows(i)("description").ToString
                    Dim s As String = dt.Rows(i)("date_modified").ToString()
                    ' A parseable date is treated as UTC by ToLocalTime and shown in local time;
                    ' anything else is shown as read.
                    If IsDate(s) Then
                        Dim dDate As Date = CDate(s).ToLocalTime
                        s = Format(dDate, "yyyy-MM-dd HH:mm:ss")
                    End If
                    lblLastModified.Text = s
                Next
                bAns = True
            End If
            ' True even when no row was found; only an exception leaves it False.
            bAns = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheRecord", ex.Message, Erl())
        Finally
            dt.Dispose()
            dt = Nothing
        End Try
        Return bAns
    End Function

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        mbOK = False
        Me.Close()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Try
            If ValidateControls() Then
                Dim tExt As Extension_Struc
                tExt = New Extension_Struc
                tExt.id = lblExtensionID.Text
                tExt.ExtentionNumber = txtExtensionNumber.Text
                ' First and last names are joined with one space: Ann and Lee give "Ann Lee", an
                ' empty first name gives "Lee", and an empty last name gives "Ann " trimmed to
                ' "Ann".
                tExt.ExtentionName = CStr((IIf(txtFirstName.Text = "", "", txtFirstName.Text & " ") & txtLastName.Text).Trim())
                tExt.ExtentionType = cboLocation.Text
                tExt.PhoneSystem_id = txtPhoneSystem.Tag
                tExt.DeviceModel = txtModel.Text
                tExt.IpAddress = txtIpAddress.Text
                ' Stored as the string "1" or "0".
                tExt.Required = CStr(IIf(rbRequiredYes.Checked, 1, 0))
                tExt.MacAddress = txtMacAddress.Text
                tExt.IpFixed = IIf(optFixIpYes.Checked, 1, 0)
                tExt.Description = txtDescription.Text

                ' If the write fails, the form stays open and mbOK stays False.
                If WriteExtensionToDB(tExt, lblPhoneSystemID.Text, True, True) Then
                    mbOK = True
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            modErrorHandling.WriteToErrorLog(msModuleName, "cmdSave_Click", ex.Message, Erl())
        End Try

    End Sub

    ' The phone system is the one open in the editor that opened this form.
    Private Sub cmdPhoneSystem_Click(sender As Object, e As EventArgs) Handles cmdPhoneSystem.Click
        ' Owner is the form passed to ShowDialog; the name and id are copied only when that is a
        ' phone system editor whose ID label isn't empty, otherwise nothing changes.
        Dim ed As frmPhoneSystemEditor = TryCast(Owner, frmPhoneSystemEditor)
        If ed IsNot Nothing AndAlso ed.lblID.Text <> "" Then
            txtPhoneSystem.Text = ed.txtFriendlyName.Text
            txtPhoneSystem.Tag = ed.lblID.Text
            lblPhoneSystemID.Text = ed.lblID.Text
        End If
    End Sub

End Class
