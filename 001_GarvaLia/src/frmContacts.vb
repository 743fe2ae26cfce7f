' Shows one contact in a modal dialog where it can be viewed, edited and saved, with
' remote-access, email, phone and logon details. LoadTheForm is the entry point: it registers the
' editable controls with a Control_Class, clears the fields, loads the record by the ID in lblID,
' and chooses the Reading or Editing state before calling ShowDialog. Data moves between the
' moMyContact structure and the controls through StructureToControls and ControlsToStructure.
' Saving copies the controls into the structure, stamps the audit fields, validates, and closes
' the dialog only after SaveContactToSugar succeeds.
Option Strict Off
Option Explicit On

Imports CandyWrapper

Public Class frmContacts
#Region "VariableSection"
    ''' <summary>
    ''' Passed to WriteToErrorLog so logged errors name this form.
    ''' </summary>
    Private msModuleName As String = "frmContacts"

    ''' <summary>
    ''' Holds the record being shown. FormClosing replaces it with a new empty structure, so audit
    ''' values from one contact do not carry into the next dialog.
    ''' </summary>
    Private moMyContact As Contact_Struc = New Contact_Struc
    Private moControls As New Control_Class
    Private mbOK As Boolean = False
    Private moTransparent As TransparentMoveResize_class = New TransparentMoveResize_class(Me)
#End Region
#Region "Form Functions"
    ''' <summary>
    ''' Returns False only when setting the label throws. Leaving cBackColor out gives Color's
    ''' default value, which matches Nothing, so the label falls back to ButtonFace. Passing
    ''' Color.Empty explicitly does the same.
    ''' </summary>
    Public Function SetStatus(ByVal sText As String, Optional ByVal cBackColor As System.Drawing.Color = Nothing) As Boolean
        Dim bResults As Boolean = False
        Try
            lblStatus.Text = sText
            If cBackColor = Nothing Then
                lblStatus.BackColor = SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If
            lblStatus.Invalidate()
            ' Refresh repaints the form right away, so the status shows even while a long
            ' synchronous step is still running.
            Me.Refresh()
            bResults = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl)
        End Try
        Return bResults
    End Function
    ''' <summary>
    ''' Builds a new Control_Class on each call, so controls added by an earlier load are not
    ''' registered twice. Callers must run this before they set moControls.State.
    ''' </summary>
    Private Sub SetControlClass()
        moControls = New Control_Class
        moControls.AddControl(lblState)
        moControls.AddControl(cmdReload, False, True)
        moControls.AddControl(cmdEdit, True, False)
        moControls.AddControl(cmdSave, False, True, False)
        moControls.AddControl(cmdAccountName, False, True, False)
        moControls.AddControl(txtAccountName)
        moControls.AddControl(txtTitle)
        moControls.AddControl(txtFirstName)
        moControls.AddControl(txtLastName)
        moControls.AddControl(txtEmailAddress)
        moControls.AddControl(txtEmailUser)
        moControls.AddControl(txtEmailPassword)
        moControls.AddControl(txtAltEmailAddress)
        moControls.AddControl(txtAltEmailUser)
        moControls.AddControl(txtAltEmailPassword)
        moControls.AddControl(txtCellPhone)
        moControls.AddControl(txtPhoneExtension)
        moControls.AddControl(txtMacAddress)
        moControls.AddControl(txtIpPhoneInfo)
        moControls.AddControl(txtAnyDeskID)
        moControls.AddControl(txtAnyDeskPassword)
        moControls.AddControl(txtLmiID)
        moControls.AddControl(txtLmiUserName)
        moControls.AddControl(txtLmiPassword)
        moControls.AddControl(txtTeamViewerID)
        moControls.AddControl(txtTeamViewerPassword)
        moControls.AddControl(txtUltraVNCID)
        moControls.AddControl(txtUltraVNCPassword)
        moControls.AddControl(txtAmmyyID)
        moControls.AddControl(txtAmmyyPassword)
        moControls.AddControl(cboDefaultConnectionMethode)
        moControls.AddControl(txtInternetIPAddress)
        moControls.AddControl(chkUseAccountIP)
        moControls.AddControl(txtWindowsUser)
        moControls.AddControl(txtWindowsPassword)
        moControls.AddControl(txtNotes)
        ' Each registered control starts Disabled until a load picks Reading or Editing.
        moControls.State = Control_Class.State_enum.Disabled
    End Sub

    ''' <summary>
    ''' Returns True only when nothing is flagged. For example, a first name of "  " trims to empty,
    ''' turns the box pink and returns False.
    ''' </summary>
    Private Function ValidateControls() As Boolean
        Dim bResults As Boolean = False
        Try
            Dim iMissingCount As Integer = 0
            If txtFirstName.Text.Trim = "" Then
                iMissingCount += 1
                txtFirstName.BackColor = Color.LightPink
            Else
                txtFirstName.BackColor = SystemColors.Window
            End If

            ' The IDs are not trimmed, so a field holding only a space still counts as filled in.
            If txtAmmyyID.Text <> "" Or
               txtAnyDeskID.Text <> "" Or
               txtLmiID.Text <> "" Or
               txtInternetIPAddress.Text <> "" Or
               txtTeamViewerID.Text <> "" Or
               txtUltraVNCID.Text <> "" Then

                ' "None" is the value ClearFields puts in the combo. Answering Yes counts as
                ' missing, which blocks the save so a method can be picked. Answering No lets the
                ' save go ahead.
                If cboDefaultConnectionMethode.Text = "None" Then
                    If MsgBox("There is no Default Connection Define." & vbCrLf & "Would you like to define one?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then    ' User chose Yes.
                        iMissingCount += 1
                        LabelDefaultConnection.BackColor = Color.LightPink
                    End If
                Else
                    LabelDefaultConnection.BackColor = SystemColors.Control
                End If
            End If

            bResults = iMissingCount = 0

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ValidateControls", ex.Message, Erl)
        End Try
        Return bResults
    End Function

    Private Sub ClearFields()
        Try
            ' Hides the account labels and resets every field to its blank-contact default. Errors
            ' are only printed to the debug output.
            lblFromAccountLABEL.Visible = False
            lblAccountName.Visible = False

            txtTitle.Text = ""
            txtFirstName.Text = ""
            txtLastName.Text = ""

            txtLmiID.Text = ""
            txtLmiUserName.Text = ""
            txtLmiPassword.Text = ""

            txtAmmyyID.Text = ""
            txtAmmyyPassword.Text = ""

            txtInternetIPAddress.Text = ""
            chkUseAccountIP.Checked = True
            txtWindowsUser.Text = ""
            txtWindowsPassword.Text = ""

            txtTeamViewerID.Text = ""
            txtTeamViewerPassword.Text = ""

            txtUltraVNCID.Text = ""
            txtUltraVNCPassword.Text = ""

            txtAnyDeskID.Text = ""
            ' A new contact starts with "Default" in the AnyDesk password box, not an empty
            ' string.
            txtAnyDeskPassword.Text = "Default"

            txtNotes.Text = ""

            txtEmailAddress.Text = ""
            txtEmailPassword.Text = ""
            txtEmailUser.Text = ""

            txtAltEmailAddress.Text = ""
            txtAltEmailPassword.Text = ""
            txtAltEmailUser.Text = ""

            txtCellPhone.Text = ""
            txtPhoneExtension.Text = ""

            cboDefaultConnectionMethode.Text = "None"

            txtMacAddress.Text = ""
            txtIpPhoneInfo.Text = ""
            chkUseAccountIP.Checked = True

        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills DateCreated and SugarCreatedBy only when they are Nothing or the text "NULL", so an
    ''' existing record keeps its original creation stamp. The modified time and user are
    ''' overwritten on every save.
    ''' </summary>
    Private Sub CleanupMyContact()
        Try
            If moMyContact.DateCreated = "NULL" Or moMyContact.DateCreated Is Nothing Then
                ' Uses UTC in "yyyy-MM-dd HH:mm:ss" form, e.g. a save at 14:05:09 UTC gives
                ' "...14:05:09".
                moMyContact.DateCreated = Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss")
            End If
            moMyContact.DateModified = Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss")
            If moMyContact.SugarCreatedBy = "NULL" Or moMyContact.SugarCreatedBy Is Nothing Then
                moMyContact.SugarCreatedBy = gsSugarUserID
            End If
            moMyContact.SugarModifiedBy = gsSugarUserID

        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' ByRef is used here for the same reason as in ControlsToStructure. The account ID goes both
    ''' to the status bar and to txtAccountName.Tag; ControlsToStructure reads it back from the status bar.
    ''' </summary>
    Private Sub StructureToControls(ByRef MyContact As Contact_Struc)
        Try
            lblID.Text = MyContact.ID
            lblAccountID.Text = MyContact.AccountID
            txtAccountName.Text = MyContact.AccountName
            ' Tag keeps the account ID next to the displayed name.
            txtAccountName.Tag = MyContact.AccountID
            txtTitle.Text = MyContact.Title
            txtFirstName.Text = MyContact.FirstName
            txtLastName.Text = MyContact.LastName

            txtInternetIPAddress.Text = MyContact.InternetIPAddress
            chkUseAccountIP.Checked = MyContact.UseAccountIP
            txtWindowsUser.Text = MyContact.WindowsLogonName
            txtWindowsPassword.Text = MyContact.WindowsLogonPassword

            txtLmiID.Text = MyContact.LogMeInAddress
            txtLmiPassword.Text = MyContact.LogMeInPassword
            txtLmiUserName.Text = MyContact.LogMeInName

            txtTeamViewerID.Text = MyContact.TeamViewerID
            txtTeamViewerPassword.Text = MyContact.TeamViewerPassword

            txtAmmyyID.Text = MyContact.AmmyyID
            txtAmmyyPassword.Text = MyContact.AmmyyPassword

            ' The UltraVNC ID box shows and edits the VncPort field. ControlsToStructure writes it
            ' back to the same field.
            txtUltraVNCID.Text = MyContact.VncPort
            txtUltraVNCPassword.Text = MyContact.VncLogonPassword

            txtAnyDeskID.Text = MyContact.AnyDeskID
            txtAnyDeskPassword.Text = MyContact.AnyDeskPassword

            txtEmailAddress.Text = MyContact.EmailAddress
            txtEmailUser.Text = MyContact.EmailLogonName
            txtEmailPassword.Text = MyContact.EmailLogonPassword

            txtAltEmailAddress.Text = MyContact.AltEmailAddress
            txtAltEmailUser.Text = MyContact.AltEmailLogonName
            txtAltEmailPassword.Text = MyContact.AltEmailLogonPassword

            txtCellPhone.Text = MyContact.CellularPhoneNumber
            txtPhoneExtension.Text = MyContact.PhoneExtention

            txtNotes.Text = MyContact.Notes
            cboDefaultConnectionMethode.Text = MyContact.DefaultConnectionType
            txtMacAddress.Text = MyContact.MacAddress
            txtIpPhoneInfo.Text = MyContact.IpPhoneInfo

        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Writes every field back through ByRef, so the changes reach the caller's variable even if
    ''' Contact_Struc is a value type. The account ID is read from lblAccountID, which LoadTheForm
    ''' and the account picker write.
    ''' </summary>
    Private Sub ControlsToStructure(ByRef MyContact As Contact_Struc)
        Try
            MyContact.ID = lblID.Text
            ' The account ID comes from lblAccountID, not from txtAccountName.Tag or the status
            ' bar.
            MyContact.AccountID = lblAccountID.Text
            MyContact.AccountName = txtAccountName.Text
            ' SugarProfileID is set to the account ID as well.
            MyContact.SugarProfileID = lblAccountID.Text

            MyContact.Title = txtTitle.Text
            MyContact.FirstName = txtFirstName.Text
            MyContact.LastName = txtLastName.Text

            MyContact.InternetIPAddress = txtInternetIPAddress.Text
            MyContact.UseAccountIP = chkUseAccountIP.Checked
            MyContact.WindowsLogonName = txtWindowsUser.Text
            MyContact.WindowsLogonPassword = txtWindowsPassword.Text

            MyContact.LogMeInAddress = txtLmiID.Text
            MyContact.LogMeInPassword = txtLmiPassword.Text
            MyContact.LogMeInName = txtLmiUserName.Text

            MyContact.TeamViewerID = txtTeamViewerID.Text
            MyContact.TeamViewerPassword = txtTeamViewerPassword.Text

            MyContact.AmmyyID = txtAmmyyID.Text
            MyContact.AmmyyPassword = txtAmmyyPassword.Text

            MyContact.VncPort = txtUltraVNCID.Text
            MyContact.VncLogonPassword = txtUltraVNCPassword.Text

            MyContact.AnyDeskID = txtAnyDeskID.Text
            MyContact.AnyDeskPassword = txtAnyDeskPassword.Text

            MyContact.EmailAddress = txtEmailAddress.Text
            MyContact.EmailLogonName = txtEmailUser.Text
            MyContact.EmailLogonPassword = txtEmailPassword.Text

            MyContact.AltEmailAddress = txtAltEmailAddress.Text
            MyContact.AltEmailLogonName = txtAltEmailUser.Text
            MyContact.AltEmailLogonPassword = txtAltEmailPassword.Text

            MyContact.PhoneExtention = txtPhoneExtension.Text
            MyContact.CellularPhoneNumber = txtCellPhone.Text

            MyContact.Notes = txtNotes.Text
            MyContact.DefaultConnectionType = cboDefaultConnectionMethode.Text
            MyContact.MacAddress = txtMacAddress.Text
            MyContact.IpPhoneInfo = txtIpPhoneInfo.Text

        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub
    Private Sub frmContacts_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Sets up the controls only when this form is an MDI child of frmMain. The modal path
            ' through LoadTheForm does the same setup itself.
            If Me.MdiParent IsNot Nothing AndAlso Me.MdiParent.Name = "frmMain" Then
                SetControlClass()
                ClearFields()
                moControls.State = Control_Class.State_enum.Disabled
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmContacts_Load", ex.Message, Erl)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True whenever no exception occurs, whether or not the user saved. ShowDialog blocks
    ''' until the form closes.
    ''' </summary>
    Public Function LoadTheForm(ByRef ContactID As String, ByVal AccountID As String, ByVal AccountName As String, ByRef CallingForm As Form) As Boolean
        Dim bResults As Boolean = False
        Try
            Try
                mbOK = False
                ' The controls are reset before the IDs are written, because LoadTheRecord reads
                ' the ID back from lblID.
                SetControlClass()
                ClearFields()

                lblID.Text = ContactID
                lblAccountID.Text = AccountID
                txtAccountName.Text = AccountName
                If ContactID <> "" Then
                    moMyContact.ID = ContactID
                    Me.Cursor = Cursors.WaitCursor
                End If
                ' An existing contact that loads opens read-only.
                If LoadTheRecord() Then
                    moControls.State = Control_Class.State_enum.Reading
                End If
                ' A new contact for a known account opens straight in Editing. If no record loads
                ' and no account is given, the controls stay Disabled.
                If ContactID = "" And AccountID <> "" Then
                    moControls.State = Control_Class.State_enum.Editing
                End If

                Me.Cursor = Cursors.Default
                Me.ShowDialog(CallingForm)
                bResults = True
            Catch ex As Exception
                WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)
            End Try
        Finally

        End Try
        Return bResults
    End Function

    Private Sub frmContacts_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        SaveFormPosition(Me)
        moMyContact = New Contact_Struc
    End Sub
    ''' <summary>
    ''' Uses whatever ID is in lblID. StructureToControls runs only when GetContact returns True, so
    ''' on failure the fields keep their current contents.
    ''' </summary>
    Public Function LoadTheRecord() As Boolean
        Dim bResults As Boolean = False

        Try
            ' The ID is copied into the structure before GetContact receives it.
            moMyContact.ID = lblID.Text
            If GetContact(moMyContact) Then
                StructureToControls(moMyContact)
                bResults = True
            End If

        Catch ex As Exception
            Debug.Print(ex.Message)
            Return False
        Finally

        End Try
        Return bResults
    End Function

