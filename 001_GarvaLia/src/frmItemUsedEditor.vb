Public Class frmItemUsedEditor
    Private msModuleName As String = "frmItemUsedEditor"
    Private moControls As Control_Class
    Private mbOK As Boolean = False
    Private moMyStructure As ItemUsed_struc
    Private mRelation As ItemRelation_enum

    ''' <summary>
    ''' The parent an item belongs to: a case (gr_items_case) or a purchase (gr_items).
    ''' </summary>
    Public Enum ItemRelation_enum
        Case_e
        Purchase_e
    End Enum

    Private Sub SetControlClass()
        moControls = New Control_Class
        moControls.AddControl(cmdEdit, True, False, True, False)
        moControls.AddControl(cmdSave, False, True, False, False)
        moControls.AddControl(cmdPick, False, True, False, False)
        For Each MyText As TextBox In {txtType, txtMake, txtModel, txtDescription, txtSerial1, txtSerial2, txtQuantity, txtCost, txtPrice, txtNote}
            moControls.AddControl(MyText, True, True, True, False)
        Next
        moControls.State = Control_Class.State_enum.Disabled
    End Sub

    ''' <summary>
    ''' Opens the item ItemID (a new one when "") of the case or purchase ParentID as a dialog.
    ''' Returns True when the item was saved.
    ''' </summary>
    Public Function LoadTheForm(ByVal ItemID As String, ByVal ParentID As String, ByVal Relation As ItemRelation_enum, ByRef CallingForm As Form, ByVal State As Control_Class.State_enum) As Boolean
        LoadTheForm = False
        Try
            mbOK = False
            mRelation = Relation
            SetControlClass()
            For Each MyText As TextBox In {txtType, txtMake, txtModel, txtDescription, txtSerial1, txtSerial2, txtNote}
                MyText.Text = ""
            Next
            txtQuantity.Text = "1"
            txtCost.Text = "0"
            txtPrice.Text = "0"

            moMyStructure = New ItemUsed_struc
            moMyStructure.id = ItemID
            moMyStructure.MainID = ParentID
            moMyStructure.RelationID = ""
            moMyStructure.assigned_user_id = gsSugarUserID
            lblID.Text = ItemID

            If ItemID = "" Then
                moControls.State = Control_Class.State_enum.Editing
            ElseIf LoadMyRecord() Then
                moControls.State = State
            End If

            ShowDialog(CallingForm)
            LoadTheForm = mbOK
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
    End Function

    Private Function LoadMyRecord() As Boolean
        LoadMyRecord = False
        Try
            If GetItemUsed(moMyStructure, mRelation) Then
                txtType.Text = moMyStructure.HardwareType
                txtMake.Text = moMyStructure.Make
                txtModel.Text = moMyStructure.Name
                txtDescription.Text = moMyStructure.Description
                txtSerial1.Text = moMyStructure.SerialNumber1
                txtSerial2.Text = moMyStructure.SerialNumber2
                txtQuantity.Text = moMyStructure.Quantity
                txtCost.Text = MakeZeroIfNull(moMyStructure.Cost, 0)
                txtPrice.Text = MakeZeroIfNull(moMyStructure.Price, 0)
                txtNote.Text = moMyStructure.Notes
                LoadMyRecord = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadMyRecord", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' The model must be given; quantity, cost and price must be numbers.
    ''' </summary>
    Private Function ValidateControls() As Boolean
        Dim iErrorCount As Integer = 0
        For Each MyText As TextBox In {txtModel, txtQuantity, txtCost, txtPrice}
            If MyText.Text.Trim = "" OrElse (MyText IsNot txtModel AndAlso Not IsNumeric(MyText.Text)) Then
                iErrorCount += 1
                MyText.BackColor = Color.LightPink
            Else
                MyText.BackColor = SystemColors.Window
            End If
        Next
        Return iErrorCount = 0
    End Function

    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        moControls.State = Control_Class.State_enum.Editing
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        Try
            If ValidateControls() Then
                moMyStructure.HardwareType = txtType.Text
                moMyStructure.Make = txtMake.Text
                moMyStructure.Name = txtModel.Text
                moMyStructure.Description = txtDescription.Text
                moMyStructure.SerialNumber1 = txtSerial1.Text
                moMyStructure.SerialNumber2 = txtSerial2.Text
                moMyStructure.Quantity = CDbl(txtQuantity.Text)
                moMyStructure.Cost = CDbl(txtCost.Text)
                moMyStructure.Price = CDbl(txtPrice.Text)
                moMyStructure.Notes = txtNote.Text
                If SaveItemUsed(moMyStructure, mRelation) Then
                    mbOK = True
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdSave_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies make, model, type, serials and description of an item already recorded.
    ''' </summary>
    Private Sub cmdPick_Click(sender As Object, e As EventArgs) Handles cmdPick.Click
        Dim MyItem As New frmPickItemUsed.ItemUsed_struc
        If frmPickItemUsed.LoadTheForm(MyItem, txtModel.Text, Me) Then
            txtMake.Text = MyItem.sMake
            txtModel.Text = MyItem.Model
            txtType.Text = MyItem.sType
            txtSerial1.Text = MyItem.sSerial1
            txtSerial2.Text = MyItem.sSerial2
            txtDescription.Text = MyItem.sDescription
        End If
    End Sub

End Class
