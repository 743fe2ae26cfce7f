Imports System.Runtime.InteropServices

''' <summary>
''' Form that logs into one phone system's web admin pages in an embedded WebBrowser, scrapes system
''' status, trunk registrations and extensions from the HTML, and writes them back to the
''' phone-system record. The page layout depends on mbPhoneSystemIsPro: Pro units use script-built
''' pages found by element IDs, while other units use fixed status pages parsed by table position.
''' LoadTheForm is the entry point; it shows the form, runs DoThePoll synchronously and returns
''' whether the whole poll finished.
''' </summary>
Public Class frmPhoneSystemsWebBrowser

    ''' <summary>
    ''' Passed as the module name to every WriteToErrorLog call in this form.
    ''' </summary>
    Dim msModuleName As String = "frmWebBrowser"

    Dim msURLWithCredentials As String = ""       ' user name and password
    ''' <summary>
    ''' The stored URL exactly as read from the record; most navigations append a page path to it.
    ''' </summary>
    Dim msURLWithOutCredentials As String = ""
    ''' <summary>
    ''' Host part only, between the scheme and the port colon. clearBrowserSession navigates to it
    ''' and cmdDownloadTrunks_Click waits for it.
    ''' </summary>
    Dim msURLPlain As String = ""           ' no HTTP or UN or PW


    ''' <summary>
    ''' These four are filled from the record by LoadTheRecord and must be loaded before any URL
    ''' field above is valid.
    ''' </summary>
    Dim msUserName As String = ""
    Dim msUserPassword As String = ""
    Dim msURL As String = ""
    Dim msModel As String = ""

    ''' <summary>
    ''' Set True only at the end of a complete DoThePoll; LoadTheForm returns it.
    ''' </summary>
    Dim mbOK As Boolean = False

    ''' <summary>
    ''' Chooses between the two scraping paths throughout the form; set by
    ''' EstablishIfPhoneSystemIsPro from msModel.
    ''' </summary>
    Dim mbPhoneSystemIsPro As Boolean = False

    ''' <summary>
    ''' WinINet option passed with a null handle so the call applies to the whole process rather
    ''' than one connection.
    ''' </summary>
    Private Const INTERNET_OPTION_END_BROWSER_SESSION As Integer = 42

    ''' <summary>
    ''' Both filled by ExtractUnitInfo and sent to the server by ExtractIpStatusInfo, so
    ''' ExtractUnitInfo must run first.
    ''' </summary>
    Dim FirmwareVersion As String = ""
    Dim BuildVersion As String = ""

    ''' <summary>
    ''' P/Invoke into WinINet, which the WebBrowser control shares, so ending the session here
    ''' affects the control's cookies.
    ''' </summary>
    <DllImport("wininet.dll", SetLastError:=True)>
    Private Shared Function InternetSetOption(ByVal hInternet As IntPtr,
                      ByVal dwOption As Integer,
                      ByVal lpBuffer As IntPtr,
                      ByVal lpdwBufferLength As Integer) _
    As Boolean
    End Function

    ''' <summary>
    ''' Returns True once the label is updated. An omitted colour arrives as Nothing, which equals
    ''' the empty Color, and selects the default ButtonFace background.
    ''' </summary>
    Public Function SetStatus(ByVal sText As String, Optional ByVal cBackColor As Drawing.Color = Nothing) As Boolean
        SetStatus = False
        Try

            lblStatus.Text = sText
            If cBackColor = Nothing Then
                lblStatus.BackColor = SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If
            ' Forces a repaint now, because the callers often block the UI thread while waiting on
            ' pages and the text would otherwise not appear.
            lblStatus.Invalidate()
            Refresh()

            SetStatus = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl)
        End Try
    End Function
    ''' <summary>
    ''' Tag holds the URL of the last fully loaded document, so a non-empty Tag means the current
    ''' page has finished.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted

        WebBrowser1.Tag = WebBrowser1.Url.ToString()

        lblURL.Text = WebBrowser1.Tag

    End Sub
    ''' <summary>
    ''' Clearing Tag at the start of each navigation marks the page as not yet complete until
    ''' DocumentCompleted fills it again.
    ''' </summary>
    Private Sub WebBrowser1_Navigating(sender As Object, e As WebBrowserNavigatingEventArgs) Handles WebBrowser1.Navigating

        WebBrowser1.Tag = ""

    End Sub
    Private Sub frmWebBrowser_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub cmdClearSession_Click(sender As Object, e As EventArgs) Handles cmdClearSession.Click
        clearBrowserSession(msURLPlain, WebBrowser1)
    End Sub
    ''' <summary>
    ''' Ends the WinINet session, which drops session cookies and forces a fresh login, then reloads
    ''' the given host if a page is already open.
    ''' </summary>
    Sub clearBrowserSession(ByVal url As String, ByRef browser As WebBrowser)

        Try
            SetStatus("Clearing browser session")
            ' Calling Unmanaged Win32 API to clear IE Cookies
            InternetSetOption(IntPtr.Zero, INTERNET_OPTION_END_BROWSER_SESSION, IntPtr.Zero, 0)
            ' With no document loaded yet there is nothing to reload, so only the session is
            ' ended.
            If browser.Document Is Nothing Then
            Else
                browser.Document.Window.Navigate(url)
            End If


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "clearBrowserSession", ex.Message, Erl)
        End Try

    End Sub

    ''' <summary>
    ''' Pro units read system info through GetSystemInfoFromPro. Other units scrape the IP status
    ''' page and then reread the record through LoadTheRecord.
    ''' </summary>
    Private Sub cmdGetSystemIno_Click(sender As Object, e As EventArgs) Handles cmdGetSystemIno.Click
        Try
            If mbPhoneSystemIsPro Then
                Dim udSystemInfo As SystemInfo_struc = Nothing
                If GetSystemInfoFromPro(udSystemInfo, WebBrowser1) Then
                    Dim uoNamevalues As Specialized.NameValueCollection
                    Dim mbResults As Boolean = False
                    ' The server record is only updated when a serial number was found; an empty
                    ' serial leaves it untouched.
                    If udSystemInfo.SerialNumber <> "" Then
                        ' The Integer 1 is stored as the string "1" in the collection; the
                        ' timestamp uses a sortable 24-hour format.
                        uoNamevalues = New Specialized.NameValueCollection From {{"modified_user_id", 1}, {"date_modified", Format(Now, "yyyy-MM-dd HH:mm:ss")}, {"serial_number", udSystemInfo.SerialNumber}, {"last_reboot", udSystemInfo.last_reboot}}

                        ' RESTUpdate is keyed on the ID column with the form's record ID, and a
                        ' returned value of 1 counts as success.
                        mbResults = MakeZeroIfNull(RESTUpdate("`sugarcrm`.`gr_phone_system`", lblID.Text, uoNamevalues, "ID"), "") = 1

                    End If
                End If

            Else
                If ExtractIpStatusInfo() Then
                    LoadTheRecord()
                End If

            End If


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdGetSystemIno_Click", ex.Message, Erl)
        End Try

    End Sub
    Private Sub frmWebBrowser_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub
    ''' <summary>
    ''' The title becomes the site name and lblID keeps the record ID used by every query and
    ''' update. The call does not return until DoThePoll ends, and on success the form has already
    ''' closed by then.
    ''' </summary>
    Public Function LoadTheForm(ByRef ID As String, ByVal SiteName As String, ByRef CallingForm As Form) As Boolean
        LoadTheForm = False
        Try

            Me.Text = SiteName

            ' Rebuilds both list views so their column positions match ListColum_e and
            ' TrunkColumn_e before any rows are added.
            SetLists()

            mbOK = False
            lblID.Text = ID
            TimerRun.Enabled = True
            ' The form is shown before polling so the browser control and status label are on
            ' screen while DoThePoll works through the pages.
            Me.Show()


            DoThePoll()
            LoadTheForm = mbOK
        Catch ex As Exception

            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)

        End Try

    End Function
    ''' <summary>
    ''' Ordinals match the column order built in SetLists; value 0 is the item text and the rest
    ''' index SubItems directly.
    ''' </summary>
    Private Enum ListColum_e

        ID
        ExtensionNumber
        Location
        IpAddress
        FixedIP
        ExtensiontName
        Model_e
        MacAddress
        LastSeen

    End Enum
    ''' <summary>
    ''' Column indices for lstTrunks; ID is the item text, which the scrapers leave blank.
    ''' </summary>
    Private Enum TrunkColumn_e
        ID
        Number
        Status
    End Enum
    Private Sub SetLists()
        Try
            With lstExtensions

                .Items.Clear()
                .Columns.Clear()
                .View = View.Details
                .FullRowSelect = True

                ' A zero width hides the ID column while keeping index 0 aligned with the enum.
                .Columns.Add("ID", 0, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Ext #", 50, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Location", 75, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("IP Address", 109, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Fixed", 57, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Extension Name", 151, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Model", 93, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("MAC Address", 116, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Last Seen", 115, HorizontalAlignment.Center).Tag = ""

            End With

            With lstTrunks
                .Items.Clear()
                .Columns.Clear()
                .View = View.Details
                .FullRowSelect = True

                .Columns.Add("ID", 0, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Number", 50, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Status", 75, HorizontalAlignment.Center).Tag = ""

            End With
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetLists", ex.Message, Erl)
        End Try
    End Sub
    ''' <summary>
    ''' Replaces the caller's item with a new one holding the item text plus eight blank subitems,
    ''' nine cells in all, so every ListColum_e index can be written safely.
    ''' </summary>
    Private Sub SetListItem(ByRef li As ListViewItem)

        li = New ListViewItem

        li.Text = ""
        li.SubItems.Add("")
        li.SubItems.Add("")
        li.SubItems.Add("")
        li.SubItems.Add("")
        li.SubItems.Add("")
        li.SubItems.Add("")
        li.SubItems.Add("")
        li.SubItems.Add("")


    End Sub
    ''' <summary>
    ''' Each value is found by locating a label in the page HTML and cutting up to a terminator. An
    ''' exception at any step, for example a missing label, skips all later values.
    ''' </summary>
    Private Sub ExtractUnitInfo()
        ' Once we know the unit is loaded
        ' we can start extracting the data
        Try

            ' Get Firmeware Version
            Dim sSearchString As String = "Firmware version:"
            ' InStr is 1-based, so adding the label length gives a 0-based index one character
            ' past the character that follows the label. For a label at 101, i is 118, skipping
            ' index 117.
            Dim i As Integer = InStr(WebBrowser1.Document.Body.InnerHtml, sSearchString) + sSearchString.Length
            Dim j As Integer = InStr(i + 1, WebBrowser1.Document.Body.InnerHtml, " ")
            ' The cut runs up to and including the space at 1-based j, and Trim removes it.
            FirmwareVersion = WebBrowser1.Document.Body.InnerHtml.Substring(i, j - i).Trim
            ' BuildVersion
            sSearchString = "build"
            i = InStr(WebBrowser1.Document.Body.InnerHtml, sSearchString) + sSearchString.Length
            j = InStr(i + 1, WebBrowser1.Document.Body.InnerHtml, "</P>")
            ' Here j - 1 stops before the "<" of "</P>", so the paragraph close is not included.
            BuildVersion = WebBrowser1.Document.Body.InnerHtml.Substring(i, j - 1 - i).Trim

            ' last reboot
            sSearchString = "Last Reboot:"
            i = InStr(WebBrowser1.Document.Body.InnerHtml, sSearchString) + sSearchString.Length
            j = InStr(i + 1, WebBrowser1.Document.Body.InnerHtml, "</P>")
            ' msLastReboot is kept as text even if the CDate conversion on the next line throws,
            ' and ExtractIpStatusInfo sends that text.
            msLastReboot = WebBrowser1.Document.Body.InnerHtml.Substring(i, j - 1 - i).Trim
            ' If the text cannot be parsed as a date, the exception is logged and mdLastReboot
            ' keeps its earlier value.
            mdLastReboot = CDate(msLastReboot)


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ExtractUnitInfo", ex.Message, Erl)
        End Try

    End Sub
    Private Sub EstablishIfPhoneSystemIsPro()
        Try
            ' The match ignores case. Any model name containing "200D" takes the Pro scraping
            ' path, and every other name takes the fixed-page path.
            If msModel.ToUpper.Contains("200D") Then
                mbPhoneSystemIsPro = True
            Else
                mbPhoneSystemIsPro = False
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "EstablishIfPhoneSystemIsPro", ex.Message, Erl)
        End Try

    End Sub
    ''' <summary>
    ''' Reads the phone-system row by ID, caches the credentials, URL and model, and derives the
    ''' three URL forms. It returns True only if a row was found. An empty stored URL makes the
    ''' Substring calls throw, so the result stays False.
    ''' </summary>
    Private Function LoadTheRecord() As Boolean
        LoadTheRecord = False
        Dim dt As New DataTable

        Try

            lstExtensions.Items.Clear()


            Dim sQry As String
            sQry = ""
            sQry = sQry & " SELECT * "
            sQry = sQry & " FROM `sugarcrm`.`gr_phone_system` "
            ' Backslashes and single quotes are doubled so the ID cannot break out of the quoted
            ' SQL literal.
            sQry = sQry & " WHERE `id` = '" & lblID.Text.Replace("\", "\\").Replace("'", "''") & "' ; "

            dt = RESTBigGet(sQry)
            If dt.Rows.Count > 0 Then

                ' The query is by ID, so one row is expected; if several come back, the last row's
                ' values are kept.
                For i As Integer = 0 To dt.Rows.Count - 1

                    msUserName = dt.Rows(i)("user_name").ToString
                    msUserPassword = dt.Rows(i)("user_password").ToString
                    msURL = dt.Rows(i)("url").ToString
                    msModel = dt.Rows(i)("name").ToString

                Next

            End If

            ' Make URL with user name and password
            Dim msHTTP As String = msURL.Substring(0, InStr(msURL, "//") + 1)
            msURLWithCredentials = msHTTP & msUserName & ":" & msUserPassword & "@" & msURL.Substring(msHTTP.Length)
            msURLWithOutCredentials = msURL

            ' make just the plain URL
            Dim nPortPos As Integer = InStr(msHTTP.Length, msURL, ":")
            ' With no port colon, a position one past the end makes the next cut run to the end of
            ' the URL.
            If nPortPos = 0 Then nPortPos = msURL.Length + 1
            msURLPlain = msURL.Substring(msHTTP.Length, nPortPos - msHTTP.Length - 1)

            LoadTheRecord = dt.Rows.Count > 0

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheRecord", ex.Message, Erl)
        Finally
            ' The table is released in Finally, so it is disposed on both the success path and the
            ' failure path.
            dt.Dispose()
            dt = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Opens the TFTP configuration listing and reports whether WaitForPageToComplete saw it load
    ''' within the limit of 20.
    ''' </summary>
    Private Function GetToExtensionList() As Boolean
        GetToExtensionList = False
        Try
            WebBrowser1.Navigate(msURLWithOutCredentials & "/phoneCfg/viewall.html")
            If WaitForPageToComplete(WebBrowser1, "viewall.html", False, 20) Then
                GetToExtensionList = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetToExtensionList", ex.Message, Erl)
        End Try
    End Function
    ''' <summary>
    ''' Both branches clear the extension list first, so each run replaces any rows already shown.
    ''' </summary>
    Private Sub cmdExtractExtentionList_Click(sender As Object, e As EventArgs) Handles cmdExtractExtentionList.Click
        Try
            If mbPhoneSystemIsPro Then
                lstExtensions.Items.Clear()
                WebBrowser1.Navigate(msURLWithOutCredentials)
                ' The Pro page is script-built, so the code waits for the menu element that
                ' ExtractExtensionsFromPro clicks instead of waiting for a URL.
                If WaitToSeeControlOnPage(WebBrowser1, "gwt-uid-20", 40) Then
                    ExtractExtensionsFromPro()
                End If

            Else

                lstExtensions.Items.Clear()

                WebBrowser1.Navigate(msURLWithOutCredentials & "/phoneCfg/viewall.html")
                If WaitForPageToComplete(WebBrowser1, "viewall.html", False, 20) Then
                    ' Non-Pro units combine two sources: phone rows from the TFTP listing, then
                    ' registration data merged in by extension number. Names are filled last, only
                    ' if both steps succeed.
                    If ExtractExtensionsListFromTFTP() Then
                        If ExtractExtensionsListFromRegistration() Then
                            For Each li As ListViewItem In lstExtensions.Items
                                ' Each call navigates the browser to that phone's configuration
                                ' page. Rows without a MAC address get an empty name, because the
                                ' lookup skips an empty MAC.
                                li.SubItems(ListColum_e.ExtensiontName).Text = GetTheNameOfMyExtension(li.SubItems(ListColum_e.MacAddress).Text)
                            Next

                        End If
                    End If

                End If

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdExtractExtentionList_Click", ex.Message, Erl)
        End Try

    End Sub
    ''' <summary>
    ''' Clicks the extensions menu, reads the page count from the pager toolbar, then reads each
    ''' page's rows and clicks Next. The fixed waits give the script-built page time to render after
    ''' each click.
    ''' </summary>
    Private Sub ExtractExtensionsFromPro()
        Try

            Dim mnExtensionListing As Integer = 0
            Dim mnPageCount As Integer = 1
            Dim hNext As HtmlElement = Nothing

            WebBrowser1.Document.GetElementById("gwt-uid-20").InvokeMember("Click")

            Wait(5)
            Dim hParent As HtmlElement = Nothing
            For Each b As HtmlElement In WebBrowser1.Document.GetElementsByTagName("button")
                If b.OuterHtml.ToLower.Contains("x-tbar-page-next") Then
                    hNext = b
                    ' The pager container is seven levels above the Next button; its eighth child
                    ' holds the "page / total" text.
                    hParent = b.Parent.Parent.Parent.Parent.Parent.Parent.Parent
                    Exit For
                End If
            Next

            If hParent Is Nothing Then
            Else

                If hParent.Children(7).OuterHtml.ToLower.Contains("&nbsp;/&nbsp;") Then

                    Dim msSearch As String = hParent.Children(7).OuterHtml
                    ' "/&nbsp;" is 7 characters, so the 1-based position plus 6 is the 0-based
                    ' index just after it. Example: "...&nbsp;/&nbsp;3</SPAN>" gives a page count
                    ' of 3.
                    Dim mnI As Integer = InStr(msSearch, "/&nbsp;") + 6
                    Dim mnJ As Integer = InStr(mnI, msSearch, "</SPAN>") - 1
                    mnPageCount = MakeZeroIfNull(msSearch.Substring(mnI, mnJ - mnI), "")

                End If

            End If

            ' If no pager is found, mnPageCount stays 1 and only the current page is read.
            For iPage As Integer = 1 To mnPageCount

                Wait(2)

                Dim mnTables As Integer = MakeZeroIfNull(WebBrowser1.Document.GetElementById("ext-gen52").GetElementsByTagName("table").Count, "")

                ' The listing's rows are the children of the grandparent of the last table inside
                ' ext-gen52; the count is taken from that element.
                mnExtensionListing = MakeZeroIfNull(WebBrowser1.Document.GetElementById("ext-gen52").GetElementsByTagName("table")(mnTables - 1).Parent.Parent.Children.Count, "")
                If mnExtensionListing > 0 Then

                    For extensionOnPage As Integer = 0 To mnExtensionListing - 1

                        Dim h1 As HtmlElement = WebBrowser1.Document.GetElementById("ext-gen52").GetElementsByTagName("table")(mnTables - 1).Parent.Parent.Children(extensionOnPage)

                        ' The cells are added in ListColum_e order: blank ID, extension (td1),
                        ' blank location, IP (td4), blank fixed flag, name (td2), model, MAC and
                        ' last seen.
                        Dim li As ListViewItem = lstExtensions.Items.Add("")

                        li.SubItems.Add(h1.GetElementsByTagName("tr").Item(0).GetElementsByTagName("td").Item(1).OuterText)
                        li.SubItems.Add("")
                        li.SubItems.Add(h1.GetElementsByTagName("tr").Item(0).GetElementsByTagName("td").Item(4).OuterText)
                        li.SubItems.Add("")
                        li.SubItems.Add(h1.GetElementsByTagName("tr").Item(0).GetElementsByTagName("td").Item(2).OuterText)

                        Dim msMAC As String = h1.GetElementsByTagName("tr").Item(0).GetElementsByTagName("td").Item(9).OuterText
                        Dim mnK As Integer = InStr(h1.GetElementsByTagName("tr").Item(0).GetElementsByTagName("td").Item(9).OuterText, "MAC:")
                        If mnK > 0 Then

                            li.SubItems.Add(h1.GetElementsByTagName("tr").Item(0).GetElementsByTagName("td").Item(9).OuterText.Substring(0, mnK - 1).Trim)
                            ' Index mnK + 3 is just after "MAC:". It takes 17 characters, the
                            ' dashed six-pair form, and strips the dashes to leave 12 hex digits.
                            li.SubItems.Add(h1.GetElementsByTagName("tr").Item(0).GetElementsByTagName("td").Item(9).OuterText.Substring(mnK + 3, 17).Replace("-", ""))
                        Else
                            ' Without a "MAC:" marker, the whole cell becomes the model and the
                            ' MAC stays blank.
                            li.SubItems.Add(h1.GetElementsByTagName("tr").Item(0).GetElementsByTagName("td").Item(9).OuterText)
                            li.SubItems.Add("")
                        End If

                        Dim msStatus As String = h1.GetElementsByTagName("tr").Item(0).GetElementsByTagName("td").Item(3).OuterText.ToUpper
                        ' A status containing NOT or UNAVAI leaves Last Seen blank; any other
                        ' status is stamped with the current time.
                        If msStatus.Contains("NOT") Or msStatus.Contains("UNAVAI") Then
                            li.SubItems.Add("")
                        Else
                            li.SubItems.Add(Format(Now, "yyyy-MM-dd HH:mm:ss"))
                        End If

                    Next

                End If ' end of if registration count is > 0

                If hNext Is Nothing Then
                Else
                    ' Moves to the next page; the Wait(2) at the top of the loop lets the new rows
                    ' render before they are read.
                    hNext.InvokeMember("click")
                End If

            Next

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ExtractExtensionsFromPro", ex.Message, Erl)
        End Try


    End Sub
    ''' <summary>
    ''' Reads the third table on the TFTP listing page into new rows of extension, model and MAC. It
    ''' returns True after a clean pass even when there are no rows; only an exception leaves it
    ''' False.
    ''' </summary>
    Private Function ExtractExtensionsListFromTFTP() As Boolean

        ExtractExtensionsListFromTFTP = False

        Try

            Dim mnExtensionListing As Integer = MakeZeroIfNull(WebBrowser1.Document.GetElementsByTagName("table")(2).GetElementsByTagName("tr").Count, "")
            ' Row 0 is the header, so at least two rows are needed for any data.
            If mnExtensionListing > 1 Then
                For iRow As Integer = 1 To mnExtensionListing - 1
                    'id

                    Dim msExtension As String = WebBrowser1.Document.GetElementsByTagName("table")(2).GetElementsByTagName("tr")(iRow).GetElementsByTagName("td")(0).OuterText
                    Dim sModel As String = WebBrowser1.Document.GetElementsByTagName("table")(2).GetElementsByTagName("tr")(iRow).GetElementsByTagName("td")(1).OuterText
                    Dim msMAC As String = WebBrowser1.Document.GetElementsByTagName("table")(2).GetElementsByTagName("tr")(iRow).GetElementsByTagName("td")(2).GetElementsByTagName("a")(0).OuterText

                    Dim li As New ListViewItem
                    ' SetListItem replaces li with a fresh nine-cell item; the instance created on
                    ' the line above is discarded.
                    SetListItem(li)

                    li.SubItems(ListColum_e.ExtensionNumber).Text = msExtension
                    li.SubItems(ListColum_e.Model_e).Text = sModel
                    li.SubItems(ListColum_e.MacAddress).Text = msMAC

                    lstExtensions.Items.Add(li)


                Next
            End If

            ExtractExtensionsListFromTFTP = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ExtractExtensionsListFromTFTP", ex.Message, Erl)
        End Try

    End Function
    ''' <summary>
    ''' Loads the phone's configuration file from /phoneCfg/&lt;mac&gt; and pulls the value of its
    ''' line1_displayname key from the page text. It returns "" for an empty MAC, a page that does
    ''' not load, or an error.
    ''' </summary>
    Private Function GetTheNameOfMyExtension(ByVal MyMacAddress As String) As String
        GetTheNameOfMyExtension = ""
        Try

            If MyMacAddress <> "" Then

                ' Dots, dashes and colons are removed so the MAC matches the bare file name the
                ' phone system serves.
                Dim msExtensionName_MacAddress As String = MyMacAddress.Replace(".", "").Replace("-", "").Replace(":", "").Trim
                WebBrowser1.Navigate(msURLWithOutCredentials & "/phoneCfg/" & msExtensionName_MacAddress & "")

                If WaitForPageToComplete(WebBrowser1, msExtensionName_MacAddress, False, 5) Then

                    Wait(1)
                    ' The key text plus its trailing space is 18 characters; the code then finds
                    ' the next space and takes the value from there up to the line's carriage
                    ' return.
                    Dim x As Integer = InStr(WebBrowser1.Document.Body.OuterText, "line1_displayname ") + 18

                    ' so we can now get the name of the extension
                    x = InStr(x, WebBrowser1.Document.Body.OuterText, " ")
                    Dim y As Integer = InStr(x, WebBrowser1.Document.Body.OuterText, vbCr) - 2
                    Dim ExtensionName As String = WebBrowser1.Document.Body.OuterText.Substring(x, y - x)

                    ExtensionName = ExtensionName.Trim
                    GetTheNameOfMyExtension = ExtensionName

                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetTheNameOfMyExtension", ex.Message, Erl)
        End Try

    End Function
    ''' <summary>
    ''' Merges SIP registrations into lstExtensions by extension number: matching rows get their
    ''' location, host and a Last Seen time, and unknown extensions are added as new rows. It
    ''' returns True only if the page loaded and the scan finished.
    ''' </summary>
    Private Function ExtractExtensionsListFromRegistration() As Boolean
        ExtractExtensionsListFromRegistration = False

        Try

            WebBrowser1.Navigate(msURLWithOutCredentials & "/status/sip/viewregsipexten")

            If WaitForPageToComplete(WebBrowser1, "viewregsipexten", False, 20) Then

                ' Subtracting one and starting at row 1 skips the header row, so the loop visits
                ' rows 1 through Count - 1.
                Dim mnRows As Integer = WebBrowser1.Document.GetElementsByTagName("table")(2).GetElementsByTagName("tr").Count - 1
                ' The numbered line labels inside this loop give Erl a value, so a logged error
                ' shows which step failed.
                For nLX As Integer = 1 To mnRows
                    ' we can ignore the total row
