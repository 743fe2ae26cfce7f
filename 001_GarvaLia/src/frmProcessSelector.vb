Public Class frmProcessSelector
    Private msModuleName As String = "frmProcessSelector"

    ' Lists the running processes; OK puts the picked name in ProcessName.
    Public Function LoadTheForm(ByRef ProcessName As String) As Boolean
        LoadTheForm = False
        Try
            lstProcesses.Items.Clear()
            For Each p As Process In Process.GetProcesses
                If Not lstProcesses.Items.Contains(p.ProcessName) Then lstProcesses.Items.Add(p.ProcessName)
            Next
            lstProcesses.SelectedItem = ProcessName
            If Me.ShowDialog = DialogResult.OK AndAlso lstProcesses.SelectedItem IsNot Nothing Then
                ProcessName = lstProcesses.SelectedItem.ToString
                LoadTheForm = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
    End Function

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click, lstProcesses.DoubleClick
        Me.DialogResult = DialogResult.OK
    End Sub

End Class
