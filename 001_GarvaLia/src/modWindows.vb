''' <summary>
''' File dialogs, other programs and their windows, and waiting without freezing the forms.
''' </summary>
Module modWindows
    Private msModuleName As String = "modWindows"

    ''' <summary>
    ''' Lets the user pick a file, starting at the box's path or else at sSuggested. The chosen
    ''' path goes into txtTarget; False when cancelled. sFilter is a pattern or a file name.
    ''' </summary>
    Public Function BrowseMeAFile(ByVal ofd As FileDialog, ByVal txtTarget As TextBox, ByVal sFilter As String, ByVal sSuggested As String) As Boolean
        BrowseMeAFile = False
        Try
            Dim sStart As String = IIf(txtTarget.Text <> "", txtTarget.Text, sSuggested)
            ofd.Filter = sFilter & "|" & sFilter
            ofd.FileName = ""
            If sStart <> "" Then
                ofd.InitialDirectory = System.IO.Path.GetDirectoryName(sStart)
                ofd.FileName = System.IO.Path.GetFileName(sStart)
            End If
            If ofd.ShowDialog = DialogResult.OK Then
                txtTarget.Text = ofd.FileName
                BrowseMeAFile = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "BrowseMeAFile", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Starts a program; True once it started. bWaitUntilReady waits (at most 30 s) until it
    ''' is ready for input, not until it ends.
    ''' </summary>
    Public Function RunMyProccess(ByVal sPath As String, Optional ByVal sArguments As String = "", Optional ByVal bWaitUntilReady As Boolean = False,
                                  Optional ByVal bHidden As Boolean = False, Optional ByVal sWorkingFolder As String = "",
                                  Optional ByVal bAsAdministrator As Boolean = False) As Boolean
        RunMyProccess = False
        Try
            Dim oStartInfo As New ProcessStartInfo(sPath, sArguments)
            If bHidden Then oStartInfo.WindowStyle = ProcessWindowStyle.Hidden
            If sWorkingFolder <> "" Then oStartInfo.WorkingDirectory = sWorkingFolder
            If bAsAdministrator Then oStartInfo.Verb = "runas"
            Dim oProcess As Process = Process.Start(oStartInfo)
            RunMyProccess = True
            If bWaitUntilReady AndAlso oProcess IsNot Nothing Then oProcess.WaitForInputIdle(30000)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RunMyProccess", ex.Message, Erl())
        End Try
    End Function

    Public Function ProcessNameIsRunning(ByVal sProcessName As String) As Boolean
        ProcessNameIsRunning = False
        Try
            ProcessNameIsRunning = Process.GetProcessesByName(sProcessName).Length > 0
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ProcessNameIsRunning", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Brings the first window of the named process to the front; False when none has a window.
    ''' </summary>
    Public Function ActivateMyProcess(ByVal sProcessName As String) As Boolean
        ActivateMyProcess = False
        Try
            For Each oProcess As Process In Process.GetProcessesByName(sProcessName)
                If oProcess.MainWindowHandle <> IntPtr.Zero Then
                    AppActivate(oProcess.Id)
                    ActivateMyProcess = True
                    Exit For
                End If
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ActivateMyProcess", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Sends the text as one UDP datagram to a program on this machine.
    ''' </summary>
    Public Function SendUdpMessage(ByVal sMessage As String, ByVal iPort As Integer) As Boolean
        SendUdpMessage = False
        Try
            Dim aBytes() As Byte = System.Text.Encoding.ASCII.GetBytes(sMessage)
            Using oClient As New System.Net.Sockets.UdpClient
                oClient.Send(aBytes, aBytes.Length, "127.0.0.1", iPort)
            End Using
            SendUdpMessage = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SendUdpMessage", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Waits the given seconds while the forms keep handling their events.
    ''' </summary>
    Public Sub Wait(ByVal WaitInSeconds As Integer)
        Try
            Dim sw As New Stopwatch()
            sw.Start()
            Do While sw.ElapsedMilliseconds < WaitInSeconds * 1000
                Application.DoEvents()
                System.Threading.Thread.Sleep(10)
            Loop
            sw.Stop()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Wait", ex.Message, Erl())
        End Try
    End Sub

End Module
