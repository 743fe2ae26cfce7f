' Writes contacts and cases to the Sugar database through RESTInsert and RESTUpdate, and reads
' cases back by running SQL through RESTGet. Each save builds a NameValueCollection of column
' values, and an insert-or-update flag picks which of those two helpers to call. IDs made by
' GenerateSugarID are written back into the ByRef structure so that later steps can refer to them.
' A contact save writes, in this order, the contacts row, its email rows and email links, the
' contacts_cstm row and the accounts_contacts link; a case save writes cases, cases_cstm and the
' accounts_cases link. The read methods build SQL by hand, doubling backslashes and single quotes
' in each value they place inside a quoted literal, and every method catches its own exceptions so
' callers see only the return value.
Partial Module modDataInOut

    '########################SUGAR-SECTION ########################################
    Public Function SaveContactToSugar(ByRef MyModule As Contact_Struc) As Boolean
        Dim rvalue As Boolean = False
        Try
            ' A contact counts as new when its ID is blank after trimming. That one flag also
            ' decides whether the custom row is inserted or updated.
            Dim bDoInsert As Boolean = (MyModule.ID.Trim = "")
            ' The ID is generated even for an update, where it goes unused; on insert it becomes
            ' the row's id and, only once the insert succeeds, MyModule.ID.
            Dim sGeneratedContactID As String = GenerateSugarID()
            Dim SugarValueCollection As New System.Collections.Specialized.NameValueCollection

            SugarValueCollection.Add("created_by", MyModule.SugarCreatedBy)
            ' date_entered comes from the structure's own creation date, while date_modified is
            ' always the current UTC time in "yyyy-MM-dd HH:mm:ss" form.
            SugarValueCollection.Add("date_entered", DateTimeFromAnything(MyModule.DateCreated, True, True, True, True))
            SugarValueCollection.Add("date_modified", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
            SugarValueCollection.Add("deleted", 0)
            SugarValueCollection.Add("description", MyModule.Notes)
            SugarValueCollection.Add("first_name", MyModule.FirstName)
            SugarValueCollection.Add("last_name", MyModule.LastName)
            SugarValueCollection.Add("modified_user_id", gsSugarUserID)
            SugarValueCollection.Add("title", MyModule.Title)
            SugarValueCollection.Add("phone_mobile", MyModule.CellularPhoneNumber)
            If bDoInsert Then
                SugarValueCollection.Add("id", sGeneratedContactID)

                Dim returnstring As String = RESTInsert("contacts", SugarValueCollection)
                ' returnstring is a String compared with the number 0, so VB converts it to a
                ' number. "0" counts as success and any other number as failure. Non-numeric text
                ' raises an exception, which the Catch turns into False.
                If returnstring = 0 Then
                    ' The ID must be written back before the email and link steps, because those
                    ' rows store MyModule.ID as their bean_id or contact_id.
                    MyModule.ID = sGeneratedContactID
                    rvalue = True
                End If
            Else
                ' An update counts as successful only when RESTUpdate's result, after
                ' MakeZeroIfNull, equals 1.
                rvalue = (MakeZeroIfNull(RESTUpdate("contacts", MyModule.ID, SugarValueCollection, "ID"), "") = 1)
            End If

            ' The email steps run whether or not the contacts row was saved, and their results are
            ' not checked, so they never change the return value. A blank SugarEmailID means the
            ' email row and its link are inserted with fresh IDs; otherwise both are updated.
            If Not MyModule.EmailAddress.Trim = "" Then
                If ContactEmailToSugar(MyModule, (MyModule.SugarEmailID = ""), False) = True Then
                End If
            End If
            ' The alternate address follows the same rule, keyed on AltSugarEmailID, and is linked
            ' as a non-primary address.
            If Not MyModule.AltEmailAddress.Trim = "" Then
                If ContactEmailToSugar(MyModule, (MyModule.AltSugarEmailID = ""), True) = True Then
                End If
            End If
            ' The custom row is written only after the contacts row succeeded, and the account
            ' link only after the custom row succeeded. Because rvalue is already True at this
            ' point, a failure in either of these two steps does not lower the return value.
            If rvalue AndAlso ContactToSugarCustom(MyModule, bDoInsert) = True Then

                ' The account link is inserted when SugarContactAccountRelationID is empty, as
                ' SaveCase does for its link. On insert, the new link ID is written back through
                ' the ByRef argument.
                If InsertOrUpdateSugarRelation("accounts_contacts", "contact_id",
                                               MyModule.ID, "account_id", MyModule.AccountID,
                                               MyModule.SugarContactAccountRelationID, (MyModule.SugarContactAccountRelationID = "")) Then

                    rvalue = True
                End If
            End If

        Catch ex As Exception
            ' Failures here go only to the debug output, not to WriteToErrorLog as in most other
            ' methods of this module.
            Debug.Print(ex.Message)
            rvalue = False
        Finally

        End Try

        Return rvalue
    End Function
    ''' <summary>
    ''' Writes the contacts_cstm row that holds the contact's extra fields. bDoInsert must match the
    ''' flag used for the contacts row, because an update looks the row up by id_c = MyModule.ID.
    ''' </summary>
    Public Function ContactToSugarCustom(ByRef MyModule As Contact_Struc, ByVal bDoInsert As Boolean) As Boolean
        Dim rvalue As Boolean = False
        Try
            Dim SugarValueCollection As New System.Collections.Specialized.NameValueCollection
            SugarValueCollection.Add("ammyy_id_c", MyModule.AmmyyID)
            SugarValueCollection.Add("ammyy_password_c", MyModule.AmmyyPassword)
            SugarValueCollection.Add("anydeskid_c", MyModule.AnyDeskID)
            SugarValueCollection.Add("anydeskpassword_c", MyModule.AnyDeskPassword)
            ' The contact ID goes into both quaravoid_c and id_c. id_c is the key that the update
            ' below looks the row up by.
            SugarValueCollection.Add("quaravoid_c", MyModule.ID)
            SugarValueCollection.Add("id_c", MyModule.ID)
            SugarValueCollection.Add("internet_ip_address_c", MyModule.InternetIPAddress)
            SugarValueCollection.Add("logmein_address_c", MyModule.LogMeInAddress)
            SugarValueCollection.Add("logmein_name_c", MyModule.LogMeInName)
            SugarValueCollection.Add("logmein_password_c", MyModule.LogMeInPassword)
            SugarValueCollection.Add("teamviewer_id_c", MyModule.TeamViewerID)
            SugarValueCollection.Add("teamviewer_password_c", MyModule.TeamViewerPassword)
            SugarValueCollection.Add("vnc_logon_password_c", MyModule.VncLogonPassword)
            SugarValueCollection.Add("vnc_port_c", MyModule.VncPort)
            SugarValueCollection.Add("windows_logon_name_c", MyModule.WindowsLogonName.Replace("\", "\\"))
            SugarValueCollection.Add("windows_logon_password_c", MyModule.WindowsLogonPassword)
            SugarValueCollection.Add("email_logon_name_c", MyModule.EmailLogonName)
            SugarValueCollection.Add("email_logon_password_c", MyModule.EmailLogonPassword)
            SugarValueCollection.Add("email_logonname_alternate_c", MyModule.AltEmailLogonName)
            SugarValueCollection.Add("email_logonpass_alternate_c", MyModule.AltEmailLogonPassword)
            SugarValueCollection.Add("phone_extention_c", MyModule.PhoneExtention)
            SugarValueCollection.Add("defaultconnectiontype_c", MyModule.DefaultConnectionType)
            SugarValueCollection.Add("mac_address_c", MyModule.MacAddress)
            SugarValueCollection.Add("ip_phone_info_c", MyModule.IpPhoneInfo)
            ' The Boolean is stored as 1 or 0.
            SugarValueCollection.Add("use_account_ip_c", IIf(MyModule.UseAccountIP, 1, 0))
            If bDoInsert Then
                ' As with the contacts row, only a numeric result of 0 counts as success.
                Dim returnstring As String = RESTInsert("contacts_cstm", SugarValueCollection)
                If returnstring = 0 Then
                    rvalue = True
                End If
            Else
                rvalue = (MakeZeroIfNull(RESTUpdate("contacts_cstm", MyModule.ID, SugarValueCollection, "id_c"), "") = 1)
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
            rvalue = False
        Finally

        End Try

        Return rvalue

    End Function
    ''' <summary>
    ''' Writes one email_addresses row, for the main address when DoAlt is False and for the
    ''' alternate one when it is True, then writes the row linking that address to the contact. On
    ''' insert, a new ID is first generated into SugarEmailID or AltSugarEmailID, because both the
    ''' email row and the link refer to it. Since MyModule is passed ByRef, the caller keeps the new
    ''' ID.
    ''' </summary>
    Public Function ContactEmailToSugar(ByRef MyModule As Contact_Struc, bDoInsert As Boolean, Optional DoAlt As Boolean = False) As Boolean
        Dim rvalue As Boolean = False
        Try
            If bDoInsert Then
                If DoAlt Then
                    MyModule.AltSugarEmailID = GenerateSugarID()
                Else
                    MyModule.SugarEmailID = GenerateSugarID()
                End If
            End If
            Dim SugarValueCollection As New System.Collections.Specialized.NameValueCollection
            If DoAlt Then
                SugarValueCollection.Add("date_created", MyModule.DateCreated)
                SugarValueCollection.Add("date_modified", MyModule.DateModified)
                SugarValueCollection.Add("deleted", 0)
                SugarValueCollection.Add("email_address", MyModule.AltEmailAddress)
                SugarValueCollection.Add("email_address_caps", MyModule.AltEmailAddress.ToUpper)
                SugarValueCollection.Add("id", MyModule.AltSugarEmailID)
                SugarValueCollection.Add("invalid_email", 0)
                SugarValueCollection.Add("opt_out", 0)
            Else
                SugarValueCollection.Add("date_created", MyModule.DateCreated)
                SugarValueCollection.Add("date_modified", MyModule.DateModified)
                SugarValueCollection.Add("deleted", 0)
                SugarValueCollection.Add("email_address", MyModule.EmailAddress)
                SugarValueCollection.Add("email_address_caps", MyModule.EmailAddress.ToUpper)
                SugarValueCollection.Add("id", MyModule.SugarEmailID)
                SugarValueCollection.Add("invalid_email", 0)
                SugarValueCollection.Add("opt_out", 0)
            End If
            If bDoInsert Then
                Dim returnstring As String = ""
                returnstring = RESTInsert("email_addresses", SugarValueCollection)
                If returnstring = 0 Then
                    rvalue = True
                End If
            Else
                ' An update is keyed on whichever email ID DoAlt selects.
                rvalue = (MakeZeroIfNull(RESTUpdate("email_addresses", IIf(DoAlt, MyModule.AltSugarEmailID, MyModule.SugarEmailID), SugarValueCollection, "ID"), "") = 1)
            End If
            ' The link is written whether or not the email row succeeded. A successful link sets
            ' the result to True even when the email row failed; a failed link leaves the email
            ' row's result in place.
            If ContactEmailToSugarRelation(MyModule, bDoInsert, DoAlt) Then
                rvalue = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "QuaraVoContactEmailToSugar", ex.Message, Erl())
            rvalue = False
        Finally

        End Try

        Return rvalue

    End Function
    ''' <summary>
    ''' Writes the email_addr_bean_rel row that ties an email address to the contact, with
    ''' bean_module "Contacts", using the same bDoInsert as the email row. On insert, a new relation
    ''' ID is generated into the ByRef structure before the row is built.
    ''' </summary>
    Public Function ContactEmailToSugarRelation(ByRef MyModule As Contact_Struc, bDoInsert As Boolean, Optional DoAlt As Boolean = False) As Boolean
        Dim rvalue As Boolean = False
        Try
            If bDoInsert Then
                If DoAlt Then
                    MyModule.AltSugarContactToEmailRelationID = GenerateSugarID()
                Else
                    MyModule.SugarContactToEmailRelationID = GenerateSugarID()
                End If
            End If
            Dim SugarValueCollection As New System.Collections.Specialized.NameValueCollection
            If DoAlt Then
                SugarValueCollection.Add("bean_id", MyModule.ID)
                SugarValueCollection.Add("bean_module", "Contacts")
                SugarValueCollection.Add("date_created", MyModule.DateCreated)
                SugarValueCollection.Add("date_modified", MyModule.DateModified)
                SugarValueCollection.Add("deleted", 0)
                SugarValueCollection.Add("email_address_id", MyModule.AltSugarEmailID)
                SugarValueCollection.Add("id", MyModule.AltSugarContactToEmailRelationID)
                SugarValueCollection.Add("primary_address", 0)
                SugarValueCollection.Add("reply_to_address", 0)
            Else
                SugarValueCollection.Add("bean_id", MyModule.ID)
                SugarValueCollection.Add("bean_module", "Contacts")
                SugarValueCollection.Add("date_created", MyModule.DateCreated)
                SugarValueCollection.Add("date_modified", MyModule.DateModified)
                SugarValueCollection.Add("deleted", 0)
                SugarValueCollection.Add("email_address_id", MyModule.SugarEmailID)
                SugarValueCollection.Add("id", MyModule.SugarContactToEmailRelationID)
                ' The main address is marked as primary (1), while the alternate branch writes
                ' primary_address 0; neither is marked as the reply-to address.
                SugarValueCollection.Add("primary_address", 1)
                SugarValueCollection.Add("reply_to_address", 0)
            End If

            If bDoInsert Then
                Dim returnstring As String = RESTInsert("email_addr_bean_rel", SugarValueCollection)
                If returnstring = 0 Then
                    rvalue = True
                End If
            Else
                ' An update is keyed on the stored relation ID, so that field must still hold the
                ' ID that was assigned at insert time.
                rvalue = (MakeZeroIfNull(RESTUpdate("email_addr_bean_rel", IIf(DoAlt, MyModule.AltSugarContactToEmailRelationID, MyModule.SugarContactToEmailRelationID), SugarValueCollection, "ID"), "") = 1)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "QuaraVoContactEmailToSugarRelation", ex.Message, Erl())
            rvalue = False
        Finally

        End Try

        Return rvalue

    End Function
    ''' <summary>
    ''' Inserts or updates one row of a link table that holds two IDs, such as accounts_contacts or
    ''' accounts_cases. ReturnIDOfRelation is the key for an update and receives the generated ID
    ''' after a successful insert.
    ''' </summary>
    Public Function InsertOrUpdateSugarRelation(RelationTableName As String, NameOfIDField As String, ValueOfID As String,
                                                NameOfRelatingIDField As String, ValueOfRelatingID As String,
                                                ByRef ReturnIDOfRelation As String, bDoInsert As Boolean) As Boolean
        Dim rvalue As Boolean = False
        Try
            Dim GeneratedID As String = ""
            ' An ID is generated on every call but used only on insert.
            GeneratedID = GenerateSugarID()
            ' If either side of the link is blank, nothing is written and the result stays False;
            ' for example, a contact with an empty AccountID gets no account link.
            If ValueOfID = "" Or ValueOfRelatingID = "" Then

            Else
                Dim SugarValueCollection As New System.Collections.Specialized.NameValueCollection
                ' id and deleted = 0 are sent only when the row is created; an update sends only
                ' date_modified and the two ID columns.
                If bDoInsert Then
                    SugarValueCollection.Add("id", GeneratedID)
                    SugarValueCollection.Add("deleted", 0)
                End If
                SugarValueCollection.Add("date_modified", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                SugarValueCollection.Add(NameOfIDField, ValueOfID)
                SugarValueCollection.Add(NameOfRelatingIDField, ValueOfRelatingID)
                If bDoInsert Then
                    Dim returnstring As String = RESTInsert(RelationTableName, SugarValueCollection)
                    If returnstring = 0 Then
                        ' The caller's relation ID changes only on success, so after a failed
                        ' insert it stays blank and the next save by SaveCase or
                        ' SaveContactToSugar attempts an insert again.
                        ReturnIDOfRelation = GeneratedID
                        rvalue = True
                    End If
                Else
                    rvalue = (MakeZeroIfNull(RESTUpdate(RelationTableName, ReturnIDOfRelation, SugarValueCollection, "ID"), "") = 1)
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "InsertOrUpdateSugarRelation", ex.Message, Erl())
            rvalue = False
        Finally

        End Try

        Return rvalue

    End Function

    ''' <summary>
    ''' Builds a query that returns the rows in which every word of the search text appears in at
    ''' least one column. The input must contain only a SELECT and a FROM, with no WHERE, because a
    ''' WHERE clause is appended to it. On any error the result is "".
    ''' </summary>
    Public Function ReturnFullSearchSelectStatement(sJustSelectAndFromStatement As String, SpaceSeperatedWordsToSearchFor As String) As String
        Dim rvalue As String = ""
        Dim VeryShortTable As New DataTable
        Try

            Dim sAdditionalWhereClause As String
            Dim sVeryShortStatement As String = sJustSelectAndFromStatement
            ' The probe query only has to supply column names, which decide the columns to search,
            ' so limit 1 keeps it small.
            sVeryShortStatement &= " limit 1 "

            VeryShortTable = RESTBigGet(sVeryShortStatement)


            sAdditionalWhereClause = " WHERE ( "
            Dim iWordCount As Integer = 0

            Dim WordsStrings() As String
            ' Splitting on single spaces means two spaces in a row produce an empty word, and its
            ' like '%%' matches any non-null value.
            WordsStrings = SpaceSeperatedWordsToSearchFor.Split(" ")
            For Each sCurrentWordString As String In WordsStrings
                iWordCount += 1
                ' Words are joined with AND, and the columns tested for one word are joined with
                ' OR. For the words "ab cd" and the columns name and city, the clause is, apart
                ' from spacing, WHERE ( ( `name` like '%ab%' OR `city` like '%ab%' ) AND ( `name`
                ' like '%cd%' OR `city` like '%cd%' ) ).
                If iWordCount > 1 Then sAdditionalWhereClause &= "  AND  "
                For iCurrentColumn As Integer = 0 To VeryShortTable.Columns.Count - 1
                    If (iCurrentColumn = 0) Then
                        sAdditionalWhereClause &= " (  "
                    Else
                        sAdditionalWhereClause &= "  OR  "

                    End If
                    ' Column names are wrapped in backticks, and each word has its backslashes and
                    ' single quotes doubled before it goes inside the quoted pattern.
                    sAdditionalWhereClause &= "`" & VeryShortTable.Columns(iCurrentColumn).ColumnName & "` like '%" & Replace(Replace(sCurrentWordString, "\", "\\"), "'", "''") & "%' "
                Next
                sAdditionalWhereClause &= " )  "
            Next
            sAdditionalWhereClause &= "  )  "
            rvalue = sJustSelectAndFromStatement & " " & sAdditionalWhereClause
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReturnFullSearchSelectStatement", ex.Message, Erl())
        Finally
            ' The probe table is disposed in Finally, so it is released both on success and on
            ' error.
            VeryShortTable.Dispose()
            VeryShortTable = Nothing
        End Try
        Return rvalue
    End Function

    ''' <summary>
    ''' Loads one case, looked up by MyCase.id, into the same structure, and returns True when at
    ''' least one row is found. The INNER JOIN on cases_cstm means a case with no custom row is not
    ''' found. A missing creator, assignee or account link only leaves those fields empty.
    ''' </summary>
    Public Function GetCase(ByRef MyCase As Case_struc) As Boolean
        Dim rvalue As Boolean = False
        Dim MyTable As New DataTable
        Try
            Dim sSQL As String = ""
            sSQL &= " SELECT `cases`.`id` AS `CaseID`, `cases`.`date_entered` AS `CaseCreationDate`, `Creator`.`user_name` AS `CreatedByName`, `Creator`.`id` AS `CreatedByID` "
            sSQL &= "   , `cases`.`date_entered`, `accounts`.`name` AS `Accountname`, `accounts`.`id` AS `AccountID` "
            sSQL &= "   , `cases_cstm`.`who_called_c`, `cases_cstm`.`for_whom_c`, `cases_cstm`.`phone_number_c` "
            sSQL &= "   , `cases`.`case_number`, `cases_cstm`.`quaravoid_c`, `cases`.`status` "
            sSQL &= "   , `cases`.`priority`, `Assigned`.`user_name` AS `AssignedUserName` "
            sSQL &= "   , `Assigned`.`id` AS `AssignedUserID`, `cases`.`name` AS `Subject`, `accounts_cases`.`id` AS `RelationID`"
            sSQL &= "   , `cases_cstm`.`printed_c`, `cases_cstm`.`fsr_number_c`, `cases_cstm`.`printed_date_c` "
            sSQL &= " FROM `sugarcrm`.`cases` "
            sSQL &= " INNER JOIN `sugarcrm`.`cases_cstm` ON (`cases`.`id` = `cases_cstm`.`id_c`) "
            sSQL &= " LEFT JOIN `sugarcrm`.`users` AS `Creator` ON (`cases`.`created_by` = `Creator`.`id`) "
            sSQL &= " LEFT JOIN `sugarcrm`.`accounts_cases` ON (`cases`.`id` = `accounts_cases`.`case_id`) "
            sSQL &= " LEFT JOIN `sugarcrm`.`users` AS `Assigned` ON (`cases`.`assigned_user_id` = `Assigned`.`id`) "
            sSQL &= " LEFT JOIN `sugarcrm`.`accounts` ON (`accounts_cases`.`account_id` = `accounts`.`id`) "
            ' The id goes inside a quoted literal, so backslashes and single quotes are doubled
            ' first; for example, O'x becomes O''x.
            sSQL &= " WHERE (`cases`.`id` = '" & Replace(Replace(MyCase.id, "\", "\\"), "'", "''") & "'); "
            MyTable = RESTGet(sSQL)
            If MyTable.Rows.Count > 0 Then
                ' Each row overwrites the structure's fields, so if a case has several
                ' accounts_cases rows, the last row returned wins.
                For i = 0 To MyTable.Rows.Count - 1
                    MyCase.id = MyTable.Rows(i).Item("CaseID").ToString
                    MyCase.created_by_name = MyTable.Rows(i).Item("CreatedByName").ToString
                    MyCase.created_by = MyTable.Rows(i).Item("CreatedByID").ToString
                    MyCase.date_entered = ReturnDateInString(MyTable.Rows(i).Item("CaseCreationDate"))
                    MyCase.AccountName = MyTable.Rows(i).Item("Accountname").ToString
                    MyCase.AccountID = MyTable.Rows(i).Item("AccountID").ToString
                    MyCase.WhoCalled = MyTable.Rows(i).Item("who_called_c").ToString
                    MyCase.ForWhom = MyTable.Rows(i).Item("for_whom_c").ToString
                    MyCase.PhoneNumber = MyTable.Rows(i).Item("phone_number_c").ToString
                    MyCase.RelationID = MyTable.Rows(i).Item("RelationID").ToString
                    MyCase.CaseNumber = MyTable.Rows(i).Item("case_number").ToString
                    MyCase.QuaraVoID = MakeZeroIfNull(MyTable.Rows(i).Item("quaravoid_c").ToString, "")
                    MyCase.Status = MyTable.Rows(i).Item("status").ToString
                    MyCase.Priority = MyTable.Rows(i).Item("priority").ToString
                    MyCase.assigned_user_name = MyTable.Rows(i).Item("AssignedUserName").ToString
                    MyCase.assigned_user_id = MyTable.Rows(i).Item("AssignedUserID").ToString
                    MyCase.name = MyTable.Rows(i).Item("Subject").ToString
                    ' Printed is True only when printed_c, after MakeZeroIfNull, equals 1.
                    MyCase.Printed = IIf(MakeZeroIfNull(MyTable.Rows(i).Item("printed_c").ToString, "") = 1, True, False)
                    MyCase.FsrNumber = MyTable.Rows(i).Item("fsr_number_c").ToString
                    MyCase.PrintedDate = ReturnDateInString(MyTable.Rows(i).Item("printed_date_c").ToString)
                Next
                rvalue = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetCase", ex.Message, Erl())
        Finally
            MyTable.Dispose()
            MyTable = Nothing
        End Try

        Return rvalue

    End Function
    ''' <summary>
    ''' Returns the id of the case whose case_number matches, or "" when nothing matches or an error
    ''' occurs. If several cases match, the id from the last row is returned.
    ''' </summary>
    Public Function GetCaseIDFromCaseNumber(sCasenumber As String) As String
        Dim rvalue As String = ""
        Dim MyTable As New DataTable
        Try
            Dim sSQL As String = ""
            sSQL &= " SELECT `cases`.`id` AS `CaseID`"
            sSQL &= " FROM `sugarcrm`.`cases` "
            sSQL &= " WHERE (`cases`.`case_number` = '" & Replace(Replace(sCasenumber, "\", "\\"), "'", "''") & "'); "
            MyTable = RESTGet(sSQL)
            If MyTable.Rows.Count > 0 Then
                For i = 0 To MyTable.Rows.Count - 1
                    rvalue = MyTable.Rows(i).Item("CaseID").ToString
                Next

            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetCaseIDFromCaseNumber", ex.Message, Erl())
        Finally
            MyTable.Dispose()
            MyTable = Nothing
        End Try

        Return rvalue

    End Function
    ''' <summary>
    ''' Works like GetCase but is keyed on MyCase.CaseNumber. It also reads state, stores
    ''' date_entered as the raw column text rather than through ReturnDateInString, and does not
    ''' read the printed or FSR fields, which keep their previous values.
    ''' </summary>
    Public Function GetCaseFromCaseNumber(ByRef MyCase As Case_struc) As Boolean
        Dim rvalue As Boolean = False
        Dim MyTable As New DataTable
        Try
            Dim sSQL As String = ""
            sSQL &= " SELECT `cases`.`id` AS `CaseID`, `Creator`.`user_name` AS `CreatedByName`, `Creator`.`id` AS `CreatedByID` "
            sSQL &= "   , `cases`.`date_entered`, `accounts`.`name` AS `Accountname`, `accounts`.`id` AS `AccountID` "
            sSQL &= "   , `cases_cstm`.`who_called_c`, `cases_cstm`.`for_whom_c`, `cases_cstm`.`phone_number_c` "
            sSQL &= "   , `cases`.`case_number`, `cases_cstm`.`quaravoid_c`, `cases`.`state`, `cases`.`status` "
            sSQL &= "   , `cases`.`priority`, `Assigned`.`user_name` AS `AssignedUserName` "
            sSQL &= "   , `Assigned`.`id` AS `AssignedUserID`, `cases`.`name` AS `Subject`, `accounts_cases`.`id` AS `RelationID`"
            sSQL &= " FROM `sugarcrm`.`cases` "
            sSQL &= " INNER JOIN `sugarcrm`.`cases_cstm` ON (`cases`.`id` = `cases_cstm`.`id_c`) "
            sSQL &= " LEFT JOIN `sugarcrm`.`users` AS `Creator` ON (`cases`.`created_by` = `Creator`.`id`) "
            sSQL &= " LEFT JOIN `sugarcrm`.`accounts_cases` ON (`cases`.`id` = `accounts_cases`.`case_id`) "
            sSQL &= " LEFT JOIN `sugarcrm`.`users` AS `Assigned` ON (`cases`.`assigned_user_id` = `Assigned`.`id`) "
            sSQL &= " LEFT JOIN `sugarcrm`.`accounts` ON (`accounts_cases`.`account_id` = `accounts`.`id`) "
            sSQL &= " WHERE (`cases`.`case_number` = '" & Replace(Replace(MyCase.CaseNumber, "\", "\\"), "'", "''") & "'); "
            MyTable = RESTGet(sSQL)
            If MyTable.Rows.Count > 0 Then
                For i = 0 To MyTable.Rows.Count - 1
                    MyCase.id = MyTable.Rows(i).Item("CaseID").ToString
                    MyCase.created_by_name = MyTable.Rows(i).Item("CreatedByName").ToString
                    MyCase.created_by = MyTable.Rows(i).Item("CreatedByID").ToString
                    MyCase.date_entered = MyTable.Rows(i).Item("date_entered").ToString
                    MyCase.AccountName = MyTable.Rows(i).Item("Accountname").ToString
                    MyCase.AccountID = MyTable.Rows(i).Item("AccountID").ToString
                    MyCase.WhoCalled = MyTable.Rows(i).Item("who_called_c").ToString
                    MyCase.ForWhom = MyTable.Rows(i).Item("for_whom_c").ToString
                    MyCase.PhoneNumber = MyTable.Rows(i).Item("phone_number_c").ToString
                    MyCase.RelationID = MyTable.Rows(i).Item("RelationID").ToString
                    MyCase.CaseNumber = MyTable.Rows(i).Item("case_number").ToString
                    MyCase.QuaraVoID = MakeZeroIfNull(MyTable.Rows(i).Item("quaravoid_c").ToString, "")
                    MyCase.State = MyTable.Rows(i).Item("state").ToString
                    MyCase.Status = MyTable.Rows(i).Item("status").ToString
                    MyCase.Priority = MyTable.Rows(i).Item("priority").ToString
                    MyCase.assigned_user_name = MyTable.Rows(i).Item("AssignedUserName").ToString
                    MyCase.assigned_user_id = MyTable.Rows(i).Item("AssignedUserID").ToString
                    MyCase.name = MyTable.Rows(i).Item("Subject").ToString
                Next
                rvalue = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetCase", ex.Message, Erl())
        Finally
            MyTable.Dispose()
            MyTable = Nothing
        End Try

        Return rvalue

    End Function

    ''' <summary>
    ''' Saves a case in three steps: the cases row, then the cases_cstm row through SaveCaseCustom,
    ''' then the accounts_cases link through InsertOrUpdateSugarRelation. Each step runs only if the
    ''' step before it succeeded. The result becomes True once the custom row is saved, and the link
    ''' step cannot lower it.
    ''' </summary>
    Public Function SaveCase(ByRef MyStructure As Case_struc) As Boolean
        Dim rvalue As Boolean = False
        Try


            ' Any id shorter than 30 characters, blank included, is treated as new and replaced by
            ' a generated ID; for example, an id of "12" leads to an insert under a fresh ID
            ' rather than an update of "12".
            Dim bDoInsert As Boolean = (MyStructure.id.Length < 30)
            Dim SugarValueCollection As New System.Collections.Specialized.NameValueCollection
            If bDoInsert Then
                ' created_by and date_entered are sent only on insert; an update sends neither.
                SugarValueCollection.Add("created_by", gsSugarUserID)
                SugarValueCollection.Add("date_entered", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                MyStructure.id = GenerateSugarID()
                SugarValueCollection.Add("id", MyStructure.id)
            End If
            SugarValueCollection.Add("deleted", 0)
            SugarValueCollection.Add("modified_user_id", gsSugarUserID)
            SugarValueCollection.Add("date_modified", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
            SugarValueCollection.Add("assigned_user_id", MyStructure.assigned_user_id)
            ' Set is used instead of Add because, on insert, "id" was already added above, and a
            ' second Add would join both values under one key in the NameValueCollection. Set
            ' replaces that value, and on update it adds the existing id.
            SugarValueCollection.Set("id", MyStructure.id)
            SugarValueCollection.Add("name", MyStructure.name)
            SugarValueCollection.Add("Status", MyStructure.Status)
            SugarValueCollection.Add("Priority", MyStructure.Priority)
            SugarValueCollection.Add("account_id", MyStructure.AccountID)
            Dim bApplicationSuccess As Boolean = False
            If bDoInsert Then
                Dim returnstring As String = RESTInsert("cases", SugarValueCollection)
                ' Unlike the other inserts in this module, any non-negative numeric result counts
                ' as success here, not only 0.
                If returnstring >= 0 Then
                    bApplicationSuccess = True
                End If
            Else
                bApplicationSuccess = (MakeZeroIfNull(RESTUpdate("cases", MyStructure.id, SugarValueCollection, "id"), "") = 1)
            End If

            If bApplicationSuccess Then
                ' The flag is reset so that the link step below runs only if the custom row also
                ' saved.
                bApplicationSuccess = False

                If SaveCaseCustom(MyStructure, bDoInsert) Then
                    bApplicationSuccess = True
                    rvalue = True
                End If
            End If
            If bApplicationSuccess Then
                ' The flag is reused for the link. A blank RelationID means the accounts_cases row
                ' is inserted and its new ID is written back to MyStructure.RelationID.
                bDoInsert = (MyStructure.RelationID = "")
                If InsertOrUpdateSugarRelation("accounts_cases", "case_id", MyStructure.id, "account_id", MyStructure.AccountID,
                                               MyStructure.RelationID, bDoInsert) Then
                    rvalue = True
                End If
            End If


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveCase", ex.Message, Erl())
        End Try
        Return rvalue
    End Function
    ''' <summary>
    ''' Writes the cases_cstm row keyed by id_c, which holds the case id that SaveCase has already
    ''' set. bDoInsert must match whether the cases row was just inserted.
    ''' </summary>
    Public Function SaveCaseCustom(ByRef MyStructure As Case_struc, bDoInsert As Boolean) As Boolean
        Dim rvalue As Boolean = False
        Try
            Dim SugarValueCollection As New System.Collections.Specialized.NameValueCollection
            SugarValueCollection.Add("id_c", MyStructure.id)
            ' FixDate and ForWhom are left out of the collection when blank, so they are sent only
            ' when they have a value.
            If MyStructure.FixDate = "" Then
            Else
                ' CDate parses FixDate using the current culture's date rules and throws on text
                ' it cannot parse, which the Catch turns into False.
                SugarValueCollection.Add("fix_date_c", Format(CDate(MyStructure.FixDate), "yyyy-MM-dd HH:mm:ss"))
            End If
            If MyStructure.ForWhom = "" Then
            Else
                SugarValueCollection.Add("for_whom_c", MyStructure.ForWhom)
            End If
            SugarValueCollection.Add("phone_number_c", MyStructure.PhoneNumber)
            SugarValueCollection.Add("who_called_c", MyStructure.WhoCalled)
            ' The corporation ID is looked up from the account on every save, so the value written
            ' always follows the case's current AccountID.
            Dim corporationID As String = GetCorporationIDFromAccountID(MyStructure.AccountID)
            SugarValueCollection.Add("gr_corporations_id_c", corporationID)
            If bDoInsert Then
                Dim returnstring As String = RESTInsert("cases_cstm", SugarValueCollection)
                If returnstring = 0 Then
                    rvalue = True
                End If
            Else
                ' An update is keyed on id_c and succeeds only when the result, after
                ' MakeZeroIfNull, equals 1.
                rvalue = (MakeZeroIfNull(RESTUpdate("cases_cstm", MyStructure.id, SugarValueCollection, "id_c"), "") = 1)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveCaseCustom", ex.Message, Erl())
        End Try
        Return rvalue
    End Function

End Module
