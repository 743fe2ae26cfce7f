Public Class frmMain
    Private msModuleName As String = "frmMain"

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadProgramSettings()
            EstablishProperProtocol()
            KeepMainFormBounds()
            If CheckForNewVersion() Then
                If MsgBox("A new version of " & My.Application.Info.AssemblyName & " is available. Install it now?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then frmUpdate.ShowDialog(Me)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmMain_Load", ex.Message, Erl())
        End Try
    End Sub

    Private Sub frmMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        KeepMainFormBounds()
    End Sub

    ' LoadFormPosition keeps the MDI children inside these bounds.
    Private Sub KeepMainFormBounds()
        giMainFormTop = Me.Top
        giMainFormLeft = Me.Left
        giMainFormWidth = Me.Width
        giMainFormHeight = Me.Height
    End Sub

    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' frmClosing ends the program once it has shown itself.
        If Not frmClosing.Visible Then
            e.Cancel = True
            frmClosing.Show()
        End If
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        frmSettings.LoadTheForm()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

End Class