20:                 If WebBrowser1.Document.GetElementsByTagName("table")(2).GetElementsByTagName("tr")(nLX).OuterText.ToUpper.Contains("TOTAL") Then Continue For

                    Dim msExtension As String
                    Dim msMacAddress As String

                    Dim msFirendlyName As String
                    Dim i As Integer
                    Dim j As Integer

30:                 msExtension = WebBrowser1.Document.GetElementsByTagName("table")(2).GetElementsByTagName("tr")(nLX).GetElementsByTagName("td")(0).OuterText
40:                 msFirendlyName = msExtension.Substring(InStr(msExtension, "-")).Trim
50:                 msExtension = msExtension.Substring(0, InStr(msExtension, "-") - 1).Trim

60:                 msMacAddress = WebBrowser1.Document.GetElementsByTagName("table")(2).GetElementsByTagName("tr")(nLX).GetElementsByTagName("td")(1).OuterText

70:                 i = InStr(msMacAddress, "@")
                    ' The host sits between "@" and the next colon. For "sip:101@host:5060", i is
                    ' 8 and j is 12, so Substring(8, 4) gives "host", which goes in the IP Address
                    ' column.
                    j = InStr(i, msMacAddress, ":") - 1
                    msMacAddress = msMacAddress.Substring(i, j - i).Trim

                    Dim bNewExtension As Boolean = True

                    ' Every row with the same extension number is updated, not only the first
                    ' match.
                    For Each x As ListViewItem In lstExtensions.Items
