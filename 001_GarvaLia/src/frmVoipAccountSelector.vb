Public Class frmVoipAccountSelector
    Private msModuleName As String = "frmVoipAccountSelector"

    ' Lists the accounts of dt (id, name); OK puts the picked account's id in AccountID.
    Public Function LoadTheForm(ByRef dt As DataTable, ByRef CallingForm As Form, ByRef AccountID As String) As Boolean
        LoadTheForm = False
        Try
            lstAccounts.Items.Clear()
            For Each dRow As DataRow In dt.Rows
                lstAccounts.Items.Add(New ComboItem_class(dRow("id").ToString, dRow("name").ToString))
            Next
            If Me.ShowDialog(CallingForm) = DialogResult.OK AndAlso lstAccounts.SelectedItem IsNot Nothing Then
                AccountID = lstAccounts.SelectedItem.value
                LoadTheForm = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
    End Function

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click, lstAccounts.DoubleClick
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
