Public Class TransparentMoveResize_class

    Private WithEvents moMyForm As Form

    Public Property MyForm As Form
        Get
            Return moMyForm
        End Get
        Set(value As Form)
            moMyForm = value
        End Set
    End Property

    Public Sub New(ByRef FormToAffect As Form)
        moMyForm = FormToAffect
    End Sub

    Private Sub moMyForm_Activated(sender As Object, e As EventArgs) Handles moMyForm.Activated
        moMyForm.Opacity = 1
    End Sub

    Private Sub moMyForm_ClientSizeChanged(sender As Object, e As EventArgs) Handles moMyForm.ClientSizeChanged
        moMyForm.Opacity = 1
    End Sub

    Private Sub moMyForm_Move(sender As Object, e As EventArgs) Handles moMyForm.Move
        moMyForm.Opacity = 0.5
    End Sub

    Private Sub moMyForm_Resize(sender As Object, e As EventArgs) Handles moMyForm.Resize
        moMyForm.Opacity = 0.5
    End Sub

    Private Sub moMyForm_ResizeEnd(sender As Object, e As EventArgs) Handles moMyForm.ResizeEnd
        moMyForm.Opacity = 1
    End Sub

    Private Sub moMyForm_Validated(sender As Object, e As EventArgs) Handles moMyForm.Validated
        moMyForm.Opacity = 1
    End Sub
    Private Sub moMyForm_GotFocus(sender As Object, e As EventArgs) Handles moMyForm.GotFocus
        moMyForm.Opacity = 1
    End Sub
End Class
