''' <summary>
''' Edits one phone trunk in a modal dialog. LoadTheForm clears the controls, puts the given ID in
''' lblTrunkID, and LoadTheRecord fills the controls from the matching row. It then shows the dialog
''' and, once it closes, returns mbOK. Saving checks that the trunk number and phone system are
''' filled, copies the controls into a Trunk_Struc for WriteTrunkToDB, and sets mbOK only if that
''' write succeeds. The phone system ID lives in lblPhoneSystemID, filled either by the loaded row
''' or by copying it from the owning frmPhoneSystemEditor.
''' </summary>
Public Class frmPhoneSystemsTrunkEditor
    ''' <summary>
    ''' Passed to WriteToErrorLog so every logged error names this form.
    ''' </summary>
    Private msModuleName As String = "frmTrunkEditor"
    ''' <summary>
    ''' Read by LoadTheForm after ShowDialog returns. It is cleared when loading and on Cancel, and
    ''' set only by cmdSave_Click after a successful save.
    ''' </summary>
    Private mbOK As Boolean = False
    ''' <summary>
    ''' Counts blank required fields and paints each pink, resetting filled ones to the window color
    ''' so earlier marks clear on a retry. The phone system check reads the hidden ID label but
    ''' colors the visible text box. For example, a blank trunk number with a chosen phone system
    ''' gives iErrors 1, so the result is False. An exception also gives False.
    ''' </summary>
    Private Function ValidateControls() As Boolean
        Dim iErrors As Integer, bReturnValue As Boolean = False
        Try
            iErrors = 0
            If txtTrunk.Text.Trim = "" Then
                iErrors += 1
                txtTrunk.BackColor = Color.LightPink
            Else
                txtTrunk.BackColor = SystemColors.Window
            End If

            If lblPhoneSystemID.Text.Trim = "" Then
                iErrors += 1
                txtPhoneSystem.BackColor = Color.LightPink
            Else
                txtPhoneSystem.BackColor = SystemColors.Window
            End If

            bReturnValue = (iErrors = 0)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ValidateControls", ex.Message, Erl())
        End Try
        Return bReturnValue
    End Function
    ''' <summary>
    ''' Resets every input so no values from an earlier trunk remain, and restores the N/A
    ''' placeholders. Required defaults to not required.
    ''' </summary>
    Private Sub ClearControls()
        Try
            cboProvider.SelectedIndex = -1
            txtPhoneSystem.Text = ""
            txtPhoneSystem.Tag = ""
            txtTrunk.Text = ""
            txtUserName.Text = ""
            txtUserPassword.Text = ""
            lblConnectionStatus.Text = "N/A"
            lblLastModified.Text = "N/A"
            lblPhoneSystemID.Text = ""
            lblTrunkID.Text = ""
            rbNotRequired.Checked = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ClearControls", ex.Message, Erl())
        End Try
    End Sub

    Private Sub frmTrunkEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Blocks until the dialog closes. Returns True only when a save succeeded; an exception
    ''' returns False.
    ''' </summary>
    Public Function LoadTheForm(ByRef ID As String, ByRef CallingForm As Form) As Boolean
        Dim bReturnValue As Boolean = False
        Try
            Me.mbOK = False
            ClearControls()
            lblTrunkID.Text = ID
            ' A read trunk keeps the number it was found under; a new one is typed in.
            txtTrunk.ReadOnly = (ID <> "")

            If LoadTheRecord() Then

            End If

            ' Passing CallingForm makes it this dialog's Owner, which cmdPhoneSystem_Click reads.
            Me.ShowDialog(CallingForm)
            bReturnValue = Me.mbOK
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
        Return bReturnValue
    End Function
    ''' <summary>
    ''' Joins the trunk through the link table to its phone system and account, then copies the
    ''' columns into the controls by the aliases set in the SELECT. If several rows come back, the
    ''' last row's values stay in the controls.
    ''' </summary>
    Private Function LoadTheRecord() As Boolean
        Dim bReturnValue As Boolean = False
        Dim dt As New DataTable
        Try
            Dim sSQL As String = ""
            sSQL += " SELECT `gr_phone_trunks`.`id` AS `TrunkID`, `accounts`.`id` AS `AccountID`, `gr_phone_trunks`.`name` AS `TrunkNumber`, `gr_phone_trunks`.`connection_status`, `gr_phone_trunks`.`voip_provider`, `gr_phone_system`.`id` AS `PhoneSystemID` "
            sSQL += "       , `gr_phone_trunks`.`required`, `gr_phone_trunks`.`date_modified`, `gr_phone_system`.`name` AS `PhoneSystemName`, `accounts`.`name` AS `AccountName` "
            sSQL += "       , `gr_phone_trunks`.`user_name`, `gr_phone_trunks`.`user_password` "
            sSQL += " FROM `sugarcrm`.`gr_phone_trunks` "
            sSQL += " INNER JOIN `sugarcrm`.`gr_phone_system_gr_phone_trunks_c` ON (`gr_phone_trunks`.`id` = `gr_phone_system_gr_phone_trunks_c`.`gr_phone_system_gr_phone_trunksgr_phone_trunks_idb`) "
            sSQL += " INNER JOIN `sugarcrm`.`gr_phone_system` ON (`gr_phone_system_gr_phone_trunks_c`.`gr_phone_system_gr_phone_trunksgr_phone_system_ida` = `gr_phone_system`.`id`) "
            sSQL += " INNER JOIN `sugarcrm`.`accounts` ON (`gr_phone_system`.`account_id_c` = `accounts`.`id`) "
            ' Backslashes and single quotes are doubled so the ID sits inside the quoted literal.
            ' For example, O'B\1 becomes O''B\\1.
            sSQL += " WHERE (`gr_phone_trunks`.`id` = '" & Me.lblTrunkID.Text.Replace("\", "\\").Replace("'", "''") & "') "
            sSQL += " ORDER BY `AccountName` ASC, `TrunkNumber` ASC; "
            dt = RESTBigGet(sSQL)
            If dt.Rows.Count > 0 Then
                For r As Integer = 0 To dt.Rows.Count - 1
                    lblPhoneSystemID.Text = dt.Rows(r).Item("PhoneSystemID").ToString
                    lblConnectionStatus.Text = dt.Rows(r).Item("connection_status").ToString
                    lblLastModified.Text = dt.Rows(r).Item("date_modified").ToString
                    txtTrunk.Text = dt.Rows(r).Item("TrunkNumber").ToString
                    txtPhoneSystem.Text = dt.Rows(r).Item("PhoneSystemName").ToString
                    lblPhoneSystemID.Text = dt.Rows(r).Item("PhoneSystemID").ToString

                    cboProvider.Text = dt.Rows(r).Item("voip_provider").ToString
                    ' IIf yields the string "True" or "False", which VB converts to Boolean. A
                    ' blank or null required value reads as 0, so the trunk shows as not
                    ' required and the later fields still load.
                    rbRequired.Checked = IIf(Val(dt.Rows(r).Item("required").ToString) = 1, "True", "False")

                    txtUserName.Text = dt.Rows(r).Item("user_name").ToString
                    txtUserPassword.Text = dt.Rows(r).Item("user_password").ToString
                Next
                bReturnValue = True
            End If
            bReturnValue = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheRecord", ex.Message, Erl())
        Finally
            ' Runs on success and on failure, so the table is always disposed.
            dt.Dispose()
            dt = Nothing
        End Try

        Return bReturnValue
    End Function
    ''' <summary>
    ''' If the save fails, the dialog stays open so the user can correct the fields.
    ''' </summary>
    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        If SaveTheRecord() Then
            mbOK = True
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' The trunk ID comes from the label and stays empty for a trunk that was never loaded. Status
    ''' is written back unchanged from the loaded label.
    ''' </summary>
    Private Function SaveTheRecord() As Boolean
        Dim bReturnValue As Boolean = False
        Try
            If ValidateControls() Then
                Dim recTrunk As Trunk_Struc
                recTrunk = New Trunk_Struc

                recTrunk.id = lblTrunkID.Text
                recTrunk.Number = txtTrunk.Text
                recTrunk.PhoneSystem_id = lblPhoneSystemID.Text
                recTrunk.Provider = cboProvider.Text
                recTrunk.User_Name = txtUserName.Text
                recTrunk.User_Password = txtUserPassword.Text
                recTrunk.Status = lblConnectionStatus.Text
                ' Stored as 1 or 0, matching the 1 test LoadTheRecord uses when reading.
                recTrunk.Required = IIf(rbRequired.Checked, 1, 0)

                If WriteTrunkToDB(recTrunk, recTrunk.PhoneSystem_id) Then
                    bReturnValue = True
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveTheRecord", ex.Message, Erl())
        End Try
        Return bReturnValue
    End Function

    ''' <summary>
    ''' Leaves mbOK False, so LoadTheForm reports that nothing was saved.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        mbOK = False
        Me.Close()
    End Sub
    ' The phone system is the one open in the editor that opened this form.
    Private Sub cmdPhoneSystem_Click(sender As Object, e As EventArgs) Handles cmdPhoneSystem.Click
        ' TryCast yields Nothing when there is no owner or the owner is another form type. The
        ' click then does nothing, as it also does when the owner's ID is empty.
        Dim ed As frmPhoneSystemEditor = TryCast(Owner, frmPhoneSystemEditor)
        If ed IsNot Nothing AndAlso ed.lblID.Text <> "" Then
            txtPhoneSystem.Text = ed.txtFriendlyName.Text
            ' The ID is kept in both Tag and the label; ValidateControls checks only the label.
            txtPhoneSystem.Tag = ed.lblID.Text
            lblPhoneSystemID.Text = ed.lblID.Text
        End If
    End Sub

End Class
