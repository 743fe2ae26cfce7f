' Builds a local copy of one case from the remote case system and opens a Crystal report over it.
' ShowMyReport first calls VerifyDatabase and then PopulateCaseData. PopulateCaseData empties
' tblCase when the OleDb connection opens, fetches the case header through RESTGet and its entries
' and material through RESTBigGet, and writes them into tblCase and tblEntries. The key of the new
' tblCase row is stored in the CaseReport_stc passed ByRef and copied into each entry and item as
' MainID, so the header must be inserted before the children are fetched.
Imports IWshRuntimeLibrary
Imports System.Data.OleDb
Imports System.Reflection

Module modLocalDatabase

    ''' <summary>
    ''' Source name handed to WriteToErrorLog so that logged errors name this module.
    ''' </summary>
    Private msModuleName As String = "modLocalDatabase"

    ''' <summary>
    ''' Chooses what ShowMyReport opens. CaseFSR_e prints the entries report and may follow it with
    ''' the material report; Case_1Page_1 prints the single report only.
    ''' </summary>
    Enum ReportToShow_enum
        CaseFSR_e = 0
        Case_1Page_1 = 1
    End Enum

    ''' <summary>
    ''' One case as read from the remote system. ID stays 0 until CreateLocalCaseRecord stores the
    ''' key of the local tblCase row. Items and Entries stay Nothing until their fetches find rows.
    ''' </summary>
    Structure CaseReport_stc
        Dim ID As Long
        Dim SugarID As String
        Dim AccountName As String
        Dim Address As String
        Dim City As String
        Dim Telephone As String
        Dim WhoCalled As String
        Dim ForWhom As String
        Dim SmallDescription As String
        Dim CaseNumber As String
        Dim Date_s As String
        Dim Items() As CaseReport_Items_stc
        Dim Entries() As CaseReport_Entries_stc
    End Structure

    Structure CaseReport_Items_stc
        Dim ID As Long
        ''' <summary>
        ''' Local tblCase key of the owning case, copied from CaseReport_stc.ID, not the remote case
        ''' id.
        ''' </summary>
        Dim MainID As Long
        Dim SugarID As String
        Dim Quantity As String
        Dim Material As String
        Dim SerialNumber As String
    End Structure
    Structure CaseReport_Entries_stc
        Dim ID As Long
        ''' <summary>
        ''' Local tblCase key of the owning case, set by GetCaseEntries from CaseReport_stc.ID.
        ''' </summary>
        Dim MainID As Long
        Dim SugarID As String
        Dim Date_s As String
        Dim User_s As String
        Dim Text_s As String
    End Structure


