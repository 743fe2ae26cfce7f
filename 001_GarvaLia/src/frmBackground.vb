Public Class frmBackground
    Private msModuleName As String = "frmBackground"

    ' Fills the main window behind the other screens with the background image of frmOptions.
    Private Sub frmBackground_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        Try
            If Not Me.Visible Then Exit Sub
            If Me.MdiParent Is Nothing Then Me.MdiParent = frmMain
            Me.Dock = DockStyle.Fill
            Me.SendToBack()
            If FileExists(gsBackgroundImage) Then Me.BackgroundImage = Image.FromFile(gsBackgroundImage)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmBackground_VisibleChanged", ex.Message, Erl())
        End Try
    End Sub

End Class
