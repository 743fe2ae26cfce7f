' Shows the account and its number (frmVoIPSpending's Call DID); Dial calls the number, as it then reads, through modPhone.
Public Class frmCallANumber
    Inherits frmDialer

    Public Overloads Function LoadTheForm(ByVal sAccountName As String, ByVal sNumber As String, ByRef CallingForm As Form) As Boolean
        ' Shown modally, it is owned by the active form, which is CallingForm.
        Return LoadTheForm(sAccountName, sNumber, False)
    End Function

    Protected Overrides Function DialTheNumber(ByVal sNumber As String) As Boolean
        Return DialMyNumberFromAnyWhere(lblName.Text, sNumber.Trim, False, "")
    End Function

End Class
