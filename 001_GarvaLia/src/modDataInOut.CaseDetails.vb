' Reads and writes case detail records (case entries, items used on a case or a purchase, labour
' on a case) plus a few account and corporation lookups, by building SQL text or field collections
' and passing them to the RESTGet, RESTBigGet, RESTInsert and RESTUpdate helpers. Each save first
' inserts or updates the main record and, only if that worked, creates or updates the row in a
' separate relation table that links it to its case or purchase. Each load copies columns into a
' structure passed ByRef, so the caller sees every field set before any failure. Every method
' catches its own errors, logs them through WriteToErrorLog and reports failure as False or an
' empty result rather than throwing.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports MySql.Data.MySqlClient

Partial Module modDataInOut

    ''' <summary>
    ''' Doubles each backslash and each single quote so the value can sit inside a single-quoted SQL
    ''' literal; for example O'Brien becomes O''Brien and a\b becomes a\\b. Nothing becomes the
    ''' empty string, so the query then matches an empty id or name.
    ''' </summary>
    Private Function EscapeSqlLiteral(sValue As String) As String
        If sValue Is Nothing Then Return ""
        Return sValue.Replace("\", "\\").Replace("'", "''")
    End Function

#Region "Case Entries"

    ''' <summary>
    ''' Saves one case entry and then its link to a case; returns True only when both steps report
    ''' success. MyStructure is ByRef, so a new record's generated id is written back to the
    ''' caller's structure.
    ''' </summary>
    Public Function SaveCaseEntry(ByRef MyStructure As CaseEntry_struc) As Boolean
        SaveCaseEntry = False
        Try

            Dim sCaseEntriesTableName As String = "gr_entries"
            Dim sCaseEntries_Cases_TableName As String = "gr_case_entries_cases_c"
            Dim sCaseEntries_Cases_Field_Entry As String = "gr_case_entries_casesgr_entries_idb"
            Dim sCaseEntries_Cases_Field_Case As String = "gr_case_entries_casescases_ida"

            ' The table and link-column names differ between the two CRM schemas, chosen by the
            ' global gbOnNewSugarCRM flag; GetCaseEntry makes the same switch for reading.
            If gbOnNewSugarCRM = True Then
                sCaseEntriesTableName = "gr_case_entry"
                sCaseEntries_Cases_TableName = "gr_case_entry_cases_c"
                sCaseEntries_Cases_Field_Entry = "gr_case_entry_casesgr_case_entry_idb"
                sCaseEntries_Cases_Field_Case = "gr_case_entry_casescases_ida"
            End If

            ' An id shorter than 30 characters, including an empty one, counts as not yet saved;
            ' such a record gets a fresh id from GenerateSugarID before the insert.
            Dim bNewRecord As Boolean = (MyStructure.id.Length < 30)
            Dim ReturnValue As Double
            Dim SugarFields As New System.Collections.Specialized.NameValueCollection


            ' created_by and the new id are sent only for an insert, so an update never changes
            ' who created the record.
            If bNewRecord = True Then
                SugarFields.Add("created_by", gsSugarUserID)
                MyStructure.id = GenerateSugarID()
                SugarFields.Add("id", MyStructure.id)
            End If
            ' Unlike the other save methods, date_entered comes from the structure rather than the
            ' clock, and it is sent on updates as well as inserts.
            SugarFields.Add("date_entered", MyStructure.date_entered)
            SugarFields.Add("assigned_user_id", MyStructure.assigned_user_id)
            SugarFields.Add("deleted", 0)

            SugarFields.Add("modified_user_id", gsSugarUserID)
            ' Timestamps are written as UTC in yyyy-MM-dd HH:mm:ss form, the same layout
            ' LocalDateToUTC produces.
            SugarFields.Add("date_modified", Format(DateTime.UtcNow, "yyyy-MM-dd HH:mm:ss"))
            SugarFields.Add("id", MyStructure.id)
            SugarFields.Add("name", "Click To View")
            SugarFields.Add("description", MyStructure.TextEntry)

            Dim bSaveOK As Boolean = False
            If bNewRecord = True Then
                ' An insert counts as successful when RESTInsert returns 0.
                Dim TestValue As String = RESTInsert("`sugarcrm`.`" & sCaseEntriesTableName & "`", SugarFields)
                If TestValue = 0 Then bSaveOK = True
            Else
                ' An update counts as successful only when the helper's result, with null mapped
                ' to zero, equals 1; any other number leaves bSaveOK False and the link step is
                ' skipped.
                ReturnValue = MakeZeroIfNull(RESTUpdate("`sugarcrm`.`" & sCaseEntriesTableName & "`", MyStructure.id, SugarFields, "id"), "")
                bSaveOK = (ReturnValue = 1)
            End If

            If bSaveOK = True Then
                ' Whether the relation row is new is decided apart from the entry itself. An
                ' existing entry can still get its first case link.
                bNewRecord = (MyStructure.RelationID = "")

                ' Links the entry's id to MyStructure.CaseID; the RelationID and the
                ' new-or-existing flag tell the helper whether to insert a link row or update the
                ' existing one.
                If InsertOrUpdateSugarRelation("`sugarcrm`.`" & sCaseEntries_Cases_TableName & "`",
                                               sCaseEntries_Cases_Field_Entry, MyStructure.id,
                                               sCaseEntries_Cases_Field_Case, MyStructure.CaseID,
                                               MyStructure.RelationID, bNewRecord) = True Then
                    SaveCaseEntry = True
                End If

            End If

        Catch ex As Exception
            ' Erl() reports the most recent numeric line label reached; this method has no labels,
            ' so the log gets 0 there.
            WriteToErrorLog(msModuleName, "SaveCase", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Loads one case entry by MyStructure.id together with its owner's user name and its case
    ''' link; returns True when at least one row came back.
    ''' </summary>
    Public Function GetCaseEntry(ByRef MyStructure As CaseEntry_struc) As Boolean
        GetCaseEntry = False

        Dim dt As New DataTable
        Try
            Dim sSQL As String = ""

            ' The new-schema query uses inner joins, so an entry with no case link or no matching
            ' user returns no row and the method returns False. The old-schema query uses left
            ' joins, so such an entry still loads, with empty RelationID, CaseID or
            ' assigned_user_name.
            If gbOnNewSugarCRM = True Then
                sSQL &= " SELECT `gr_case_entry`.`assigned_user_id`, `users`.`user_name` AS `assigned_user_name`, `gr_case_entry`.`created_by`, `gr_case_entry`.`date_entered`, `gr_case_entry`.`date_modified`, `gr_case_entry`.`deleted`, `gr_case_entry`.`modified_user_id`, `gr_case_entry`.`name`, `gr_case_entry_cases_c`.`id` AS `RelationID`, `gr_case_entry`.`description` AS `TextEntry`, `gr_case_entry_cases_c`.`gr_case_entry_casescases_ida` AS `CaseID` "
                sSQL &= " FROM `sugarcrm`.`gr_case_entry` "
                sSQL &= " INNER JOIN `sugarcrm`.`gr_case_entry_cases_c` ON (`gr_case_entry`.`id` = `gr_case_entry_cases_c`.`gr_case_entry_casesgr_case_entry_idb`) "
                sSQL &= " INNER JOIN `sugarcrm`.`users` ON (`gr_case_entry`.`assigned_user_id` = `users`.`id`) "
                sSQL &= " WHERE (`gr_case_entry`.`id` = '" & EscapeSqlLiteral(MyStructure.id) & "'); "
            Else
                sSQL &= " SELECT `gr_entries`.`id`, `gr_entries`.`assigned_user_id`, `users`.`user_name` AS `assigned_user_name`, `gr_entries`.`created_by`, `gr_entries`.`date_entered`, `gr_entries`.`date_modified`, `gr_entries`.`deleted`, `gr_entries`.`modified_user_id`, `gr_entries`.`name`, `gr_case_entries_cases_c`.`id` AS `RelationID`, `gr_entries`.`description` AS `TextEntry`, `gr_case_entries_cases_c`.`gr_case_entries_casescases_ida` AS `CaseID` "
                sSQL &= " FROM `sugarcrm`.`gr_entries` "
                sSQL &= " LEFT JOIN `sugarcrm`.`users` ON (`gr_entries`.`assigned_user_id` = `users`.`id`) "
                sSQL &= " LEFT JOIN `sugarcrm`.`gr_case_entries_cases_c` ON (`gr_entries`.`id` = `gr_case_entries_cases_c`.`gr_case_entries_casesgr_entries_idb`) "
                sSQL &= " WHERE (`gr_entries`.`id` = '" & EscapeSqlLiteral(MyStructure.id) & "'); "
            End If

            dt = RESTGet(sSQL)

            ' If the entry has several link rows, each row overwrites the fields in turn and the
            ' last row returned wins.
            If dt.Rows.Count > 0 Then
                For I = 0 To dt.Rows.Count - 1
                    MyStructure.assigned_user_id = dt.Rows(I).Item("assigned_user_id").ToString
                    MyStructure.assigned_user_name = dt.Rows(I).Item("assigned_user_name").ToString
                    MyStructure.created_by = dt.Rows(I).Item("created_by").ToString
                    MyStructure.date_entered = dt.Rows(I).Item("date_entered").ToString
                    MyStructure.date_modified = dt.Rows(I).Item("date_modified").ToString
                    ' A null deleted value turns into an empty string, which CInt cannot convert;
                    ' the exception is caught and logged, the method returns False, and the fields
                    ' assigned before it stay changed.
                    MyStructure.deleted = CInt(dt.Rows(I).Item("deleted").ToString)
                    MyStructure.modified_user_id = dt.Rows(I).Item("modified_user_id").ToString
                    MyStructure.name = dt.Rows(I).Item("name").ToString
                    MyStructure.RelationID = dt.Rows(I).Item("RelationID").ToString
                    MyStructure.TextEntry = dt.Rows(I).Item("TextEntry").ToString
                    MyStructure.CaseID = dt.Rows(I).Item("CaseID").ToString
                Next
                GetCaseEntry = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetCaseEntry", ex.Message, Erl())
        Finally
            ' The table is disposed whether the query succeeded or not.
            dt.Dispose()
            dt = Nothing
        End Try
    End Function
#End Region

#Region "Items Used"
    ''' <summary>
    ''' Loads one item by MyStructure.id, reading from the case-item tables or the purchase-item
    ''' tables depending on ForWhatModule; MainID receives the id of the case or purchase the item
    ''' is linked to. Returns True when at least one row came back.
    ''' </summary>
    Public Function GetItemUsed(ByRef MyStructure As ItemUsed_struc, ForWhatModule As ItemRelation_enum) As Boolean
        GetItemUsed = False

        Dim dt As New DataTable
        Try
10:         Dim sSQL As String = ""
            ' The case query starts from the link table and left-joins the item, while the
            ' purchase query inner-joins; since both filter on the item id, an item with no link
            ' row returns nothing in either mode.
            Select Case ForWhatModule
                Case ItemRelation_enum.Case_e
20:                 sSQL &= " SELECT `gr_items_case_cases_c`.`id` AS `RelationID` , `gr_items_case_cases_c`.`gr_items_case_casescases_ida` AS `MainID`, `gr_items_case`.* "
                    sSQL &= " FROM `sugarcrm`.`gr_items_case_cases_c` "
                    sSQL &= " LEFT JOIN `sugarcrm`.`gr_items_case` ON (`gr_items_case_cases_c`.`gr_items_case_casesgr_items_case_idb` = `gr_items_case`.`id`) "
                    sSQL &= " WHERE (`gr_items_case`.`id` = '" & EscapeSqlLiteral(MyStructure.id) & "'); "

                Case ItemRelation_enum.Purchase_e
30:                 sSQL &= " SELECT `gr_items_gr_purchases_c`.`id` AS `RelationID`, `gr_items_gr_purchases_c`.`gr_items_gr_purchasesgr_purchases_ida` AS `MainID`, `gr_items`.*  "
                    sSQL &= " FROM `sugarcrm`.`gr_items_gr_purchases_c`  "
                    sSQL &= " INNER JOIN `sugarcrm`.`gr_items` ON (`gr_items_gr_purchases_c`.`gr_items_gr_purchasesgr_items_idb` = `gr_items`.`id`)  "
                    sSQL &= " WHERE (`gr_items`.`id` = '" & EscapeSqlLiteral(MyStructure.id) & "');  "
            End Select

40:         dt = RESTGet(sSQL)

            ' Dates are stored as UTC and converted to local time here, unlike GetCaseEntry and
            ' GetCaseLabour, which copy them unchanged. With several link rows, the last row's
            ' values win.
            If dt.Rows.Count > 0 Then
50:             For I = 0 To dt.Rows.Count - 1
51:                 MyStructure.assigned_user_id = dt.Rows(I).Item("assigned_user_id").ToString
52:                 MyStructure.created_by = dt.Rows(I).Item("created_by").ToString
53:                 MyStructure.date_entered = UtcDateToLocalDate(dt.Rows(I).Item("date_entered").ToString)
54:                 MyStructure.date_modified = UtcDateToLocalDate(dt.Rows(I).Item("date_modified").ToString)
55:                 MyStructure.deleted = CInt(dt.Rows(I).Item("deleted").ToString)
56:                 MyStructure.Description = dt.Rows(I).Item("Description").ToString
57:                 MyStructure.HardwareType = dt.Rows(I).Item("hw_Type").ToString
58:                 MyStructure.id = dt.Rows(I).Item("id").ToString
59:                 MyStructure.modified_user_id = dt.Rows(I).Item("modified_user_id").ToString
60:                 MyStructure.Name = dt.Rows(I).Item("name").ToString
61:                 MyStructure.Make = dt.Rows(I).Item("Make").ToString
62:                 MyStructure.Notes = dt.Rows(I).Item("Note").ToString
63:                 MyStructure.Quantity = MakeZeroIfNull(dt.Rows(I).Item("Quantity").ToString, "")
64:                 MyStructure.RelationID = dt.Rows(I).Item("RelationID").ToString
65:                 MyStructure.MainID = dt.Rows(I).Item("MainID").ToString
66:                 MyStructure.SerialNumber1 = dt.Rows(I).Item("SerialNumber1").ToString
67:                 MyStructure.SerialNumber2 = dt.Rows(I).Item("SerialNumber2").ToString
68:                 MyStructure.Cost = dt.Rows(I).Item("Cost").ToString
69:                 MyStructure.Price = dt.Rows(I).Item("Price").ToString
                Next
                ' Column lookups such as hw_Type and Description still find columns saved as
                ' hw_type or description because DataTable column-name lookup falls back to a
                ' case-insensitive match.
                GetItemUsed = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetItemUsed", ex.Message, Erl())
        Finally
            dt.Dispose()
            dt = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Saves one item to the case-item or purchase-item table and then links it to
    ''' MyStructure.MainID, the case or purchase id; returns True only when both the save and the
    ''' link succeed.
    ''' </summary>
    Public Function SaveItemUsed(ByRef MyStructure As ItemUsed_struc, ForWhatModule As ItemRelation_enum) As Boolean
        SaveItemUsed = False

        Try
            ' The new-record test here is an id shorter than 10 characters, unlike the
            ' 30-character test in SaveCaseEntry and SaveCaseLabour.
            Dim bNewRecord As Boolean = (MyStructure.id.Length < 10)

            Dim sMainTable As String = ""
            Dim sMainTable_ID As String = ""
            Dim sMainTable_R As String = ""
            Dim sMainTable_R_Main_Field As String = ""
            Dim sMainTable_R_Second_Field As String = ""

            ' Maps the module to the item table, its key column, the link table and the link
            ' table's two id columns; the item id goes in the main field and the case or purchase
            ' id in the second.
            Select Case ForWhatModule
                Case ItemRelation_enum.Case_e
                    sMainTable = "`sugarcrm`.`gr_items_case`"
                    sMainTable_ID = "id"
                    sMainTable_R = "`sugarcrm`.`gr_items_case_cases_c`"
                    sMainTable_R_Main_Field = "gr_items_case_casesgr_items_case_idb"
                    sMainTable_R_Second_Field = "gr_items_case_casescases_ida"

                Case ItemRelation_enum.Purchase_e
                    sMainTable = "`sugarcrm`.`gr_items`"
                    sMainTable_ID = "id"
                    sMainTable_R = "`sugarcrm`.`gr_items_gr_purchases_c`"
                    sMainTable_R_Main_Field = "gr_items_gr_purchasesgr_items_idb"
                    sMainTable_R_Second_Field = "gr_items_gr_purchasesgr_purchases_ida"
            End Select

            Dim SugarFields As New System.Collections.Specialized.NameValueCollection


            ' date_entered, created_by and assigned_user_id are sent only for an insert, so an
            ' update keeps the stored owner and creation details.
            If bNewRecord = True Then
                SugarFields.Add("created_by", gsSugarUserID)
                SugarFields.Add("date_entered", Format(DateTime.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                MyStructure.id = GenerateSugarID()
                SugarFields.Add("id", MyStructure.id)
                SugarFields.Add("assigned_user_id", MyStructure.assigned_user_id)
            End If

            SugarFields.Add("deleted", 0)
            SugarFields.Add("modified_user_id", gsSugarUserID)
            SugarFields.Add("date_modified", Format(DateTime.UtcNow, "yyyy-MM-dd HH:mm:ss"))
            SugarFields.Add("id", MyStructure.id)
            SugarFields.Add("Cost", MyStructure.Cost)
            SugarFields.Add("Description", MyStructure.Description)
            SugarFields.Add("hw_type", MyStructure.HardwareType)
            SugarFields.Add("Make", MyStructure.Make)
            SugarFields.Add("Note", MyStructure.Notes)
            SugarFields.Add("Price", MyStructure.Price)
            SugarFields.Add("Quantity", MyStructure.Quantity)
            SugarFields.Add("SerialNumber1", MyStructure.SerialNumber1)
            SugarFields.Add("SerialNumber2", MyStructure.SerialNumber2)
            SugarFields.Add("name", MyStructure.Name)
            Dim bSaveOK As Boolean = False
            ' Insert success is a return of 0 from RESTInsert; update success is a null-safe
            ' result equal to 1.
            If bNewRecord = True Then
                Dim TestValue As String = RESTInsert(sMainTable, SugarFields)
                If TestValue = 0 Then bSaveOK = True
            Else
                bSaveOK = MakeZeroIfNull(RESTUpdate(sMainTable, MyStructure.id, SugarFields, sMainTable_ID), "") = 1
            End If

            If bSaveOK = True Then
                ' The link is treated as new when RelationID is empty, whatever happened to the
                ' item itself, so an existing item can gain its first link.
                bNewRecord = (MyStructure.RelationID = "")

                If InsertOrUpdateSugarRelation(sMainTable_R,
                                               sMainTable_R_Main_Field, MyStructure.id,
                                               sMainTable_R_Second_Field, MyStructure.MainID,
                                               MyStructure.RelationID, bNewRecord) = True Then
                    SaveItemUsed = True
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveItemUsed", ex.Message, Erl())
        End Try

    End Function

    ''' <summary>
    ''' Fills a combo box from the users table with id as the value and user_name as the text;
    ''' returns True when the helper reports success.
    ''' </summary>
    Public Function PopulateEmployeeCombo(ByRef MyCombo As Object, Optional ShowAllUsers As Boolean = False) As Boolean
        PopulateEmployeeCombo = False
        Try
            If ShowAllUsers = True Then
                If Rest_PopulateComboBox(MyCombo, "users", "id", "user_name") = True Then PopulateEmployeeCombo = True
            Else
                ' By default only users whose employee_status is Active are listed; the value is
                ' passed with its own quotes.
                If Rest_PopulateComboBoxWithWhereClause(MyCombo, "users", "id", "user_name", "employee_status", "'Active'") = True Then PopulateEmployeeCombo = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "PopulateEmployeeCombo", ex.Message, Erl())
        End Try
    End Function
#End Region

#Region "Case Labour"
    ''' <summary>
    ''' Saves one labour record to gr_labour and then links it to MyStructure.CaseID in
    ''' gr_case_labour_cases_c; returns True only when both steps succeed, and writes a newly
    ''' generated id back into the ByRef structure.
    ''' </summary>
    Public Function SaveCaseLabour(ByRef MyStructure As CaseLabour_struc) As Boolean
        SaveCaseLabour = False
        Try
            Dim bNewRecord As Boolean = (MyStructure.id.Length < 30)
            Dim ReturnValue As Double
            Dim SugarFields As New System.Collections.Specialized.NameValueCollection

            If bNewRecord = True Then
                SugarFields.Add("created_by", gsSugarUserID)
                SugarFields.Add("date_entered", Format(DateTime.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                MyStructure.id = GenerateSugarID()
                SugarFields.Add("id", MyStructure.id)
                SugarFields.Add("assigned_user_id", MyStructure.assigned_user_id)
            End If

            SugarFields.Add("deleted", 0)
            SugarFields.Add("modified_user_id", gsSugarUserID)
            SugarFields.Add("date_modified", Format(DateTime.UtcNow, "yyyy-MM-dd HH:mm:ss"))
            SugarFields.Add("name", "Click To View")

            ' Start and end times are sent only when non-empty, so a blank value is not written to
            ' the record.
            If MyStructure.StartDate = "" Then
            Else
                SugarFields.Add("datetime_start", MyStructure.StartDate)
            End If
            If MyStructure.EndDate = "" Then
            Else
                SugarFields.Add("datetime_end", MyStructure.EndDate)
            End If
            ' NoCharge is stored as 1 or 0.
            SugarFields.Add("no_charge", IIf(MyStructure.NoCharge = True, 1, 0))
            SugarFields.Add("reference", MyStructure.Reference)
            Dim bSaveOK As Boolean = False
            If bNewRecord = True Then
                Dim TestValue As String = RESTInsert("`sugarcrm`.`gr_labour`", SugarFields)
                If TestValue = 0 Then bSaveOK = True
            Else
                ReturnValue = MakeZeroIfNull(RESTUpdate("`sugarcrm`.`gr_labour`", MyStructure.id, SugarFields, "id"), "")
                bSaveOK = (ReturnValue = 1)
            End If

            ' The link row is inserted when RelationID is empty and updated otherwise, independent
            ' of whether the labour record was new.
            If bSaveOK = True Then
                bNewRecord = (MyStructure.RelationID = "")

                If InsertOrUpdateSugarRelation("`sugarcrm`.`gr_case_labour_cases_c`",
                                               "gr_case_labour_casesgr_labour_idb", MyStructure.id,
                                               "gr_case_labour_casescases_ida", MyStructure.CaseID,
                                               MyStructure.RelationID, bNewRecord) = True Then
                    SaveCaseLabour = True
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveCase", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Converts a local date-time string to UTC text in yyyy-MM-dd HH:mm:ss form. An empty input,
    ''' or one that CDate cannot parse, returns the empty string; the parse failure is also logged.
    ''' </summary>
    Public Function LocalDateToUTC(sDate As String) As String
        LocalDateToUTC = ""
        Try
            If sDate = "" Then Exit Function
            ' CDate parses with the current culture and gives a DateTime of unspecified kind,
            ' which ToUniversalTime treats as local. For example, at a local offset of +02:00, a
            ' time of 14:30:00 becomes 12:30:00.
            Dim DT As DateTime = CDate(sDate)
            DT = DT.ToUniversalTime
            LocalDateToUTC = Format(DT, "yyyy-MM-dd HH:mm:ss")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LocalDateToUTC", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' The reverse of LocalDateToUTC: an empty or unparseable input returns the empty string, and
    ''' anything else comes back as local time in the same yyyy-MM-dd HH:mm:ss layout.
    ''' </summary>
    Public Function UtcDateToLocalDate(sDate As String) As String
        UtcDateToLocalDate = ""
        Try
            If sDate = "" Then Exit Function
            Dim DT As DateTime = CDate(sDate)
            ' A DateTime of unspecified kind is treated as UTC by ToLocalTime, so at +02:00 a
            ' stored time of 12:30:00 becomes 14:30:00.
            DT = DT.ToLocalTime
            UtcDateToLocalDate = Format(DT, "yyyy-MM-dd HH:mm:ss")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "UtcDateToLocalDate", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Loads one labour record by MyStructure.id with its case link; returns True when at least one
    ''' row came back.
    ''' </summary>
    Public Function GetCaseLabour(ByRef MyStructure As CaseLabour_struc) As Boolean
        GetCaseLabour = False

        Dim dt As New DataTable
        Try
            Dim sSQL As String = ""
            sSQL &= " SELECT `gr_labour`.*, `gr_case_labour_cases_c`.`gr_case_labour_casescases_ida` AS `CaseID`, `gr_case_labour_cases_c`.`id` AS `RelationID` "
            sSQL &= " FROM `sugarcrm`.`gr_labour`  "
            sSQL &= " LEFT JOIN `sugarcrm`.`gr_case_labour_cases_c` ON (`gr_labour`.`id` = `gr_case_labour_cases_c`.`gr_case_labour_casesgr_labour_idb`)  "
            ' Records marked deleted are excluded. The left join still returns a labour record
            ' that has no case link, with CaseID and RelationID empty.
            sSQL &= " WHERE (`gr_labour`.`id` = '" & EscapeSqlLiteral(MyStructure.id) & "' AND `gr_labour`.`deleted` = 0);  "

            dt = RESTGet(sSQL)

            ' Dates are copied exactly as stored, with no UTC conversion; if there are several
            ' link rows, the last one wins.
            If dt.Rows.Count > 0 Then
                For I = 0 To dt.Rows.Count - 1
                    MyStructure.assigned_user_id = dt.Rows(I).Item("assigned_user_id").ToString
                    MyStructure.created_by = dt.Rows(I).Item("created_by").ToString
                    MyStructure.date_entered = dt.Rows(I).Item("date_entered").ToString
                    MyStructure.date_modified = dt.Rows(I).Item("date_modified").ToString
                    MyStructure.deleted = CInt(dt.Rows(I).Item("deleted").ToString)
                    MyStructure.modified_user_id = dt.Rows(I).Item("modified_user_id").ToString
                    MyStructure.name = dt.Rows(I).Item("name").ToString
                    MyStructure.RelationID = dt.Rows(I).Item("RelationID").ToString
                    MyStructure.CaseID = dt.Rows(I).Item("CaseID").ToString
                    MyStructure.StartDate = dt.Rows(I).Item("datetime_start").ToString
                    MyStructure.EndDate = dt.Rows(I).Item("datetime_end").ToString
                    ' CBool turns the stored 1 or 0 into True or False; a null value becomes an
                    ' empty string, which CBool rejects, so the method logs the error and returns
                    ' False.
                    MyStructure.NoCharge = CBool(dt.Rows(I).Item("no_charge").ToString)
                    MyStructure.Reference = dt.Rows(I).Item("reference").ToString
                Next
                GetCaseLabour = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetCaseEntry", ex.Message, Erl())
        Finally
            dt.Dispose()
            dt = Nothing
        End Try
    End Function
#End Region

    ''' <summary>
    ''' Returns the office phone of the account with the given id, or the empty string when no row
    ''' is found or the query fails.
    ''' </summary>
    Public Function GetAccountPhoneNumber(ID As String) As String
        GetAccountPhoneNumber = ""

        Dim dt As New DataTable
        Try
            Dim sSQL As String = ""
            sSQL &= " SELECT `phone_office` "
            sSQL &= " FROM `sugarcrm`.`accounts` "
            sSQL &= " where id = '" & EscapeSqlLiteral(ID) & "' "
            sSQL &= "  "
            ' Uses RESTBigGet rather than RESTGet, as GetAccountIDFromName does; the loop leaves
            ' the value from the last row returned.
            dt = RESTBigGet(sSQL)

            If dt.Rows.Count > 0 Then
                For I = 0 To dt.Rows.Count - 1
                    GetAccountPhoneNumber = dt.Rows(I).Item("phone_office").ToString
                Next
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetAccountPhoneNumber", ex.Message, Erl())
        Finally
            dt.Dispose()
            dt = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Looks an account up by exact name. When several accounts share the name, the id from the
    ''' last row returned is used, and the query sets no order.
    ''' </summary>
    Public Function GetAccountIDFromName(sName As String) As String
        GetAccountIDFromName = ""

        Dim dt As New DataTable
        Try
            Dim sSQL As String = ""
            sSQL &= " SELECT `id` "
            sSQL &= " FROM `sugarcrm`.`accounts` "
            sSQL &= " where name = '" & EscapeSqlLiteral(sName) & "' "
            dt = RESTBigGet(sSQL)

            If dt.Rows.Count > 0 Then
                For I = 0 To dt.Rows.Count - 1
                    GetAccountIDFromName = dt.Rows(I).Item("id").ToString
                Next
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetAccountIDFromName", ex.Message, Erl())
        Finally
            dt.Dispose()
            dt = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the ids of every non-deleted account that shares a corporation with the given
    ''' account, ordered by account name, including the given account itself. The result is Nothing,
    ''' not an empty array, when there are no rows or the query fails. The function has no declared
    ''' return type, so the array is returned as Object.
    ''' </summary>
    Public Function GetAllAccountIDsOfCorporation(sID As String)
        Dim sAccountIDs() As String = Nothing

        Dim dt As New DataTable
        Try
            Dim sSQL As String = ""
            sSQL &= " SELECT `Starting`.`gr_corporations_accountsaccounts_idb`, `AllInCorp`.`gr_corporations_accountsaccounts_idb` AS `ReturnID`, `accounts`.`name` "
            sSQL &= " FROM `sugarcrm`.`gr_corporations_accounts_c` AS `Starting`  "
            ' Self-join: the Starting alias finds the given account's corporation links, and
            ' AllInCorp gathers every link to the same corporation. An account that shares more
            ' than one corporation with it appears once for each.
            sSQL &= " INNER JOIN `sugarcrm`.`gr_corporations_accounts_c` AS `AllInCorp` ON (`Starting`.`gr_corporations_accountsgr_corporations_ida` = `AllInCorp`.`gr_corporations_accountsgr_corporations_ida`) "
            sSQL &= " INNER JOIN `sugarcrm`.`accounts` ON (`AllInCorp`.`gr_corporations_accountsaccounts_idb` = `accounts`.`id`)  "
            sSQL &= " WHERE (`Starting`.`gr_corporations_accountsaccounts_idb` = '" & EscapeSqlLiteral(sID) & "'  "
            sSQL &= "       AND `accounts`.`deleted` =0)  "
            sSQL &= "  ORDER BY `accounts`.`name` ASC; "
            dt = RESTGet(sSQL)

            If dt.Rows.Count > 0 Then
                ' ReDim Preserve on a Nothing array simply allocates it; for example, three rows
                ' give indexes 0 to 2.
                ReDim Preserve sAccountIDs(dt.Rows.Count - 1)
                For I = 0 To dt.Rows.Count - 1
                    sAccountIDs(I) = dt.Rows(I).Item("ReturnID").ToString
                Next
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetAllAccountIDsOfCorporation", ex.Message, Erl())
        Finally
            dt.Dispose()
            dt = Nothing
        End Try

        ' The return comes after the Try block, so a failure partway through the loop still
        ' returns the partly filled array.
        Return sAccountIDs
    End Function

    ''' <summary>
    ''' Returns the corporation id linked to the account, or the empty string when there is none.
    ''' AccountID is passed ByRef but only read.
    ''' </summary>
    Public Function GetCorporationIDFromAccountID(ByRef AccountID As String) As String
        GetCorporationIDFromAccountID = ""

        Dim dt As New DataTable
        Try
            Dim sSQL As String = ""
            sSQL &= " SELECT `gr_corporations_accountsgr_corporations_ida` FROM `sugarcrm`.`gr_corporations_accounts_c` WHERE (`gr_corporations_accountsaccounts_idb` = '" & EscapeSqlLiteral(AccountID) & "'); "
            dt = RESTGet(sSQL)

            If dt.Rows.Count > 0 Then
                ' If the account is linked to several corporations, the last row's id is returned.
                For I = 0 To dt.Rows.Count - 1
                    GetCorporationIDFromAccountID = dt.Rows(I).Item("gr_corporations_accountsgr_corporations_ida").ToString
                Next
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetCorporationIDFromAccountID", ex.Message, Erl())
        Finally
            dt.Dispose()
            dt = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Updates a single field of one record, matched on its ID column, without touching any
    ''' modified-by or timestamp fields; returns True when the null-safe update result equals 1.
    ''' </summary>
    Public Function ModifyAFieldOnOneRecord(sTableName As String, sFieldName As String, sValue As String, sIDValue As String) As Boolean
        ModifyAFieldOnOneRecord = False
        Try
            Dim SugarFields As New System.Collections.Specialized.NameValueCollection
            SugarFields.Add(sFieldName, sValue)
            ModifyAFieldOnOneRecord = (MakeZeroIfNull(RESTUpdate(sTableName, sIDValue, SugarFields, "ID"), "") = 1)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ModifyAFieldOnOneRecord", ex.Message, Erl())
        End Try

    End Function

    ''' <summary>
    ''' Records the print outcome of a case in the cases_cstm custom-fields table, keyed by id_c:
    ''' the printed flag, the FSR number and the current UTC time as printed_date_c.
    ''' </summary>
    Public Function MarkCaseAsPrinted(ByRef ID As String, ByVal FSRNumber As String, ByVal PrintedCorrectly As Boolean) As Boolean
        MarkCaseAsPrinted = False
        Try

            Dim SugarFields As New System.Collections.Specialized.NameValueCollection
            ' A correct print stores 1 and any other outcome stores 0, but the FSR number and
            ' print date are written either way.
            Dim value As Integer = IIf(PrintedCorrectly = True, 1, 0)
            SugarFields.Add("printed_c", value)
            SugarFields.Add("fsr_number_c", FSRNumber)
            SugarFields.Add("printed_date_c", Format(DateTime.UtcNow, "yyyy-MM-dd HH:mm:ss"))

            ' Success means the null-safe result from RESTUpdate equals 1, the same test the other
            ' updates use.
            MarkCaseAsPrinted = (MakeZeroIfNull(RESTUpdate("cases_cstm", ID, SugarFields, "id_c"), "") = 1)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MarkCaseAsPrinted", ex.Message, Erl())
        End Try

    End Function

End Module
