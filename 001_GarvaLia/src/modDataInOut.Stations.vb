' Loads gr_stations rows into a ListView, colours the cells and saves a station and its account
' link. LoadStationList builds a SQL SELECT from its filter, search and sort arguments, runs it
' through RESTGet and adds one row per result. The Return* helpers turn raw status text into short
' labels such as "Ok", "Error", "OK" and "Err". ColorMyStationList then paints cells by matching
' those labels, and CountErrorsAndWarnings tallies the painted colours, so it gives meaningful
' counts only after colouring. Both later steps find cells only by Stations_List_Column index, so
' they depend on the subitem order LoadStationList uses.
Partial Module modDataInOut

    ''' <summary>
    ''' Returns True only when the query ran and the list was refilled. An empty AccountID means no
    ''' account filter. The ColorMyStationList call in Finally still runs when an exception is
    ''' caught, so it colours whatever rows remain in the list.
    ''' </summary>
    Public Function LoadStationList(ByRef MyList As ListView, Optional AccountID As String = "", Optional ShowDeleted As Boolean = False,
                                 Optional ShowNotMonitored As Boolean = False,
                                 Optional SortingFields As String = "AccountName, Name",
                                 Optional SortingOrder As String = "ASC", Optional SearchWords As String = "") As Boolean
        LoadStationList = False
        Dim MyData As New DataTable
        Dim MyListSelection As ListViewRemember_class
        Dim MyFields As DataTable
        Try
            ' Created from the list before the items are cleared, and its ReselectOriginal is
            ' called only after the new rows are added.
            MyListSelection = New ListViewRemember_class(MyList)
            ' The column names of this table are the gr_stations fields that every search word is
            ' matched against.
            MyFields = modDataInOut.GetListOfFields("gr_stations", "id")
            ' Splits on single spaces, so an empty SearchWords or a double space gives an empty
            ' word. That word becomes a LIKE '%%' group, which matches any row where at least one
            ' searched field is not NULL.
            Dim sSearchWords As String() = SearchWords.Split(CType(" ", Char()))
            ' Sorting is switched off so the ListView keeps the row order set by the SQL ORDER BY.
            MyList.Sorting = SortOrder.None
            MyList.Items.Clear()
            Dim MyRESTCommand As String = ""

            ' The aliases AccountID, AccountName and AccountDeleted are the names read back from
            ' each row below. The INNER JOINs to users drop any station whose modified_user_id or
            ' created_by has no users row.
            MyRESTCommand = MyRESTCommand & " SELECT `gr_stations`.*, `accounts`.`id` AS `AccountID`, `accounts`.`name` AS `AccountName`, `Modifier`.`user_name` AS `Modifier`, `users_1`.`user_name` AS `Creator`,`gr_stations_accounts_c`.`deleted` AS `AccountDeleted`   "
            MyRESTCommand = MyRESTCommand & " FROM `sugarcrm`.`gr_stations`  "
            ' A LEFT JOIN keeps stations that have no account link. A station linked by several
            ' relation rows comes back once per row, and ColorMyStationList turns such repeats
            ' pink when they are adjacent.
            MyRESTCommand = MyRESTCommand & " LEFT JOIN `sugarcrm`.`gr_stations_accounts_c` ON (`gr_stations`.`id` = `gr_stations_accounts_c`.`gr_stations_accountsgr_stations_idb`)  "
            MyRESTCommand = MyRESTCommand & " INNER JOIN `sugarcrm`.`users` AS `Modifier` ON (`gr_stations`.`modified_user_id` = `Modifier`.`id`)  "
            MyRESTCommand = MyRESTCommand & " INNER JOIN `sugarcrm`.`users` AS `users_1` ON (`gr_stations`.`created_by` = `users_1`.`id`)  "
            MyRESTCommand = MyRESTCommand & " LEFT JOIN `sugarcrm`.`accounts` ON (`gr_stations_accounts_c`.`gr_stations_accountsaccounts_ida` = `accounts`.`id`)  "

            ' WHERE 1=1 lets every later filter start with AND. With both flags False, only
            ' monitored stations that are not deleted are listed.
            MyRESTCommand = MyRESTCommand & " WHERE 1=1 " & IIf(ShowNotMonitored, "", " AND ( `gr_stations`.`monitor_this_station` = 1 )") & " " & IIf(ShowDeleted, "", " AND ( `gr_stations`.`deleted` = 0 )") & "  "
            ' Filtering on the relation column drops stations with no account link, even though
            ' that table is LEFT JOINed. Backslashes and single quotes are doubled before the
            ' value goes inside the quoted literal.
            If AccountID <> "" Then
                MyRESTCommand = MyRESTCommand & " AND (`gr_stations_accounts_c`.`gr_stations_accountsaccounts_ida` = '" & AccountID.Replace("\", "\\").Replace("'", "''") & "' )"
            End If

            ' Words are ANDed and the fields of one word are ORed. For example, "pc 12" gives AND
            ' ( name LIKE '%pc%' OR … ) AND ( name LIKE '%12%' OR … ), so every word must appear
            ' somewhere in the gr_stations fields. Account names are not searched.
            For Each SearchWord As String In sSearchWords
                MyRESTCommand = MyRESTCommand & " AND (   "
                For i As Integer = 0 To MyFields.Columns.Count - 1
                    If i > 0 Then
                        MyRESTCommand = MyRESTCommand & " OR "
                    End If
                    MyRESTCommand = MyRESTCommand & " ( `gr_stations`.`" & MyFields.Columns(i).ColumnName & "` LIKE '%" & SearchWord.Replace("\", "\\").Replace("'", "''") & "%' ) "
                Next i
                MyRESTCommand = MyRESTCommand & " )   "
            Next


            ' Direction is limited to ASC or DESC. Field names go through QuoteSortingFields.
            ' When the last field already carries its own direction, SortingOrder is not added.
            Dim MyOrderBy As String = QuoteSortingFields(SortingFields)
            ' With the defaults "AccountName, Name" and SortingOrder "desc", the result is ORDER
            ' BY `AccountName`, `Name` DESC. SortingOrder only affects the last field, and any
            ' other value falls back to ASC.
            MyRESTCommand = MyRESTCommand & " ORDER BY " & MyOrderBy & IIf(MyOrderBy.EndsWith(" ASC") Or MyOrderBy.EndsWith(" DESC"), "", " " & IIf(SortingOrder.Trim.ToUpper = "DESC", "DESC", "ASC"))

            MyData = RESTGet(MyRESTCommand)
            If MyData.Rows.Count > 0 Then
                For Each tRow As DataRow In MyData.Rows
                    Dim LI As New ListViewItem
                    LI.UseItemStyleForSubItems = False
                    ' DataRow column lookup ignores case, so "ID" finds the id column that
                    ' gr_stations.* returns.
                    LI = MyList.Items.Add(tRow.Item("ID").ToString)                                                                         '0
                    ' The account name is shown only while the relation row is not deleted. A
                    ' station with no relation has a DBNull AccountDeleted, whose text is "", so
                    ' its account cell is blank too.
                    If tRow.Item("AccountDeleted").ToString = "0" Then
                        LI.SubItems.Add(tRow.Item("AccountName").ToString)                                                                  '1
                    Else
                        LI.SubItems.Add("")                                                                                                 '1
                    End If
                    LI.SubItems.Add(tRow.Item("name").ToString)                                                                             '2
                    LI.SubItems.Add(tRow.Item("anydesk_id").ToString)                                                                       '3
                    LI.SubItems.Add(tRow.Item("up_time").ToString)                                                                          '4
                    ' An empty or unparsable last_checked_in gives "" here, after an error is
                    ' logged.
                    LI.SubItems.Add(ReturnDateInString(tRow.Item("last_checked_in").ToString))                                              '5
                    LI.SubItems.Add(ReturnErrorsOrOk(tRow.Item("hard_drives").ToString))                                                    '6
                    LI.SubItems.Add(ReturnErrorsOrOk(tRow.Item("process_monitor").ToString))                                                '7
                    LI.SubItems.Add(ReturnErrorsOrOk(tRow.Item("services_monitor").ToString))                                               '8
                    LI.SubItems.Add(ReturnErrorsOrOk(tRow.Item("ilo_result").ToString))                                                     '9
                    ' Gives "Overdue", "Error", "Ok", or "" when the row's mikrotik values cannot
                    ' be read.
                    LI.SubItems.Add(ReturnMikrotikColumnk(tRow))                                                                            '10
                    LI.SubItems.Add(tRow.Item("running_version").ToString)                                                                  '11
                    ' ColorMyStationList later looks for the text "NoRead" in the ILO last-check
                    ' column and then blanks the ILO status cell.
                    If tRow.Item("config_ilo_read").ToString = "0" Then
                        LI.SubItems.Add("NoRead")                                                                                           '12
                    Else
                        LI.SubItems.Add(tRow.Item("ilo_last_read").ToString)                                                                '12
                    End If
                    ' ColorMyStationList reads the AlwaysOn cell as "Yes" or not, so the
                    ' blank-for-zero text here means "not always on".
                    LI.SubItems.Add(IIf(tRow.Item("always_on").ToString = 0, "", "Yes"))                                                    '13
                    LI.SubItems.Add(IIf(tRow.Item("deleted").ToString = 1, "Yes", "No"))                                                    '14
                    LI.SubItems.Add(IIf(tRow.Item("monitor_this_station").ToString = 1, "Yes", "No"))                                       '15
                    ' The raw ilo_result text is kept next to the summary cell. ColorMyStationList
                    ' searches it for FAULT, DEGRADED, DOWN and FAILED.
                    LI.SubItems.Add(tRow.Item("ilo_result").ToString)                                                                       '16
                    LI.SubItems.Add(tRow.Item("operating_system").ToString)                                                                 '17
                    LI.SubItems.Add(tRow.Item("windows_key").ToString.Trim.Replace("00000-00000-00000-00000-00000", "0"))                   '18
                    ' Gives one of "OK", "Ok", "Err" or "". ColorMyStationList tells them apart
                    ' with a case-sensitive Select Case.
                    LI.SubItems.Add(ReturnSfcResultOkOrNot(tRow.Item("sfc_result").ToString))                                               '19
                Next
            End If

            MyListSelection.ReselectOriginal()
            MyListSelection = Nothing
            LoadStationList = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadStationList", ex.Message, Erl())
        Finally
            ' The DataTable is disposed whether or not the query succeeded. Colouring runs after
            ' every load attempt, so CountErrorsAndWarnings always sees coloured cells.
            MyData.Dispose()
            MyData = Nothing
            ColorMyStationList(MyList)
        End Try
    End Function
    ''' <summary>
    ''' Wraps each dotted part of each comma-separated sort field in backticks and keeps a trailing
    ''' ASC or DESC. For example, "AccountName, gr_stations.name desc" becomes "`AccountName`,
    ''' `gr_stations`.`name` DESC".
    ''' </summary>
    Private Function QuoteSortingFields(ByVal Fields As String) As String
        Dim Terms As New List(Of String)
        For Each Term As String In Fields.Split(","c)
            ' Backticks already in the input are removed first, so a field that is already quoted
            ' is not wrapped twice. Spaces and tabs both split words.
            Dim Words As String() = Term.Replace("`", "").Trim.Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            ' Empty terms, such as the one after a trailing comma, are skipped instead of becoming
            ' empty backtick pairs.
            If Words.Length = 0 Then Continue For
            Dim Direction As String = ""
            Dim NameWords As Integer = Words.Length
            Dim LastWord As String = Words(Words.Length - 1).ToUpper
            ' A term needs at least two words before its last word counts as a direction, so a
            ' lone "desc" is quoted as a field name.
            If Words.Length > 1 AndAlso (LastWord = "ASC" OrElse LastWord = "DESC") Then
                Direction = " " & LastWord
                NameWords = NameWords - 1
            End If
            ' Any words left over are joined with single spaces inside the backticks. "my field
            ' asc" becomes "`my field` ASC".
            Dim Parts As String() = String.Join(" ", Words, 0, NameWords).Split("."c)
            For p As Integer = 0 To Parts.Length - 1
                Parts(p) = "`" & Parts(p) & "`"
            Next
            Terms.Add(String.Join(".", Parts) & Direction)
        Next
        Return String.Join(", ", Terms)
    End Function
    ''' <summary>
    ''' Checks happen in order, so text holding both a no-violation phrase and an error phrase gives
    ''' "OK". Nothing, empty text and the exact text "No File Found" give "", and any other
    ''' unmatched text gives "Err".
    ''' </summary>
    Public Function ReturnSfcResultOkOrNot(ByVal oValue As Object) As String
        ReturnSfcResultOkOrNot = ""
        Try
            If oValue Is Nothing Then
                Exit Function
            End If
            If oValue.ToString() = "" Then
                Exit Function
            End If
            If oValue.ToString().ToLower.Contains("did not find any integrity violations") Or oValue.ToString().ToLower.Contains("aucune violation") Then
                'All found and fixed "Windows Resource Protection found corrupt files and successfully repaired them. Details are included in the CBS.Log"
                'Nothing to do "Windows Resource Protection did not find any integrity violations."
                'Änderungen rückgängig gemacht., "Die vom Windows-Modulinstaller angeforderten Änderungen wurden durch einen Neustart des Computers rückgängig gemacht."
                ReturnSfcResultOkOrNot = "OK"
            ElseIf oValue.ToString().ToLower.Contains("found corrupt files and successfully repaired") Or oValue.ToString().ToLower.Contains("requires reboot") Then
                ' "Ok" differs from "OK" only in case. ColorMyStationList paints "OK" light green
                ' but "Ok" yellow, and CountErrorsAndWarnings counts yellow as a warning.
                ReturnSfcResultOkOrNot = "Ok"
            ElseIf oValue.ToString().ToLower.Contains("found corrupt files but was unable to fix") Or oValue.ToString().ToLower.Contains("could not perform the requested operation") Then
                ReturnSfcResultOkOrNot = "Err"
            Else
                ' This comparison is exact and case-sensitive, unlike the lower-cased checks
                ' above.
                If oValue.ToString() = "No File Found" Then
                    Exit Function
                Else
                    ReturnSfcResultOkOrNot = "Err"
                End If
            End If
            '"WINDOWS RESOURCE PROTECTION FOUND CORRUPT FILES BUT WAS UNABLE TO FIX SOME OF THEM. DETAILS ARE INCLUDED IN THE CBS.LOG
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReturnSfcResultOkOrNot", ex.Message, Erl())
        End Try
    End Function
    ''' <summary>
    ''' CDate parses with the current culture, and its result has an unspecified Kind, so
    ''' ToLocalTime treats it as UTC. Stored 10:00 shows as 12:00 on a UTC+2 machine. Text that is
    ''' not a date throws, is logged, and gives "".
    ''' </summary>
    Public Function ReturnDateInString(ByVal oValue As Object) As String
        ReturnDateInString = ""
        Try
            ReturnDateInString = Format(CDate(oValue).ToLocalTime, "yyyy-MM-dd HH:mm:ss")

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReturnDateInString", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' The check ignores case, so "disk error" gives "Error". Whitespace-only text gives "" and any
    ''' other text gives "Ok".
    ''' </summary>
    Private Function ReturnErrorsOrOk(ByVal oValue As Object) As String
        ReturnErrorsOrOk = ""
        Try
            If oValue Is Nothing Then
                Exit Function
            End If
            If oValue.ToString.Trim() = "" Then
                Exit Function
            End If
            If oValue.ToString.ToUpper.Contains("ERROR") Then
                ReturnErrorsOrOk = "Error"
            Else
                ReturnErrorsOrOk = "Ok"
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReturnErrorsOrOk", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Gives "Overdue" only for always-on stations with a stale read, and "Error" only when an
    ''' always-on station's model reads "Connection Refused". Everything else gives "Ok", so a
    ''' station that is not always on never shows a problem here.
    ''' </summary>
    Private Function ReturnMikrotikColumnk(ByRef oRow As DataRow) As String
        ReturnMikrotikColumnk = ""
        Try
            Dim ErrorCounter As Integer = 0
            Dim dDate As Date
            If oRow.Item("mikrotik_lastread") Is Nothing Then
                Exit Function
            End If
            ' A DBNull read time makes CDate throw. The exception is caught and the cell stays
            ' blank.
            dDate = CDate(oRow.Item("mikrotik_lastread"))
            ' DateDiff counts hour boundaries crossed, not elapsed time. A read at 10:59 checked
            ' at 13:00 crosses 11, 12 and 13, which gives 3 > 2 and so counts as overdue after
            ' about two hours.
            If DateDiff(DateInterval.Hour, dDate, Now) > 2 Then
                'OVERDUE
                If oRow.Item("always_on").ToString = "1" Then
                    ErrorCounter = ErrorCounter + 1
                    ReturnMikrotikColumnk = "Overdue"
                    Exit Function
                End If
            End If
            If oRow.Item("mikrotik_model") IsNot Nothing Then
                If oRow.Item("mikrotik_model").ToString = "Connection Refused" Then
                    ErrorCounter = ErrorCounter + 1
                End If
            End If
            If oRow.Item("mikrotik_remoterequest") IsNot Nothing Then
                Dim MyServiceLines As String() = oRow.Item("mikrotik_ipservice").ToString.Split(CType(vbCr, Char))
            End If


            If ErrorCounter > 0 Then
                If oRow.Item("always_on").ToString = "1" Then
                    ReturnMikrotikColumnk = "Error"
                Else
                    ReturnMikrotikColumnk = "Ok"
                End If
            Else
                ReturnMikrotikColumnk = "Ok"
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReturnErrorsOrOk", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Repeated calls on the same items keep adding trailing subitems, because each pass appends
    ''' one per row.
    ''' </summary>
    Private Sub ColorMyStationList(ByRef MyList As ListView)
        Try
            Dim MyItemBefore As New ListViewItem
            For Each MyItem As ListViewItem In MyList.Items
                MyItem.UseItemStyleForSubItems = False
                For i As Integer = 0 To MyList.Columns.Count - 1
                    ' Mikrotik problems get light yellow instead of pink, and
                    ' CountErrorsAndWarnings skips that column, so they never change the counts.
                    If i = Stations_List_Column.Mikrotik Then
                        If MyItem.SubItems(i).Text.ToUpper.Contains("ERROR") Or MyItem.SubItems(i).Text.ToUpper.Contains("OVERDUE") Then
                            MyItem.SubItems(i).BackColor = Color.LightYellow
                        End If
                    Else
                        ' Any other cell whose text contains ERROR or OVERDUE, in any case, turns
                        ' pink and counts as an error.
                        If MyItem.SubItems(i).Text.ToUpper.Contains("ERROR") Or MyItem.SubItems(i).Text.ToUpper.Contains("OVERDUE") Then
                            MyItem.SubItems(i).BackColor = Color.LightPink
                        End If
                    End If
                Next

                Dim LastCheck As DateTime
                Dim LastCheckAsDate As DateTime
                ' ReturnDateInString leaves column 5 blank when the value can't be read. Such a
                ' row gets no check-in colour.
                If MyItem.SubItems.Item(Stations_List_Column.Last_Check_In).Text = "" Then
                    ' Every row gets exactly one extra trailing subitem. It is blank here, or the
                    ' check-in time below.
                    MyItem.SubItems.Add("")
                Else
                    LastCheck = MyItem.SubItems.Item(Stations_List_Column.Last_Check_In).Text
                    ' Column 5 already holds local time from ReturnDateInString, so comparing it
                    ' with local Now uses the same clock.
                    LastCheckAsDate = CDate(Format(LastCheck, "yyyy-MM-dd HH:mm:ss"))
                    Dim AlwaysOn As Boolean = MyItem.SubItems(Stations_List_Column.AlwaysOn).Text = "Yes"
                    MyItem.SubItems.Add(LastCheck)
                    ' DateDiff counts minute boundaries. A check-in at 09:00:30 read at 10:01:00
                    ' gives 61, which is over the limit. LemonChiffon is not counted by
                    ' CountErrorsAndWarnings, but pink is.
                    If DateDiff(DateInterval.Minute, LastCheckAsDate, Now) > 60 Then
                        If AlwaysOn Then
                            MyItem.SubItems(Stations_List_Column.Last_Check_In).BackColor = Color.LightPink
                        Else
                            MyItem.SubItems(Stations_List_Column.Last_Check_In).BackColor = Color.LemonChiffon
                        End If
                    End If
                End If
                Dim MyIloLastRead As String = MyItem.SubItems(Stations_List_Column.Ilo_LastCheck).Text
                Dim MyIloResult As String = MyItem.SubItems(Stations_List_Column.Ilo_Result).Text.ToUpper
                If MyIloLastRead <> "N/A" Then
                    If MyIloLastRead.Contains("NoRead") Then
                        MyItem.SubItems(Stations_List_Column.ILO).Text = ""
                    Else
                        ' The yellow "Failed" cell can still be overwritten in this pass by
                        ' "Overdue" or "Error" below.
                        If MyIloLastRead.Contains("Failed") Then
                            MyItem.SubItems(Stations_List_Column.ILO).Text = "Failed"
                            MyItem.SubItems(Stations_List_Column.ILO).BackColor = Color.Yellow
                        End If
                        ' The text before the first comma, or the whole text when there is no
                        ' comma, is read as a date. Text that is not a date is not counted as
                        ' overdue.
                        If InStr(MyIloLastRead, ",") > 0 Then MyIloLastRead = MyIloLastRead.Substring(0, InStr(MyIloLastRead, ",") - 1)
                        ' For example, "Failed, timeout" is cut to "Failed", which is not a date,
                        ' so LastRead becomes Now and only the result check below applies.
                        Dim LastRead As Date = If(IsDate(MyIloLastRead), CDate(Format(CDate(MyIloLastRead), "yyyy-MM-dd HH:mm:ss")), Now)
                        If DateDiff(DateInterval.Hour, LastRead, Now) > 24 Then
                            MyItem.SubItems(Stations_List_Column.ILO).Text = "Overdue"
                            MyItem.SubItems(Stations_List_Column.ILO).BackColor = Color.LightPink
                        Else
                            ' If none of these words match, the ILO cell keeps the text that
                            ' LoadStationList put there.
                            If MyIloResult.Contains("FAULT") Or MyIloResult.Contains("DEGRADED") Or MyIloResult.Contains("DOWN") Or MyIloResult.Contains("FAILED") Then
                                MyItem.SubItems(Stations_List_Column.ILO).Text = "Error"
                                MyItem.SubItems(Stations_List_Column.ILO).BackColor = Color.LightPink
                            End If
                        End If
                    End If
                Else
                    MyItem.SubItems(Stations_List_Column.ILO).Text = ""
                End If
                ' Only adjacent rows are compared, so a repeat is caught only when the SQL order
                ' places it right after the first copy. Two links to the same account, or two with
                ' blank account names, qualify.
                If MyItemBefore.SubItems(Stations_List_Column.ID).Text = MyItem.SubItems(Stations_List_Column.ID).Text Then
                    If MyItemBefore.SubItems(Stations_List_Column.AccountName).Text = MyItem.SubItems(Stations_List_Column.AccountName).Text Then
                        ' With item style on, the item's pink background is drawn across every
                        ' cell in place of the per-cell colours set above.
                        MyItem.UseItemStyleForSubItems = True
                        MyItem.BackColor = Color.Pink
                    End If
                End If
                Dim MySFCresult As String = MyItem.SubItems(Stations_List_Column.Sfc).Text
                ' The match is case-sensitive. "OK" is green, "Ok" yellow (a warning), "Err" pink
                ' (an error), and anything else gets the default window colour.
                Select Case MySFCresult
                    Case "OK"
                        MyItem.SubItems(Stations_List_Column.Sfc).BackColor = Color.LightGreen
                    Case "Ok"
                        MyItem.SubItems(Stations_List_Column.Sfc).BackColor = Color.Yellow
                    Case "Err"
                        MyItem.SubItems(Stations_List_Column.Sfc).BackColor = Color.LightPink
                    Case Else
                        MyItem.SubItems(Stations_List_Column.Sfc).BackColor = SystemColors.Window
                End Select
                ' A clone is stored so the next row is compared with this row's final texts.
                MyItemBefore = DirectCast(MyItem.Clone, ListViewItem)
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ColorMyStationList", ex.Message, Erl())
        End Try
    End Sub
    ''' <summary>
    ''' Counts cells, not rows. A row with a yellow ILO cell and a pink SFC cell adds one warning
    ''' and one error. Only LightPink and Yellow are counted, so LightYellow, LemonChiffon and
    ''' LightGreen are ignored.
    ''' </summary>
    Public Sub CountErrorsAndWarnings(ByRef MyList As ListView, ByRef ErrorCount As Integer, ByRef WarningCount As Integer)
        Try
            ErrorCount = 0
            WarningCount = 0
            For Each MyItem As ListViewItem In MyList.Items
                Dim iMax As Integer = MyList.Columns.Count
                ' The loop runs through Columns.Count inclusive, one index past the last column.
                ' That index reaches the trailing subitem ColorMyStationList appends when a row
                ' has one subitem per column.
                For i As Integer = 0 To iMax Step 1
                    If i = Stations_List_Column.Mikrotik Then
                        Continue For
                    End If
                    If MyItem.SubItems(i).BackColor = Color.LightPink Then
                        ErrorCount = ErrorCount + 1
                    End If
                    If MyItem.SubItems(i).BackColor = Color.Yellow Then
                        WarningCount = WarningCount + 1
                    End If
                Next
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CountErrorsAndWarnings", ex.Message, Erl())
        End Try
    End Sub

    ''' <summary>
    ''' Passes the first selected row's ID text to the station form. With nothing selected it
    ''' returns False without logging anything.
    ''' </summary>
    Public Function LoadMyStation(ByRef MyList As ListView) As Boolean
        LoadMyStation = False
        Try
            If MyList.SelectedItems.Count > 0 Then
                If frmStation.LoadTheForm(MyList.SelectedItems.Item(0).Text, frmMain) Then
                    LoadMyStation = True
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadMyStation", ex.Message, Erl())
        End Try
    End Function
    ''' <summary>
    ''' Always updates the existing row by ID and never inserts. The result is True only when
    ''' RESTUpdate's result, passed through MakeZeroIfNull, equals 1.
    ''' </summary>
    Public Function SaveStation(ByRef MyStation As Station_Struc) As Boolean
        SaveStation = False
        Try
            Dim NewContact As Boolean = MyStation.ID.Length < 30
            Dim MyValueList As New System.Collections.Specialized.NameValueCollection
            ' The name is written only when the signed-in user name is this one value. For every
            ' other user the stored name stays unchanged.
            If gsSugarUserName = "adminuser" Then
                MyValueList.Add("name", MyStation.name)
            End If
            MyValueList.Add("modified_user_id", gsSugarUserID)
            ' date_modified is written in UTC, which matches ReturnDateInString treating stored
            ' times as UTC.
            MyValueList.Add("date_modified", Format(Date.UtcNow(), "yyyy-MM-dd HH:mm:ss"))

            ' These two fields are sent only when they are not empty, so an empty value never
            ' clears the stored one. Every field below is always sent.
            If MyStation.config_friendly_name <> "" Then MyValueList.Add("config_friendly_name", MyStation.config_friendly_name)
            If MyStation.config_account_id_c <> "" Then MyValueList.Add("account_id_c", MyStation.config_account_id_c)
            MyValueList.Add("config_anydesk_auto_update", CStr(MyStation.config_anydesk_auto_update))
            MyValueList.Add("config_anydesk_update", CStr(MyStation.config_anydesk_update))
            MyValueList.Add("config_hard_drives", MyStation.config_hard_drives)
            MyValueList.Add("config_hd_auto_clear", CStr(MyStation.config_hd_auto_clear))
            MyValueList.Add("config_hd_find_drives_auto", CStr(MyStation.config_hd_find_drives_auto))
            MyValueList.Add("config_ilo_password", MyStation.config_ilo_password)
            MyValueList.Add("config_ilo_read", CStr(MyStation.config_ilo_read))
            MyValueList.Add("config_ilo_url", MyStation.config_ilo_url)
            MyValueList.Add("config_ilo_user", MyStation.config_ilo_user)
            MyValueList.Add("config_ilo_version", CStr(MyStation.config_ilo_version))
            MyValueList.Add("config_process_monitor", MyStation.config_process_monitor)
            MyValueList.Add("config_report_to_server_every", CStr(MyStation.config_report_to_server_every))
            MyValueList.Add("config_services_interval", CStr(MyStation.config_services_interval))
            MyValueList.Add("config_services_to_monitor", MyStation.config_services_to_monitor)
            MyValueList.Add("config_wu_control", CStr(MyStation.config_wu_control))
            MyValueList.Add("config_wu_day", CStr(MyStation.config_wu_day))
            MyValueList.Add("config_wu_time", CStr(MyStation.config_wu_time))
            MyValueList.Add("reboot_day", CStr(MyStation.reboot_day))
            MyValueList.Add("reboot_time", CStr(MyStation.reboot_time))
            MyValueList.Add("always_on", CStr(MyStation.AlwaysOn))
            MyValueList.Add("monitor_this_station", CStr(MyStation.MonitorThisStation))
            MyValueList.Add("send_to_station", CStr(MyStation.SendToStation))
            MyValueList.Add("sfc_run", CStr(MyStation.sfc_run))
            MyValueList.Add("sfc_hour", MyStation.sfc_hour)
            MyValueList.Add("sfc_minute", MyStation.sfc_minute)

            SaveStation = MakeZeroIfNull(RESTUpdate("gr_stations", MyStation.ID, MyValueList, "id"), "") = 1
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveAccount", ex.Message, Erl())
        End Try
    End Function
    ''' <summary>
    ''' A blank relation ID means a new link. The generated ID is written back into the ByRef
    ''' structure before the insert, so it stays set even if the insert fails, and the next save
    ''' then takes the update path.
    ''' </summary>
    Public Function SaveStationRelation(ByRef MyStation As Station_Struc) As Boolean
        SaveStationRelation = False
        Try
            Dim bNewRelation As Boolean = MyStation.StationAccountRelationID.Trim = ""
            Dim MyValueList As New System.Collections.Specialized.NameValueCollection
            If bNewRelation Then MyStation.StationAccountRelationID = GenerateSugarID()

            MyValueList.Add("id", MyStation.StationAccountRelationID)

            MyValueList.Add("date_modified", Format(Date.UtcNow(), "yyyy-MM-dd HH:mm:ss"))

            ' Each save marks the link as not deleted. LoadStationList shows an account name only
            ' for such links.
            MyValueList.Add("deleted", CStr(0))
            MyValueList.Add("gr_stations_accountsaccounts_ida", MyStation.AccountID)
            MyValueList.Add("gr_stations_accountsgr_stations_idb", MyStation.ID)

            If bNewRelation Then
                Dim MyID As String = RESTInsert("gr_stations_accounts_c", MyValueList)
                ' Insert success means RESTInsert's returned text converts to the number 0. Text
                ' that cannot be converted throws, is logged, and leaves the result False.
                If CDbl(MyID) = 0 Then
                    SaveStationRelation = True
                End If
            Else
                SaveStationRelation = MakeZeroIfNull(RESTUpdate("gr_stations_accounts_c", MyStation.StationAccountRelationID, MyValueList, "id"), "") = 1
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveStationRelation", ex.Message, Erl())
        End Try
    End Function
    ''' <summary>
    ''' Empty text, the all-zero MySQL date, and any year up to 1970 give "". The year is checked
    ''' before the UTC-to-local shift. Nothing throws, is logged, and also gives "".
    ''' </summary>
    Public Function DateOrBlankFromDatabase(ByVal oValue As Object) As String
        DateOrBlankFromDatabase = ""
        Try
            Dim sResult As String = MakeBlankIfNull(oValue.ToString(), "")
            If sResult = "" Or sResult = "0000-00-00 00:00:00" Then
                Exit Function
            Else
                Dim MyDate As Date = CDate(sResult)
                If MyDate.Year > 1970 Then
                    DateOrBlankFromDatabase = Format(MyDate.ToLocalTime(), "yyyy-MM-dd HH:mm:ss")
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DateOrBlankFromDatabase", ex.Message, Erl())
        End Try
    End Function
    ''' <summary>
    ''' Returns True whenever the query runs, even with no rows, and then the structure's fields are
    ''' left unchanged.
    ''' </summary>
    Public Function LoadStationRelation(ByRef MyStation As Station_Struc) As Boolean
        LoadStationRelation = False
        Dim MyData As New DataTable
        Try
            Dim MyRESTCommand As String = ""

            MyRESTCommand = MyRESTCommand & " SELECT `gr_stations_accounts_c`.*  "
            MyRESTCommand = MyRESTCommand & " FROM `sugarcrm`.`gr_stations_accounts_c`  "

            ' Appending "" turns a Nothing ID into an empty string before it is escaped.
            MyRESTCommand = MyRESTCommand & " WHERE ( `gr_stations_accounts_c`.`gr_stations_accountsgr_stations_idb` = '" & (MyStation.ID & "").Replace("\", "\\").Replace("'", "''") & "' ) "

            MyData = RESTGet(MyRESTCommand)
            If MyData.Rows.Count > 0 Then
                ' When several relation rows exist, each one overwrites the previous, so the last
                ' row returned wins.
                For iRow As Integer = 0 To MyData.Rows.Count - 1
                    MyStation.StationAccountRelationID = MyData.Rows.Item(iRow).Item("id").ToString
                    MyStation.AccountID = MyData.Rows.Item(iRow).Item("gr_stations_accountsaccounts_ida").ToString
                Next
            End If
            LoadStationRelation = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadStationRelation", ex.Message, Erl())
        Finally
            MyData.Dispose()
            MyData = Nothing
        End Try
    End Function
End Module
