''' <summary>
''' Dialog that makes a new case for an account and gives back its id.
''' </summary>
Public Class frmCaseNew
    Private msModuleName As String = "frmCaseNew"
    Private mbOK As Boolean = False
    Private msNewCaseID As String = ""

    ''' <summary>
    ''' The account, contact and subject given are the defaults. Returns True with NewCaseID set
    ''' once the case is saved.
    ''' </summary>
    Public Function LoadTheForm(ByRef CallingForm As Form, ByRef NewCaseID As String, ByVal AccountID As String, ByVal AccountName As String, ByVal Contact As String, ByVal Subject As String) As Boolean
        LoadTheForm = False
        Try
            mbOK = False
            txtAccount.Text = AccountName
            txtAccount.Tag = "" & AccountID
            txtWhoCalled.Text = Contact
            txtPhoneNumber.Text = IIf(txtAccount.Tag = "", "", GetAccountPhoneNumber(txtAccount.Tag))
            txtSubject.Text = Subject
            cboPriority.SelectedIndex = -1
            PopulateEmployeeCombo(cboAssignedTo, False)
            SelectComboItemByValue(cboAssignedTo, gsSugarUserID)

            ShowDialog(CallingForm)

            If mbOK Then
                NewCaseID = msNewCaseID
                LoadTheForm = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' The rules of the case screen: a picked account, who called, a phone, a subject of at least
    ''' four words; and someone to assign it to.
    ''' </summary>
    Private Function ValidateControls() As Boolean
        Dim iErrors As Integer = 0
        Dim MyChecks As New Dictionary(Of Control, Boolean) From {
            {txtAccount, txtAccount.Tag.ToString.Trim <> ""},
            {txtWhoCalled, txtWhoCalled.Text.Trim <> ""},
            {txtPhoneNumber, txtPhoneNumber.Text.Trim <> ""},
            {txtSubject, NumberOfCharacterInString(txtSubject.Text.Trim, " ") >= 3},
            {cboAssignedTo, cboAssignedTo.SelectedItem IsNot Nothing}}
        For Each MyCheck In MyChecks
            MyCheck.Key.BackColor = IIf(MyCheck.Value, SystemColors.Window, Color.LightPink)
            If Not MyCheck.Value Then iErrors += 1
        Next
        Return iErrors = 0
    End Function

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Try
            If ValidateControls() Then
                Dim MyCase As New Case_struc
                MyCase.id = ""
                MyCase.RelationID = ""
                MyCase.AccountID = txtAccount.Tag
                MyCase.AccountName = txtAccount.Text
                MyCase.WhoCalled = txtWhoCalled.Text
                MyCase.PhoneNumber = txtPhoneNumber.Text
                MyCase.name = txtSubject.Text
                MyCase.Priority = cboPriority.Text
                MyCase.Status = "New"
                MyCase.assigned_user_id = cboAssignedTo.SelectedItem.value
                If SaveCase(MyCase) Then
                    msNewCaseID = MyCase.id
                    mbOK = True
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdOK_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdAccount_Click(sender As Object, e As EventArgs) Handles cmdAccount.Click
        If frmPickAccount.LoadTheForm(txtAccount.Tag, txtAccount.Text, Me) Then
            txtPhoneNumber.Text = GetAccountPhoneNumber(txtAccount.Tag)
        End If
    End Sub

    Private Sub cmdWhoCalled_Click(sender As Object, e As EventArgs) Handles cmdWhoCalled.Click
        Dim sContactID As String = ""
        frmPickContact.LoadTheForm(sContactID, txtWhoCalled.Text, txtAccount.Tag, Me)
    End Sub

End Class
