Public Class frmUpdate
    Private msModuleName As String = "frmUpdate"

    ' Downloads the file that gr_addon_versions names for the latest version, and runs it.
    Private Sub frmUpdate_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Try
            Dim sSource As String = goLatestViersion.LatestExeLocation
            Dim sTarget As String = System.IO.Path.Combine(Environ("temp"), System.IO.Path.GetFileName(New Uri(sSource).LocalPath))
            Dim oDownloader As New Downloader_Class(sSource, sTarget, ProgressBar1, lblStatus, True, True, False)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmUpdate_Shown", ex.Message, Erl())
        End Try
        Me.Close()
    End Sub

End Class
