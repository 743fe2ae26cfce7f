''' <summary>
''' Shows a closing notice centred over frmMain, then stops the whole application with End on the
''' first tick of TimerClosing. If positioning throws, the empty Catch swallows the error and the
''' timer is never enabled.
''' </summary>
Public Class frmClosing


    Private Sub frmClosing_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            Me.Left = CInt(frmMain.Left + ((frmMain.Width - Me.Width) / 2))
            Me.Top = CInt(frmMain.Top + ((frmMain.Height - Me.Height) / 2))

            TimerClosing.Enabled = True ' set timer to close the application

        Catch ex As Exception
        End Try

    End Sub

    Private Sub TimerClosing_Tick(sender As System.Object, e As System.EventArgs) Handles TimerClosing.Tick

        End

    End Sub

End Class
