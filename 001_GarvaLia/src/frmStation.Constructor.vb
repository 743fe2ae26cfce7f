Imports CandyWrapper.CandyWrapper
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmStation
    Inherits System.Windows.Forms.Form

    'Module level constants
    Private msModuleName As String = "frmStation"
    'Class level variables
    Private mbOK As Boolean = False

    ' used to form (move/size/toolTip) the form and controls
    Private moTransparent As New TransparentMoveResize_class(Me)

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is still disposed even if disposing the component list
        ' throws.
        Try
            ' Components are released only on explicit disposal; the list stays Nothing when the
            ' designer added none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
