''' <summary>
''' Soft-phone dialing, call logging and reading data from the phone system's web page.
''' </summary>
Module modPhone

#Region "Declarations"

    Private msModuleName As String = "modPhone"   ' Name of this module
    ''' <summary>
    ''' Reads labels under element ext-gen71 of the loaded page. Each value is the label directly
    ''' after the one holding the caption. The result is always False; the filled fields of
    ''' MySystemInfo are the real output.
    ''' </summary>
    Public Function GetSystemInfoFromPro(ByRef MySystemInfo As modProgram.SystemInfo_struc, ByRef MyWebBrowser As WebBrowser) As Boolean
        ' Get key info and return it in a usable system info structure
        Dim bRetVal As Boolean = False
        Try
            Dim iLabelIndexStart As Integer = 0
            ' A missing ext-gen71 element, or a caption in the last label, raises an exception.
            ' Fields already set are kept.
            For i As Integer = 0 To MyWebBrowser.Document.GetElementById("ext-gen71").GetElementsByTagName("label").Count - 1
                If MyWebBrowser.Document.GetElementById("ext-gen71").GetElementsByTagName("label").Item(i).OuterText.ToUpper.Contains("SERIAL NUMBER") Then
                    iLabelIndexStart = i
                    MySystemInfo.SerialNumber = MyWebBrowser.Document.GetElementById("ext-gen71").GetElementsByTagName("label").Item(i + 1).OuterText
                    Exit For
                End If
            Next

            ' Get the date and time for the last time this system fell over in a crumpled heap
            ' Last reboot - e.g. Tue 11 Jul 12:31 - OuterText
            ' Parse the key space between each item
            ' The value is Day, Namber, Time
            ' e.g. Tue 11 Jul 20:39
            For i As Integer = 0 To MyWebBrowser.Document.GetElementById("ext-gen71").GetElementsByTagName("label").Count - 1
                If MyWebBrowser.Document.GetElementById("ext-gen71").GetElementsByTagName("label").Item(i).OuterText.ToUpper.Contains("REBOOT TIME") Then
                    iLabelIndexStart = i
                    Dim MyOuterText As String = MyWebBrowser.Document.GetElementById("ext-gen71").GetElementsByTagName("label").Item(i + 1).OuterText
                    ' The text must follow "Ddd dd Mon yyyy hh:mm " with a space after the time.
                    ' The spaces then sit at 4, 7, 11, 16 and 22. These 1-based InStr positions
                    ' serve directly as 0-based Substring starts for the token after each space.
                    Dim iPostion1 = InStr(MyOuterText, " ")
                    Dim iPostion2 = InStr(iPostion1 + 1, MyOuterText, " ")
                    Dim iPostion3 = InStr(iPostion2 + 1, MyOuterText, " ")
                    Dim iPostion4 = InStr(iPostion3 + 1, MyOuterText, " ")
                    Dim iPostion5 = InStr(iPostion4 + 1, MyOuterText, " ")

                    ' The day is read as 3 characters and trimmed, so it must be two digits. A
                    ' one-digit day would take part of the month and fail CInt.
                    Dim iDay = CInt(MyOuterText.Substring(iPostion1, 3).Trim)
                    Dim sMonth As String = MyOuterText.Substring(iPostion2, 4).Trim
                    Dim iYear = CInt(MyOuterText.Substring(iPostion3, 4).Trim)
                    ' With no fifth space, iPostion5 is 0, the length turns negative and Substring
                    ' throws.
                    Dim sTime As String = MyOuterText.Substring(iPostion4, iPostion5 - iPostion4).Trim

                    Dim MyDateTime As Date
                    ' The date and time are joined as text and converted back to Date, so both
                    ' parts must round-trip in the current culture. A month number of 0 makes
                    ' DateSerial roll back to December of the year before.
                    MyDateTime = DateSerial(iYear, MonthNumberFromText(sMonth), iDay) & " " & CDate(sTime)
                    ' Stored as text in the yyyy-MM-dd HH:mm:ss form that MySQL datetime accepts.
                    MySystemInfo.last_reboot = Format(MyDateTime, "yyyy-MM-dd HH:mm:ss")
                    Exit For
                End If

            Next


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReadSystemInfoFromPro", ex.Message, Erl)
        End Try

        Return bRetVal
    End Function

    ''' <summary>
    ''' Replaces only the characters listed; every other character passes through unchanged. A
    ''' Nothing argument is logged and gives "".
    ''' </summary>
    Public Function RemoveAccents(ByVal sText As String) As String
        Dim sRetVal As String = ""

        Try

            sRetVal = sText.Replace("é", "e").Replace("É", "E").Replace("â", "a").Replace("Ç", "C") _
                           .Replace("ä", "a").Replace("â", "a").Replace("à", "a").Replace("ç", "c") _
                           .Replace("ê", "e").Replace("ë", "e").Replace("è", "e") _
                           .Replace("ï", "i").Replace("î", "i") _
                           .Replace("ô", "o").Replace("ö", "o").Replace("Ö", "O") _
                           .Replace("Ü", "U")

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RemoveAccents", ex.Message, Erl())
        End Try

        Return sRetVal

    End Function
    ''' <summary>
    ''' Matches English and French month fragments. Tests run in order and a later match overwrites
    ''' an earlier one, so any text containing "DE" ends as 12. No match gives 0.
    ''' </summary>
    Public Function MonthNumberFromText(ByVal sText As String) As Integer
        Dim iRetVal As Integer = 0

        Try

            Dim InputString As String = RemoveAccents(sText).ToUpper
            If InputString.Contains("JAN") Then iRetVal = 1
            If InputString.Contains("FE") Then iRetVal = 2
            If InputString.Contains("MAR") Then iRetVal = 3
            If InputString.Contains("RIL") Or InputString.Contains("APR") Then iRetVal = 4
            If InputString.Contains("MAI") Or InputString.Contains("MAY") Then iRetVal = 5
            If InputString.Contains("UIN") Or InputString.Contains("UNE") Or InputString.Contains("JUN") Then iRetVal = 6
            If InputString.Contains("JUIL") Or InputString.Contains("JUL") Then iRetVal = 7
            If InputString.Contains("AO") Or InputString.Contains("AUG") Then iRetVal = 8
            If InputString.Contains("SEP") Then iRetVal = 9
            If InputString.Contains("OC") Then iRetVal = 10
            If InputString.Contains("NO") Then iRetVal = 11
            If InputString.Contains("DE") Then iRetVal = 12

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MonthNumberFromText", ex.Message, Erl())
        End Try

        Return iRetVal

    End Function

    ''' <summary>
    ''' Brings the soft phone forward and types prefix, number and Enter into whatever window then
    ''' has focus. When the phone is not running, it is started and the user must confirm. Cancel,
    ''' or a second failed activation, gives False.
    ''' </summary>
    Public Function DialViaSoftPhone(ByVal sNumber As String) As Boolean
        Dim bRetVal As Boolean = False
        Try

            ' Try to dial the phone
            If ActivateMyProcess(gsSoftPhoneProcessName) Then

                ' SendKeys treats + ^ % ~ ( ) { } [ ] as commands, so each of these in the number
                ' is wrapped in braces to be typed as plain text.
                SendKeys.SendWait(gsPhonePrefix & EscapeForSendKeys(sNumber))
                SendKeys.SendWait(vbCr)
                bRetVal = True
            Else
                RunMyProccess(gsSoftPhonePath, "", True, False, "", False)
                If MsgBox("Wait for the SoftPhone to be loaded and ready, then press OK", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
                    ' Try to dial the phone
                    If ActivateMyProcess(gsSoftPhoneProcessName) Then

                        SendKeys.SendWait(gsPhonePrefix & EscapeForSendKeys(sNumber))
                        SendKeys.SendWait(vbCr)
                        bRetVal = True
                    End If

                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DialViaSoftPhone", ex.Message, Erl)
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Numbers starting 514 or 438 are dialed exactly as given. Others use a saved dial-as number.
    ''' Without one, or with AskAgain set, 450 numbers ask whether to prefix 1 and save the choice.
    ''' Every other prefix gets 1 added without asking.
    ''' </summary>
    Public Function DialMyNumberFromAnyWhere(ByVal sName As String, ByVal sNumber As String,
                                             ByVal IsAContact As Boolean, ByVal sAccountID As String,
                                             Optional ByVal sContactID As String = "NULL",
                                             Optional ByVal AskAgain As Boolean = False) As Boolean
        Dim bRetVal As Boolean = False
        Try
            ' Get RID OF EVERYTHING IN THIS NUMBER after the first space or comma
            Dim sAppend As String = ""
            If sNumber.Contains(",") Then
                sAppend = sNumber.Substring(InStr(sNumber, ",") - 1)
            End If
            Dim sProperNumber As String = ""
            ' A number shorter than 3 characters throws here, and the call returns False. Leading
            ' spaces or brackets are part of the compared prefix.
            Dim MyStart As String = sNumber.Substring(0, 3)
            ' Will this number have a 1 at the start of the number?
            If MyStart = "514" Or MyStart = "438" Then
                sProperNumber = sNumber

            Else
                ' check to see if this is ninjadial and if we are using it
                ' add it here
                Dim sNumberOnly As String = sNumber.Substring(0, sNumber.Length - sAppend.Length)
                sProperNumber = GetDialAsNumber(sNumber)
                If sProperNumber = "" Or sProperNumber = CStr(False) Or AskAgain Then     ' Security anyone 
                    If MyStart = "450" Or AskAgain Then ' This 450 and 438 are MY numbers, maybe it should be the area of Montreal
                        Dim MyMessage As String = ""
                        MyMessage += "You are calling: " & sName & vbNewLine
                        MyMessage += "The Number is: " & sNumber & vbNewLine
                        MyMessage += vbNewLine
                        MyMessage += "Do you want to dial 1 (for long distance)?" & vbNewLine
                        Dim MyMsgBoxResult As MsgBoxResult = MsgBox(MyMessage, MsgBoxStyle.YesNoCancel)
                        If MyMsgBoxResult = MsgBoxResult.Yes Then
                            sProperNumber = "1" & sNumberOnly
                        ElseIf MyMsgBoxResult = MsgBoxResult.Cancel Then
                            ' Cancel leaves the result False with nothing saved, dialed or logged.
                            Exit Try ' This is a cancel - not a NO choice - so we should still exit 
                        Else
                            sProperNumber = sNumberOnly
                        End If

                        If SetDialAsNumber(sAccountID, sNumber, sProperNumber, sName) Then
                            ' Add the Number to MY dialer.
                        End If
                    Else
                        sProperNumber = "1" & sNumberOnly
                    End If
                Else
                    ' Just dial the NINJAdial number.
                End If
                ' Add any appendage here
                sProperNumber = sProperNumber & sAppend
            End If
            If sProperNumber = "" Then
                Exit Try
            End If
            ' The call is logged only when dialing reported success.
            If DoTheDial(sName, sProperNumber) Then
                AddPhoneCallToDB(sName, sProperNumber, IsAContact, sAccountID, sContactID)
                bRetVal = True
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        Return bRetVal
    End Function
    ''' <summary>
    ''' Strips spaces, dashes, brackets and everything from the first comma, then looks the number
    ''' up by name. Not found gives "". An exception returns the text "False".
    ''' </summary>
    Public Function GetDialAsNumber(ByVal sNumber As String) As String
        Dim sRetVal As String = ""

        Dim rs As New DataTable
        Try

            ' Strip the spaces and brackets from the number
            Dim sNumberIN As String = sNumber
            sNumber = sNumber.Replace(" ", "")
            sNumber = sNumber.Replace("-", "")
            sNumber = sNumber.Replace("(", "")
            sNumber = sNumber.Replace(")", "")

            ' If there is a comma in the number
            ' get rid of everything after this.
            If sNumber.Contains(",") Then
                sNumber = sNumber.Substring(0, InStr(sNumber, ",") - 1)
            End If

            Dim MyQueryString As String = ""
            MyQueryString &= " SELECT `id`, `name`, `dial_as` "
            MyQueryString &= " FROM `sugarcrm`.`gr_dial_as` "
            ' EscapeString escapes quote and backslash characters so the number can sit inside the
            ' quoted literal.
            MyQueryString &= " WHERE (`name` = '" & MySql.Data.MySqlClient.MySqlHelper.EscapeString(sNumber) & "'); "
            rs = RESTBigGet(MyQueryString)
            If rs.Rows.Count > 0 Then

                ' With several matching rows, the last row read wins.
                For i As Integer = 0 To rs.Rows.Count - 1
                    sRetVal = rs.Rows(i)("dial_as").ToString
                Next
            End If

        Catch ex As Exception
            Debug.Print(ex.Message)
            Return CStr(False)
        Finally
            rs.Dispose()
        End Try
        Return sRetVal
    End Function
    ''' <summary>
    ''' With gbUseFortiNet off, the number goes unchanged to the soft phone. Otherwise it is
    ''' stripped of dashes, brackets and spaces and handed to frmDialer.
    ''' </summary>
    Public Function DoTheDial(ByVal sName As String, ByVal sNumber As String) As Boolean
        Dim bRetVal As Boolean = False
        Try
            ' We would have already decided if we were going to dial the phone.
            ' Try to dial the phone
            If gbUseFortiNet Then
            Else
                bRetVal = DialViaSoftPhone(sNumber)
                Exit Try
            End If
            ' Strip the spues and replace them with blanks
            sNumber = sNumber.Replace("-", "")
            sNumber = sNumber.Replace("(", "")
            sNumber = sNumber.Replace(")", "")
            sNumber = sNumber.Replace(" ", "")

            If frmDialer.LoadTheForm(sName, sNumber, True) Then
                bRetVal = True
            End If
            ' Disposing the default form instance makes the next dial build a fresh one.
            frmDialer.Dispose()
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        Return bRetVal

    End Function
    ''' <summary>
    ''' The Pro path fills the login form on URLWithOutCredentials and succeeds once ext-gen570
    ''' appears. The other path opens URLWithCredentials and waits for a page matching the text
    ''' parsed from it.
    ''' </summary>
    Public Function NavigateToPhoneSystem(ByRef MyWebBrowser As WebBrowser,
                                     ByVal UserName As String, ByVal UserPassword As String,
                                     ByVal URLWithCredentials As String, ByVal URLWithOutCredentials As String,
                                     ByVal mbIsPro As Boolean) As Boolean
        Dim bRetVal As Boolean = False

        Try

            ' We want to know if this is Pro, or 180 as each start page is different
            ' We have line 180, 180PRO, 180WIFI and 65OCT

            If mbIsPro Then

                ' Connect this phone using the buttons on the form here
                MyWebBrowser.Navigate(URLWithOutCredentials)

                ' Wait for the web page to load
                If WaitToSeeControlOnPage(MyWebBrowser, "ext-gen50", 10) Then

                    ' Name of input object to specify user ID
                    Dim strUsernameID As String = "ext-gen50"

                    ' Name of input object to specify password
                    Dim strPasswordID As String = "ext-gen52"

                    ' Command button for loggin
                    Dim strLoginButtonID As String = "ext-gen80"

                    ' Set the user name and password
                    '~~> Set the input values on the page
                    MyWebBrowser.Document.GetElementById(strUsernameID).SetAttribute("value", UserName)
                    MyWebBrowser.Document.GetElementById(strPasswordID).SetAttribute("value", UserPassword)

                    '~~> Click the login button
                    ' On a Phone 100, this button must be clicked once for the password, and again for a return key
                    MyWebBrowser.Document.GetElementsByTagName("button")(0).InvokeMember("click")

                    ' Wait for the web page to load
                    If WaitToSeeControlOnPage(MyWebBrowser, "ext-gen570", 10) Then
                        bRetVal = True
                    End If
                End If

            Else
                ' We are NOT 180 PRO
                ' We need to deal with three different setups for 65oct, 180 and 180wifi

                ' We are working with 65oct, we do not need to change the screen size
                ' This is an old phone with versions 1.21, 1.23 and the most current 2.18

                ' Connect with Credentials
                ' Parse url from above - start with the first @
                Dim IPstart = InStr(URLWithCredentials, "@") 'end with "."
                ' Takes the characters after the first "@" up to and including the next ".", so
                ' "@ab.c" gives "ab.". With no "@", InStr gets start 0 and throws, which gives
                ' False.
                Dim IPend = InStr(IPstart, URLWithCredentials, ".")
                Dim Mydomain As String = URLWithCredentials.Substring(IPstart, IPend - IPstart)

                ' Connect this phone using the URL with Credentials
                MyWebBrowser.Navigate(URLWithCredentials)

                ' Wait for web page to return
                If WaitForPageToComplete(MyWebBrowser, Mydomain, False, 20) Then

                    ' We need to wait for the page to complete
                    ' This ends up with the sign out button in the address bar as you have connected

                    bRetVal = True
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "NavigateToPhoneSystem", ex.Message, Erl)

        Finally

        End Try

        Return bRetVal

    End Function

    ''' <summary>
    ''' Waits, letting the browser work, until its last completed page (kept in Tag by the forms'
    ''' DocumentCompleted handlers) is sURL when bExactMatch is set, or contains it. False after iSeconds.
    ''' </summary>
    Public Function WaitForPageToComplete(ByRef MyWebBrowser As WebBrowser, ByVal sURL As String, ByVal bExactMatch As Boolean, ByVal iSeconds As Integer) As Boolean
        Dim wb As WebBrowser = MyWebBrowser
        Return WaitUntil(iSeconds, Function()
                                       Dim sPage As String = CStr(MakeBlankIfNull(wb.Tag, ""))
                                       Return sPage <> "" AndAlso If(bExactMatch, sPage.TrimEnd("/"c) = sURL.TrimEnd("/"c), sPage.Contains(sURL))
                                   End Function)
    End Function

    ''' <summary>
    ''' Waits, letting the browser work, until the loaded page holds the element sControlID. False after iSeconds.
    ''' </summary>
    Public Function WaitToSeeControlOnPage(ByRef MyWebBrowser As WebBrowser, ByVal sControlID As String, ByVal iSeconds As Integer) As Boolean
        Dim wb As WebBrowser = MyWebBrowser
        Return WaitUntil(iSeconds, Function() wb.Document IsNot Nothing AndAlso wb.Document.GetElementById(sControlID) IsNot Nothing)
    End Function

    Private Function WaitUntil(ByVal iSeconds As Integer, ByVal bDone As Func(Of Boolean)) As Boolean
        Try
            Dim sw As Stopwatch = Stopwatch.StartNew
            Do While sw.ElapsedMilliseconds < iSeconds * 1000
                Application.DoEvents()
                If bDone() Then Return True
                System.Threading.Thread.Sleep(50)
            Loop
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "WaitUntil", ex.Message, Erl)
        End Try
        Return False
    End Function

#End Region

#Region "Private Functions"

    Private Function EscapeForSendKeys(ByVal sText As String) As String
        If String.IsNullOrEmpty(sText) Then Return sText
        Dim sb As New System.Text.StringBuilder
        For Each c As Char In sText
            If "+^%~(){}[]".IndexOf(c) >= 0 Then
                sb.Append("{").Append(c).Append("}")
            Else
                sb.Append(c)
            End If
        Next
        Return sb.ToString
    End Function

#End Region

End Module
