''' <summary>
''' Turns database and form values into numbers, text and dates, and asks before deletions.
''' </summary>
Module modValidation
    Private msModuleName As String = "modValidation"

    ''' <summary>
    ''' The largest unit SecondsToText breaks a duration into.
    ''' </summary>
    Public Enum UpToUnit
        Seconds
        Minutes
        Hours
        Days
    End Enum

    ''' <summary>
    ''' The value as a number. Nothing, DBNull, blank or other text gives oDefault when that is
    ''' numeric, else 0: ("", "") gives 0, ("", 100) gives 100, ("12.5", "") gives 12.5.
    ''' </summary>
    Public Function MakeZeroIfNull(ByVal oValue As Object, Optional ByVal oDefault As Object = "") As Double
        MakeZeroIfNull = 0
        Try
            If IsNumeric(oValue) Then
                MakeZeroIfNull = CDbl(oValue)
            ElseIf IsNumeric(oDefault) Then
                MakeZeroIfNull = CDbl(oDefault)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MakeZeroIfNull", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' The value itself, or oDefault when it is Nothing, DBNull or empty text.
    ''' </summary>
    Public Function MakeBlankIfNull(ByVal oValue As Object, Optional ByVal oDefault As Object = "") As Object
        MakeBlankIfNull = oDefault
        Try
            If Not (oValue Is Nothing OrElse IsDBNull(oValue)) AndAlso oValue.ToString <> "" Then MakeBlankIfNull = oValue
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MakeBlankIfNull", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Asks Yes/No; True on Yes. An empty message asks a general question.
    ''' </summary>
    Public Function ConfirmDeletion(Optional ByVal sMessage As String = "") As Boolean
        ConfirmDeletion = False
        Try
            If sMessage = "" Then sMessage = "Are you sure you want to delete this?"
            ConfirmDeletion = (MsgBox(sMessage, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Delete") = MsgBoxResult.Yes)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ConfirmDeletion", ex.Message, Erl())
        End Try
    End Function

    Public Function ConfirmDelete(Optional ByVal sMessage As String = "") As Boolean
        Return ConfirmDeletion(sMessage)
    End Function

    ''' <summary>
    ''' How many times sCharacter occurs in sText: ("a b c", " ") gives 2.
    ''' </summary>
    Public Function CountNumberOfCharacters(ByVal sText As String, ByVal sCharacter As String) As Integer
        CountNumberOfCharacters = 0
        Try
            If sText = "" Or sCharacter = "" Then Exit Function
            CountNumberOfCharacters = (sText.Length - sText.Replace(sCharacter, "").Length) \ sCharacter.Length
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CountNumberOfCharacters", ex.Message, Erl())
        End Try
    End Function

    Public Function NumberOfCharacterInString(ByVal sText As String, ByVal sCharacter As String) As Integer
        Return CountNumberOfCharacters(sText, sCharacter)
    End Function

    ''' <summary>
    ''' A duration in words, from eUpTo down to seconds, leaving out zero parts: 5430 seconds up to
    ''' Hours gives "1 Hour, 30 Minutes, 30 Seconds", and 0 gives "0 Seconds".
    ''' </summary>
    Public Function SecondsToText(ByVal lSeconds As Long, Optional ByVal eUpTo As UpToUnit = UpToUnit.Days) As String
        SecondsToText = ""
        Try
            Dim aSize() As Long = {1, 60, 3600, 86400}
            Dim aName() As String = {"Second", "Minute", "Hour", "Day"}
            Dim lLeft As Long = lSeconds
            For i As Integer = eUpTo To 0 Step -1
                Dim lCount As Long = lLeft \ aSize(i)
                lLeft -= lCount * aSize(i)
                If lCount > 0 Then SecondsToText &= IIf(SecondsToText = "", "", ", ") & lCount & " " & aName(i) & IIf(lCount = 1, "", "s")
            Next
            If SecondsToText = "" Then SecondsToText = "0 Seconds"
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SecondsToText", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Seconds in the combo's chosen text, such as "15 Minutes" (900) or "1 Hour and 30 Minutes"
    ''' (5400). No choice gives 0.
    ''' </summary>
    Public Function SecondsFromSnoozeSelection(ByVal cbo As ComboBox) As Double
        SecondsFromSnoozeSelection = 0
        Try
            For Each sPart As String In Split(LCase(cbo.Text), " and ")
                Dim aWords() As String = sPart.Trim.Split(" "c)
                If aWords.Length < 2 Then Continue For
                Dim dUnit As Double = 0
                Select Case aWords(1).TrimEnd("s"c)
                    Case "second" : dUnit = 1
                    Case "minute" : dUnit = 60
                    Case "hour" : dUnit = 3600
                    Case "day" : dUnit = 86400
                    Case "week" : dUnit = 604800
                End Select
                SecondsFromSnoozeSelection += Val(aWords(0)) * dUnit
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SecondsFromSnoozeSelection", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Any readable date as year-first, 24-hour text with the parts asked for, such as
    ''' "2024-01-31 13:45" or "2024-01-31 13:45:10". A blank or unreadable value gives "", or the
    ''' current UTC time when bNowIfBlank is set.
    ''' </summary>
    Public Function DateTimeFromAnything(ByVal sAnything As String, ByVal bDate As Boolean, ByVal bTime As Boolean,
                                         ByVal bSeconds As Boolean, ByVal bNowIfBlank As Boolean) As String
        DateTimeFromAnything = ""
        Try
            Dim dValue As Date
            If IsDate(sAnything) Then
                dValue = CDate(sAnything)
            ElseIf bNowIfBlank Then
                dValue = Date.UtcNow
            Else
                Exit Function
            End If
            Dim sFormat As String = IIf(bDate, "yyyy-MM-dd", "")
            If bTime Then sFormat = (sFormat & " HH:mm" & IIf(bSeconds, ":ss", "")).Trim
            DateTimeFromAnything = Format(dValue, sFormat)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DateTimeFromAnything", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' A database date as "yyyy-MM-dd HH:mm:ss", moved from UTC to local time when bToLocalTime
    ''' is set. Text that is no date comes back unchanged.
    ''' </summary>
    Public Function DateFromDBToString(ByVal sDate As String, Optional ByVal bToLocalTime As Boolean = False) As String
        DateFromDBToString = sDate
        Try
            If IsDate(sDate) Then
                Dim dValue As Date = CDate(sDate)
                If bToLocalTime Then dValue = dValue.ToLocalTime
                DateFromDBToString = Format(dValue, "yyyy-MM-dd HH:mm:ss")
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DateFromDBToString", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' As DateFromDBToString, but blank, zero ("0000-00-00 ...") and other non-dates give "".
    ''' </summary>
    Public Function DateFromDatabaseToStringOrBlank(ByVal sDate As String, Optional ByVal bToLocalTime As Boolean = False) As String
        DateFromDatabaseToStringOrBlank = ""
        If IsDate(sDate) Then DateFromDatabaseToStringOrBlank = DateFromDBToString(sDate, bToLocalTime)
    End Function

    Public Function FileExists(ByVal sPath As String) As Boolean
        FileExists = False
        Try
            FileExists = System.IO.File.Exists(sPath)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FileExists", ex.Message, Erl())
        End Try
    End Function

End Module
