''' <summary>
''' Shows how many rows `snapshotlogs`.`tblentries` holds, with the earliest and latest creation
''' dates, and deletes rows created before a chosen date. On load the cutoff picker is set to 20
''' days before now and the totals are counted. Delete asks for confirmation, counts the rows older
''' than the cutoff, asks again with that number, runs the delete and then recounts. Each query step
''' switches the cursor with MouseWait/MouseGo and shows a yellow status that returns to "Done" in a
''' Finally block. Errors go to the error log with this module name and are not shown to the user.
''' </summary>
Public Class frmBackupsCleanUp
    Private msModuleName As String = "frmBackupsCleanUp"
    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Returns True only when the log write and label update finish; an omitted colour compares
    ''' equal to Nothing and resets the label to the ButtonFace background.
    ''' </summary>
    Function SetStatus(sText As String, Optional cBackColor As System.Drawing.Color = Nothing) As Boolean
        SetStatus = False
        Try
            WriteToProgramLog(sText)
            lblStatus.Text = sText
            If cBackColor = Nothing Then
                lblStatus.BackColor = Drawing.SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If
            ' Repainting at once lets the status appear before the blocking query that follows on
            ' the UI thread.
            lblStatus.Invalidate()
            Me.Refresh()
            SetStatus = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl())
        End Try
    End Function
    Private Sub frmBackupsCleanUp_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            dpBefore.Value = DateAdd(DateInterval.Day, -20, Now())
            LoadTheCount()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmBackupsCleanUp_Load", ex.Message, Erl())
        End Try
    End Sub

    Private Function LoadTheCount() As Boolean
        LoadTheCount = False
        Dim dt As New DataTable
        Try
            MouseWait(Me)
            SetStatus("Counting...", Drawing.Color.Yellow)
            Dim sSQL As String = ""

            ' The aggregate returns one row; with an empty table COUNT is 0 and the null MIN/MAX
            ' dates display as empty text.
            sSQL += " SELECT COUNT(`ID`) AS `Count`, MAX(`DateCreated`) AS `LastDate`, MIN(`DateCreated`) AS `FirstDate` "
            sSQL += " from `snapshotlogs`.`tblentries` "
            dt = RESTBigGet(sSQL)
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    txtCount.Text = dt.Rows(i)("Count").ToString
                    txtDateFrom.Text = dt.Rows(i)("FirstDate").ToString
                    txtDateTo.Text = dt.Rows(i)("LastDate").ToString
                Next
                LoadTheCount = True
            End If

            ' Reports success whenever no exception occurred, even if no row came back.
            LoadTheCount = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheCount", ex.Message, Erl())
        Finally
            dt.Dispose()
            dt = Nothing
            ' Runs in Finally, so the status and cursor reset even after an error.
            SetStatus("Done")
            MouseGo(Me)
        End Try
    End Function

    Private Sub cmdRefresh_Click(sender As Object, e As EventArgs) Handles cmdRefresh.Click
        LoadTheCount()
    End Sub

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        Try
            ' The first confirmation passes an empty message and the second includes the count, so
            ' a delete needs two confirmations.
            If ConfirmDelete("") Then
                Dim ctr As Long = CountWithDate()
                ' CountWithDate returns -1 only when its query threw, which keeps a failure apart
                ' from a genuine zero.
                If ctr < 0 Then
                    MsgBox("Unable to count the records to delete.")
                ElseIf ctr = 0 Then
                    MsgBox("Nothing To Delete!")
                Else
                    If ConfirmDelete("Are you sure you want to delete " & ctr & " record(s)?") Then
                        ' Recounts only when the delete reports success.
                        If DeleteMyEntries() Then LoadTheCount()
                    End If
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdDelete_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Function DeleteMyEntries() As Boolean
        DeleteMyEntries = False
        Dim dt As New DataTable
        Try
            MouseWait(Me)
            SetStatus("Deleting...", Drawing.Color.Yellow)
            Dim sSQL As String = ""

            sSQL += " Delete "
            sSQL += " from `snapshotlogs`.`tblentries` "
            ' Uses only the picker's date at midnight, so rows created on the chosen day itself
            ' are kept.
            sSQL += " WHERE (`DateCreated` < '" & Format(dpBefore.Value.Date, "yyyy-MM-dd") & " 00:00:00'); "
            ' Succeeds only when the update call returns exactly the string "1"; any other reply
            ' gives False.
            DeleteMyEntries = RESTUpdateFromQuery(sSQL) = "1"

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DeleteMyEntries", ex.Message, Erl())
        Finally
            dt.Dispose()
            dt = Nothing
            SetStatus("Done")
            MouseGo(Me)
        End Try
    End Function
    Private Function CountWithDate() As Long
        CountWithDate = 0
        Dim dt As New DataTable
        Try
            MouseWait(Me)
            SetStatus("Counting...", Drawing.Color.Yellow)
            Dim sSQL As String = ""

            sSQL += " SELECT COUNT(`ID`) AS `Count` "
            sSQL += " from `snapshotlogs`.`tblentries` "
            ' Same cutoff expression as the delete, so the count shown in the confirmation matches
            ' the rows the delete targets.
            sSQL += " WHERE (`DateCreated` < '" & Format(dpBefore.Value.Date, "yyyy-MM-dd") & " 00:00:00'); "

            dt = RESTBigGet(sSQL)
            If dt.Rows.Count > 0 Then
                For i = 0 To dt.Rows.Count - 1
                    ' The aggregate yields a single row, so the loop assigns its count once.
                    CountWithDate = CLng(MakeZeroIfNull(dt.Rows(i)("Count").ToString, ""))
                Next
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CountWithDate", ex.Message, Erl())
            CountWithDate = -1
        Finally
            dt.Dispose()
            dt = Nothing
            SetStatus("Done")
            MouseGo(Me)
        End Try
    End Function

End Class
