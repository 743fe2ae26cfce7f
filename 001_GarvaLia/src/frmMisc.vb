Imports GarvaLia.modErrorHandling
Imports GarvaLia.modParameters
Imports GarvaLia.modDataInOut


Public Class frmMisc
    Private msModuleName As String = "frmMisc"  'Used by error handler
    Private moControls As Control_Class      'Control Manipulation 
    Private moMyMisc As Misc_struc = Nothing
    Private mbOK As Boolean = False
    Private moTransparent As New TransparentMoveResize_class(Me)    ' defines the behaviour over 

    ''' <summary>
    ''' Set the Form controls and characteristics.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetControlClass()
        ''---- Establish a connection to the control class ---- 
        'It enables us to change control attributes while we
        'transition between states and valiadations are done.
        'Default colours can be overridden.

        moControls = New Control_Class

        moControls.AddControl(lblState, True, True, True, False, Nothing, Nothing, Nothing, Nothing)

        'ToolStrips aren't part of the tab order.  
        'Therefor pass false for that parameter in all Tool Strips
        moControls.AddControl(cmdEdit, True, False, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(cmdSave, False, True, False, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(cmdCancel, False, True, False, False, Nothing, Nothing, Nothing, Nothing)

        moControls.AddControl(cboDescriptor, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtValue1, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtValue2, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
        moControls.AddControl(txtValue3, True, True, True, False, Nothing, Nothing, Nothing, Nothing)

        ' Finally initiate the class into a reading state
        moControls.State = Control_Class.State_enum.Disabled
    End Sub

    ''' <summary>
    ''' Helper routine to clear the controls on the form.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ClearControls()
        lblID.Text = ""
        lblAccountID.Text = ""

        ' Both are cleared because the combo is editable. A descriptor can be typed as well as
        ' picked, and its Text is what gets saved.
        cboDescriptor.SelectedIndex = -1
        cboDescriptor.Text = ""
        txtValue1.Text = ""
        txtValue2.Text = ""
        txtValue3.Text = ""
    End Sub

    ''' <summary>
    ''' Make sure that the user entry meets the requirements for this form.
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ValidateControls() As Boolean
        ' The result stays False if an exception is caught.
        Dim bReturnValue As Boolean = False
        Try
            Dim iErrorCount As Integer = 0

            If txtValue1.Text.Trim = "" Then
                iErrorCount += 1
                txtValue1.BackColor = Color.LightPink
            Else
                txtValue1.BackColor = System.Drawing.SystemColors.Window
            End If

            ' Only Text is checked, so a typed descriptor that is not in the list still passes.
            If cboDescriptor.Text.Trim() = "" Then
                iErrorCount += 1
                cboDescriptor.BackColor = Color.LightPink
            Else
                cboDescriptor.BackColor = System.Drawing.SystemColors.Window
            End If

            ' Both fields are checked before returning, so every missing field is highlighted at
            ' once. For example, two empty fields give iErrorCount = 2 and a result of False.
            bReturnValue = (iErrorCount = 0)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ValidateControls", ex.Message, Erl)
        End Try
        Return bReturnValue
    End Function

    ''' <summary>
    ''' Runs when the form loads.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub frmMisc_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        'This is handled in LoadTheForm
    End Sub

    ''' <summary>
    ''' Loads the form.
    ''' </summary>
    ''' <param name="ID">An ID that uniquely identifies the record</param>
    ''' <returns>A boolean value indicating success</returns>
    ''' <remarks></remarks>
    Function LoadTheForm(ByRef ID As String, ByRef AccountID As String, ByRef CallingForm As Form) As Boolean
        Dim bReturnValue As Boolean = False
        Try
            ' These are reset on every call so that a result or record from an earlier use of the
            ' form does not carry over.
            mbOK = False                  'Nothing has been done....yet
            moMyMisc = Nothing            'Nothing to save to

            SetControlClass()             'Define the Control Class
            ClearControls()               'Clear the controls on the form
            ' This runs after ClearControls and before the record is loaded, so the loaded name is
            ' set against a full list. The combo is sorted, so the order from the database does
            ' not matter.
            Rest_PopulateComboBox(cboDescriptor, "`sugarcrm`.`gr_miscellaneous`", "id", "name")  'Set the combobox values to all the miscellaneous descriptors

            'Set the control class to desired state.
            'Enter editing mode (For a new record) 
            'or reading mode for an existing record.
            If ID.Trim = "" Then
                moControls.State = Control_Class.State_enum.Editing
            Else
                ' If the load fails, no state is set here, so the form keeps the Disabled state
                ' from SetControlClass.
                If LoadMyRecord(ID) Then
                    moControls.State = Control_Class.State_enum.Reading
                End If
            End If

            'A client is required for this form. If it is not supplied we can't do anything.
            If AccountID = "" Then
                lblAccountID.Text = "No Account ID Supplied"
                lblAccountID.BackColor = Color.LightPink
                ' This check runs after the state is set from the record, so a missing account
                ' always ends Disabled, whether the record was new or loaded.
                moControls.State = Control_Class.State_enum.Disabled
                cmdEdit.Enabled = False
            Else
                lblAccountID.Text = AccountID
                'New record
                If ID = "" Then
                    ' The account branch sets Editing again for a new record. Unlike the check
                    ' above, ID is not trimmed here, so an ID of only spaces skips this line.
                    moControls.State = Control_Class.State_enum.Editing
                End If

                lblAccountID.BackColor = System.Drawing.SystemColors.Control
                cmdEdit.Enabled = True
            End If

            ' ShowDialog blocks until the form closes, so mbOK is read afterwards. It is True only
            ' when cmdSave_Click saved and closed the form. Closing any other way returns False.
            Me.ShowDialog(CallingForm)
            bReturnValue = mbOK

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)
        End Try
        Return bReturnValue
    End Function
    ''' <summary>
    ''' Populates the controls with data from the record structure.  
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub StructureToControls()
        Try
            lblID.Text = moMyMisc.id
            cboDescriptor.Text = moMyMisc.name
            txtValue1.Text = moMyMisc.value_1
            txtValue2.Text = moMyMisc.value_2
            txtValue3.Text = moMyMisc.value_3

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "StructureToControls", ex.Message, Erl)
        End Try
    End Sub
    ''' <summary>
    ''' Populates the record structure with data from the controls.  
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ControlsToStructure()
        Try
            ' For a new record the ID label was cleared to "", so an empty id is saved.
            moMyMisc.id = lblID.Text
            moMyMisc.name = cboDescriptor.Text
            moMyMisc.value_1 = txtValue1.Text
            moMyMisc.value_2 = txtValue2.Text
            moMyMisc.value_3 = txtValue3.Text
            ' The account is read back from the status label, so that label's text is what gets
            ' stored.
            moMyMisc.AccountID = lblAccountID.Text

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "StructureToControls", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Loads a miscellaneous record.
    ''' </summary>
    ''' <param name="ID">An ID that uniquely identifies the record. </param>
    ''' <returns>A boolean value indicating success</returns>
    ''' <remarks></remarks>
    Private Function LoadMyRecord(ByVal ID As String) As Boolean
        Dim bResult As Boolean = False
        Try
            ' GetMisc receives the id through the structure it fills.
            moMyMisc.id = ID
            If GetMisc(moMyMisc) Then
                StructureToControls()
                bResult = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadMyRecord", ex.Message, Erl)
        End Try

        Return bResult
    End Function

    ''' <summary>
    ''' Switches the control for editing.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmdEdit_Click(sender As System.Object, e As System.EventArgs) Handles cmdEdit.Click
        moControls.State = Control_Class.State_enum.Editing
    End Sub
    ''' <summary>
    ''' Puts the control back to its default state before the user started edits.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        ' This restores the values last loaded into the structure, which drops any unsaved edits.
        StructureToControls()
        moControls.State = Control_Class.State_enum.Reading
    End Sub
    ''' <summary>
    ''' Tells the and calls a routine to save the record.
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmdSave_Click(sender As System.Object, e As System.EventArgs) Handles cmdSave.Click
        ' On failed validation or save the form stays open so the user can correct it.
        If SaveTheForm() Then
            mbOK = True   'Let the calling form know something was saved
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Tells the user interface to validte user input, then save it to the database.
    ''' </summary>
    ''' <returns>A boolean value indicating success</returns>
    ''' <remarks></remarks>
    Private Function SaveTheForm() As Boolean
        Dim bReturnValue As Boolean = False
        Dim oLastLoaded As Misc_struc = moMyMisc
        Try
            If ValidateControls() Then
                ControlsToStructure()
                If SaveMisc(moMyMisc) Then
                    bReturnValue = True
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveTheForm", ex.Message, Erl)
        End Try
        If Not bReturnValue Then moMyMisc = oLastLoaded
        Return bReturnValue
    End Function
End Class
