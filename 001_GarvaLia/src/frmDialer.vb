Public Class frmDialer
    Private msModuleName As String = "frmDialer"
    Private mbAutoDial As Boolean

    ' Shows who is called and the number; dials at once with AutoDial, else when Dial is clicked.
    ' True once the desk phone took the number.
    Public Function LoadTheForm(ByVal sName As String, ByVal sNumber As String, ByVal AutoDial As Boolean) As Boolean
        LoadTheForm = False
        Try
            lblName.Text = sName
            txtNumber.Text = sNumber
            mbAutoDial = AutoDial
            LoadTheForm = (Me.ShowDialog = DialogResult.OK)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
    End Function

    Private Sub frmDialer_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        If mbAutoDial Then cmdDial.PerformClick()
    End Sub

    Private Sub cmdDial_Click(sender As Object, e As EventArgs) Handles cmdDial.Click
        lblStatus.Text = "Dialing " & txtNumber.Text & " ..."
        lblStatus.Refresh()
        If DialTheNumber(txtNumber.Text) Then
            Me.DialogResult = DialogResult.OK
        Else
            lblStatus.Text = "The number was not dialled."
        End If
    End Sub

    ' Asks the desk phone at gsPhoneIP, logged in as gsPhoneUserName, to dial gsPhonePrefix and the number.
    Protected Overridable Function DialTheNumber(ByVal sNumber As String) As Boolean
        DialTheNumber = False
        Try
            Dim sDial As String = Uri.EscapeDataString(gsPhonePrefix & sNumber)
            Dim sUrl As String = "http://" & gsPhoneIP
            If gbUseFortinetPhone Then
                sUrl &= "/cgi-bin/api-make_call?phonenumber=" & sDial & "&account=0&password=" & Uri.EscapeDataString(gsPhonePassword)
            Else
                sUrl &= "/servlet?key=number=" & sDial
            End If
            Using wc As New Net.WebClient
                wc.Credentials = New Net.NetworkCredential(gsPhoneUserName, gsPhonePassword)
                wc.DownloadString(sUrl)
            End Using
            DialTheNumber = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DialTheNumber", ex.Message, Erl())
        End Try
    End Function

End Class
