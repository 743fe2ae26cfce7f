Public Class frmPhoneSystemsActiveStatus
    Private msModuleName As String = "frmPhoneSystemsActiveStatus"
    Private msUserName As String, msUserPassword As String, msURL As String, mbIsPro As Boolean

    ' Shows the phone system's own status page, logged in with its user name and password.
    Public Function LoadTheForm(ByVal ID As String, ByVal sAccount As String, ByVal sModel As String, ByVal sURL As String,
                                ByVal sUserName As String, ByVal sUserPassword As String, ByRef CallingForm As Form) As Boolean
        LoadTheForm = False
        Try
            Me.Text = sAccount
            lblID.Text = ID
            lblModel.Text = sModel
            msURL = sURL
            msUserName = sUserName
            msUserPassword = sUserPassword
            ' The Pro models log in through their page's form, the others through the address.
            mbIsPro = sModel.ToUpper.Contains("200D")
            Me.MdiParent = CallingForm.MdiParent
            Me.Show()
            LoadTheForm = ShowTheStatus()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
    End Function

    Private Function ShowTheStatus() As Boolean
        ShowTheStatus = False
        Try
            lblStatus.Text = "Connecting to " & msURL & " ..."
            Me.Refresh()
            Dim sHTTP As String = msURL.Substring(0, InStr(msURL, "//") + 1)
            Dim sWithCredentials As String = sHTTP & msUserName & ":" & msUserPassword & "@" & msURL.Substring(sHTTP.Length)
            ShowTheStatus = NavigateToPhoneSystem(WebBrowser1, msUserName, msUserPassword, sWithCredentials, msURL, mbIsPro)
            lblStatus.Text = IIf(ShowTheStatus, "Live", "The phone system's page did not load")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ShowTheStatus", ex.Message, Erl())
        End Try
    End Function

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        WebBrowser1.Tag = WebBrowser1.Url.ToString()
    End Sub

    Private Sub WebBrowser1_Navigating(sender As Object, e As WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating
        WebBrowser1.Tag = ""
    End Sub

    Private Sub cmdReload_Click(sender As Object, e As EventArgs) Handles cmdReload.Click
        ShowTheStatus()
    End Sub

End Class