#Region " Show Report "

    ''' <summary>
    ''' Returns True when at least one LoadTheForm call reports success. If PopulateCaseData fails,
    ''' no report is loaded and False is returned. An exception is logged, and the result stays True
    ''' only if an earlier load had already succeeded.
    ''' </summary>
    Public Function ShowMyReport(ReportToShow As ReportToShow_enum, ID As String) As Boolean

        Dim RetVal As Boolean = False
        Dim lcFilePath As String
        Dim lIsOK As Boolean

        Try
10:
            lcFilePath = ""
            Dim HasItems As Boolean = False
            ' The local database that the report reads is built anew before the case is copied in.
            VerifyDatabase()

20:

            Select Case ReportToShow

                Case ReportToShow_enum.Case_1Page_1
40:
                    If (PopulateCaseData(ID, HasItems)) Then
50:
                        ' When the program runs from the fixed development build folder, the
                        ' report file is taken from the source tree's CrystalReports folder;
                        ' anywhere else, it must sit beside the executable.
                        If My.Application.Info.DirectoryPath = "C:\Users\Developer\source\repos\GarvaLia\bin\Debug" Then
                            lcFilePath = "C:\Users\Developer\source\repos\GarvaLia\CrystalReports\crFSR.rpt"
70:
                        Else
80:
                            lcFilePath = My.Application.Info.DirectoryPath & "\crFSR.rpt"
90:
                        End If

100:
                        ' The report reads the tables just written to gsDatabasePath; ReportToShow
                        ' is passed through to the viewer.
                        lIsOK = frmReportViewer.LoadTheForm(lcFilePath, gsDatabasePath, frmMain, ReportToShow)
                        If lIsOK = True Then RetVal = True
                    End If

                Case ReportToShow_enum.CaseFSR_e
                    ' Same data load as the other branch. HasItems comes back True only when
                    ' GetCaseMaterials found rows, and that decides whether the material report is
                    ' offered.
                    If (PopulateCaseData(ID, HasItems)) Then
                        If My.Application.Info.DirectoryPath = "C:\Users\Developer\source\repos\GarvaLia\bin\Debug" Then
                            lcFilePath = "C:\Users\Developer\source\repos\GarvaLia\CrystalReports\crFSR_Entries.rpt"
                        Else
                            lcFilePath = My.Application.Info.DirectoryPath & "\crFSR_Entries.rpt"
                        End If
                        lIsOK = frmReportViewer.LoadTheForm(lcFilePath, gsDatabasePath, frmMain, ReportToShow)
                        If lIsOK = True Then RetVal = True

                        ' Print the material if any
                        If HasItems Then
                            If My.Application.Info.DirectoryPath = "C:\Users\Developer\source\repos\GarvaLia\bin\Debug" Then
                                lcFilePath = "C:\Users\Developer\source\repos\GarvaLia\CrystalReports\crFSR_Material.rpt"
                            Else
                                lcFilePath = My.Application.Info.DirectoryPath & "\crFSR_Material.rpt"
                            End If

                            Dim Prompt_s As String

                            ' The user must put the first page back in the printer before the
                            ' material report prints. Answering No leaves RetVal as the entries
                            ' report set it.
                            Prompt_s = "There is a list of material to print." & vbNewLine &
                                       "Do you want to print it now?" & vbNewLine & vbNewLine &
                                       "If so, Insert the First Page back in the printer and click Yes"
                            If MsgBox(Prompt_s, MsgBoxStyle.YesNo) = vbYes Then
                                lIsOK = frmReportViewer.LoadTheForm(lcFilePath, gsDatabasePath, frmMain, ReportToShow)
                                If lIsOK = True Then RetVal = True
                            End If
                        End If
                    End If

            End Select

        Catch ex As Exception
            ' Erl gives the last numeric label passed before the error. A failure inside
            ' LoadTheForm for Case_1Page_1 logs 100, while the CaseFSR_e branch has no labels of
            ' its own, so its failures log 20.
            WriteToErrorLog(msModuleName, "ShowMyReport", ex.Message, Erl)
        End Try

        Return RetVal
    End Function

    ''' <summary>
    ''' Fills vsPrinters with the names of the installed printers; it keeps its size when there are none.
    ''' </summary>
    Public Function GetPrinterNames(ByRef vsPrinters() As String) As Boolean
        Dim RetVal As Boolean = False
        Try
            Dim oPrinters As System.Drawing.Printing.PrinterSettings.StringCollection = System.Drawing.Printing.PrinterSettings.InstalledPrinters
            If oPrinters.Count > 0 Then
                ' The upper bound is Count - 1, so three printers fill indices 0 to 2; True is
                ' returned whether or not any printer was found.
                ReDim vsPrinters(oPrinters.Count - 1)
                oPrinters.CopyTo(vsPrinters, 0)
            End If
            RetVal = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetPrinterNames", ex.Message, Erl)
        End Try
        Return RetVal
    End Function

#End Region

