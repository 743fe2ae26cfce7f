Imports System.ComponentModel
Imports System.Net
''' <summary>
''' Downloads a URL to a file entirely inside its constructor, blocking the caller while pumping UI
''' messages, showing progress on the given bar and status on the given label, and optionally
''' launching the downloaded file.
''' </summary>
Public Class Downloader_Class

    Private msModuleName As String = "Downloader_class"
    Private WithEvents wc As New WebClient()
    ''' <summary>
    ''' The progress bar and status label are late-bound Object, so any control with Visible and
    ''' Value, or Text, BackColor and Invalidate, works; a mismatch only shows up at run time as a
    ''' logged exception.
    ''' </summary>
    Private moProgressbar
    Private moStatusLabel
    ''' <summary>
    ''' Set only by the completion handler; the constructor reads it after the wait loop to skip
    ''' running a failed download.
    ''' </summary>
    Private mbDownloadFailed As Boolean = False

    ''' <summary>
    ''' Spins for the given seconds while calling DoEvents, so the UI repaints and WebClient events
    ''' are handled during the pause; 1 second loops until 1000 ms have elapsed.
    ''' </summary>
    Private Sub Wait(WaitInSeconds As Integer)
        Try
            Dim sw As New Stopwatch()
            sw.Start()
            Do While sw.ElapsedMilliseconds < WaitInSeconds * 1000
                Application.DoEvents()
            Loop
            sw.Stop()
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Every status change also pauses one second so the message stays readable; the omitted
    ''' argument is an empty Color, which falls back to the normal control background.
    ''' </summary>
    Private Function SetStatus(sText As String, Optional cBackColor As Color = Nothing) As Boolean
        Dim bReturn As Boolean = False
        Try
            moStatusLabel.Text = sText
            If cBackColor = Nothing Then
                moStatusLabel.BackColor = SystemColors.Control
            Else
                moStatusLabel.BackColor = cBackColor
            End If
            moStatusLabel.Invalidate()
            Wait(1)
            bReturn = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl())
        End Try
        Return bReturn
    End Function

    Public Sub New(sSourceURL As String, sTarget As String, ByRef oProgressBar As Object, ByRef oStatusLabel As Object, Optional DeleteTargetBefore As Boolean = True, Optional RunTargetAfter As Boolean = False, Optional WaitForRun As Boolean = False)
        Try
            moProgressbar = oProgressBar
            moStatusLabel = oStatusLabel
            If DeleteTargetBefore = True Then
                If System.IO.File.Exists(sTarget) Then
                    SetStatus("Deleting " & sTarget & "...", Color.Yellow)
                    System.IO.File.Delete(sTarget)
                End If
            End If
            SetStatus("Downloading...", Color.Yellow)
            Dim uriToDownload As New Uri(sSourceURL)
            ' A HEAD probe runs first; if the URL is unreachable, the label turns pink and the
            ' constructor returns without starting the download.
            If URLExists(sSourceURL) Then
10:             wc.DownloadFileAsync(uriToDownload, sTarget)
            Else
                SetStatus("Cannot Reach URL.", Color.LightPink)
                Exit Sub
            End If
            ' Polls once per second; the completion handler runs during Wait's DoEvents, so
            ' mbDownloadFailed is already set when it is checked below.
            Do While Not wc Is Nothing And wc.IsBusy
11:             Wait(1)
            Loop
            If mbDownloadFailed Then
                Exit Sub
            End If
12:         If RunTargetAfter Then
                SetStatus("Running Download...", Color.Yellow)
                ' A path containing a drive separator goes through RunMyProccess, which receives
                ' WaitForRun; anything else is passed to Process.Start.
                If sTarget.Contains(":\") Then
                    RunMyProccess(sTarget, "", WaitForRun, False, "", False)
                Else
                    System.Diagnostics.Process.Start(sTarget)
                End If
            End If
            SetStatus("Download Done.")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "New", ex.Message, Erl())
        Finally
        End Try
    End Sub

    Private Sub wc_DownloadProgressChanged(ByVal sender As Object, ByVal e As System.Net.DownloadProgressChangedEventArgs) Handles wc.DownloadProgressChanged
        Try
            ' Only 1 to 99 percent shows the bar; 0 and 100 hide it and reset the value.
            If e.ProgressPercentage > 0 And e.ProgressPercentage < 100 Then

                moProgressbar.Visible = True
                moProgressbar.Value = e.ProgressPercentage

            Else
                moProgressbar.Visible = False
                moProgressbar.Value = 0
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "wc_DownloadProgressChanged", ex.Message, Erl())
        End Try
    End Sub

    Private Sub wc_DownloadFileCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs) Handles wc.DownloadFileCompleted
        Try
            moProgressbar.Visible = False
            moProgressbar.Value = 0
            ' An error and a cancellation both count as failure.
            If e.Error IsNot Nothing OrElse e.Cancelled Then
                mbDownloadFailed = True
                SetStatus("Download Failed.", Color.LightPink)
            Else
                SetStatus("Download Complete.")
            End If
            Me.Finalize()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "wc_DownloadFileCompleted", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Sends a HEAD request and returns True only when the status name is OK; error statuses make
    ''' GetResponse throw, so they return False, and so do network failures.
    ''' </summary>
    Private Function URLExists(url As String) As Boolean
        Dim request As WebRequest
        Dim response As HttpWebResponse
        request = WebRequest.Create(url)

        request.Method = "HEAD"
        Try
            response = request.GetResponse()
            If response.StatusCode.ToString() = "OK" Then
                URLExists = True
            Else
                URLExists = False
            End If
            response.Close()
        Catch
            URLExists = False
        End Try
    End Function
End Class
