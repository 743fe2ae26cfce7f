' Scrapes DID, sub-account and call-detail listings from two VoIP provider web portals through
' embedded WebBrowser controls, shows them in two ListViews, and writes them to MySQL tables in
' the `sugarcrm` schema. Account rows are built in a fixed chain: FetchDIDInfo fills lstSubAccount
' from the billing grid, FetchDIDFaxInfo appends fax numbers from the same page, then
' FetchSubAccount and FetchSubAccountFax fill Reference and Protocol on rows whose DID already
' matches, and UpdateTheRows saves them. Call records reach lstCDR from the browser's result table
' or from a CSV file. The save handlers match each record to an account through
' VoipAccountDataTable, insert a transaction, then insert the account-to-transaction link. Row
' background colours report each row's outcome.
Imports GarvaLia.modSugar
Imports MySql.Data.MySqlClient

Public Class frmVoipDownload
#Region "Constants And Enums"
    ''' <summary>
    ''' Column indexes of lstSubAccount. Every row builder must add subitems in this order, because
    ''' AddToExistingRow, UpdateTheRows and ListItemToStructure read cells only by these indexes.
    ''' </summary>
    Private Enum ListAccountCol_e
        DID_Number = 0
        Reference = 1
        BillingType = 2
        Protocol = 3
        MonthlyFee = 4
        Rate_e = 5
        NextBillingDate = 6
        PurchaseDate = 7
    End Enum
    ''' <summary>
    ''' Column indexes of lstCDR. Column 0 is the item's own Text: it starts empty,
    ''' InsertTransaction fills it with the new transaction id, and it becomes "NoDupes" when the
    ''' insert throws.
    ''' </summary>
    Private Enum ListCDRCol_e
        id = 0
        Date_c = 1
        Account_c = 2
        Source = 3
        Destination = 4
        Description = 5
        Duration = 6
        Seconds = 7
        Rate_c = 8
        Total_c = 9
    End Enum
#End Region

#Region "Variables"
    ''' <summary>
    ''' Module name passed to WriteToErrorLog so logged errors can be traced to this form.
    ''' </summary>
    Private msModuleName As String = "frmVoipDownload"
    ''' <summary>
    ''' Counts runs of FetchSubAccountFax, which re-calls itself after an exception.
    ''' cmdFetchSubAccount_Click resets it, so each fetch allows at most five runs.
    ''' </summary>
    Private iFaxAttemps As Integer = 0
    ''' <summary>
    ''' Account id, name and reference rows loaded by VoipAccountsToDataTable. LookUpAccount scans
    ''' them, so a save handler must reload them before matching any CDR row.
    ''' </summary>
    Private VoipAccountDataTable As New DataTable
#End Region

#Region "Functions"
    ''' <summary>
    ''' Logs the text, shows it in lblStatus and repaints at once. Returns True unless one of these
    ''' steps throws, in which case the error is logged and False is returned.
    ''' </summary>
    Public Function SetStatus(sText As String, Optional cBackColor As System.Drawing.Color = Nothing) As Boolean
        Dim bReturn = False
        Try
            Call WriteToProgramLog(sText)
            lblStatus.Text = sText
            ' An omitted colour arrives as the default Color value, which compares equal to
            ' Nothing, so calls without a colour reset the label to ButtonFace.
            If cBackColor = Nothing Then
                lblStatus.BackColor = Drawing.SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If
            lblStatus.Invalidate()
            ' The fetch and save loops run on the UI thread, so the form is refreshed here or the
            ' new status would not be drawn until the loop ends.
            Me.Refresh()
            bReturn = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl)
        End Try
        Return bReturn
    End Function
#End Region