#Region " Populate Data Set "

    ''' <summary>
    ''' Doubles backslashes and single quotes so a value can sit between single quotes in query
    ''' text: it's becomes it''s and a\b becomes a\\b.
    ''' </summary>
    Private Function EscapeSqlValue(Value As String) As String
        Return Replace(Replace(Value, "\", "\\"), "'", "''")
    End Function

    ''' <summary>
    ''' Returns True when the remote query finds the case, even if writing the local rows then
    ''' fails. tblCase is emptied first so the report sees only this case. HasItems is set only when
    ''' material is found; otherwise it keeps the caller's value.
    ''' </summary>
    Public Function PopulateCaseData(ID As String, Optional ByRef HasItems As Boolean = False) As Boolean
        Dim RetVal As Boolean = False
        ' Opened by ConnectToDatabase and shared by every insert below; it is closed in Finally.
        Dim db As New OleDbConnection

        Try
            ' Check for running record.  If present delete
            If ConnectToDatabase(db, gsDatabasePath) Then DeleteMyAccessRow(db)

            Dim MyCaseReportStructure As CaseReport_stc
            MyCaseReportStructure = New CaseReport_stc
            Dim Query_s As String = ""

            Query_s &= " SELECT `cases`.`id` AS `CaseID`, `accounts`.`name` AS `AccountName`, `accounts`.`billing_address_street` AS `Address` "
            Query_s &= "     ,  CONCAT(`accounts`.`billing_address_city`, ', ', `accounts`.`billing_address_state`, ', ', `accounts`.`billing_address_postalcode`) AS `City` "
            Query_s &= "     , `cases_cstm`.`who_called_c` AS `WhoCalled`, `cases_cstm`.`for_whom_c` AS `ForWhom`, `cases_cstm`.`phone_number_c`, `cases`.`name` AS `SmallDescription` "

            Query_s &= "     , `cases`.`case_number` AS `CaseNumber`, `cases`.`date_entered` AS `Date_s` "
            Query_s &= " FROM `sugarcrm`.`cases` "
            Query_s &= "     INNER JOIN `sugarcrm`.`accounts_cases` ON (`cases`.`id` = `accounts_cases`.`case_id`) "
            Query_s &= "     INNER JOIN `sugarcrm`.`cases_cstm` ON (`cases`.`id` = `cases_cstm`.`id_c`) "
            Query_s &= "     INNER JOIN `sugarcrm`.`accounts` ON (`accounts_cases`.`account_id` = `accounts`.`id`) "
            ' The id is escaped because the whole statement travels as text through RESTGet.
            Query_s &= " WHERE (`cases`.`id` = '" & EscapeSqlValue(ID) & "') "

            Dim table As DataTable = RESTGet(Query_s)
            If table.Rows.Count > 0 Then
                ' Each row overwrites the same fields, so if the joins return several rows the
                ' values from the last row are kept.
                For x = 0 To table.Rows.Count - 1
                    MyCaseReportStructure.AccountName = table.Rows(x)("AccountName").ToString
                    MyCaseReportStructure.Address = table.Rows(x)("Address").ToString
                    MyCaseReportStructure.SugarID = table.Rows(x)("CaseID").ToString
                    MyCaseReportStructure.CaseNumber = table.Rows(x)("CaseNumber").ToString
                    MyCaseReportStructure.City = table.Rows(x)("City").ToString
                    MyCaseReportStructure.Telephone = table.Rows(x)("phone_number_c").ToString
                    MyCaseReportStructure.Date_s = table.Rows(x)("Date_s").ToString
                    MyCaseReportStructure.ForWhom = table.Rows(x)("ForWhom").ToString
                    MyCaseReportStructure.SmallDescription = table.Rows(x)("SmallDescription").ToString
                    MyCaseReportStructure.WhoCalled = table.Rows(x)("WhoCalled").ToString
                Next

                ' Entries and material are fetched only after the header insert, because
                ' GetCaseEntries and GetCaseMaterials copy MyCaseReportStructure.ID into MainID.
                ' If the insert fails, no entries or material are written, but RetVal still
                ' becomes True.
                If CreateLocalCaseRecord(MyCaseReportStructure, db) Then

                    If GetCaseEntries(MyCaseReportStructure) Then
                        ' GetCaseEntries returns True with Entries still Nothing when the case has
                        ' no entries, hence this check. Each entry becomes one tblEntries row in
                        ' date order, and the result of each insert is not acted on.
                        If Not MyCaseReportStructure.Entries Is Nothing Then
                            For Each TheEntry In MyCaseReportStructure.Entries
                                If CreateLocalCaseEntryRecord(TheEntry, db) Then
                                End If
                            Next
                        End If
                    End If

                    If GetCaseMaterials(MyCaseReportStructure) Then
                        ' GetCaseMaterials returns True only when it found rows, so Items(0)
                        ' exists and its MainID is the case key. The row written here has no text,
                        ' which places an empty line in tblEntries between the case entries and
                        ' the material lines that follow.
                        CreateLocalCaseEntryRecordFromMaterial(MyCaseReportStructure.Items(0), db, True)
                        HasItems = True
                        If Not MyCaseReportStructure.Items Is Nothing Then
                            For Each TheItem In MyCaseReportStructure.Items
                                If CreateLocalCaseEntryRecordFromMaterial(TheItem, db) Then
                                End If
                            Next
                        End If
                    End If

                End If

                RetVal = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "PopulateCaseDataSet", ex.Message, Erl)
        Finally

            ' Close connection if open
            If db Is Nothing Then
            Else
                ' The connection may never have opened if ConnectToDatabase failed, so it is
                ' closed only when its state is Open.
                If db.State = ConnectionState.Open Then db.Close()
                db = Nothing
            End If
        End Try

        Return RetVal
    End Function

    ''' <summary>
    ''' Fills Entries, oldest first, with the entries linked to the case's remote id in SugarID.
    ''' Returns True after any query that did not throw, including one with no rows, and False only
    ''' when an exception is logged.
    ''' </summary>
    Private Function GetCaseEntries(ByRef MyCaseReportStructure As CaseReport_stc) As Boolean
        Dim RetVal As Boolean = False
        Dim MyDataTable As New DataTable

        Try
            Dim Query_s As String = ""

            Query_s &= " SELECT `gr_case_entry`.`id` AS `SugarID`, `gr_case_entry`.`date_entered` AS `EntryDate`, `users`.`user_name` AS `EntryUser`, `gr_case_entry`.`description` AS `EntryText` "
            Query_s &= " FROM `sugarcrm`.`gr_case_entry` "
            Query_s &= " INNER JOIN `sugarcrm`.`gr_case_entry_cases_c` ON (`gr_case_entry`.`id` = `gr_case_entry_cases_c`.`gr_case_entry_casesgr_case_entry_idb`) "
            Query_s &= " INNER JOIN `sugarcrm`.`users` ON (`gr_case_entry`.`assigned_user_id` = `users`.`id`) "
            Query_s &= " WHERE (`gr_case_entry_cases_c`.`gr_case_entry_casescases_ida` = '" & EscapeSqlValue(MyCaseReportStructure.SugarID) & "') "
            Query_s &= " ORDER BY `EntryDate` ASC; "


            MyDataTable = RESTBigGet(Query_s)

            If MyDataTable.Rows.Count > 0 Then
                ' Sizes the array to the row count, so 4 rows give indices 0 to 3; any previous
                ' entries are replaced.
                ReDim MyCaseReportStructure.Entries(MyDataTable.Rows.Count - 1)
                For TheRow = 0 To MyDataTable.Rows.Count - 1
                    ' MainID takes the local tblCase key, so this must run after
                    ' CreateLocalCaseRecord has set ID.
                    MyCaseReportStructure.Entries(TheRow).MainID = MyCaseReportStructure.ID
                    MyCaseReportStructure.Entries(TheRow).SugarID = MyDataTable.Rows(TheRow)("SugarID").ToString
                    MyCaseReportStructure.Entries(TheRow).Date_s = MyDataTable.Rows(TheRow)("EntryDate").ToString
                    MyCaseReportStructure.Entries(TheRow).User_s = MyDataTable.Rows(TheRow)("EntryUser").ToString
                    MyCaseReportStructure.Entries(TheRow).Text_s = MyDataTable.Rows(TheRow)("EntryText").ToString
                Next
            End If

            RetVal = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetCaseEntries", ex.Message, Erl)
        Finally
            ' Disposes the table RESTBigGet returned, or the empty one created at declaration if
            ' the query threw.
            MyDataTable.Dispose()
            MyDataTable = Nothing
        End Try

        Return RetVal
    End Function

    ''' <summary>
    ''' Unlike GetCaseEntries, this returns True only when at least one item row was found.
    ''' PopulateCaseData relies on that to set HasItems and to read Items(0).
    ''' </summary>
    Private Function GetCaseMaterials(ByRef MyCaseReportStructure As CaseReport_stc) As Boolean
        Dim RetVal As Boolean = False
        Dim MyDataTable As New DataTable

        Try
            Dim Query_s As String = ""

            Query_s &= " SELECT `gr_items_case`.`id` , `gr_items_case`.`quantity`, `gr_items_case`.`name`, `gr_items_case`.`make`, `gr_items_case`.`serialnumber1`, `gr_items_case`.`hw_type`, `gr_items_case`.`description` "
            Query_s &= " FROM `sugarcrm`.`gr_items_case_cases_c` "
            ' The LEFT JOIN keeps link rows whose item is missing. Their null fields turn into
            ' empty strings through ToString and still produce an item with blank text.
            Query_s &= " LEFT JOIN `sugarcrm`.`gr_items_case` ON (`gr_items_case_cases_c`.`gr_items_case_casesgr_items_case_idb` = `gr_items_case`.`id`) "
            Query_s &= " WHERE (`gr_items_case_cases_c`.`gr_items_case_casescases_ida` = '" & EscapeSqlValue(MyCaseReportStructure.SugarID) & "') "
            ' Sorting by hw_type keeps items of the same type together on the report.
            Query_s &= " ORDER BY `gr_items_case`.`hw_type` ASC; "

            MyDataTable = RESTBigGet(Query_s)

            If MyDataTable.Rows.Count > 0 Then
                ReDim MyCaseReportStructure.Items(MyDataTable.Rows.Count - 1)
                For TheRow = 0 To MyDataTable.Rows.Count - 1
                    MyCaseReportStructure.Items(TheRow).MainID = MyCaseReportStructure.ID
                    MyCaseReportStructure.Items(TheRow).SugarID = MyDataTable.Rows(TheRow)("id").ToString
                    MyCaseReportStructure.Items(TheRow).Quantity = MakeZeroIfNull(
                                                MyDataTable.Rows(TheRow)("quantity").ToString, "")
                    ' Material text is hw_type, make, name and description joined by single
                    ' spaces. Disk, Make, M2 and spare give "Disk Make M2 spare"; empty parts
                    ' still leave their spaces.
                    Dim WholeDescription_s As String = MyDataTable.Rows(TheRow)("hw_type").ToString
                    WholeDescription_s &= " " & MyDataTable.Rows(TheRow)("make").ToString
                    WholeDescription_s &= " " & MyDataTable.Rows(TheRow)("name").ToString
                    WholeDescription_s &= " " & MyDataTable.Rows(TheRow)("description").ToString
                    MyCaseReportStructure.Items(TheRow).Material = WholeDescription_s
                    MyCaseReportStructure.Items(TheRow).SerialNumber = MyDataTable.Rows(TheRow)("serialnumber1").ToString
                Next

                RetVal = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetCaseMaterials", ex.Message, Erl)
        Finally
            MyDataTable.Dispose()
            MyDataTable = Nothing
        End Try

        Return RetVal
    End Function

    ''' <summary>
    ''' Inserts the header into tblCase and writes the new key back into MyCaseReportStructure.ID
    ''' through ByRef. Success means GetIdFromCommand returned a key above 0; errors go only to
    ''' Debug output and give False.
    ''' </summary>
    Private Function CreateLocalCaseRecord(ByRef MyCaseReportStructure As CaseReport_stc,
                                           ByRef db As OleDbConnection) As Boolean
        Dim RetVal As Boolean = False

        Dim strSQLInsert As String


        Try

            strSQLInsert = ""
            strSQLInsert &= " INSERT INTO tblCase "
            strSQLInsert &= "  ([Customer], [Address], [City], [Telephone], [SmallDescription], [WhoCalled], [ServiceDate], [CallNumber])"
            strSQLInsert &= " VALUES (@Customer, @Address, @City, @Telephone, @SmallDescription, @WhoCalled, @ServiceDate, @CallNumber ) "

            Using CmdInsert As OleDbCommand = New OleDbCommand(strSQLInsert, db)
                CmdInsert.CommandType = CommandType.Text
                ' OleDb binds parameters by position, not by name, so these calls must follow the
                ' column order of the VALUES list. ForWhom and SugarID are not stored.
                CmdInsert.Parameters.AddWithValue("@Customer", MyCaseReportStructure.AccountName.ToString)
                CmdInsert.Parameters.AddWithValue("@Address", MyCaseReportStructure.Address.ToString)
                CmdInsert.Parameters.AddWithValue("@City", MyCaseReportStructure.City.ToString)
                CmdInsert.Parameters.AddWithValue("@Telephone", MyCaseReportStructure.Telephone.ToString)
                CmdInsert.Parameters.AddWithValue("@SmallDescription", MyCaseReportStructure.SmallDescription.ToString)
                CmdInsert.Parameters.AddWithValue("@WhoCalled", MyCaseReportStructure.WhoCalled.ToString)
                CmdInsert.Parameters.AddWithValue("@ServiceDate", MyCaseReportStructure.Date_s.ToString)
                CmdInsert.Parameters.AddWithValue("@CallNumber", MyCaseReportStructure.CaseNumber.ToString)

                CmdInsert.ExecuteNonQuery()
                MyCaseReportStructure.ID = GetIdFromCommand(CmdInsert)
            End Using

            If MyCaseReportStructure.ID > 0 Then
                RetVal = True
            End If

        Catch ex As Exception
            Debug.Print(ex.Message)
            RetVal = False
        Finally
        End Try

        Return RetVal
    End Function

    ''' <summary>
    ''' Writes one case entry into tblEntries under the local case key held in MainID and stores the
    ''' new row's key in the entry's ID. As with the header, only a key above 0 counts as success.
    ''' </summary>
    Private Function CreateLocalCaseEntryRecord(ByRef MyEntryStructure As CaseReport_Entries_stc,
                                           ByRef db As OleDbConnection) As Boolean
        Dim RetVal As Boolean = False

        Dim strSQLInsert As String


        Try

            strSQLInsert = ""
            strSQLInsert &= " INSERT INTO tblEntries "
            strSQLInsert &= "  ([tblCase_ID], [EntryDate], [EntryUser], [EntryText] )"
            strSQLInsert &= " VALUES (@tblCase_ID, @EntryDate, @EntryUser, @EntryText ) "

            Using CmdInsert As OleDbCommand = New OleDbCommand(strSQLInsert, db)
                CmdInsert.CommandType = CommandType.Text
                ' Order matches the column list tblCase_ID, EntryDate, EntryUser, EntryText,
                ' because OleDb binds by position.
                CmdInsert.Parameters.AddWithValue("@tblCase_ID", MyEntryStructure.MainID)
                CmdInsert.Parameters.AddWithValue("@EntryDate", MyEntryStructure.Date_s)
                CmdInsert.Parameters.AddWithValue("@EntryUser", MyEntryStructure.User_s)
                CmdInsert.Parameters.AddWithValue("@EntryText", MyEntryStructure.Text_s)
                CmdInsert.Parameters.AddWithValue("@IsMaterial", 0)

                CmdInsert.ExecuteNonQuery()
                MyEntryStructure.ID = GetIdFromCommand(CmdInsert)
            End Using

            If MyEntryStructure.ID > 0 Then
                RetVal = True
            End If

        Catch ex As Exception
            Debug.Print(ex.Message)
            RetVal = False
        End Try

        Return RetVal
    End Function

    ''' <summary>
    ''' Writes one material line into tblEntries so it prints in the same list as the case entries.
    ''' With BlankLine set, only the case key is filled, giving an empty separator row. Otherwise
    ''' EntryDate stays null, the material text goes into EntryUser and the serial goes into
    ''' EntryText.
    ''' </summary>
    Private Function CreateLocalCaseEntryRecordFromMaterial(ByRef MyStructure As CaseReport_Items_stc,
                                           ByRef db As OleDbConnection,
                                                            Optional BlankLine As Boolean = False) As Boolean
        Dim RetVal As Boolean = False

        Dim strSQLInsert As String


        Try

            strSQLInsert = ""
            strSQLInsert &= " INSERT INTO tblEntries "
            strSQLInsert &= "  ([tblCase_ID], [EntryDate], [EntryUser], [EntryText] )"
            strSQLInsert &= " VALUES (@tblCase_ID, @EntryDate, @EntryUser, @EntryText ) "

            Using CmdInsert As OleDbCommand = New OleDbCommand(strSQLInsert, db)
                CmdInsert.CommandType = CommandType.Text
                If BlankLine Then
                    CmdInsert.Parameters.AddWithValue("@tblCase_ID", MyStructure.MainID)
                    CmdInsert.Parameters.AddWithValue("@EntryDate", DBNull.Value)
                    CmdInsert.Parameters.AddWithValue("@EntryUser", DBNull.Value)
                    CmdInsert.Parameters.AddWithValue("@EntryText", DBNull.Value)
                    CmdInsert.Parameters.AddWithValue("@IsMaterial", 1)

                Else
                    CmdInsert.Parameters.AddWithValue("@tblCase_ID", MyStructure.MainID)
                    CmdInsert.Parameters.AddWithValue("@EntryDate", DBNull.Value)
                    CmdInsert.Parameters.AddWithValue("@EntryUser", MyStructure.Material)
                    ' A serial of A123 is stored as "SN: A123"; an empty serial still leaves "SN:
                    ' ".
                    CmdInsert.Parameters.AddWithValue("@EntryText", "SN: " & MyStructure.SerialNumber)
                    CmdInsert.Parameters.AddWithValue("@IsMaterial", 1)
                End If

                CmdInsert.ExecuteNonQuery()
                MyStructure.ID = GetIdFromCommand(CmdInsert)
            End Using

            If MyStructure.ID > 0 Then
                RetVal = True
            End If

        Catch ex As Exception
            Debug.Print(ex.Message)
            RetVal = False
        End Try

        Return RetVal
    End Function

    ''' <summary>
    ''' Writes one item into tblMaterial with its quantity, material text and serial under the local
    ''' case key, and records the new key in the item's ID. Success requires a key above 0.
    ''' </summary>
    Private Function CreateLocalCaseItemRecord(ByRef MyStructure As CaseReport_Items_stc,
                                           ByRef db As OleDbConnection) As Boolean
        Dim RetVal As Boolean = False

        Dim strSQLInsert As String


        Try

            strSQLInsert = ""
            strSQLInsert &= " INSERT INTO tblMaterial "
            strSQLInsert &= "  ([tblCase_ID], [Quantity], [Material], [SerialNumber] )"
            strSQLInsert &= " VALUES (@tblCase_ID, @Quantity, @Material, @SerialNumber ) "

            Using CmdInsert As OleDbCommand = New OleDbCommand(strSQLInsert, db)
                CmdInsert.CommandType = CommandType.Text
                CmdInsert.Parameters.AddWithValue("@tblCase_ID", MyStructure.MainID)
                CmdInsert.Parameters.AddWithValue("@Quantity", MyStructure.Quantity)
                CmdInsert.Parameters.AddWithValue("@Material", MyStructure.Material)
                CmdInsert.Parameters.AddWithValue("@SerialNumber", MyStructure.SerialNumber)

                CmdInsert.ExecuteNonQuery()
                MyStructure.ID = GetIdFromCommand(CmdInsert)
            End Using

            If MyStructure.ID > 0 Then
                RetVal = True
            End If

        Catch ex As Exception
            Debug.Print(ex.Message)
            RetVal = False
        End Try

        Return RetVal
    End Function


    Private Sub EntriesDataTable_Initialized()
        Dim Query_s As String = ""

        Query_s &= " SELECT `gr_case_entries_cases_c`.`gr_case_entries_casescases_ida` AS `CaseID`, `gr_entries`.`date_entered` AS `EntryDate` "
        Query_s &= "     , `users`.`user_name` AS `EntryUser`, `gr_entries`.`description` AS `EntryText` "
        Query_s &= " FROM `sugarcrm`.`gr_entries`  "
        Query_s &= " LEFT JOIN `sugarcrm`.`users` ON (`gr_entries`.`assigned_user_id` = `users`.`id`) "
        Query_s &= " LEFT JOIN `sugarcrm`.`gr_case_entries_cases_c` ON (`gr_case_entries_cases_c`.`gr_case_entries_casesgr_entries_idb` = `gr_entries`.`id`) "
        Query_s &= " WHERE (`gr_case_entries_cases_c`.`gr_case_entries_casescases_ida` = '9c77bb74-0f06-30a3-8f59-71f2acdd2d42') "
        Query_s &= " ORDER BY `EntryDate` ASC; "

        Dim MyDataTable As DataTable = RESTGet(Query_s)
        MyDataTable.TableName = "Entries"

        If MyDataTable.Rows.Count > 0 Then
        End If

    End Sub

    ''' <summary>
    ''' Deletes from tblCase: with ID above 0, only that row; otherwise every row whose ID is
    ''' positive. It is declared without a return type, so the Boolean comes back as Object, and
    ''' errors go to Debug output and give False.
    ''' </summary>
    Public Function DeleteMyAccessRow(ByRef db As OleDbConnection, Optional ID As Long = 0)

        Dim RetVal As Boolean = False

        Dim CmdDelete As New OleDbCommand()

        Try

            Dim strSQLDelete As String = ""

            strSQLDelete &= " Delete * from tblCase "

            ' Is there an ID to delete?
            If ID > 0 Then
                ' ID is a Long, so concatenation yields a plain number, for example WHERE ID = 17.
                strSQLDelete &= " WHERE ID = " & ID
            Else
                strSQLDelete &= " WHERE ID > 0 "
            End If

            strSQLDelete &= "  "

            CmdDelete = New OleDbCommand(strSQLDelete, db)

            CmdDelete.ExecuteNonQuery()

            RetVal = True

        Catch ex As Exception
            Debug.Print(ex.Message)
            RetVal = False
        Finally

            ' Disposed in Finally so the command is released whether or not the delete succeeded.
            CmdDelete.Dispose()
            CmdDelete = Nothing
        End Try

        Return RetVal
    End Function



#End Region
End Module
