Public Class frmCallANumber
    Private msModuleName As String = "frmCallANumber"

    ' Shows the account and the number; Call dials the number, as it then reads, through modPhone.
    Public Function LoadTheForm(ByVal sAccountName As String, ByVal sNumber As String, ByRef CallingForm As Form) As Boolean
        LoadTheForm = False
        Try
            lblAccountName.Text = sAccountName
            txtNumber.Text = sNumber
            LoadTheForm = (Me.ShowDialog(CallingForm) = DialogResult.OK)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
    End Function

    Private Sub cmdCall_Click(sender As Object, e As EventArgs) Handles cmdCall.Click
        If DialMyNumberFromAnyWhere(lblAccountName.Text, txtNumber.Text.Trim, False, "") Then Me.DialogResult = DialogResult.OK
    End Sub

End Class
