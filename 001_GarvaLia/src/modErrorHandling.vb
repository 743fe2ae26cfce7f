Imports System
Imports System.Data.SqlClient
Imports System.IO


''' <summary>
''' Builds an error report with timestamp, module, routine, line number and message, echoes it to
''' debug output, and appends it to ErrorLog.txt in the application's directory. Returns True only
''' after the text is written, flushed and the file closed; any exception along the way is caught
''' and reported as False.
''' </summary>
Module modErrorHandling
    '================================================
    ' Error Handling
    '================================================
    Public Function WriteToErrorLog(ByVal sModulemName As String, ByVal sRoutine As String, ByVal sText As String, Optional ByVal ERL As Long = 0) As Boolean
        ' Starts as False so any path that does not reach the final assignment reports failure.
        WriteToErrorLog = False
        Try
            Dim ErrorText As String = ""
            ErrorText = ErrorText + "Date/Time: " + Format(Now, "yyyy-MM-dd HH:mm:ss") + vbNewLine
            ErrorText = ErrorText + "Module Name: " + sModulemName + vbNewLine
            ErrorText = ErrorText + "Routine: " + sRoutine + vbNewLine
            ' When the caller passes no line number, the optional default makes the entry read 0.
            ErrorText = ErrorText + "Line Number: " + CStr(ERL) + vbNewLine
            ErrorText = ErrorText + "Message: " + sText + vbNewLine
            ErrorText = ErrorText + "----------------------------------------------" + vbNewLine + vbNewLine
            Debug.Print(ErrorText)
            Dim MyStreamWriter As StreamWriter
            Dim sErrorLogFile As String = My.Application.Info.DirectoryPath + "\ErrorLog.txt"
            Dim fi As New FileInfo(sErrorLogFile)

            ' Open file 
            If (fi.Exists = True) Then
                MyStreamWriter = File.AppendText(sErrorLogFile)
            Else
                MyStreamWriter = File.CreateText(sErrorLogFile)
            End If
            ' The entry already ends with two line breaks, and this adds a third, leaving blank
            ' lines between entries.
            MyStreamWriter.Write(ErrorText + vbNewLine)
            MyStreamWriter.Flush()
            ' Closing releases the file handle so the next call can open the log again.
            MyStreamWriter.Close()
            MyStreamWriter = Nothing

            WriteToErrorLog = True
        Catch ex As Exception
            ' Errors from building the path or writing the file stop here, and the caller only
            ' sees False.
            WriteToErrorLog = False
        End Try
    End Function

End Module