#End Region 'Form Functions
#Region "ButtonPress"
    Private Sub cmdAccountName_Click(sender As Object, e As EventArgs) Handles cmdAccountName.Click
        ' The result of the account picker is not acted on here.
        If frmPickAccount.LoadTheForm(lblAccountID.Text, txtAccountName.Text, Me) Then

        End If
    End Sub
    ''' <summary>
    ''' Reloads without changing the control state, so unsaved edits are lost even while editing.
    ''' </summary>
    Private Sub cmdReload_Click(sender As Object, e As EventArgs) Handles cmdReload.Click
        LoadTheRecord()
    End Sub

    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        moControls.State = Control_Class.State_enum.Editing
    End Sub

    ''' <summary>
    ''' Discards edits by reloading from the stored record, then returns to read-only. For a contact
    ''' that was never saved, the reload may bring back nothing.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Try
            LoadTheRecord()
            moControls.State = Control_Class.State_enum.Reading
            SetStatus("Cancelled")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdCancel_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Try

            ' The structure is filled and stamped before validation runs. If validation fails,
            ' moMyContact still holds the edits and stamps, and the next attempt reuses the first
            ' creation stamp.
            ControlsToStructure(moMyContact)
            CleanupMyContact()
            If ValidateControls() Then

                ' The dialog closes only after a successful save. Otherwise it stays open with the
                ' edits in place.
                If SaveContactToSugar(moMyContact) Then
                    mbOK = True
                    Me.Close()
                End If

            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub

    Private Sub cmdOpen_Click(sender As Object, e As EventArgs) Handles cmdOpen.Click
        Try
            ' The record is reloaded using the ID that lblID holds after the open dialog returns.
            If frmContactOpen.LoadTheForm(lblID.Text, Me, lblAccountID.Text) Then
                If LoadTheRecord() Then
                    moControls.State = Control_Class.State_enum.Reading
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdOpen_Click", ex.Message, Erl)
        End Try
    End Sub
    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
#End Region 'ButtonPress
End Class
