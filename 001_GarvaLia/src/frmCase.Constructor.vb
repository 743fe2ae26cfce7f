' Windows Forms form whose constructor builds its controls through InitializeComponent, and whose
' Dispose frees the components container when disposing, then always runs the base Dispose.
Partial Public Class frmCase
    Inherits System.Windows.Forms.Form

    Private msModuleName As String = "frmCase"

    Private mbSaved As Boolean = False
    Private mbOK As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
