' Holds frmCase2's per-instance fields and a constructor that builds its designer-made controls.
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.PowerPacks
Partial Public Class frmCase2

    Private msModuleName As String = "frmCase2"
    Private msID As String = ""
    Private mbFormIsOpening As Boolean = False

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
