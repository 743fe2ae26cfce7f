''' <summary>
''' Dialog for one labour line of a case: who, start, end (unchecked while punched in), reference
''' and no charge. Times show in local time and are stored in UTC.
''' </summary>
Public Class frmCaseLaboutEditor
    Private msModuleName As String = "frmCaseLaboutEditor"
    Private moControls As Control_Class
    Private mbOK As Boolean = False
    Private moMyStructure As CaseLabour_struc

    Private Sub SetControlClass()
        moControls = New Control_Class
        moControls.AddControl(cmdEdit, True, False, True, False)
        moControls.AddControl(cmdSave, False, True, False, False)
        moControls.AddControl(dpStart, False, True, False, False)
        moControls.AddControl(dpEnd, False, True, False, False)
        moControls.AddControl(chkNoCharge, False, True, False, False)
        moControls.AddControl(txtReference, True, True, True, False)
        moControls.State = Control_Class.State_enum.Disabled
    End Sub

    ''' <summary>
    ''' Opens the line LabourID (a new one when "") of the case CaseID. Returns True once saved.
    ''' </summary>
    Public Function LoadTheForm(ByVal LabourID As String, ByVal CaseID As String, ByRef CallingForm As Form, ByVal State As Control_Class.State_enum) As Boolean
        LoadTheForm = False
        Try
            mbOK = False
            SetControlClass()
            moMyStructure = New CaseLabour_struc
            moMyStructure.id = LabourID
            moMyStructure.CaseID = CaseID
            moMyStructure.RelationID = ""
            moMyStructure.assigned_user_id = gsSugarUserID
            PopulateEmployeeCombo(cboEmployee, False)
            SelectComboItemByValue(cboEmployee, gsSugarUserID)
            dpStart.Value = Now
            dpEnd.Value = Now
            dpEnd.Checked = True
            txtReference.Text = ""
            chkNoCharge.Checked = False
            lblID.Text = LabourID

            If LabourID = "" Then
                moControls.State = Control_Class.State_enum.Editing
            ElseIf LoadMyRecord() Then
                moControls.State = State
            End If
            ' SaveCaseLabour sets the owner only when the line is made.
            cboEmployee.Enabled = (LabourID = "")

            ShowDialog(CallingForm)
            LoadTheForm = mbOK
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
    End Function

    Private Function LoadMyRecord() As Boolean
        LoadMyRecord = False
        Try
            If GetCaseLabour(moMyStructure) Then
                SelectComboItemByValue(cboEmployee, moMyStructure.assigned_user_id)
                If moMyStructure.StartDate <> "" Then dpStart.Value = CDate(UtcDateToLocalDate(moMyStructure.StartDate))
                If moMyStructure.EndDate <> "" Then dpEnd.Value = CDate(UtcDateToLocalDate(moMyStructure.EndDate))
                dpEnd.Checked = (moMyStructure.EndDate <> "")
                txtReference.Text = moMyStructure.Reference
                chkNoCharge.Checked = moMyStructure.NoCharge
                LoadMyRecord = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadMyRecord", ex.Message, Erl())
        End Try
    End Function

    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        moControls.State = Control_Class.State_enum.Editing
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Try
            ' An end before the start is refused.
            If dpEnd.Checked AndAlso dpEnd.Value < dpStart.Value Then
                dpEnd.BackColor = Color.LightPink
                Exit Sub
            End If
            If cboEmployee.SelectedItem IsNot Nothing Then moMyStructure.assigned_user_id = cboEmployee.SelectedItem.value
            moMyStructure.StartDate = Format(dpStart.Value.ToUniversalTime, "yyyy-MM-dd HH:mm:ss")
            moMyStructure.EndDate = IIf(dpEnd.Checked, Format(dpEnd.Value.ToUniversalTime, "yyyy-MM-dd HH:mm:ss"), "")
            moMyStructure.Reference = txtReference.Text
            moMyStructure.NoCharge = chkNoCharge.Checked
            If SaveCaseLabour(moMyStructure) Then
                mbOK = True
                Me.Close()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdSave_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