#Region "Methods"
    Private Sub frmVoipDownload_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmVoipDownload_Load", ex.Message, Erl)
        End Try
    End Sub
    ''' <summary>
    ''' Tag holds the loaded URL only after a page finishes. The Navigating handler clears it, so an
    ''' empty Tag means a navigation is still in progress.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowserMain.DocumentCompleted
        WebBrowserMain.Tag = WebBrowserMain.Url.ToString()
        lblMainURL.Text = WebBrowserMain.Tag
    End Sub
    Private Sub cmdDownloadVoipMS_Click(sender As Object, e As EventArgs) Handles cmdDownloadVoipMS.Click
        Try
            Call WebBrowserMain.Navigate("https://www.voip.ms/login")
            ' The page is filled only if it reports completion within the wait limit. Otherwise
            ' the handler does nothing further.
            If WaitForPageToComplete(WebBrowserMain, "voip.ms/login", False, 10) Then
                Call Wait(1)
                ' The login page holds two inputs with each of these names, so both the first and
                ' second email and password fields get the same value.
                WebBrowserMain.Document.GetElementsByTagName("input").GetElementsByName("col_email").Item(0).SetAttribute("value", "login@voipuser.example")
                WebBrowserMain.Document.GetElementsByTagName("input").GetElementsByName("col_email").Item(1).SetAttribute("value", "login@voipuser.example")
                WebBrowserMain.Document.GetElementsByTagName("input").GetElementsByName("col_password").Item(0).SetAttribute("value", "YOUR_PASSWORD")
                WebBrowserMain.Document.GetElementsByTagName("input").GetElementsByName("col_password").Item(1).SetAttribute("value", "YOUR_PASSWORD")
                Call Wait(1)
                ' Submits the login by clicking the sixth input element. This depends on the
                ' page's input order staying the same.
                WebBrowserMain.Document.GetElementsByTagName("input").Item(5).InvokeMember("Click")
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdDownloadVoipMS_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Clicks the sixth input of whatever page WebBrowserMain currently shows, then waits one unit.
    ''' </summary>
    Private Sub cmdSendKeys_Click(sender As Object, e As EventArgs)
        Try

            WebBrowserMain.Document.GetElementsByTagName("input")(5).InvokeMember("Click")
            Call Wait(1)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdSendKeys_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Updates existing lstSubAccount rows from the paged sub-account grid on the managed-DID page,
    ''' then reads the fax grid on the same page. It must run after FetchDIDInfo and
    ''' FetchDIDFaxInfo, because AddToExistingRow only changes rows that already exist.
    ''' </summary>
    Private Sub FetchSubAccount()
        'Fetching Sub Account

        Try
            Dim iCurrentId As Integer = -1
            Dim iNextId As Integer = 0
            Dim iCount = 0
            WebBrowserMain.Navigate("https://www.voip.ms/m/managedid.php")
            If WaitForPageToComplete(WebBrowserMain, "m/managedid.php", False, 10) Then
                Call Wait(2)
                'Giving Data to a WebBrowser
                While Not iCurrentId = iNextId
                    Dim sMessage = WebBrowserMain.Document.GetElementById("striped2_info").OuterText
                    ' InStr is 1-based and Substring 0-based, so InStr+1 points just past the
                    ' word. For an info text such as "Showing 26 to 40 of 40", both reads take "
                    ' 40 " and trim it to 40, which ends paging. The 4-character window reads
                    ' totals up to 999 correctly.
                    iNextId = MakeZeroIfNull(sMessage.Substring(InStr(sMessage, "of") + 1, 4).Trim(), "")
                    iCurrentId = MakeZeroIfNull(sMessage.Substring(InStr(sMessage, "to") + 1, 4).Trim(), "")
                    Dim html As HtmlElement = WebBrowserMain.Document.GetElementById("striped2")
                    ' Rows are the children of the grid's second child element. The cell positions
                    ' used below depend on the page's column layout.
                    For Each div As HtmlElement In html.Children.Item(1).Children
                        ' Dots are removed here and parentheses below, so the DID text can equal
                        ' the plain number stored in column 0 by FetchDIDInfo.
                        Dim DID_Number_c As String = div.Children.Item(3).Children.Item(0).OuterText.Replace(".", "").Trim
                        Dim Reference_c As String = div.Children.Item(5).Children.Item(0).OuterText.Replace("[SIP]", "").Trim
                        Dim Rate_c As String = div.Children.Item(2).Children.Item(0).OuterText
                        Dim Protocol As String = ""
                        ' Protocol becomes "SIP" only when the reference still contains that text
                        ' after the bracketed marker is stripped. Otherwise the empty string is
                        ' written to the row.
                        If Reference_c.Contains("SIP") Then
                            Reference_c = Reference_c.Replace("[SIP]", "").Trim
                            Protocol = "SIP"
                        End If
                        DID_Number_c = DID_Number_c.Replace("(", "").Replace(")", "")
                        ' When no row has this DID, the call changes nothing.
                        AddToExistingRow(DID_Number_c, Reference_c, Protocol)
                    Next
                    If iCurrentId = iNextId Then Exit While
                    ' Caps paging. With iCount starting at 0, at most 22 pages are read and 21
                    ' next-page clicks are made.
                    If iCount > 20 Then Exit While
                    iCount += 1
                    WebBrowserMain.Document.GetElementById("striped2_next").InvokeMember("click")
                    Call Wait(2)
                End While
                ' Fax sub-accounts are read from the page already loaded, with no new navigation.
                Call FetchSubAccountFax()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FetchSubAccount", ex.Message, Erl)
        End Try

    End Sub
    ''' <summary>
    ''' Reads the fax sub-account grid (striped3) of the current page into existing rows, with
    ''' Protocol "FAX".
    ''' </summary>
    Private Sub FetchSubAccountFax()
        Try
            iFaxAttemps += 1
            ' Each call, retries included, uses one attempt. After five runs further calls return
            ' at once, which bounds the retry recursion below.
            If iFaxAttemps > 5 Then Exit Sub
            Dim iCurrentId As Integer = -1
            Dim iNextId As Integer = 0
            Dim iCount = 0
            While Not iCurrentId = iNextId
                Dim sMessage = WebBrowserMain.Document.GetElementById("striped3_info").OuterText
                ' The windows here are 3 characters wide, so "of 40" reads 40, but a total of 100
                ' or more is cut to its first two digits.
                iNextId = MakeZeroIfNull(sMessage.Substring(InStr(sMessage, "of") + 1, 3).Trim(), "")
                iCurrentId = MakeZeroIfNull(sMessage.Substring(InStr(sMessage, "to") + 1, 3).Trim(), "")
                Dim html As HtmlElement = WebBrowserMain.Document.GetElementById("striped3")
                For Each div As HtmlElement In html.Children.Item(1).Children
                    ' The reference gets a "Fax: " prefix, and the DID loses any "(1)" prefix and
                    ' its dots, so it matches the billing-grid number.
                    Dim Reference_c = "Fax: " & div.Children.Item(4).Children.Item(0).OuterText
                    Dim DID_Number_c = div.Children.Item(2).Children.Item(0).OuterText.Replace("(1)", "").Replace(".", "")
                    Dim Protocol As String = "FAX"
                    AddToExistingRow(DID_Number_c, Reference_c, Protocol)
                Next
                If iCurrentId = iNextId Then Exit While
                If iCount > 20 Then Exit While
                iCount += 1
                WebBrowserMain.Document.GetElementById("striped3_next").InvokeMember("click")
                Call Wait(2)
            End While
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdFetchSubAccount_Click", ex.Message, Erl)
            ' Retries the whole read after logging. The retry restarts from whatever grid page is
            ' now showing, and stops once iFaxAttemps passes 5.
            Call FetchSubAccountFax()
        End Try

    End Sub
    ''' <summary>
    ''' Rebuilds lstSubAccount from the DID billing grid, then chains FetchDIDFaxInfo and
    ''' FetchSubAccount. If the page does not report completion, the list is left as it was.
    ''' </summary>
    Private Sub FetchDIDInfo()
        Try
            Dim iCurrentId As Integer = -1
            Dim iNextId As Integer = 0
            Dim iCount = 0

            WebBrowserMain.Navigate("https://www.voip.ms/m/didbilling.php")
            If WaitForPageToComplete(WebBrowserMain, "m/didbilling.php", False, 10) Then
                ' Clear List First
                lstSubAccount.Items.Clear()
                Call Wait(2)

                'Giving Data to a WebBrowser
                While Not iCurrentId = iNextId
                    Dim sMessage = WebBrowserMain.Document.GetElementById("billing_table_info").OuterText
                    iNextId = MakeZeroIfNull(sMessage.Substring(InStr(sMessage, "of") + 1, 4).Trim(), "")
                    iCurrentId = MakeZeroIfNull(sMessage.Substring(InStr(sMessage, "to") + 1, 4).Trim(), "")
                    Dim html As HtmlElement = WebBrowserMain.Document.GetElementById("billing_table")
                    For Each div As HtmlElement In html.Children.Item(1).Children
                        Dim DID_Number_c As String = div.Children.Item(1).Children.Item(0).OuterText
                        Dim Rate_c As String = div.Children.Item(2).Children.Item(0).OuterText
                        Dim Monthly_Fee As String = div.Children.Item(3).Children.Item(0).OuterText.Replace("$", "")
                        Dim NextBillDate As String = div.Children.Item(4).Children.Item(0).OuterText.Replace("$", "")
                        Dim PurchaseDate As String = div.Children.Item(5).Children.Item(0).OuterText.Replace("$", "")
                        Dim Status As String = div.Children.Item(6).Children.Item(0).OuterText.Replace("$", "")
                        ' Cuts the DID at its first space. InStr gives the 1-based space position,
                        ' so the substring keeps the space and Trim removes it, turning
                        ' "5551234567 extra" into "5551234567".
                        If DID_Number_c.Contains(" ") Then DID_Number_c = DID_Number_c.Substring(0, InStr(DID_Number_c, " ")).Trim()

                        Dim lstVoipAccount As New ListViewItem
                        lstVoipAccount.Text = DID_Number_c
                        ' Subitems follow ListAccountCol_e: Reference and Protocol start empty for
                        ' FetchSubAccount to fill. The portal's rate cell goes into the
                        ' BillingType column, and the Rate column gets 0.
                        lstVoipAccount.SubItems.Add("")
                        lstVoipAccount.SubItems.Add(Rate_c)
                        lstVoipAccount.SubItems.Add("")
                        lstVoipAccount.SubItems.Add(Monthly_Fee)
                        lstVoipAccount.SubItems.Add(0)
                        lstVoipAccount.SubItems.Add(NextBillDate)
                        lstVoipAccount.SubItems.Add(PurchaseDate)
                        ' Status lands in a ninth column (index 8) that ListAccountCol_e does not
                        ' name and ListItemToStructure does not read.
                        lstVoipAccount.SubItems.Add(Status)
                        lstSubAccount.Items.Add(lstVoipAccount)
                    Next
                    ' The count is updated after every page, so the label shows progress during
                    ' paging.
                    lblSubAccountListCount.Text = lstSubAccount.Items.Count
                    If iCurrentId = iNextId Then Exit While
                    If iCount > 20 Then Exit While
                    iCount += 1
                    WebBrowserMain.Document.GetElementById("billing_table_next").InvokeMember("click")
                    Call Wait(2)
                End While
                ' The fax billing grid is on the same page and is appended without clearing. The
                ' sub-account pass runs last, once every DID row exists.
                Call FetchDIDFaxInfo()
                Call FetchSubAccount()
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FetchDIDInfo", ex.Message, Erl)
        End Try

    End Sub
    ''' <summary>
    ''' Appends fax DIDs from the fax_table grid of the billing page already loaded by FetchDIDInfo,
    ''' using the same paging rules and a 22-page cap.
    ''' </summary>
    Private Sub FetchDIDFaxInfo()
        Try
            Dim iCurrentId As Integer = -1
            Dim iNextId As Integer = 0
            Dim iCount = 0
            Call Wait(1)
            'Giving Data to a WebBrowser
            While Not iCurrentId = iNextId
                Dim sMessage = WebBrowserMain.Document.GetElementById("fax_table_info").OuterText
                iNextId = MakeZeroIfNull(sMessage.Substring(InStr(sMessage, "of") + 1, 4).Trim(), "")
                iCurrentId = MakeZeroIfNull(sMessage.Substring(InStr(sMessage, "to") + 1, 4).Trim(), "")
                Dim html As HtmlElement = WebBrowserMain.Document.GetElementById("fax_table")
                For Each div As HtmlElement In html.Children.Item(1).Children
                    ' Unlike the voice grid, the fax DID cell is taken as-is, with no cut at the
                    ' first space.
                    Dim DID_Number_c As String = div.Children.Item(1).Children.Item(0).OuterText
                    Dim Rate_c As String = div.Children.Item(2).Children.Item(0).OuterText
                    Dim Monthly_Fee As String = div.Children.Item(3).Children.Item(0).OuterText.Replace("$", "")
                    Dim NextBillDate As String = div.Children.Item(4).Children.Item(0).OuterText.Replace("$", "")
                    Dim PurchaseDate As String = div.Children.Item(5).Children.Item(0).OuterText.Replace("$", "")
                    Dim Status As String = div.Children.Item(6).Children.Item(0).OuterText.Replace("$", "")
                    Dim lstVoipAccount As New ListViewItem
                    lstVoipAccount.Text = DID_Number_c
                    lstVoipAccount.SubItems.Add("")
                    lstVoipAccount.SubItems.Add(Rate_c)
                    ' Fax rows are marked "FAX" in the Protocol column straight away, and
                    ' FetchSubAccountFax later writes the same value again.
                    lstVoipAccount.SubItems.Add("FAX")
                    lstVoipAccount.SubItems.Add(Monthly_Fee)
                    lstVoipAccount.SubItems.Add(0)
                    lstVoipAccount.SubItems.Add(NextBillDate)
                    lstVoipAccount.SubItems.Add(PurchaseDate)
                    lstVoipAccount.SubItems.Add(Status)
                    lstSubAccount.Items.Add(lstVoipAccount)
                Next
                lblSubAccountListCount.Text = lstSubAccount.Items.Count
                If iCurrentId = iNextId Then Exit While
                If iCount > 20 Then Exit While
                iCount += 1
                WebBrowserMain.Document.GetElementById("fax_table_next").InvokeMember("click")
                Call Wait(2)
            End While
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FetchDIDInfo", ex.Message, Erl)
        End Try

    End Sub
    ''' <summary>
    ''' Writes Reference and Protocol into every row whose DID cell exactly equals the given DID.
    ''' Duplicates are all updated, and an unknown DID changes nothing.
    ''' </summary>
    Private Sub AddToExistingRow(DID As String, Reference_c As String, Protocol As String)
        Try
            For Each lstItem As ListViewItem In lstSubAccount.Items
                If lstItem.SubItems(ListAccountCol_e.DID_Number).Text = DID Then
                    ' "none" and "Main Account" both become 140919. Otherwise a "140919_" prefix
                    ' is removed, so "140919_abc" is stored as "abc".
                    If Reference_c = "none" Or Reference_c = "Main Account" Then
                        Reference_c = "140919"
                    Else
                        If Reference_c.Contains("140919_") Then Reference_c = Reference_c.Replace("140919_", "")
                    End If
                    lstItem.SubItems(ListAccountCol_e.Reference).Text = Reference_c
                    lstItem.SubItems(ListAccountCol_e.Protocol).Text = Protocol
                End If
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AddToExistingRow", ex.Message, Erl)
        End Try
    End Sub
    Private Sub cmdFetchSubAccount_Click(sender As Object, e As EventArgs) Handles cmdFetchSubAccount.Click
        Try
            ' Resets the fax retry budget so this fetch gets its own five attempts.
            iFaxAttemps = 0
            TabControlMain.SelectedTab = TabControlMain.TabPages.Item(1)
            Call FetchDIDInfo()
            ' Sorting runs after the whole chain, so voice, fax and sub-account data are ordered
            ' together by DID.
            Call SortMyListViewByColumn(lstSubAccount, ListAccountCol_e.DID_Number, True)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdFetchSubAccount_Click", ex.Message, Erl)
        End Try
    End Sub
    ''' <summary>
    ''' Saves every lstSubAccount row as a Voip_Account_struc for the given provider. It stops at
    ''' the first failed save, leaving later rows uncoloured.
    ''' </summary>
    Private Sub UpdateTheRows(iProvider As VoipProvider_e)
        Try
            'Checking For any Update First
            For Each Row As ListViewItem In lstSubAccount.Items
                ' Clears colours from any earlier run, so green or pink afterwards reflects only
                ' this run.
                Row.BackColor = Drawing.SystemColors.Window
            Next
            If lstSubAccount.Items.Count > 0 Then
                For Each Row As ListViewItem In lstSubAccount.Items
                    Dim typVoIP As Voip_Account_struc = Nothing
                    typVoIP.Name = Row.SubItems.Item(ListAccountCol_e.DID_Number).Text
                    typVoIP.Provider = iProvider
                    Call SetStatus("Updating " & typVoIP.Name & "...", Drawing.Color.Yellow)
                    ' The lookup result only chooses the status text. Either way the row is then
                    ' copied into the structure and saved.
                    If Get_Voip_Account(typVoIP, True) Then
                        'If updated vote to this Item
                        Call SetStatus("Found " & typVoIP.Name & "...", Drawing.Color.Yellow)
                    Else
                        'if it is a New Record inserted
                        Call SetStatus(typVoIP.DID_Number & " Is A New Record", Drawing.Color.Yellow)
                    End If
                    ' ListItemToStructure overwrites the fields taken from the row, while Provider
                    ' and any fields filled by the lookup are kept. A row that fails to convert is
                    ' skipped without colour.
                    If ListItemToStructure(Row, typVoIP) Then
                        If Save_Voip_Account(typVoIP) Then
                            'No error Mark All Records
                            Call SetStatus("Updated " & typVoIP.Name)
                            Row.BackColor = Drawing.Color.LightGreen
                        Else
                            Call SetStatus("Failed to Updated " & typVoIP.Name, Drawing.Color.LightPink)
                            Row.BackColor = Drawing.Color.LightPink
                            ' Exit Sub ends the whole update, not just this row.
                            Exit Sub
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdUpdateDB_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the eight ListAccountCol_e columns of a row into the structure. It returns False,
    ''' leaving the structure part-filled, if a column is missing or a value cannot be assigned.
    ''' </summary>
    Private Function ListItemToStructure(ByRef li As ListViewItem, ByRef MyStructure As Voip_Account_struc) As Boolean
        Dim bReturn As Boolean = False
        Try
            MyStructure.Name = li.SubItems.Item(ListAccountCol_e.DID_Number).Text
            MyStructure.Reference = li.SubItems.Item(ListAccountCol_e.Reference).Text
            MyStructure.Billing_Type = li.SubItems.Item(ListAccountCol_e.BillingType).Text
            MyStructure.Protocol = li.SubItems.Item(ListAccountCol_e.Protocol).Text
            MyStructure.Monthly_Fee = li.SubItems.Item(ListAccountCol_e.MonthlyFee).Text
            MyStructure.Rate = li.SubItems.Item(ListAccountCol_e.Rate_e).Text
            ' Empty date cells become Nothing. Rows from cmdFetchUnlimitel_Click always have empty
            ' dates, so those rows take this branch.
            If li.SubItems.Item(ListAccountCol_e.NextBillingDate).Text = "" Then
                MyStructure.Next_Billing = Nothing
            Else
                MyStructure.Next_Billing = li.SubItems.Item(ListAccountCol_e.NextBillingDate).Text
            End If
            If li.SubItems.Item(ListAccountCol_e.PurchaseDate).Text = "" Then
                MyStructure.Purchase_Date = Nothing
            Else
                MyStructure.Purchase_Date = li.SubItems.Item(ListAccountCol_e.PurchaseDate).Text
            End If

            bReturn = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ListItemToStructure", ex.Message, Erl)
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Opens the second portal and prepares credentials in the form's text boxes instead of the
    ''' page. cmdSendKeys_Click_1 then types them into whichever field has focus.
    ''' </summary>
    Private Sub cmdGoToUnlimitel_Click(sender As Object, e As EventArgs) Handles cmdGoToUnlimitel.Click
        Try
            WebBrowserMain.Navigate("https://webportal.unlimitel.ca/")
            If WaitForPageToComplete(WebBrowserMain, "unlimitel.ca", False, 10) Then
                TabControlMain.SelectedTab = TabControlMain.TabPages.Item(0)
                txtUserName.Text = "YOUR_USER_NAME"
                txtPassword.Text = "YOUR_PASSWORD"
                ' Shows the group holding the send-keys button. That handler hides it again before
                ' typing.
                GroupBox1.Visible = True

            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdGoToUnlimitel_Click", ex.Message, Erl)
        End Try
    End Sub
    ''' <summary>
    ''' Lists every DID from the second portal's DID selector, then opens each DID's page to read
    ''' billing type, fee and reference into a new lstSubAccount row.
    ''' </summary>
    Private Sub cmdFetchUnlimitel_Click(sender As Object, e As EventArgs) Handles cmdFetchUnlimitel.Click
        Try
            lstSubAccount.Items.Clear()
            WebBrowserMain.Navigate("https://webportal.unlimitel.ca/tabcontent/dids.php/")
            If WaitForPageToComplete(WebBrowserMain, "tabcontent/dids", False, 10) Then
                'Giving Data to a WebBrowser
                Dim iNumOfShare As Integer = WebBrowserMain.Document.GetElementById("didform").GetElementsByTagName("select")(0).Children.Count
                Dim iCount As Integer
                Dim sDID_List As String = ""
                For iCount = 0 To iNumOfShare - 1
                    Dim sSelectItem = WebBrowserMain.Document.GetElementById("didform").GetElementsByTagName("select")(0).Children(iCount).OuterText
                    ' Keeps the text before the first space. An option with no space gives InStr 0
                    ' and therefore an empty string, which the loop below skips.
                    sSelectItem = sSelectItem.Substring(0, InStr(sSelectItem, " ")).Trim()
                    sDID_List = sDID_List & sSelectItem & ","
                Next
                ' The trailing comma leaves one empty last element, which the empty check also
                ' skips.
                Dim sDIDs As String() = sDID_List.Split(",")
                For Each sDID As String In sDIDs
                    Debug.Print(sDID)
                    If Not sDID = "" Then
                        WebBrowserMain.Navigate("https://webportal.unlimitel.ca/tabcontent/waitdids.php?did=" & sDID)
                        ' The wait completes on a URL containing the DID itself, which ties each
                        ' read to that DID's page.
                        If WaitForPageToComplete(WebBrowserMain, sDID, False, 10) Then
                            Call Wait(1)
                            Call Wait(1)
                            Dim typVoIP As Voip_Account_struc = Nothing
                            typVoIP.Name = sDID
                            typVoIP.Billing_Type = WebBrowserMain.Document.GetElementById("servicetype").GetAttribute("value")
                            If typVoIP.Billing_Type Is Nothing Then
                            Else
                                ' InStr gives the 1-based position of "$", which as a 0-based
                                ' start index begins just after it: "Fax $5.00" gives "5.00". With
                                ' no "$" the whole text is kept.
                                If typVoIP.Billing_Type <> "" Then typVoIP.Monthly_Fee = typVoIP.Billing_Type.Substring(InStr(typVoIP.Billing_Type, "$"))
                            End If
                            ' Fax services take their reference from the fax-to-email field, and
                            ' other services from the proxy field.
                            If typVoIP.Billing_Type.Contains("FAX") Then
                                typVoIP.Reference = WebBrowserMain.Document.GetElementById("faxtoemail").GetAttribute("value")
                            Else
                                typVoIP.Reference = WebBrowserMain.Document.GetElementById("proxy").GetAttribute("value")
                            End If


                            Dim sProtocol As String = IIf(typVoIP.Billing_Type.Contains("FAX"), "FAX", "SIP")

                            Dim lstVoipAccount As New ListViewItem
                            lstVoipAccount.Text = typVoIP.Name
                            lstVoipAccount.SubItems.Add(typVoIP.Reference)
                            lstVoipAccount.SubItems.Add(typVoIP.Billing_Type)
                            lstVoipAccount.SubItems.Add(sProtocol)
                            lstVoipAccount.SubItems.Add(typVoIP.Monthly_Fee)
                            ' Columns follow ListAccountCol_e: Rate is 0 and both dates are empty,
                            ' so ListItemToStructure stores Nothing for the dates.
                            lstVoipAccount.SubItems.Add(0)
                            lstVoipAccount.SubItems.Add("")
                            lstVoipAccount.SubItems.Add("")
                            lstSubAccount.Items.Add(lstVoipAccount)
                        End If
                    End If

                Next
            End If
            Call Wait(2)
            Call Wait(0)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdFetchUnlimitel_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Hides the credential group, waits, then types the user name, a Tab and the password as
    ''' keystrokes. It relies on the portal's user-name field having focus after the wait.
    ''' </summary>
    Private Sub cmdSendKeys_Click_1(sender As Object, e As EventArgs) Handles cmdSendKeys.Click
        Try
            GroupBox1.Visible = False
            Call Wait(3)
            My.Computer.Keyboard.SendKeys(txtUserName.Text)
            My.Computer.Keyboard.SendKeys("{TAB}")
            My.Computer.Keyboard.SendKeys(txtPassword.Text)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdSendKeys_Click_1", ex.Message, Erl)
        End Try
    End Sub
    ''' <summary>
    ''' Saves the rows currently in lstSubAccount under the VoIP_MS provider value. The list must
    ''' come from that provider's fetch.
    ''' </summary>
    Private Sub cmdUpdateVoipMS_Click(sender As Object, e As EventArgs) Handles cmdUpdateVoipMS.Click
        Call UpdateTheRows(VoipProvider_e.VoIP_MS)
    End Sub
    ''' <summary>
    ''' Saves the rows currently in lstSubAccount under the Unlimitel provider value.
    ''' </summary>
    Private Sub cmdSaveUnlimitel_Click(sender As Object, e As EventArgs)
        Call UpdateTheRows(VoipProvider_e.Unlimitel)
    End Sub
    ''' <summary>
    ''' Same Tag convention as WebBrowserMain: it holds the URL once a page completes and is cleared
    ''' by the Navigating handler below.
    ''' </summary>
    Private Sub WebBrowserCDR_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowserCDR.DocumentCompleted
        WebBrowserCDR.Tag = WebBrowserCDR.Url.ToString()
    End Sub
    Private Sub WebBrowserMain_Navigating(sender As Object, e As WebBrowserNavigatingEventArgs) Handles WebBrowserMain.Navigating
        WebBrowserMain.Tag = ""
    End Sub
    Private Sub WebBrowserCDR_Navigating(sender As Object, e As WebBrowserNavigatingEventArgs) Handles WebBrowserCDR.Navigating
        WebBrowserCDR.Tag = ""
    End Sub

    ''' <summary>
    ''' Loads the detailed call-record search and submits it for today's date. The result stays in
    ''' WebBrowserCDR until cmdDownloadTheseRecords_Click copies it into lstCDR.
    ''' </summary>
    Private Sub cmdFetchCdrFromVoipMS_Click(sender As Object, e As EventArgs) Handles cmdFetchCdrFromVoipMS.Click
        Try
            TabControlCDR.SelectedTab = TabControlCDR.TabPages.Item(0)
            WebBrowserCDR.Navigate("https://www.voip.ms/m/detailedcdr.php")
            If WaitForPageToComplete(WebBrowserCDR, "m/detailedcdr.php", False, 10) Then
                ' Adding 0 days keeps today's date. From and To are equal, so the search covers
                ' one day in yyyy-MM-dd form.
                WebBrowserCDR.Document.GetElementsByTagName("input").GetElementsByName("DateFrom").Item(0).SetAttribute("value", Format(DateAdd(DateInterval.Day, 0, Now().Date), "yyyy-MM-dd"))
                WebBrowserCDR.Document.GetElementsByTagName("input").GetElementsByName("DateTo").Item(0).SetAttribute("value", Format(DateAdd(DateInterval.Day, 0, Now().Date), "yyyy-MM-dd"))
                ' Submits by clicking the fifth input element, which depends on the page's input
                ' order.
                WebBrowserCDR.Document.GetElementsByTagName("input").Item(4).InvokeMember("click")
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdFetchCdrFromVoipMS_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the call-record table currently shown in WebBrowserCDR into lstCDR and enables only
    ''' the matching save button.
    ''' </summary>
    Private Sub cmdDownloadTheseRecords_Click(sender As Object, e As EventArgs) Handles cmdDownloadTheseRecords.Click
        Dim iErrorRow = 0
        Try
            'Go TO Table Of CDR
            TabControlCDR.SelectedTab = TabControlCDR.TabPages.Item(1)
            ' Only the first provider's save stays enabled, so these rows are matched with
            ' GetVoipMsAccountID.
            cmdSaveCdrFromVoipMS.Enabled = True
            cmdSaveCDRFromUnlimitel.Enabled = False
            'Clear List OF CDR
            lstCDR.Items.Clear()
            'Fetch All Information
            Dim iNumOfShare As Integer = WebBrowserCDR.Document.GetElementsByTagName("table").Item(2).GetElementsByTagName("tbody").Item(0).GetElementsByTagName("tr").Count
            'Give Data To the List View
            For iCount = 0 To iNumOfShare - 2
                ' The loop ends at the row count minus two, so the last tr of the tbody is never
                ' copied. A table with zero or one rows adds nothing.
                iErrorRow = iCount
                Dim lstItem As New ListViewItem
                ' Row-level style makes a BackColor set on the item colour every cell, which the
                ' save handlers use to show results.
                lstItem.UseItemStyleForSubItems = True 'Give me the back colour
                Dim CDR_HtmlRowElement = WebBrowserCDR.Document.GetElementsByTagName("table").Item(2).GetElementsByTagName("tbody").Item(0).Children(iCount)
                ' Column 0 (id) starts empty; InsertTransaction fills it during save.
                lstItem.Text = ""
                ' Cells 0 to 8 of the HTML row map to columns Date_c through Total_c in order.
                lstItem.SubItems.Add(CDR_HtmlRowElement.Children.Item(0).OuterText)
                lstItem.SubItems.Add(CDR_HtmlRowElement.Children.Item(1).OuterText)
                lstItem.SubItems.Add(CDR_HtmlRowElement.Children.Item(2).OuterText)
                lstItem.SubItems.Add(CDR_HtmlRowElement.Children.Item(3).OuterText)
                lstItem.SubItems.Add(CDR_HtmlRowElement.Children.Item(4).OuterText)
                lstItem.SubItems.Add(CDR_HtmlRowElement.Children.Item(5).OuterText)
                lstItem.SubItems.Add(CDR_HtmlRowElement.Children.Item(6).OuterText)
                lstItem.SubItems.Add(CDR_HtmlRowElement.Children.Item(7).OuterText)
                lstItem.SubItems.Add(CDR_HtmlRowElement.Children.Item(8).OuterText)
                lstCDR.Items.Add(lstItem)
            Next

            'Update Status
            lblCdrListCount.Text = lstCDR.Items.Count
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdDownloadTheseRecords_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' For each lstCDR row: find the account, insert a transaction, then insert the link. Green
    ''' marks both inserts done, yellow only the transaction, and light blue a failed transaction
    ''' insert. Rows with no matching account are left as they are.
    ''' </summary>
    Private Sub cmdSaveCdrFromVoipMS_Click(sender As Object, e As EventArgs) Handles cmdSaveCdrFromVoipMS.Click
        Dim MySQLConnection = New MySql.Data.MySqlClient.MySqlConnection
        Try
            Dim iErrorRow As Integer = 0
            ' Nothing is written unless the connection opens and at least one account row loads,
            ' since no CDR can be matched without them.
            If ConnectToMySQL(MySQLConnection) Then
                If VoipAccountsToDataTable() Then
                    For Each li As ListViewItem In lstCDR.Items
                        iErrorRow += 1
                        If li.SubItems(ListCDRCol_e.Date_c).Text.Trim = "2020-05-28 10:35:16" Then
                            'Debug Pauses
                        End If
                        Dim AccountID As String = ""
                        'Lookup Account ID
                        If GetVoipMsAccountID(li, AccountID) Then
                            ' InsertTransaction writes the new id into column 0 before inserting,
                            ' and that id is read back here for the link row.
                            If InsertTransaction(MySQLConnection, li) Then
                                'Voip record posted
                                If InsertRelation(MySQLConnection, AccountID, li.SubItems(ListCDRCol_e.id).Text) Then
                                    'Voip record Relation posted
                                    li.EnsureVisible()
                                    li.BackColor = Drawing.Color.LightGreen
                                End If
                            Else
                                'Post new trnasaction failed
                                If li.Text = "NoDupes" Then
                                    li.EnsureVisible()
                                    li.BackColor = Drawing.Color.LightBlue
                                Else
                                End If
                            End If
                        Else
                            'Could not get Account ID
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdSaveCdrFromVoipMS_Click", ex.Message, Erl)
        Finally
            ' Runs even after an exception, so the connection is always disposed.
            MySQLConnection.Dispose()
            MySQLConnection = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Finds the account for a first-provider CDR row by trying three matches in turn: destination
    ''' against name, the Source's angle-bracket part against name, then the Account column against
    ''' reference.
    ''' </summary>
    Private Function GetVoipMsAccountID(ByRef li As ListViewItem, ByRef AccountID As String) As Boolean
        Dim bReturn As Boolean = False
        Try
            Dim iStart As Integer
            Dim iFinish As Integer
            Dim sReference As String = ""
            'Get Reference
            If li.SubItems(ListCDRCol_e.Source).Text.Contains("<") Then
                ' iStart, the 1-based position of "<", is also the 0-based index just after it.
                ' iFinish is the 0-based index of the last ">". For "Desk <1001>", iStart is 6 and
                ' iFinish is 10, so Substring(6, 4) gives "1001".
                iStart = InStr(li.SubItems(ListCDRCol_e.Source).Text, "<")
                iFinish = InStrRev(li.SubItems(ListCDRCol_e.Source).Text, ">") - 1
                'LookUp Account
                sReference = li.SubItems(ListCDRCol_e.Source).Text.Substring(iStart, iFinish - iStart)
            End If
            Dim sDestination As String = li.SubItems(ListCDRCol_e.Destination).Text.Trim
            ' Keeps only the last 10 characters, so "15551234567" becomes "5551234567" to match
            ' stored 10-digit names.
            If sDestination.Length > 10 Then sDestination = sDestination.Substring(sDestination.Length - 10)
            ' When Source has no "<", sReference stays empty, so the second lookup only matches a
            ' row whose name trims to empty.
            Dim sType As String = li.SubItems(ListCDRCol_e.Account_c).Text.Trim
            'LookUp Account
            If LookUpAccount(sDestination, AccountID) Then
                'Voip record posted
                bReturn = True
            Else
                If LookUpAccount(sReference, AccountID) Then
                    'Voip record posted
                    bReturn = True
                Else
                    ' Passing sType switches LookUpAccount to compare the reference column. In
                    ' that mode the phone-number argument is not used.
                    If LookUpAccount(sDestination, AccountID, sType) Then
                        'Voip record posted
                        bReturn = True
                    End If
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetAccountID", ex.Message, Erl)
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Matches a second-provider CDR row by comparing only its Account column, trimmed, with
    ''' account names. Source and Destination do not affect the result.
    ''' </summary>
    Private Function GetUnlimitelMsAccountID(ByRef li As ListViewItem, ByRef AccountID As String) As Boolean
        Dim bReturn As Boolean = False
        Try

            Dim sReference As String = li.SubItems(ListCDRCol_e.Source).Text.Trim
            Dim sDestination As String = li.SubItems(ListCDRCol_e.Destination).Text.Trim
            Dim sType As String = li.SubItems(ListCDRCol_e.Account_c).Text.Trim
            'LookUp Account
            If LookUpAccount(sType, AccountID) Then
                'Voip record posted
                bReturn = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetAccountID", ex.Message, Erl)
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Scans VoipAccountDataTable and returns the id of the first matching row, or False with
    ''' AccountID unchanged.
    ''' </summary>
    Private Function LookUpAccount(PhoneNumber As String, ByRef AccountID As String, Optional AccountToLookup As String = "") As Boolean
        Dim bReturn As Boolean = False
        Try
            For Each dRow As DataRow In VoipAccountDataTable.Rows
                If AccountToLookup = "" Then
                    ' Column 1 is name in the SELECT of VoipAccountsToDataTable. Both sides are
                    ' trimmed before the exact comparison.
                    If dRow(1).ToString.Trim = PhoneNumber.Trim Then
                        AccountID = dRow("id").ToString
                        bReturn = True
                        Exit For
                    End If
                Else
                    'Check the raw TelePhone Number
                    If AccountToLookup = "140919" Then
                    Else
                        ' Column 2 is reference. An AccountToLookup of 140919 skips this
                        ' comparison on every row, so it never matches.
                        If dRow(2).ToString.Trim = AccountToLookup.Trim Then
                            AccountID = dRow("id").ToString
                            bReturn = True
                            Exit For
                        End If
                    End If
                End If

            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LookUpAccount", ex.Message, Erl)
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Inserts one lstCDR row into gr_voip_transactions with a new generated id. It colours the row
    ''' yellow on success, or sets Text to "NoDupes" and returns False when anything throws.
    ''' </summary>
    Private Function InsertTransaction(ByRef MySQLConnection As MySql.Data.MySqlClient.MySqlConnection, ByRef li As ListViewItem) As Boolean
        Dim bReturn As Boolean = False
        Try
            ' The id is written into the row before the insert, so it stays in column 0 even if
            ' the insert then fails.
            li.SubItems(ListCDRCol_e.id).Text = GenerateSugarID()
            Dim MySQLCmd As MySqlCommand = New MySqlCommand()
            MySQLCmd.Connection = MySQLConnection
            Dim sSQL As String = ""
            sSQL += " INSERT INTO `sugarcrm`.`gr_voip_transactions` "
            sSQL += " (id, name, date_entered, date_modified, modified_user_id, created_by, deleted, assigned_user_id, transacation_date, related_account, source, destination, description, duration, seconds, rate, total )  "
            sSQL += " VALUES (@id, @name, @date_entered, @date_modified, @modified_user_id, @created_by, @deleted, @assigned_user_id, @transacation_date, @related_account, @source, @destination, @description, @duration, @seconds, @rate, @total) "
            MySQLCmd.CommandText = sSQL
            MySQLCmd.Parameters.AddWithValue("@id", li.SubItems(ListCDRCol_e.id).Text)
            ' Every transaction gets the fixed name "Click Me"; the row data goes into the other
            ' columns.
            MySQLCmd.Parameters.AddWithValue("@Name", "Click Me")
            ' Both timestamps are the current UTC time in MySQL datetime text form.
            MySQLCmd.Parameters.AddWithValue("@date_entered", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss")) 'Date_entered - In 'Not Null' set it to Date_modified
            MySQLCmd.Parameters.AddWithValue("@date_modified", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss")) 'Date_modified - In 'Not Null' modified user ID 1
            MySQLCmd.Parameters.AddWithValue("@modified_user_id", gsSugarUserID)
            MySQLCmd.Parameters.AddWithValue("@created_by", gsSugarUserID)
            MySQLCmd.Parameters.AddWithValue("@deleted", 0)
            MySQLCmd.Parameters.AddWithValue("@assigned_user_id", gsSugarUserID)
            MySQLCmd.Parameters.AddWithValue("@transacation_date", li.SubItems(ListCDRCol_e.Date_c).Text)
            MySQLCmd.Parameters.AddWithValue("@related_account", li.SubItems(ListCDRCol_e.Account_c).Text)
            MySQLCmd.Parameters.AddWithValue("@source", li.SubItems(ListCDRCol_e.Source).Text)
            MySQLCmd.Parameters.AddWithValue("@destination", li.SubItems(ListCDRCol_e.Destination).Text)
            MySQLCmd.Parameters.AddWithValue("@description", li.SubItems(ListCDRCol_e.Description).Text)
            MySQLCmd.Parameters.AddWithValue("@duration", li.SubItems(ListCDRCol_e.Duration).Text)
            ' Seconds, rate and total go through MakeZeroIfNull. The text columns are inserted
            ' exactly as they appear in the list.
            MySQLCmd.Parameters.AddWithValue("@seconds", MakeZeroIfNull(li.SubItems(ListCDRCol_e.Seconds).Text, ""))
            MySQLCmd.Parameters.AddWithValue("@Rate", MakeZeroIfNull(li.SubItems(ListCDRCol_e.Rate_c).Text, ""))
            MySQLCmd.Parameters.AddWithValue("@total", MakeZeroIfNull(li.SubItems(ListCDRCol_e.Total_c).Text, ""))
            MySQLCmd.ExecuteNonQuery()
            MySQLCmd.Dispose()
            MySQLCmd = Nothing
            ' Yellow means the transaction is stored. The caller turns it green only after the
            ' link row is also inserted.
            li.BackColor = Drawing.Color.Yellow
            bReturn = True
        Catch ex As Exception
            ' Marks the row so the caller can colour it light blue. The error text goes only to
            ' the debug output, not to the error log.
            li.Text = "NoDupes"
            Debug.Print(ex.Message)
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Inserts the link row joining an account id and a transaction id, with its own generated id.
    ''' It returns False, printing the error to debug output only, when the insert throws.
    ''' </summary>
    Private Function InsertRelation(ByRef MySQLConnection As MySql.Data.MySqlClient.MySqlConnection, AccountID As String, TransactionID As String) As Boolean
        Dim bReturn As Boolean = False
        Try
            Dim CreatedID As String = GenerateSugarID()
            Dim MySQLCmd As MySqlCommand = New MySqlCommand()
            MySQLCmd.Connection = MySQLConnection
            Dim sSQL As String = ""
            sSQL += " INSERT INTO `sugarcrm`.`gr_voip_accounts_gr_voip_transactions_c` "
            sSQL += " (id, date_modified, deleted, gr_voip_accounts_gr_voip_transactionsgr_voip_accounts_ida, gr_voip_accounts_gr_voip_transactionsgr_voip_transactions_idb)  "
            sSQL += " VALUES (@id, @date_modified, @deleted, @gr_voip_accounts_gr_voip_transactionsgr_voip_accounts_ida, @gr_voip_accounts_gr_voip_transactionsgr_voip_transactions_idb) "
            MySQLCmd.CommandText = sSQL
            MySQLCmd.Parameters.AddWithValue("@id", CreatedID)
            MySQLCmd.Parameters.AddWithValue("@date_modified", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss")) 'Date_modified - In 'Not Null' modified user ID 1
            MySQLCmd.Parameters.AddWithValue("@deleted", 0)
            MySQLCmd.Parameters.AddWithValue("@gr_voip_accounts_gr_voip_transactionsgr_voip_accounts_ida", AccountID)
            MySQLCmd.Parameters.AddWithValue("@gr_voip_accounts_gr_voip_transactionsgr_voip_transactions_idb", TransactionID)
            MySQLCmd.ExecuteNonQuery()
            MySQLCmd.Dispose()
            MySQLCmd = Nothing
            bReturn = True
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        Return bReturn
    End Function
    ''' <summary>
    ''' Replaces VoipAccountDataTable with the id, name and reference of every account fetched
    ''' through RESTGet. It returns True only when at least one row came back.
    ''' </summary>
    Public Function VoipAccountsToDataTable() As Boolean
        Dim bReturn = False
        Try
            VoipAccountDataTable = New DataTable
            Dim sSQL As String = ""
            sSQL += " SELECT `id`, `name`, `reference` "
            sSQL += " FROM `sugarcrm`.`gr_voip_accounts` "
            VoipAccountDataTable = RESTGet(sSQL)
            ' An empty result returns False, and both save handlers then skip every CDR row.
            If VoipAccountDataTable.Rows.Count > 0 Then bReturn = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "VoipAccountsToDataTable", ex.Message, Erl)
        End Try
        Return bReturn
    End Function
    Private Sub lstCDR_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lstCDR.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Sorts lstCDR by the clicked column with the third argument False, unlike the True used for
    ''' lstSubAccount.
    ''' </summary>
    Private Sub lstCDR_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles lstCDR.ColumnClick
        Call SortMyListViewByColumn(lstCDR, e.Column, False)

    End Sub


    ''' <summary>
    ''' Loads a second-provider call-record CSV into lstCDR, converting its date and time into the
    ''' first provider's column layout, and enables only the matching save button.
    ''' </summary>
    Private Sub cmdFetchCdrFromUnlimitel_Click(sender As Object, e As EventArgs) Handles cmdFetchCdrFromUnlimitel.Click
        Try
            TabControlCDR.SelectedTab = TabControlCDR.TabPages.Item(1)
            cmdSaveCdrFromVoipMS.Enabled = False
            cmdSaveCDRFromUnlimitel.Enabled = True
            Dim tb As New DataTable
            Dim ofd As New OpenFileDialog
            Dim tbPath As New TextBox
            If BrowseMeAFile(ofd, tbPath, "*.csv", "") Then
                'Clear List OF CDR
                lstCDR.Items.Clear()
                ' Rows are added only if the chosen file parses and has at least one row. The list
                ' is already cleared once a file is picked.
                If CsvFileToDataTable(tbPath.Text, tb, ",", False) Then
                    If tb.Rows.Count > 0 Then
                        For Each dRow As DataRow In tb.Rows
                            If lstCDR.Items.Count = 100 Then
                            End If
                            Dim lstItem As New ListViewItem
                            lstItem.Text = ""

                            ' The first CSV column must be MM?DD?YYYY with fixed positions. A
                            ' value shorter than 10 characters throws, stopping the import at that
                            ' row while the count label still updates in the Catch.
                            Dim sTransDate As String = dRow(0).ToString()
                            Dim yyyy As String = sTransDate.Substring(6, 4)
                            Dim mm As String = sTransDate.Substring(0, 2)
                            Dim dd As String = sTransDate.Substring(3, 2)
                            Dim sTransTime As String = dRow(1).ToString()

                            ' Builds "YYYY-MM-DD HH:mm:00" from an "HH:mm" time in column 1, so a
                            ' time that already has seconds gets a second ":00".
                            Dim [cDate] = yyyy & "-" & mm & "-" & dd & " " & sTransTime & ":00"
                            lstItem.SubItems.Add([cDate])
                            ' CSV columns 2 to 6 fill Account_c, Source, Destination, Seconds and
                            ' Total_c. Description, Duration and Rate_c stay empty.
                            lstItem.SubItems.Add(dRow(2).ToString())
                            lstItem.SubItems.Add(dRow(3).ToString())
                            lstItem.SubItems.Add(dRow(4).ToString())
                            lstItem.SubItems.Add("")
                            lstItem.SubItems.Add("")
                            lstItem.SubItems.Add(dRow(5).ToString())
                            lstItem.SubItems.Add("")
                            lstItem.SubItems.Add(dRow(6).ToString())
                            lstCDR.Items.Add(lstItem)
                        Next
                    End If
                End If
            End If
            lblCdrListCount.Text = lstCDR.Items.Count
        Catch ex As Exception
            lblCdrListCount.Text = lstCDR.Items.Count
            WriteToErrorLog(msModuleName, "cmdFetchCdrFromUnlimitel_Click", ex.Message, Erl)
        End Try

    End Sub

    ''' <summary>
    ''' Same flow and colours as cmdSaveCdrFromVoipMS_Click, but matches accounts with
    ''' GetUnlimitelMsAccountID, which compares only the Account column with account names.
    ''' </summary>
    Private Sub cmdSaveCDRFromUnlimitel_Click(sender As Object, e As EventArgs) Handles cmdSaveCDRFromUnlimitel.Click
        Dim MySQLConnection = New MySql.Data.MySqlClient.MySqlConnection
        Try
            Dim iErrorRow As Integer = 0
            If ConnectToMySQL(MySQLConnection) Then
                If VoipAccountsToDataTable() Then
                    For Each li As ListViewItem In lstCDR.Items
                        iErrorRow += 1
                        If li.SubItems(ListCDRCol_e.Date_c).Text.Trim = "2020-05-28 10:35:16" Then
                            'Debug Pauses
                        End If
                        ' Rows whose Account value matches no account name are left uncoloured and
                        ' are not inserted.
                        Dim AccountID As String = ""
                        'Lookup Account ID
                        If GetUnlimitelMsAccountID(li, AccountID) Then
                            If InsertTransaction(MySQLConnection, li) Then
                                'Voip record posted
                                If InsertRelation(MySQLConnection, AccountID, li.SubItems(ListCDRCol_e.id).Text) Then
                                    'Voip record Relation posted
                                    li.EnsureVisible()
                                    li.BackColor = Drawing.Color.LightGreen
                                End If
                            Else
                                'Post new trnasaction failed
                                If li.Text = "NoDupes" Then
                                    li.EnsureVisible()
                                    li.BackColor = Drawing.Color.LightBlue
                                Else
                                End If
                            End If
                        Else
                            'Could not get Account ID
                        End If
                    Next
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdSaveCDRFromUnlimitel_Click", ex.Message, Erl)
        Finally
            MySQLConnection.Dispose()
            MySQLConnection = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads a CSV whose first nine columns already follow the lstCDR order from Date_c to Total_c,
    ''' copying them unchanged into the list.
    ''' </summary>
    Private Sub cmdImportFromFile_Click(sender As Object, e As EventArgs) Handles cmdImportFromFile.Click
        Try
            TabControlCDR.SelectedTab = TabControlCDR.TabPages.Item(1)
            ' Only the second provider's save button is enabled here; the first provider's button
            ' keeps its current state.
            cmdSaveCDRFromUnlimitel.Enabled = True
            Dim tb As New DataTable
            Dim ofd As New OpenFileDialog
            Dim tbPath As New TextBox
            If BrowseMeAFile(ofd, tbPath, "*.csv", "") Then
                'Clear List OF CDR
                lstCDR.Items.Clear()
                If CsvFileToDataTable(tbPath.Text, tb, ",", False) Then
                    If tb.Rows.Count > 0 Then
                        For Each dRow As DataRow In tb.Rows
                            If lstCDR.Items.Count = 100 Then
                            End If
                            Dim lstItem As New ListViewItem
                            lstItem.Text = ""

                            ' The date split still runs on every row, so a first column shorter
                            ' than 10 characters throws and ends the import at that row, even
                            ' though the list keeps the raw value.
                            Dim sTransDate As String = dRow(0).ToString()
                            Dim yyyy As String = sTransDate.Substring(6, 4)
                            Dim mm As String = sTransDate.Substring(0, 2)
                            Dim dd As String = sTransDate.Substring(3, 2)
                            Dim sTransTime As String = dRow(1).ToString()

                            Dim [cDate] = yyyy & "-" & mm & "-" & dd & " " & sTransTime & ":00"
                            ' Columns 0 to 8 are copied in order, so the file's date must already
                            ' be in the text form the transaction table accepts.
                            lstItem.SubItems.Add(dRow(0).ToString())
                            lstItem.SubItems.Add(dRow(1).ToString())
                            lstItem.SubItems.Add(dRow(2).ToString())
                            lstItem.SubItems.Add(dRow(3).ToString())
                            lstItem.SubItems.Add(dRow(4).ToString())
                            lstItem.SubItems.Add(dRow(5).ToString())
                            lstItem.SubItems.Add(dRow(6).ToString())
                            lstItem.SubItems.Add(dRow(7).ToString())
                            lstItem.SubItems.Add(dRow(8).ToString())
                            lstCDR.Items.Add(lstItem)
                        Next
                    End If
                End If
            End If
            lblCdrListCount.Text = lstCDR.Items.Count
        Catch ex As Exception
            lblCdrListCount.Text = lstCDR.Items.Count
            WriteToErrorLog(msModuleName, "cmdImportFromFile_Click", ex.Message, Erl)
        End Try
    End Sub

#End Region


End Class
