Public Class frmCaseEntryEditor
    'local constants
    Private msModuleName As String = "frmCaseEntryEditor"
    'Local variables
    Private moControls As Control_Class 'user defined class used to manage form controls
    Private mbOK As Boolean = False
    Private moMyStructure As CaseEntry_struc = Nothing
    Private moTransparent As New TransparentMoveResize_class(Me)

    ''' <summary>
    ''' Moves all of the controls on the form into the local control class
    ''' </summary>
    Private Sub SetControlClass()
        moControls = New Control_Class
        moControls.AddControl(Me.lblState, True, True, True, False)
        moControls.AddControl(Me.cmdEdit, True, False, True, False)
        moControls.AddControl(Me.cmdSave, False, True, False, False)
        moControls.AddControl(Me.cmdCancel, False, True, False, False)

        moControls.AddControl(Me.txtTextEntry, True, True, True, False)

        'Set the initial condition
        moControls.State = Control_Class.State_enum.Disabled
    End Sub
    ''' <summary>
    ''' Fills the controls with initial values
    ''' </summary>
    Private Sub ClearControls()
        txtTextEntry.Text = ""
    End Sub
    ''' <summary>
    ''' Checks controls for values
    ''' </summary>
    ''' <returns>(True indicates success and false equals an error)</returns>
    Private Function ValidateControls() As Boolean
        Dim ReturnValue As Boolean = False
        Try
            Dim iErrorCount As Integer = 0

            ' Whitespace-only text counts as empty.
            If txtTextEntry.Text.Trim = "" Then
                iErrorCount += 1
                txtTextEntry.BackColor = Color.LightPink
            Else
                txtTextEntry.BackColor = SystemColors.Window
            End If

            'Return the results
            ReturnValue = (iErrorCount = 0)
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "ValidateControls", ex.Message, Erl())
        End Try
        Return ReturnValue
    End Function

    ''' <summary>
    ''' Loads the form
    ''' </summary>
    Private Sub frmCaseEntryEditor_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Loads the passed record number and presents the form to the user
    ''' </summary>
    ''' <param name="ID">(Input) The record to load</param>
    ''' <param name="CaseID">(Input) The case the record belongs to</param>
    ''' <param name="CallingForm">(Input) Reference of the calling form</param>
    ''' <returns>(True indicates success and false equals an error)</returns>
    Public Function LoadTheForm(ByRef ID As String, CaseID As String, ByRef CallingForm As Form) As Boolean
        Dim ReturnValue As Boolean = False
        Try
            mbOK = False

            'Set up form controls
            SetControlClass()
            ClearControls()
            PopulateEmployeeCombo(cboEmployee, False)
            ' This defaults to the current user; LoadMyRecord replaces it for an existing record.
            SelectComboItemByValue(cboEmployee, gsSugarUserID)
            dpDateTime.Value = Now

            'Load local variables
            moMyStructure = New CaseEntry_struc
            lblID.Text = ID
            ' These are set before LoadMyRecord, which passes this structure to GetCaseEntry.
            moMyStructure.id = ID
            lblCaseID.Text = CaseID
            moMyStructure.CaseID = CaseID
            lblAssignedTo.Text = gsSugarUserName
            lblAssignedTo.Tag = gsSugarUserID
            lblAssignedTo.ToolTipText = gsSugarUserID

            ' A blank ID means a new entry, so editing opens even though nothing loads. A loaded
            ' record also opens in Editing, replacing the Reading state LoadMyRecord set. An
            ' existing record that fails to load stays Disabled.
            If LoadMyRecord() Or (ID = "") Then
                moControls.State = Control_Class.State_enum.Editing
            End If

            txtTextEntry.Focus()
            txtTextEntry.SelectionStart = txtTextEntry.Text.Length

            ShowDialog(CallingForm)

            ReturnValue = mbOK
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
        Return ReturnValue
    End Function

    Private Function LoadMyRecord() As Boolean
        Dim ReturnValue As Boolean = False
        Try
            If GetCaseEntry(moMyStructure) Then
                lblCaseID.Text = moMyStructure.CaseID
                lblAssignedTo.Text = moMyStructure.assigned_user_name
                lblAssignedTo.Tag = moMyStructure.assigned_user_id
                lblAssignedTo.ToolTipText = moMyStructure.assigned_user_id
                txtTextEntry.Text = moMyStructure.TextEntry
                ' The stored time is UTC text. It is shifted to local time and reformatted to
                ' whole seconds before the picker gets it, so a stored 14:30 shows as 09:30 on a
                ' machine at UTC-5.
                dpDateTime.Value = CDate(Format(CDate(moMyStructure.date_entered).ToLocalTime, "yyyy-MM-dd HH:mm:ss"))
                SelectComboItemByValue(cboEmployee, moMyStructure.assigned_user_id)
                ReturnValue = True
                moControls.State = Control_Class.State_enum.Reading
            End If
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "LoadMyRecord", ex.Message, Erl())
        End Try
        Return ReturnValue
    End Function

    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        moControls.State = Control_Class.State_enum.Editing
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' Cancel rereads the stored record, dropping unsaved edits and returning to Reading. For a
        ' new entry nothing loads, so the fields keep their text.
        LoadMyRecord()
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        If ValidateControls() Then
            If SaveTheForm() Then
                ' Only a successful save sets this, so closing any other way makes LoadTheForm
                ' return False.
                mbOK = True
                Me.Close()
            End If
        End If
    End Sub

    Private Function SaveTheForm() As Boolean
        Dim bReturn As Boolean = False
        Try
            moMyStructure.id = lblID.Text
            moMyStructure.CaseID = lblCaseID.Text
            ' With no employee selected, this throws; the error is logged and the save reports
            ' failure.
            moMyStructure.assigned_user_id = cboEmployee.SelectedItem.value
            moMyStructure.TextEntry = txtTextEntry.Text
            ' This is the reverse of the load step. The picker's local time goes back to UTC text
            ' in the same yyyy-MM-dd HH:mm:ss layout. Seconds are kept even though the picker
            ' shows only minutes.
            moMyStructure.date_entered = Format(dpDateTime.Value.ToUniversalTime, "yyyy-MM-dd HH:mm:ss")

            If SaveCaseEntry(moMyStructure) Then
                bReturn = True
            End If
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "SaveTheForm", ex.Message, Erl())
        End Try
        Return bReturn
    End Function

End Class
