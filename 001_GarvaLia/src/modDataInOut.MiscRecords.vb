' Reads and writes records in the `sugarcrm` MySQL tables through the REST helpers, and fills a
' search ListView from a DataTable. Loaders such as LoadPhoneSystemStructure, GetMisc and
' GetContact take a structure ByRef whose id is already set, build a SELECT with that id escaped
' into a string literal, and copy the returned columns back into the same structure. Savers decide
' between insert and update from the id's length, stamp the audit columns, and send a
' NameValueCollection to RESTInsert or RESTUpdate; SaveMisc then also writes its account link.
' Short helpers update one or two columns to soft-delete, close, or mark task reminders seen. Most
' functions catch exceptions, log them through WriteToErrorLog and return False, but
' GetDueTaskReminders has no handler and lets errors reach its caller.
Imports System.Data.SqlClient
Imports CandyWrapper


Imports MySql.Data.MySqlClient

Imports System.Collections.Specialized
Imports GarvaLia.modREST


Partial Module modDataInOut

    ''' <summary>
    ''' Fills a phone-system structure from the gr_phone_system row whose id matches MyStructure.id.
    ''' Returns True only when at least one row comes back. With zero rows the structure keeps its
    ''' previous values and the result is False. On an exception the error is logged and the result
    ''' is False.
    ''' </summary>
    Public Function LoadPhoneSystemStructure(ByRef MyStructure As modProgram.PhoneSystem_Struc) As Boolean

        Dim MyFunction As Boolean = False
        ' Created before the Try so that the Finally block has a table to dispose even when the
        ' query throws.
        Dim dt As New DataTable

        Try
            Dim iCtr As Integer
            Dim sStatement As String = ""
            sStatement = sStatement & " SELECT *  "
            sStatement = sStatement & " FROM `sugarcrm`.`gr_phone_system`  "
            ' Backslashes are doubled first and single quotes are then doubled, so the id stays
            ' inside the MySQL string literal. For example, ab'c\d becomes ab''c\\d.
            sStatement = sStatement & " WHERE ( `gr_phone_system`.`id` = '" & Replace(Replace(MyStructure.id, "\", "\\"), "'", "''") & "' ) "

            dt = RESTGet(sStatement)

            If dt.Rows.Count > 0 Then
                ' Each row overwrites every field, so if the id ever matched several rows, the
                ' last row's values would be the ones kept.
                For iCtr = 0 To dt.Rows.Count - 1
                    MyStructure.account_id_c = dt.Rows(iCtr)("account_id_c").ToString
                    MyStructure.assigned_user_id = dt.Rows(iCtr)("assigned_user_id").ToString
                    MyStructure.created_by = dt.Rows(iCtr)("created_by").ToString
                    MyStructure.date_entered = dt.Rows(iCtr)("date_entered").ToString
                    MyStructure.deleted = dt.Rows(iCtr)("deleted").ToString
                    MyStructure.description = dt.Rows(iCtr)("description").ToString
                    ' The database column Name feeds the structure's FriendlyName, so this is not
                    ' a one-to-one name match like the other columns.
                    MyStructure.FriendlyName = dt.Rows(iCtr)("Name").ToString
                    MyStructure.last_reboot = dt.Rows(iCtr)("last_reboot").ToString
                    MyStructure.mac_address = dt.Rows(iCtr)("mac_address").ToString
                    MyStructure.Model = dt.Rows(iCtr)("Model").ToString
                    MyStructure.serial_number = dt.Rows(iCtr)("serial_number").ToString
                    MyStructure.url = dt.Rows(iCtr)("url").ToString
                    MyStructure.external_ip = dt.Rows(iCtr)("external_ip").ToString
                    MyStructure.fqdn = dt.Rows(iCtr)("fqdn").ToString
                    MyStructure.internal_ip = dt.Rows(iCtr)("internal_ip").ToString
                    MyStructure.user_name = dt.Rows(iCtr)("user_name").ToString
                    MyStructure.user_password = dt.Rows(iCtr)("user_password").ToString
                Next
                MyFunction = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadPhoneSystemStructure", ex.Message, Erl)
        Finally
            dt.Dispose()
            dt = Nothing
        End Try

        Return MyFunction

    End Function

    ''' <summary>
    ''' Loads one gr_miscellaneous row together with the account it is linked to. The INNER JOIN on
    ''' gr_miscellaneous_accounts_c means a misc record that has no link row returns nothing, and
    ''' the function then reports False. AccountID and RelationID come back here so that SaveMisc
    ''' can later update the same link instead of adding a new one.
    ''' </summary>
    Public Function GetMisc(ByRef MyMisc As Misc_struc) As Boolean

        Dim MyFunction As Boolean = False
        Dim dt As New DataTable

        Try
            Dim iCtr As Integer
            Dim sStatement As String = ""
            sStatement = sStatement & " SELECT `gr_miscellaneous`.* ,`gr_miscellaneous_accounts_c`.`gr_miscellaneous_accountsaccounts_ida` AS `AccountID`, `gr_miscellaneous_accounts_c`.`id` AS `RelationID` "
            sStatement = sStatement & " FROM `sugarcrm`.`gr_miscellaneous` "
            sStatement = sStatement & " INNER JOIN `sugarcrm`.`gr_miscellaneous_accounts_c` ON (`gr_miscellaneous`.`id` = `gr_miscellaneous_accounts_c`.`gr_miscellaneous_accountsgr_miscellaneous_idb`) "
            sStatement = sStatement & " WHERE (`gr_miscellaneous`.`id` = '" & Replace(Replace(MyMisc.id, "\", "\\"), "'", "''") & "'); "
            sStatement = sStatement & "  "

            dt = RESTGet(sStatement)

            If dt.Rows.Count > 0 Then
                For iCtr = 0 To dt.Rows.Count - 1
                    ' The id is written back from the row, so the caller's structure ends up
                    ' holding the id as stored in the database.
                    MyMisc.id = dt.Rows(iCtr)("id").ToString
                    MyMisc.name = dt.Rows(iCtr)("name").ToString
                    MyMisc.value_1 = dt.Rows(iCtr)("value_1").ToString
                    MyMisc.value_2 = dt.Rows(iCtr)("value_2").ToString
                    MyMisc.value_3 = dt.Rows(iCtr)("value_3").ToString
                    MyMisc.date_entered = dt.Rows(iCtr)("date_entered").ToString
                    MyMisc.date_modified = dt.Rows(iCtr)("date_modified").ToString
                    MyMisc.modified_user_id = dt.Rows(iCtr)("modified_user_id").ToString
                    MyMisc.created_by = dt.Rows(iCtr)("created_by").ToString
                    MyMisc.AccountID = dt.Rows(iCtr)("AccountID").ToString
                    MyMisc.RelationID = dt.Rows(iCtr)("RelationID").ToString
                Next
                MyFunction = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetMisc", ex.Message, Erl)
        Finally
            dt.Dispose()
            dt = Nothing
        End Try

        Return MyFunction

    End Function


    ''' <summary>
    ''' Inserts or updates a gr_miscellaneous row and then its account link. The function returns
    ''' True only when both writes succeed. If the record write succeeds but the link write fails,
    ''' the record stays written and the result is False. MyMisc is passed ByRef because an insert
    ''' assigns a new id that the caller needs afterwards.
    ''' </summary>
    Public Function SaveMisc(ByRef MyMisc As Misc_struc) As Boolean

        Dim MyFunction As Boolean = False

        Try
            ' An id shorter than ten characters, including an empty string, means a new record.
            ' Any longer id is treated as an existing row to update. A Nothing id throws at
            ' .Length, and the Catch then logs it and the result is False.
            Dim bInsertMode As Boolean = MyMisc.id.Length < 10
            Dim nvcFieldList As New NameValueCollection
            Dim bResult As Boolean = False

            If bInsertMode = True Then
                ' A new id is generated before the field list is built, so the same id goes into
                ' both the insert and the relation row.
                MyMisc.id = GenerateSugarID()
                ' date_entered and created_by are sent only on insert, so an update never
                ' overwrites the original creation stamp.
                nvcFieldList.Add("date_entered", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                nvcFieldList.Add("created_by", gsSugarUserID)
            End If

            ' Each save clears the soft-delete flag. The integer 0 is added to the
            ' NameValueCollection as the text "0".
            nvcFieldList.Add("deleted", 0)
            nvcFieldList.Add("modified_user_id", gsSugarUserID)
            ' Timestamps are written in UTC as yyyy-MM-dd HH:mm:ss. GetDueTaskReminders and
            ' MarkTaskAsSeenOrNot use the same layout.
            nvcFieldList.Add("date_modified", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))

            nvcFieldList.Add("id", MyMisc.id)
            nvcFieldList.Add("name", MyMisc.name)

            nvcFieldList.Add("value_1", MyMisc.value_1)
            nvcFieldList.Add("value_2", MyMisc.value_2)
            nvcFieldList.Add("value_3", MyMisc.value_3)

            If bInsertMode = True Then
                Dim sID As String = RESTInsert("`sugarcrm`.`gr_miscellaneous`", nvcFieldList)
                ' The returned string is compared numerically with 0, so the insert counts as
                ' successful only when RESTInsert returns a value equal to zero. A non-numeric
                ' return raises a cast error, which the Catch logs.
                bResult = (sID = 0)

            Else 'Update
                ' An update counts as successful only when RESTUpdate's result, passed through
                ' MakeZeroIfNull, equals 1.
                bResult = (MakeZeroIfNull(RESTUpdate("`sugarcrm`.`gr_miscellaneous`", MyMisc.id, nvcFieldList, "id"), "") = 1)
            End If

            If bResult = True Then
                ' bInsertMode and the RelationID loaded by GetMisc are passed on, so
                ' InsertOrUpdateSugarRelation can choose between adding a link and updating the
                ' existing one between this misc id and MyMisc.AccountID.
                If InsertOrUpdateSugarRelation("gr_miscellaneous_accounts_c", "gr_miscellaneous_accountsgr_miscellaneous_idb", MyMisc.id, "gr_miscellaneous_accountsaccounts_ida", MyMisc.AccountID, MyMisc.RelationID, bInsertMode) = True Then
                    MyFunction = True
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveMisc", ex.Message, Erl)
        End Try

        Return MyFunction

    End Function


    ''' <summary>
    ''' Inserts or updates a row in `gr_traker` (the table name is spelled as it stands in the
    ''' schema). It uses the same id-length rule, audit stamping and success tests as SaveMisc. It
    ''' writes no relation row, so the account and case links are plain columns on the record
    ''' itself.
    ''' </summary>
    Public Function SaveTracker(ByRef MyModule As Tracker_struc) As Boolean

        Dim MyFunction As Boolean = False

        Try
            ' Fewer than ten characters means insert. A new id is then generated and written back
            ' through the ByRef parameter.
            Dim bInsertMode As Boolean = MyModule.id.Length < 10
            Dim nvcFieldList As New NameValueCollection
            Dim bResult As Boolean = False

            If bInsertMode = True Then
                MyModule.id = GenerateSugarID()
                nvcFieldList.Add("date_entered", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                nvcFieldList.Add("created_by", gsSugarUserID)
            End If

            nvcFieldList.Add("deleted", 0)
            nvcFieldList.Add("modified_user_id", gsSugarUserID)
            nvcFieldList.Add("date_modified", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))

            nvcFieldList.Add("id", MyModule.id)
            nvcFieldList.Add("name", MyModule.name)
            nvcFieldList.Add("description", MyModule.description)
            nvcFieldList.Add("expiration_date", MyModule.expiration_date)
            nvcFieldList.Add("start_date", MyModule.start_date)
            nvcFieldList.Add("account_id_c", MyModule.account_id_c)
            nvcFieldList.Add("account_id1_c", MyModule.account_id1_c)
            nvcFieldList.Add("acase_id_c", MyModule.acase_id_c)
            nvcFieldList.Add("gr_purchases_id_c", MyModule.gr_purchases_id_c)
            nvcFieldList.Add("active", MyModule.active)
            nvcFieldList.Add("entry_type", MyModule.entry_type)

            If bInsertMode = True Then
                Dim sID As String = RESTInsert("`sugarcrm`.`gr_traker`", nvcFieldList)
                bResult = (sID = 0)

            Else 'Update
                bResult = (MakeZeroIfNull(RESTUpdate("`sugarcrm`.`gr_traker`", MyModule.id, nvcFieldList, "id"), "") = 1)
            End If

            MyFunction = bResult

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveTracker", ex.Message, Erl)
        End Try

        Return MyFunction

    End Function


    ''' <summary>
    ''' Inserts or updates a gr_purchases row with its invoice data, tax amounts, tax rates and the
    ''' GSTPSTSelected flag. It follows the same insert/update rules as SaveMisc. The amounts and
    ''' rates are passed through as given, and no totals are computed here.
    ''' </summary>
    Public Function SavePurchase(ByRef MyStructure As Purchase_struc) As Boolean

        Dim MyFunction As Boolean = False

        Try
            Dim bInsertMode As Boolean = MyStructure.id.Length < 10
            Dim nvcFieldList As New NameValueCollection
            Dim bResult As Boolean = False

            If bInsertMode = True Then
                MyStructure.id = GenerateSugarID()
                nvcFieldList.Add("date_entered", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                nvcFieldList.Add("created_by", gsSugarUserID)
                ' assigned_user_id is set to the current user only when the record is created, so
                ' a later save does not reassign it.
                nvcFieldList.Add("assigned_user_id", gsSugarUserID)
            End If

            nvcFieldList.Add("deleted", 0)
            nvcFieldList.Add("modified_user_id", gsSugarUserID)
            nvcFieldList.Add("date_modified", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))

            nvcFieldList.Add("id", MyStructure.id)
            nvcFieldList.Add("name", MyStructure.name)
            nvcFieldList.Add("description", MyStructure.description)
            nvcFieldList.Add("account_id_c", MyStructure.account_id_c)

            nvcFieldList.Add("invoice_number", MyStructure.invoice_number)
            nvcFieldList.Add("order_date", MyStructure.order_date)
            nvcFieldList.Add("invoice_date", MyStructure.invoice_date)
            nvcFieldList.Add("reference", MyStructure.reference)

            nvcFieldList.Add("SubTotal", MyStructure.SubTotal)
            nvcFieldList.Add("GSTValue", MyStructure.GSTValue)
            nvcFieldList.Add("PSTValue", MyStructure.PSTValue)
            nvcFieldList.Add("HSTValue", MyStructure.HSTValue)
            nvcFieldList.Add("Total", MyStructure.Total)

            nvcFieldList.Add("GSTRate", MyStructure.GSTRate)
            nvcFieldList.Add("PSTRate", MyStructure.PSTRate)
            nvcFieldList.Add("HSTRate", MyStructure.HSTRate)
            nvcFieldList.Add("GSTPSTSelected", MyStructure.GSTPSTSelected)


            If bInsertMode = True Then
                Dim sID As String = RESTInsert("`sugarcrm`.`gr_purchases`", nvcFieldList)
                ' As in SaveMisc, an insert is reported as successful only when RESTInsert's
                ' return equals 0 numerically.
                bResult = (sID = 0)

            Else 'Update
                bResult = (MakeZeroIfNull(RESTUpdate("`sugarcrm`.`gr_purchases`", MyStructure.id, nvcFieldList, "id"), "") = 1)
            End If

            If bResult Then
                MyFunction = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SavePurchase", ex.Message, Erl)
        End Try

        Return MyFunction

    End Function

    ''' <summary>
    ''' Hard-deletes the rows whose sIdFieldName equals sIDValue. Only the value is escaped.
    ''' sTableName and sIdFieldName are placed into the statement as given, so callers must pass
    ''' exact, already-quoted names where needed.
    ''' </summary>
    Public Function DeleteMyRow(sTableName As String, sIdFieldName As String, sIDValue As String) As Boolean

        Dim MyFunction As Boolean = False

        Try
            Dim sStatement As String = ""
            sStatement = sStatement & " DELETE FROM " & sTableName & " "
            sStatement = sStatement & " WHERE (" & sIdFieldName & " = '" & Replace(Replace(sIDValue, "\", "\\"), "'", "''") & "'); "

            Dim sResult As String = RESTExecuteStatement(sStatement)
            ' Success requires the exact text "1". A result of "0" (nothing deleted) or "2" (two
            ' rows deleted) both return False.
            If sResult = "1" Then
                MyFunction = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DeleteMyRow", ex.Message, Erl)
        End Try

        Return MyFunction

    End Function


    ''' <summary>
    ''' Soft-deletes a row by setting its deleted column to 1, or restores it with 0 when
    ''' UnDeleteMyRow is True. IdFieldName lets tables keyed by something other than id, such as
    ''' id_c, use the same helper. ID is ByRef but is not changed here.
    ''' </summary>
    Public Function MarkAsDeleted(sTableName As String, ByRef ID As String, Optional IdFieldName As String = "id", Optional UnDeleteMyRow As Boolean = False) As Boolean

        Dim MyFunction As Boolean = False

        Try
            Dim nvcFieldList As New NameValueCollection
            Dim IntValue As Integer

            IntValue = IIf(UnDeleteMyRow = True, 0, 1)

            nvcFieldList.Add("deleted", IntValue)
            ' The result is True only when the update's result, after MakeZeroIfNull, equals 1.
            MyFunction = (MakeZeroIfNull(RESTUpdate(sTableName, ID, nvcFieldList, IdFieldName), "") = 1)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MarkAsDeleted", ex.Message, Erl)
        End Try

        Return MyFunction

    End Function

    ''' <summary>
    ''' Ids of the logged-in user's tasks whose reminder is on, not seen yet and due
    ''' (reminder_date_c is stored in UTC). frmMain's timer shows frmReminder for each.
    ''' </summary>
    Public Function GetDueTaskReminders() As DataTable
        Dim sSql As String = ""
        sSql &= " SELECT `tasks`.`id` FROM `sugarcrm`.`tasks` "
        sSql &= " INNER JOIN `sugarcrm`.`tasks_cstm` ON (`tasks`.`id` = `tasks_cstm`.`id_c`) "
        sSql &= " WHERE (`tasks_cstm`.`reminder_c` = 1) AND (`tasks_cstm`.`reminder_seen_c` = 0) "
        ' The current UTC time uses the same text layout that MarkTaskAsSeenOrNot writes, so due
        ' reminders compare against values stored the same way.
        sSql &= " AND (`tasks_cstm`.`reminder_date_c` <= '" & Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss") & "') "
        ' The current user's id is escaped in the same way as record ids elsewhere in this module.
        sSql &= " AND (`tasks`.`assigned_user_id` = '" & Replace(Replace(gsSugarUserID, "\", "\\"), "'", "''") & "') "
        sSql &= " ORDER BY `tasks_cstm`.`reminder_date_c`; "
        Return RESTBigGet(sSql)
    End Function

    ''' <summary>
    ''' Sets a task reminder's seen flag and, optionally, moves its reminder time. The update is
    ''' keyed on id_c in tasks_cstm, which holds the custom fields that GetDueTaskReminders filters
    ''' on. Marking a reminder as not seen while giving a new date lets it become due again at that
    ''' time.
    ''' </summary>
    Public Function MarkTaskAsSeenOrNot(ByRef ID As String, MarkAsSeen As Boolean, Optional dNewDate As Date = #12:00:00 AM#) As Boolean

        Dim MyFunction As Boolean = False

        Try
            Dim nvcFieldList As New NameValueCollection
            Dim IntValue As Integer

            IntValue = IIf(MarkAsSeen = True, 1, 0)

            nvcFieldList.Add("reminder_seen_c", IntValue)
            ' The default #12:00:00 AM# (the default Date value) means no new date was given, so
            ' only reminder_seen_c is updated.
            If dNewDate = #12:00:00 AM# Then

            Else
                ' dNewDate is converted with ToUniversalTime, so a local time such as 3 PM at
                ' UTC−5 is stored as 8 PM. This keeps it comparable with the UTC values
                ' GetDueTaskReminders checks.
                nvcFieldList.Add("reminder_date_c", Format(dNewDate.ToUniversalTime, "yyyy-MM-dd HH:mm:ss"))
            End If
            MyFunction = (MakeZeroIfNull(RESTUpdate("tasks_cstm", ID, nvcFieldList, "id_c"), "") = 1)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MarkTaskAsSeenOrNot", ex.Message, Erl)
        End Try

        Return MyFunction

    End Function

    ''' <summary>
    ''' Sets the Status column of the row to the literal "Closed". The result is True only when the
    ''' update's result, after MakeZeroIfNull, equals 1.
    ''' </summary>
    Public Function MarkAsClosed(sTableName As String, ByRef ID As String, Optional IdFieldName As String = "id") As Boolean

        Dim MyFunction As Boolean = False

        Try
            Dim nvcFieldList As New NameValueCollection

            nvcFieldList.Add("Status", "Closed")
            MyFunction = (MakeZeroIfNull(RESTUpdate(sTableName, ID, nvcFieldList, IdFieldName), "") = 1)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MarkAsClosed", ex.Message, Erl)
        End Try

        Return MyFunction

    End Function

    ''' <summary>
    ''' Loads a contact with its custom fields, account, audit user names and email addresses into
    ''' MyContact, using MyContact.ID as input. Returns True when at least one row matches. Errors
    ''' are logged under the name GetSugarContact rather than this function's own name.
    ''' </summary>
    Public Function GetContact(ByRef MyContact As Contact_Struc) As Boolean

        Dim MyFunction As Boolean = False
        Dim dt As New DataTable

        Try
            Dim iCtr As Integer
            Dim sStatement As String = ""
            sStatement = sStatement & " SELECT `contacts_cstm`.`email_address_alternate_c` AS `AltEmailAddress`, `contacts_cstm`.`email_domain_alternate_c` AS `AltEmailDomain`, `contacts_cstm`.`email_logonname_alternate_c` AS `AltEmailLogonName` "
            sStatement = sStatement & "      , `contacts_cstm`.`email_logonpass_alternate_c` AS `AltEmailLogonPassword`, `contacts_cstm`.`ammyy_id_c` AS `AmmyyID`, `contacts_cstm`.`ammyy_password_c` AS `AmmyyPassword` "
            sStatement = sStatement & "      , `contacts`.`phone_mobile` AS `CellularPhoneNumber`, `contacts`.`date_modified` AS `DateModified`, `email_addresses`.`email_address` AS `EmailAddress`, `contacts_cstm`.`email_domain_c` AS `EmailDomain` "
            sStatement = sStatement & "      , `contacts_cstm`.`email_logon_name_c` AS `EmailLogonName`, `contacts_cstm`.`email_logon_password_c` AS `EmailLogonPassword`, `contacts`.`first_name` AS `FirstName`, `contacts_cstm`.`quaravoid_c` AS `QuaraVoID` "
            sStatement = sStatement & "      , `contacts_cstm`.`internet_ip_address_c` AS `InternetIPAddress`, `contacts`.`last_name` AS `LastName`, `contacts_cstm`.`logmein_address_c` AS `LogMeInAddress`, `contacts_cstm`.`logmein_name_c` AS `LogMeInName` "
            sStatement = sStatement & "      , `contacts_cstm`.`logmein_password_c` AS `LogMeInPassword`, `contacts`.`description` AS `Notes`, `contacts_cstm`.`pcanywhere_domain_c` AS `pcAnywhereDomain`, `contacts_cstm`.`pcanywhere_logon_name_c` AS `pcAnywhereLogonName` "
            sStatement = sStatement & "      , `contacts_cstm`.`pcanywhere_logon_password_c` AS `pcAnywhereLogonPassword`, `contacts_cstm`.`pcanywhere_port_c` AS `pcAnywherePort`, `contacts_cstm`.`pc_name_c` AS `PCName` "
            sStatement = sStatement & "      , `contacts_cstm`.`pc_password_c` AS `PCPassword`, `contacts_cstm`.`pc_user_name_c` AS `PCUsername`, `contacts_cstm`.`phone_extention_c` AS `PhoneExtention`, `accounts_cstm`.`id_c` AS `SugarProfileID`, `accounts`.`name` AS `AccountName` "
            sStatement = sStatement & "      , `accounts_cstm`.`id_c` AS `AccountID`, `accounts_contacts`.`id` AS `SugarContactAccountRelationID`, `email_addresses`.`id` AS `SugarEmailID`, `contacts`.`id` AS `SugarID` "
            sStatement = sStatement & "      , `contacts_cstm`.`teamviewer_id_c` AS `TeamViewerID`, `contacts_cstm`.`teamviewer_password_c` AS `TeamViewerPassword`, `contacts`.`title` AS `Title`, `contacts_cstm`.`vnc_logon_name_c` AS `VncLogonName` "
            sStatement = sStatement & "      , `contacts_cstm`.`vnc_logon_password_c` AS `VncLogonPassword`, `contacts_cstm`.`vnc_port_c` AS `VncPort`, `contacts_cstm`.`windows_logon_name_c` AS `WindowsLogonName`, `contacts_cstm`.`windows_logon_password_c` AS `WindowsLogonPassword` "
            sStatement = sStatement & "      , `contacts`.`date_entered` AS `DateCreated`, `users_cstm`.`quaravoid_c` AS `ModifiedBy`, `contacts`.`modified_user_id` AS `SugarModifiedBy`, `users_cstm_1`.`quaravoid_c` AS `CreatedBy`, `contacts`.`created_by` AS `SugarCreatedBy`"
            sStatement = sStatement & "      , `contacts_cstm`.`anydeskid_c` AS `AnyDeskID`, `contacts_cstm`.`anydeskpassword_c` AS `AnyDeskPassword`, `email_addr_bean_rel`.`id` AS `ContactToEmailRelationID`, `contacts_cstm`.`defaultconnectiontype_c` AS `ContactDefaultConnectionType` " & ", `contacts_cstm`.`mac_address_c` AS `MacAddress` , `contacts_cstm`.`ip_phone_info_c` AS `IpPhoneInfo`, `contacts_cstm`.`use_account_ip_c` "
            sStatement = sStatement & " FROM `sugarcrm`.`contacts` "
            sStatement = sStatement & "      LEFT JOIN `sugarcrm`.`users_cstm` ON (`contacts`.`modified_user_id` = `users_cstm`.`id_c`) "
            sStatement = sStatement & "      LEFT JOIN `sugarcrm`.`users_cstm` AS `users_cstm_1` ON (`contacts`.`created_by` = `users_cstm_1`.`id_c`) "
            sStatement = sStatement & "      LEFT JOIN `sugarcrm`.`contacts_cstm` ON (`contacts`.`id` = `contacts_cstm`.`id_c`) "
            sStatement = sStatement & "      LEFT JOIN `sugarcrm`.`email_addr_bean_rel` ON (`email_addr_bean_rel`.`bean_id` = `contacts_cstm`.`id_c`) "
            sStatement = sStatement & "      LEFT JOIN `sugarcrm`.`email_addresses` ON (`email_addr_bean_rel`.`email_address_id` = `email_addresses`.`id`) "
            sStatement = sStatement & "      LEFT JOIN `sugarcrm`.`accounts_contacts` ON (`accounts_contacts`.`contact_id` = `contacts`.`id`) "
            sStatement = sStatement & "      RIGHT JOIN `sugarcrm`.`accounts_cstm` ON (`accounts_contacts`.`account_id` = `accounts_cstm`.`id_c`) "
            sStatement = sStatement & "      LEFT JOIN `sugarcrm`.`accounts` ON (`accounts_contacts`.`account_id` = `accounts`.`id`) "
            ' The id is upper-cased before matching. Because accounts_contacts.deleted = 0 is
            ' tested in the WHERE clause, a contact with no live account link returns no rows,
            ' even though that table is LEFT JOINed.
            sStatement = sStatement & " WHERE (`contacts`.`id` = '" & Replace(Replace(MyContact.ID.ToUpper, "\", "\\"), "'", "''") & "' AND `contacts`.`deleted` =0 And `accounts_contacts`.`deleted` =0) "
            ' Rows are ordered by primary_address descending so that the primary email comes
            ' first. Row 0 therefore fills the main fields and the primary email.
            sStatement = sStatement & " ORDER BY email_addr_bean_rel.primary_address desc "

            dt = RESTBigGet(sStatement)

            If dt.Rows.Count > 0 Then
                For iCtr = 0 To dt.Rows.Count - 1
                    If iCtr = 0 Then
                        MyContact.AltEmailDomain = dt.Rows(iCtr)("AltEmailDomain").ToString
                        MyContact.AltEmailLogonName = dt.Rows(iCtr)("AltEmailLogonName").ToString
                        MyContact.AltEmailLogonPassword = dt.Rows(iCtr)("AltEmailLogonPassword").ToString
                        MyContact.AmmyyID = dt.Rows(iCtr)("AmmyyID").ToString
                        MyContact.AmmyyPassword = dt.Rows(iCtr)("AmmyyPassword").ToString
                        MyContact.AnyDeskID = dt.Rows(iCtr)("AnyDeskID").ToString
                        MyContact.AnyDeskPassword = dt.Rows(iCtr)("AnyDeskPassword").ToString
                        MyContact.CellularPhoneNumber = dt.Rows(iCtr)("CellularPhoneNumber").ToString
                        ' CreatedBy and ModifiedBy come from the users_cstm joins on created_by
                        ' and modified_user_id. SugarCreatedBy and SugarModifiedBy keep the raw
                        ' user ids.
                        MyContact.CreatedBy = MakeZeroIfNull(dt.Rows(iCtr)("CreatedBy").ToString, "")
                        ' DateCreated and DateModified are parsed from text by
                        ' DateTimeFromAnything. The other fields are kept as plain strings.
                        MyContact.DateCreated = DateTimeFromAnything(dt.Rows(iCtr)("DateCreated").ToString, True, True, False, False)
                        MyContact.DateModified = DateTimeFromAnything(dt.Rows(iCtr)("DateModified").ToString, True, True, False, False)
                        MyContact.EmailAddress = dt.Rows(iCtr)("EmailAddress").ToString
                        MyContact.EmailDomain = dt.Rows(iCtr)("EmailDomain").ToString
                        MyContact.EmailLogonName = dt.Rows(iCtr)("EmailLogonName").ToString
                        MyContact.EmailLogonPassword = dt.Rows(iCtr)("EmailLogonPassword").ToString
                        MyContact.FirstName = dt.Rows(iCtr)("FirstName").ToString
                        ' ID is set from QuaraVoID here and then replaced by SugarID further down,
                        ' so it ends up as the Sugar id.
                        MyContact.ID = MakeZeroIfNull(dt.Rows(iCtr)("QuaraVoID").ToString, "")
                        MyContact.InternetIPAddress = dt.Rows(iCtr)("InternetIPAddress").ToString
                        MyContact.LastName = dt.Rows(iCtr)("LastName").ToString
                        MyContact.LogMeInAddress = dt.Rows(iCtr)("LogMeInAddress").ToString
                        MyContact.LogMeInName = dt.Rows(iCtr)("LogMeInName").ToString
                        MyContact.LogMeInPassword = dt.Rows(iCtr)("LogMeInPassword").ToString
                        MyContact.ModifiedBy = MakeZeroIfNull(dt.Rows(iCtr)("ModifiedBy").ToString, "")
                        MyContact.Notes = dt.Rows(iCtr)("Notes").ToString
                        MyContact.pcAnywhereDomain = dt.Rows(iCtr)("pcAnywhereDomain").ToString
                        MyContact.pcAnywhereLogonName = dt.Rows(iCtr)("pcAnywhereLogonName").ToString
                        MyContact.pcAnywhereLogonPassword = dt.Rows(iCtr)("pcAnywhereLogonPassword").ToString
                        MyContact.pcAnywherePort = MakeZeroIfNull(dt.Rows(iCtr)("pcAnywherePort").ToString, "")
                        MyContact.PCName = dt.Rows(iCtr)("PCName").ToString
                        MyContact.PCPassword = dt.Rows(iCtr)("PCPassword").ToString
                        MyContact.PCUsername = dt.Rows(iCtr)("PCUsername").ToString
                        MyContact.PhoneExtention = dt.Rows(iCtr)("PhoneExtention").ToString
                        MyContact.AccountName = dt.Rows(iCtr)("AccountName").ToString
                        MyContact.AccountID = dt.Rows(iCtr)("AccountID").ToString
                        MyContact.SugarCreatedBy = dt.Rows(iCtr)("SugarCreatedBy").ToString
                        ' SugarProfileID and AccountID are both read from the same
                        ' accounts_cstm.id_c column, so they always hold the same value.
                        MyContact.SugarProfileID = dt.Rows(iCtr)("SugarProfileID").ToString
                        MyContact.SugarContactAccountRelationID = dt.Rows(iCtr)("SugarContactAccountRelationID").ToString
                        MyContact.SugarContactToEmailRelationID = dt.Rows(iCtr)("ContactToEmailRelationID").ToString
                        MyContact.SugarEmailID = dt.Rows(iCtr)("SugarEmailID").ToString
                        MyContact.ID = dt.Rows(iCtr)("SugarID").ToString
                        MyContact.SugarModifiedBy = dt.Rows(iCtr)("SugarModifiedBy").ToString

                        MyContact.TeamViewerID = dt.Rows(iCtr)("TeamViewerID").ToString
                        MyContact.TeamViewerPassword = dt.Rows(iCtr)("TeamViewerPassword").ToString
                        MyContact.Title = dt.Rows(iCtr)("Title").ToString
                        MyContact.VncLogonName = dt.Rows(iCtr)("VncLogonName").ToString
                        MyContact.VncLogonPassword = dt.Rows(iCtr)("VncLogonPassword").ToString
                        MyContact.VncPort = dt.Rows(iCtr)("VncPort").ToString
                        MyContact.WindowsLogonName = dt.Rows(iCtr)("WindowsLogonName").ToString
                        MyContact.WindowsLogonPassword = dt.Rows(iCtr)("WindowsLogonPassword").ToString
                        MyContact.DefaultConnectionType = dt.Rows(iCtr)("ContactDefaultConnectionType").ToString
                        MyContact.MacAddress = dt.Rows(iCtr)("MacAddress").ToString
                        MyContact.IpPhoneInfo = dt.Rows(iCtr)("IpPhoneInfo").ToString
                        ' Only the exact text "0" gives False. "1", an empty string from a NULL
                        ' column, or any other value gives True.
                        MyContact.UseAccountIP = IIf(dt.Rows(iCtr)("use_account_ip_c").ToString = "0", False, True)
                    Else
                        ' Each row after the first overwrites the Alt email fields. With three
                        ' email rows, the Alt fields end up with the third row's address and ids.
                        ' These fields come from the joined email rows, not from the
                        ' AltEmailAddress column in the SELECT.
                        MyContact.AltEmailAddress = dt.Rows(iCtr)("EmailAddress").ToString
                        MyContact.AltSugarEmailID = dt.Rows(iCtr)("SugarEmailID").ToString
                        MyContact.AltSugarContactToEmailRelationID = dt.Rows(iCtr)("ContactToEmailRelationID").ToString
                    End If

                Next
                MyFunction = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetSugarContact", ex.Message, Erl)
        Finally
            dt.Dispose()
            dt = Nothing
        End Try

        Return MyFunction

    End Function

    ''' <summary>
    ''' Fills MyList with the rows of dt whose second column contains sSearchText, ignoring case.
    ''' Column 0 becomes the item text and column 1 its first subitem. dt must have at least two
    ''' columns. The list is cleared first, so the result replaces any earlier search.
    ''' </summary>
    Public Function DataTableToSeachList(ByRef MyList As ListView, ByRef dt As DataTable, ByVal sSearchText As String) As Boolean

        Dim MyFunction As Boolean = False

        Try

            MyList.Items.Clear()
            ' Layout is suspended while items are added and resumed after the first item is
            ' selected, so the list is laid out once for the whole batch.
            MyList.SuspendLayout()

            For Each row As DataRow In dt.Rows
                ' Both sides are upper-cased and the search text is trimmed. For example, " smith
                ' " matches "John Smith". An empty or all-space search matches every row, because
                ' every string contains the empty string.
                If row(1).ToString.ToUpper.Contains(sSearchText.Trim.ToUpper) Then
                    Dim item = MyList.Items.Add(row(0).ToString)
                    item.SubItems.Add(row(1).ToString)
                End If
            Next

            If MyList.Items.Count > 0 Then
                ' The first match is selected so the list has a current item straight after a
                ' search. When nothing matches, nothing is selected, and the function still
                ' returns True.
                MyList.Items.Item(0).Selected = True
            End If

            MyList.ResumeLayout()
            MyFunction = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DataTableToSeachList", ex.Message, Erl)
        End Try

        Return MyFunction

    End Function

End Module