80:                     If x.SubItems(ListColum_e.ExtensionNumber).Text = msExtension Then
                            bNewExtension = False
100:                        x.SubItems(ListColum_e.Location).Text = msFirendlyName
110:                        x.SubItems(ListColum_e.IpAddress).Text = msMacAddress
                            x.SubItems(ListColum_e.LastSeen).Text = Format(Now, "yyyy-MM-dd HH:mm:ss")
                        End If
                    Next

                    If bNewExtension Then
                        Dim li As New ListViewItem
                        SetListItem(li)
                        li.SubItems(ListColum_e.ExtensionNumber).Text = msExtension
                        li.SubItems(ListColum_e.Location).Text = msFirendlyName
                        li.SubItems(ListColum_e.IpAddress).Text = msMacAddress
                        li.SubItems(ListColum_e.LastSeen).Text = Format(Now, "yyyy-MM-dd HH:mm:ss")
                        lstExtensions.Items.Add(li)
                    End If

                Next

                ExtractExtensionsListFromRegistration = True

            End If


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ExtractExtensionsListFromRegistration", ex.Message, Erl)
        End Try

    End Function
    ''' <summary>
    ''' Sends each list row to WriteExtensionToDB under the current record ID. The Location column
    ''' is written as the extension type, and a failed write does not stop the loop.
    ''' </summary>
    Private Sub cmdWriteExtensionList_Click(sender As Object, e As EventArgs) Handles cmdWriteExtensionList.Click

        Dim udExtension As New Extension_Struc

        Try
            Me.Cursor = Cursors.WaitCursor
            For Each li As ListViewItem In lstExtensions.Items
                ' The struct is reset for each row so no field carries over from the previous
                ' extension.
                udExtension = Nothing
                udExtension.DeviceModel = li.SubItems(ListColum_e.Model_e).Text
                udExtension.ExtentionName = li.SubItems(ListColum_e.ExtensiontName).Text
                udExtension.ExtentionNumber = li.SubItems(ListColum_e.ExtensionNumber).Text
                udExtension.ExtentionType = li.SubItems(ListColum_e.Location).Text
                udExtension.IpAddress = li.SubItems(ListColum_e.IpAddress).Text
                udExtension.MacAddress = li.SubItems(ListColum_e.MacAddress).Text
                udExtension.LastSeen = li.SubItems(ListColum_e.LastSeen).Text

                ' The length check keeps Substring(0, 3) in range; for example "CFGABC123" is
                ' written as "ABC123".
                If udExtension.MacAddress.Length > 3 Then
                    If udExtension.MacAddress.Substring(0, 3).ToUpper = "CFG" Then
                        udExtension.MacAddress = udExtension.MacAddress.Substring(3)
                    End If
                End If

                If WriteExtensionToDB(udExtension, lblID.Text, False, False) Then
                End If

            Next
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdExtensionList_Click", ex.Message, Erl)
        End Try

    End Sub

    ''' <summary>
    ''' Scrapes the IP status page and writes the values, plus the firmware, build and reboot text
    ''' from ExtractUnitInfo, to the phone-system record. It returns True only when RESTUpdate
    ''' returns 1.
    ''' </summary>
    Private Function ExtractIpStatusInfo() As Boolean
        ExtractIpStatusInfo = False
        Try
            WebBrowser1.Navigate(msURLWithOutCredentials & "/status/ip")

            If WaitForPageToComplete(WebBrowser1, "/status/ip", False, 20) Then

                Dim msName As String = ""
                Dim msFQDN As String = ""
                Dim msConfiguration As String = ""
                Dim msNatPublicIpAddress As String = ""
                Dim msPrivateIpAddress As String = ""
                Dim msDefaultGateway As String = ""
                Dim msNetworkMask As String = ""
                Dim msDNS1 As String = ""
                Dim msDNS2 As String = ""
                Dim msMacAddress As String = ""
                Dim msSystemUptime As String = ""


                Dim mnLookForString As String
                Dim mnStart As Integer
                Dim mnEnd As Integer

                ' Get the Name
                mnLookForString = "Friendly Name:"
                ' Each field uses the same three steps: find the label, find the next "<TD
                ' width=160>" after it, and cut up to the next "</TD>". The tag is 14 characters,
                ' so a tag found at 1-based 101 gives mnStart = 114, the 0-based index just after
                ' ">".
                mnStart = InStr(WebBrowser1.Document.Body.InnerHtml, mnLookForString) + mnLookForString.Length
                mnStart = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "<TD width=160>") + 13
                ' The 1-based position of "</TD>" minus one is the 0-based index of its "<", so
                ' the cut ends just before the closing tag.
                mnEnd = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "</TD>") - 1
                ' If "</TD>" is not found, mnEnd is -1 and the check fails. Name then falls back
                ' to "N/A", while the other fields stay "".
                If mnEnd > mnStart And mnStart > 28 And mnEnd > 0 Then
                    msName = WebBrowser1.Document.Body.InnerHtml.Substring(mnStart, mnEnd - mnStart).Trim
                Else
                    msName = "N/A"
                End If

                ' Get the FQDN
                mnLookForString = "FQDN:"
                mnStart = InStr(WebBrowser1.Document.Body.InnerHtml, mnLookForString) + mnLookForString.Length
                mnStart = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "<TD width=160>") + 13
                mnEnd = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "</TD>") - 1
                If mnEnd > mnStart And mnStart > 12 And mnEnd > 0 Then
                    msFQDN = WebBrowser1.Document.Body.InnerHtml.Substring(mnStart, mnEnd - mnStart).Trim
                End If

                ' Get the Configuration
                mnLookForString = "Configuration:"
                mnStart = InStr(WebBrowser1.Document.Body.InnerHtml, mnLookForString) + mnLookForString.Length
                mnStart = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "<TD width=160>") + 13
                mnEnd = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "</TD>") - 1
                If mnEnd > mnStart And mnStart > 12 And mnEnd > 0 Then
                    msConfiguration = WebBrowser1.Document.Body.InnerHtml.Substring(mnStart, mnEnd - mnStart).Trim
                End If


                ' Get the NAT Public IP Address
                mnLookForString = "NAT Public IP Address:"
                mnStart = InStr(WebBrowser1.Document.Body.InnerHtml, mnLookForString) + mnLookForString.Length
                mnStart = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "<TD width=160>") + 13
                mnEnd = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "</TD>") - 1
                If mnEnd > mnStart And mnStart > 12 And mnEnd > 0 Then
                    msNatPublicIpAddress = WebBrowser1.Document.Body.InnerHtml.Substring(mnStart, mnEnd - mnStart).Trim
                End If

                ' Get the Private IP Address
                mnLookForString = "Private IP Address:"
                mnStart = InStr(WebBrowser1.Document.Body.InnerHtml, mnLookForString) + mnLookForString.Length
                mnStart = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "<TD width=160>") + 13
                mnEnd = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "</TD>") - 1
                If mnEnd > mnStart And mnStart > 12 And mnEnd > 0 Then
                    msPrivateIpAddress = WebBrowser1.Document.Body.InnerHtml.Substring(mnStart, mnEnd - mnStart).Trim
                End If


                ' DefaultGateway
                mnLookForString = "Default Gateway:"
                mnStart = InStr(WebBrowser1.Document.Body.InnerHtml, mnLookForString) + mnLookForString.Length
                mnStart = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "<TD width=160>") + 13
                mnEnd = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "</TD>") - 1
                If mnEnd > mnStart And mnStart > 12 And mnEnd > 0 Then
                    msDefaultGateway = WebBrowser1.Document.Body.InnerHtml.Substring(mnStart, mnEnd - mnStart).Trim
                End If


                '                Network Mask:                                </TD>
                mnLookForString = "Network Mask:"
                mnStart = InStr(WebBrowser1.Document.Body.InnerHtml, mnLookForString) + mnLookForString.Length
                mnStart = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "<TD width=160>") + 13
                mnEnd = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "</TD>") - 1
                If mnEnd > mnStart And mnStart > 12 And mnEnd > 0 Then
                    msNetworkMask = WebBrowser1.Document.Body.InnerHtml.Substring(mnStart, mnEnd - mnStart).Trim
                End If

                '                DNS1:                                        </TD>
                mnLookForString = "DNS1:"
                mnStart = InStr(WebBrowser1.Document.Body.InnerHtml, mnLookForString) + mnLookForString.Length
                mnStart = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "<TD width=160>") + 13
                mnEnd = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "</TD>") - 1
                If mnEnd > mnStart And mnStart > 12 And mnEnd > 0 Then
                    msDNS1 = WebBrowser1.Document.Body.InnerHtml.Substring(mnStart, mnEnd - mnStart).Trim
                End If

                '                DNS2:                                        </TD>
                mnLookForString = "DNS2:"
                mnStart = InStr(WebBrowser1.Document.Body.InnerHtml, mnLookForString) + mnLookForString.Length
                mnStart = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "<TD width=160>") + 13
                mnEnd = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "</TD>") - 1
                If mnEnd > mnStart And mnStart > 12 And mnEnd > 0 Then
                    msDNS2 = WebBrowser1.Document.Body.InnerHtml.Substring(mnStart, mnEnd - mnStart).Trim
                End If


                ' Get the Mac address
                '               MAC Address:                                 </TD>
                mnLookForString = "MAC Address:"
                mnStart = InStr(WebBrowser1.Document.Body.InnerHtml, mnLookForString) + mnLookForString.Length
                mnStart = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "<TD width=160>") + 13
                mnEnd = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "</TD>") - 1
                If mnEnd > mnStart And mnStart > 12 And mnEnd > 0 Then
                    msMacAddress = WebBrowser1.Document.Body.InnerHtml.Substring(mnStart, mnEnd - mnStart).Trim
                End If


                ' Get the System Uptime
                '                System Uptime:                               <TD width=160>36383sec </SPAN></TD>

                mnLookForString = "System Uptime:"
                mnStart = InStr(WebBrowser1.Document.Body.InnerHtml, mnLookForString) + mnLookForString.Length
                mnStart = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "<TD width=160>") + 13
                mnEnd = InStr(mnStart, WebBrowser1.Document.Body.InnerHtml.ToString, "</TD>") - 1
                If mnEnd > mnStart And mnStart > 12 And mnEnd > 0 Then
                    msSystemUptime = WebBrowser1.Document.Body.InnerHtml.Substring(mnStart, mnEnd - mnStart).Trim
                End If

                ' The number is taken from the text before the first space of the uptime cell.
                Dim mnUptime As Int64 = MakeZeroIfNull(msSystemUptime.Substring(0, InStr(msSystemUptime, " ")), "")

                ' The reboot time is found by subtracting the uptime from now; an uptime of 3600
                ' seconds gives a time one hour ago.
                Dim dLastReboot As Date = DateAdd(DateInterval.Second, -mnUptime, Now)
                Dim sLastReboot As String = Format(dLastReboot, "yyyy-MM-dd HH:mm:ss")

                Dim uoNamevalues As Specialized.NameValueCollection
                ' Sends the reboot text and version strings already captured by ExtractUnitInfo
                ' together with the values scraped here.
                uoNamevalues = New Specialized.NameValueCollection From {{"modified_user_id", 1}, {"date_modified", Format(Now, "yyyy-MM-dd HH:mm:ss")}, {"fqdn", msFQDN}, {"external_ip", msNatPublicIpAddress}, {"internal_ip", msPrivateIpAddress}, {"mac_address", msMacAddress}, {"name", msName}, {"uptime", CStr(mnUptime)}, {"last_reboot", msLastReboot}, {"firmware_vesion", FirmwareVersion}, {"build_version", BuildVersion}}

                ExtractIpStatusInfo = MakeZeroIfNull(RESTUpdate("`sugarcrm`.`gr_phone_system`", lblID.Text, uoNamevalues, "ID"), "") = 1

            End If


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ExtractIpStatusInfo", ex.Message, Erl)
        End Try

    End Function

    'Timer
    Dim msLastReboot As String = ""
    ''' <summary>
    ''' A fixed placeholder date that stays in place until ExtractUnitInfo parses a real reboot
    ''' time.
    ''' </summary>
    Dim mdLastReboot As Date = CDate("2001-01-01 01:01:01")
    ''' <summary>
    ''' Number of TimerClose ticks left before the form closes itself.
    ''' </summary>
    Dim miSecondsToClose As Integer = 120

    ''' <summary>
    ''' Each tick counts down by one and shows the remainder; at zero or below the form closes,
    ''' whatever step the poll has reached.
    ''' </summary>
    Private Sub TimerClose_Tick(sender As Object, e As EventArgs) Handles TimerClose.Tick

        Try
            miSecondsToClose = miSecondsToClose - 1
            lblSecondsToClose.Text = miSecondsToClose

            If miSecondsToClose <= 0 Then
                Me.Close()
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "TimerClose_Tick", ex.Message, Erl)
        End Try

    End Sub

    Private Sub cmdDownloadTrunks_Click(sender As Object, e As EventArgs) Handles cmdDownloadTrunks.Click
        Try
            WebBrowser1.Navigate(msURLWithOutCredentials)

            ' Waits for the plain host in the loaded URL before reading trunks; the True argument
            ' differs from the other waits, which pass False.
            If WaitForPageToComplete(WebBrowser1, msURLPlain, True, 5) Then
                DownloadTrunks()
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdDownloadTrunks_Click", ex.Message, Erl)
            SetStatus("Failed to get Trunk Registrations.", Drawing.Color.LightPink)
        Finally
            ' Resets the wait cursor that DownloadTrunks sets on the non-Pro path, including when
            ' it fails.
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Fills lstTrunks with number and status pairs from the unit's web pages. Pro units use the
    ''' same row layout as the extension listing; other units use a fixed SIP status page. It
    ''' returns True when the rows were read or the status page loaded.
    ''' </summary>
    Private Function DownloadTrunks() As Boolean
        DownloadTrunks = False
        Try

            Dim mnTables As Integer = 0
            If mbPhoneSystemIsPro Then

                ' On the Pro page this element opens the trunk view, and Wait(4) lets the script
                ' render it before rows are read.
                WebBrowser1.Document.GetElementById("gwt-uid-24").InvokeMember("Click")
                Wait(4)

                mnTables = MakeZeroIfNull(WebBrowser1.Document.GetElementById("ext-gen52").GetElementsByTagName("table").Count, "")
                Dim mnSwitchTable As Integer = MakeZeroIfNull(WebBrowser1.Document.GetElementById("ext-gen52").GetElementsByTagName("table")(mnTables - 1).Parent.Parent.Children.Count, "")
                If mnSwitchTable > 0 Then

                    For nTrunk As Integer = 0 To mnSwitchTable - 1

                        Dim h1 As HtmlElement = WebBrowser1.Document.GetElementById("ext-gen52").GetElementsByTagName("table")(mnTables - 1).Parent.Parent.Children(nTrunk)

                        Dim li As ListViewItem = lstTrunks.Items.Add("")

                        li.SubItems.Add(h1.GetElementsByTagName("tr").Item(0).GetElementsByTagName("td").Item(1).OuterText)
                        ' On Pro rows, td1 holds the trunk number and td5 its status.
                        li.SubItems.Add(h1.GetElementsByTagName("tr").Item(0).GetElementsByTagName("td").Item(5).OuterText)
                    Next

                    DownloadTrunks = True

                End If

            Else
                Me.Cursor = Cursors.WaitCursor
                lstTrunks.Items.Clear()

                ' This page is opened with the credentials URL, unlike the other status pages,
                ' which use the URL without credentials.
                WebBrowser1.Navigate(msURLWithCredentials & "/status/sip/viewregstatus")
                If WaitForPageToComplete(WebBrowser1, "/status/sip/viewregstatus", False, 5) Then

                    mnTables = MakeZeroIfNull(WebBrowser1.Document.GetElementsByTagName("tbody").Count, "")
                    If mnTables > 0 Then

                        ' The third tbody holds the registrations; its child 0 is the header row,
                        ' so more than one child is needed for data.
                        mnTables = MakeZeroIfNull(WebBrowser1.Document.GetElementsByTagName("tbody")(2).Children.Count, "")
                        If mnTables > 1 Then
                            With WebBrowser1.Document.GetElementsByTagName("tbody")(2)
                                For t As Integer = 1 To .Children.Count - 1
                                    Dim li As ListViewItem = lstTrunks.Items.Add("")
                                    ' In each registration row, the first cell is the trunk number
                                    ' and the second is its status.
                                    li.SubItems.Add(.Children(t).Children(0).OuterText)
                                    li.SubItems.Add(.Children(t).Children(1).OuterText)
                                Next
                            End With
                        End If

                    End If

                    SetStatus("Got Trunk Registrations.")
                    DownloadTrunks = True
                Else
                    SetStatus("Failed to get Trunk Registrations.", Drawing.Color.LightPink)
                End If

            End If


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DownloadTrunks", ex.Message, Erl)
        End Try

    End Function

    ''' <summary>
    ''' Writes each trunk row under the record ID. The ID cell is blank for every scraped row, and
    ''' write results are ignored.
    ''' </summary>
    Private Sub cmdWriteTrunksToServer_Click(sender As Object, e As EventArgs) Handles cmdWriteTrunksToServer.Click
        Try

            Dim udTrunk As Trunk_Struc

            Me.Cursor = Cursors.WaitCursor
            For Each li As ListViewItem In lstTrunks.Items
                udTrunk = Nothing
                udTrunk.id = li.SubItems(TrunkColumn_e.ID).Text
                udTrunk.Number = li.SubItems(TrunkColumn_e.Number).Text
                udTrunk.Status = li.SubItems(TrunkColumn_e.Status).Text

                If WriteTrunkToDB(udTrunk, lblID.Text) Then
                End If
            Next
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdWriteTrunksToServer_Click", ex.Message, Erl)
        End Try

    End Sub
    ''' <summary>
    ''' Runs the full poll in order: load the record and URLs, log in, capture unit info (which
    ''' ExtractIpStatusInfo needs), update system info, fetch and write trunks, gather extensions,
    ''' then write them. It marks success and closes the form only if the record loaded and login
    ''' succeeded.
    ''' </summary>
    Private Sub DoThePoll()

        Try

            If LoadTheRecord() Then

                EstablishIfPhoneSystemIsPro()

                If NavigateToPhoneSystem(WebBrowser1, msUserName, msUserPassword, msURLWithCredentials, msURLWithOutCredentials, mbPhoneSystemIsPro) Then
                    ExtractUnitInfo()

                    ' Handlers are called directly with Nothing arguments; they ignore sender and
                    ' e.
                    cmdGetSystemIno_Click(Nothing, Nothing)

                    If DownloadTrunks() Then
                        ' now write the trunks
                        cmdWriteTrunksToServer_Click(Nothing, Nothing)
                    End If

                    If mbPhoneSystemIsPro Then
                        WebBrowser1.Navigate(msURLWithOutCredentials)
                        If WaitToSeeControlOnPage(WebBrowser1, "gwt-uid-20", 20) Then
                            ExtractExtensionsFromPro()
                        End If
                    Else
                        ExtractExtensionsListFromRegistration()
                    End If

                    ' This handler clears lstExtensions and rebuilds it, so the rows from the step
                    ' above are replaced by its own pass, which also fills in names.
                    cmdExtractExtentionList_Click(Nothing, Nothing)    ' get the friendly names
                    cmdWriteExtensionList_Click(Nothing, Nothing)

                    ' Reached only after all steps have run; errors inside the called handlers are
                    ' logged there and do not stop the poll.
                    mbOK = True
                    Me.Close()

                End If

            End If


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "TimerRun_Tick", ex.Message, Erl)
        End Try

    End Sub

End Class
