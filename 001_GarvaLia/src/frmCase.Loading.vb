' Loads, shows and checks a case record on this MDI child form. The Load event calls LoadTheForm,
' which sets up the window, registers the input and command controls with a Control_Class instance
' in the Disabled state, and clears every field. It then calls LoadMyRecord, which fetches the
' case whose ID is in lblID into moCaseSctructure, copies it onto the form and loads the related
' entries, labour and items-used lists. On success the controls switch to Reading; otherwise they
' stay Disabled. ValidateControls highlights missing required input before a save, and SetStatus
' reports progress. Each method logs exceptions through WriteToErrorLog instead of rethrowing
' them.
Partial Public Class frmCase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True only if the label update and repaint finish without an exception.
    ''' </summary>
    Public Function SetStatus(sText As String, Optional cBackColor As Drawing.Color = Nothing) As Boolean
        SetStatus = False
        Try

            lblStatus.Text = sText
            ' An omitted colour defaults to Nothing, which for a Color structure is Color.Empty,
            ' so the default status text falls back to the normal button-face background.
            If cBackColor = Nothing Then
                lblStatus.BackColor = SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If
            ' Invalidating the label and refreshing the form repaints it at once, so the message
            ' shows while the rest of a synchronous load is still running.
            lblStatus.Invalidate()
            Me.Refresh()
            SetStatus = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl())
        End Try
    End Function

    Private Sub SetLists()
        Try

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetLists", ex.Message, Erl())
        End Try
    End Sub

    Private Sub AddControlsToFormControl()
        Try
            ' Each call builds a new manager, so any earlier registrations are dropped.
            moControls = New Control_Class
            moControls.AddControl(lblState, True, True, True, False)
            moControls.AddControl(txtWhoCalled, True, True, True, False)
            moControls.AddControl(txtForWhom, True, True, True, False)
            moControls.AddControl(txtPhoneNumber, True, True, True, False)

            moControls.AddControl(cboStatus, True, True, True, False)
            moControls.AddControl(cboPriority, True, True, True, False)
            moControls.AddControl(cboAssignedTo, True, True, True, False)
            moControls.AddControl(txtSubject, True, True, True, False)
            moControls.AddControl(cboInvoicing, True, True, True, False)
            moControls.AddControl(cmdNew, True, True, True, True)
            moControls.AddControl(cmdReload, True, True, True, True)
            moControls.AddControl(cmdEdit, True, False, True, True)
            moControls.AddControl(cmdSave, False, True, False, False)
            moControls.AddControl(cmdAccount, False, True, False, False)
            ' The form starts with the registered controls Disabled, and LoadTheForm moves them to
            ' Reading only once a record has loaded.
            moControls.State = Control_Class.State_enum.Disabled
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AddControlsToFormControl", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Every check runs even after one fails, so all missing fields turn light pink together. The
    ''' method returns True only when the Missing count is zero.
    ''' </summary>
    Private Function ValidateControls() As Boolean
        ValidateControls = False
        Try
            Dim Missing As Integer = 0
            ' The account is checked by its Tag, not its text. ClearControls resets that Tag to an
            ' empty string.
            If txtAccount.Tag.ToString.Trim = "" Then
                Missing += 1
                txtAccount.BackColor = Color.LightPink
            Else
                txtAccount.BackColor = SystemColors.Window
            End If

            If txtSubject.Text.Trim = "" Then
                Missing += 1
                txtSubject.BackColor = Color.LightPink
            Else
                txtSubject.BackColor = SystemColors.Window
            End If
            If txtWhoCalled.Text.Trim = "" Then
                Missing += 1
                txtWhoCalled.BackColor = Color.LightPink
            Else
                txtWhoCalled.BackColor = SystemColors.Window
            End If
            If txtPhoneNumber.Text.Trim = "" Then
                Missing += 1
                txtPhoneNumber.BackColor = Color.LightPink
            Else
                txtPhoneNumber.BackColor = SystemColors.Window
            End If
            ' This second subject check also sets the subject's colour, so its result overrides
            ' the colour from the blank check above.
            If NumberOfCharacterInString(txtSubject.Text, " ") < 3 Then
                Missing += 1
                txtSubject.BackColor = Color.LightPink
            Else
                txtSubject.BackColor = SystemColors.Window
            End If


            ValidateControls = Missing = 0
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ValidateControls", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' This method has no error handler of its own. If cboState has no items, setting index 0
    ''' throws, and LoadTheForm's handler logs it.
    ''' </summary>
    Private Sub ClearControls()
        txtAccount.Text = ""
        txtAccount.Tag = ""
        txtWhoCalled.Text = ""
        txtForWhom.Text = ""
        txtPhoneNumber.Text = ""

        lblCaseNumber.Text = ""
        lblQuaraVoNumber.Text = ""
        cboState.SelectedIndex = 0
        cboStatus.SelectedIndex = -1

        cboPriority.SelectedIndex = -1
        ' The assigned-to box defaults to the current user's name rather than being cleared.
        cboAssignedTo.Text = gsSugarUserName
        txtSubject.Text = ""
        txtEntries.Text = ""
        lstEntries.Items.Clear()
        lstItemsUsed.Items.Clear()
        lstLabour.Items.Clear()
    End Sub

    Private Sub frmCase_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        Debug.Print("frmCase_Activated")
        Me.BringToFront()
    End Sub

    Private Sub frmCase_Click(sender As Object, e As EventArgs) Handles Me.Click
        Me.BringToFront()
    End Sub
    Private Sub frmCase_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        Try
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmAccounts_FormClosing", ex.Message, Erl())
        End Try
    End Sub

    Private Sub frmCase_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadTheForm(0)
    End Sub

    ''' <summary>
    ''' Returns True whenever setup raises no exception, even if the record is not found. A failed
    ''' load shows only as the Disabled control state.
    ''' </summary>
    Public Function LoadTheForm(ByRef ID As String, Optional CallingForm As Form = Nothing) As Boolean
        LoadTheForm = False
        Try
            ' Both delete-relation items are shown only when the current user name matches one
            ' specific account.
            DeleteRelationToolStripMenuItem.Visible = (gsSugarUserName = "jdoe")
            DeleteRelationLabour.Visible = (gsSugarUserName = "jdoe")
            Show()

            mbSaved = False
            LoadFormPosition(Me, False, 0, 0)
            Me.BringToFront()

            lblID.Text = ID


            Me.MdiParent = frmMain
            ' The control manager must exist before the state changes below, which set its State.
            AddControlsToFormControl()

            mbOK = False
            SetLists()
            txtEntries.Dock = DockStyle.Fill
            lstEntries.Dock = DockStyle.Fill
            ClearControls()

            If LoadMyRecord() Then
                moControls.State = Control_Class.State_enum.Reading
            Else
                moControls.State = Control_Class.State_enum.Disabled
            End If
            Show()
            Me.BringToFront()
            If CallingForm Is Nothing Then
            Else
            End If
            LoadTheForm = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Fills the assigned-to list before StructureToForm runs. The case structure is reset and then
    ''' given only its id, so GetCase starts from empty fields.
    ''' </summary>
    Private Function LoadMyRecord() As Boolean
        LoadMyRecord = False
        Try
            Rest_PopulateComboBox(cboAssignedTo, "`sugarcrm`.`users`", "id", "user_name")
            moCaseSctructure = Nothing
            moCaseSctructure.id = lblID.Text
            lblCaseID.Text = lblID.Text
            If GetCase(moCaseSctructure) Then
                ' The entry, labour and item lists load only after the main record reached the
                ' form, and only then does the method return True.
                If StructureToForm() Then
                    ' load additional stuff
                    LoadTheListOfEntries()
                    LoadTheListOfLabour()
                    LoadTheItemUsedList(lblID.Text, lstItemsUsed, ItemUsedModule_e.Cases)
                    SetStatus("Record Loaded")
                    LoadMyRecord = True
                End If
            End If
            ' The related-data tabs are enabled whenever an ID is present, whether or not the load
            ' succeeded.
            TabControlCaseRelated.Enabled = lblID.Text <> ""
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadMyControls", ex.Message, Erl())
        End Try
    End Function
End Class
