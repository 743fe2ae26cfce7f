''' <summary>
''' A form for editing program settings that are kept in global variables. On load and on reload, it
''' calls LoadProgramSettings and then LoadControls. Save copies the background image text into
''' gsBackgroundImage, persists the settings with SaveProgramSettings, and closes the form. Apply
''' copies the same value and shows or hides frmBackground immediately, without persisting anything.
''' Every handler except Cancel catches exceptions and logs them, passing the module and method
''' names.
''' </summary>
Public Class frmOptions
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Passed as the first argument to every WriteToErrorLog call in this form.
    ''' </summary>
    Private msModuleName As String = "frmOptions"
    Private moTransparent As TransparentMoveResize_class = New TransparentMoveResize_class(Me)

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call LoadProgramSettings()
            Call LoadControls()

        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "frmOptions_Load", ex.Message, Erl())
        End Try
    End Sub

    Private Sub LoadControls()
        Try


        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "LoadControls", ex.Message, Erl())
        End Try
    End Sub
    ''' <summary>
    ''' Only the background image path goes to a global; cmdApply_Click reads the checkbox directly.
    ''' </summary>
    Private Sub ControlsToGlobalVariables()
        Try
            gsBackgroundImage = txtBackgroundImage.Text
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "LoadControls", ex.Message, Erl())
        End Try
    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try
            ' The global must be set before SaveProgramSettings so the saved settings include the
            ' text box value; an exception in either call skips Close, leaving the form open.
            Call ControlsToGlobalVariables()
            Call SaveProgramSettings()
            Me.Close()
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "cmdSave_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdReLoad_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReLoad.Click
        Try
            ' Repeats the same two-step sequence used when the form loads.
            Call LoadProgramSettings()
            Call LoadControls()
        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "cmdReLoad_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Closes without copying controls to globals or saving.
        Me.Close()
    End Sub

    Private Sub cmdConnectREST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConnectREST.Click
        Try
            ' The Finally block restores the default cursor even when RESTCheck throws.
            Me.Cursor = Cursors.WaitCursor
            ' Green means RESTCheck returned True; pink covers both a False result and an
            ' exception, which is also logged.
            If RESTCheck(System.Net.SecurityProtocolType.SystemDefault, -2, -2) Then
                cmdConnectREST.BackColor = Color.LightGreen
            Else
                cmdConnectREST.BackColor = Color.LightPink
            End If
        Catch ex As Exception
            cmdConnectREST.BackColor = Color.LightPink
            Call WriteToErrorLog(msModuleName, "cmdConnectREST_Click", ex.Message, Erl())
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub cmdApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdApply.Click
        Try
            Call ControlsToGlobalVariables()
            ' The visibility change takes effect immediately but is persisted only if Save is used
            ' afterwards.
            If chkBackgroundImage.Checked Then
                frmBackground.Visible = True
            Else
                frmBackground.Visible = False
            End If

        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "cmdApply_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdBackgroundImage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBackgroundImage.Click
        Try

        Catch ex As Exception
            Call WriteToErrorLog(msModuleName, "cmdBackgroundImage_Click", ex.Message, Erl())
        End Try
    End Sub
End Class
