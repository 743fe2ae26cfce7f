Imports System.Collections.Specialized

Partial Module modDataInOut

#Region "Unit Test"
#End Region

    Public Function GetDocumentRevisionIDFromPurchaseID(ByVal PurchaseID As String) As String
        Dim ReturnThis As String = ""
        Dim MyTable As New DataTable
        Try
            Dim sSql As String = ""
            sSql &= " SELECT `documents`.`document_revision_id` "
            sSql &= " FROM `sugarcrm`.`gr_purchases` "
            sSql &= " INNER JOIN `sugarcrm`.`gr_purchases_documents_c` ON (`gr_purchases`.`id` = `gr_purchases_documents_c`.`gr_purchases_documentsgr_purchases_ida`) "
            sSql &= " INNER JOIN `sugarcrm`.`documents` ON (`gr_purchases_documents_c`.`gr_purchases_documentsdocuments_idb` = `documents`.`id`) "
            sSql &= " WHERE (`gr_purchases`.`id` = '" & EscapeSqlValue(PurchaseID) & "') "
            sSql &= " ORDER BY `documents`.`date_entered` ASC "

            MyTable = RESTGet(sSql)

            If MyTable.Rows.Count > 0 Then
                For X = 0 To MyTable.Rows.Count - 1
                    ReturnThis = MyTable.Rows(X).Item("document_revision_id").ToString()
                Next
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetDocumentRevisionIDFromPurchaseID", ex.Message, Erl)
        Finally
            MyTable.Dispose()
            MyTable = Nothing
        End Try
        Return ReturnThis
    End Function
    Public Function SaveDocument(ByRef MyStructure As Document_struc) As Boolean
        SaveDocument = False
        Try
            Dim bNew As Boolean = False
            If MyStructure.id Is Nothing Then bNew = True Else bNew = (MyStructure.id.Length < 30)

            Dim bRet As Boolean = False

            Dim fields As New NameValueCollection()
            If bNew Then
                fields.Add("created_by", gsSugarUserID)
                fields.Add("date_entered", Format(DateTime.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                MyStructure.id = GenerateSugarID()
                fields.Add("id", MyStructure.id)
                fields.Add("assigned_user_id", gsSugarUserID)
            End If
            fields.Add("deleted", 0)
            fields.Add("modified_user_id", gsSugarUserID)
            fields.Add("date_modified", Format(DateTime.UtcNow, "yyyy-MM-dd HH:mm:ss"))
            fields.Add("document_name", MyStructure.document_name)
            fields.Add("doc_type", "Sugar")
            fields.Add("active_date", "2015-03-25")
            fields.Add("status_id", "Active")
            fields.Add("description", "Uploaded from GarvaLia")

            Dim sID As String = ""
            If bNew Then
                sID = RESTInsert("`sugarcrm`.`documents`", fields)
                If sID = 0 Then bRet = True
            Else
                bRet = (MakeZeroIfNull(RESTUpdate("`sugarcrm`.`documents`", MyStructure.id, fields, "id"), "") = 1)
            End If

            If bRet Then
                bRet = False
                bNew = (MyStructure.RelationID = "")
                If InsertOrUpdateSugarRelation("`sugarcrm`.`gr_purchases_documents_c`", "gr_purchases_documentsdocuments_idb", MyStructure.id, "gr_purchases_documentsgr_purchases_ida", MyStructure.MainID, MyStructure.RelationID, bNew) Then bRet = True
            End If

            If bRet Then
                MyStructure.DocumentRevision.document_id = MyStructure.id
                MyStructure.DocumentRevision.filename = MyStructure.document_name
                MyStructure.DocumentRevision.file_ext = MyStructure.document_name.Substring(InStrRev(MyStructure.document_name, "."))

                If SaveDocumentRevision(MyStructure) Then
                    Dim fields2 As New NameValueCollection()
                    fields2.Add("document_revision_id", MyStructure.document_revision_id)
                    SaveDocument = (MakeZeroIfNull(RESTUpdate("`sugarcrm`.`documents`", MyStructure.id, fields2, "id"), "") = 1)
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveDocument", ex.Message, Erl)
        End Try
    End Function
    Public Function SaveDocumentRevision(ByRef MyStructure As Document_struc) As Boolean
        SaveDocumentRevision = False
        Try
            Dim bNew As Boolean = False
            If MyStructure.DocumentRevision.id Is Nothing Then bNew = True Else bNew = (MyStructure.DocumentRevision.id.Length < 30)

            Dim bRet As Boolean = False

            Dim fields As New NameValueCollection()
            If bNew Then
                fields.Add("created_by", gsSugarUserID)
                fields.Add("date_entered", Format(DateTime.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                MyStructure.DocumentRevision.id = GenerateSugarID()
                fields.Add("id", MyStructure.DocumentRevision.id)
            End If
            fields.Add("deleted", 0)
            fields.Add("date_modified", Format(DateTime.UtcNow, "yyyy-MM-dd HH:mm:ss"))
            fields.Add("document_id", MyStructure.id)
            fields.Add("filename", MyStructure.DocumentRevision.filename)
            fields.Add("file_ext", MyStructure.DocumentRevision.file_ext)
            fields.Add("change_log", "Document Created")
            fields.Add("doc_type", "Sugar")
            fields.Add("file_mime_type", "application/octet-stream")
            fields.Add("revision", 1)

            Dim sID As String = ""
            If bNew Then
                sID = RESTInsert("`sugarcrm`.`document_revisions`", fields)
                If sID = 0 Then bRet = True
            Else
                bRet = (MakeZeroIfNull(RESTUpdate("`sugarcrm`.`document_revisions`", MyStructure.DocumentRevision.id, fields, "id"), "") = 1)
            End If

            If bRet Then
                MyStructure.document_revision_id = MyStructure.DocumentRevision.id
                SaveDocumentRevision = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveDocumentRevision", ex.Message, Erl)
        End Try
    End Function

    Public Function LoadTheItemUsedList(ByVal sID As String, ByRef MyList As ListView, ByVal ForModule As ItemUsedModule_e) As Boolean
        LoadTheItemUsedList = False
        Dim MyTable As New DataTable
        Try
            MyList.Items.Clear()
            Dim sSql As String = ""

            Select Case ForModule
                Case ItemUsedModule_e.Cases
                    sSql &= " SELECT `gr_items_case`.`id`, `gr_items_case_cases_c`.`id` AS `RelationID`, `gr_items_case`.`hw_type`, `gr_items_case`.`name`, `gr_items_case`.`description`   "
                    sSql &= "       , `gr_items_case`.`make`, `gr_items_case`.`quantity`, `gr_items_case`.`serialnumber1`, `gr_items_case`.`serialnumber2`  "
                    sSql &= "       , `gr_items_case`.`cost`, `gr_items_case`.`price`  "
                    sSql &= " FROM `sugarcrm`.`gr_items_case`   "
                    sSql &= " LEFT JOIN `sugarcrm`.`gr_items_case_cases_c` ON (`gr_items_case`.`id` = `gr_items_case_cases_c`.`gr_items_case_casesgr_items_case_idb`)  "
                    sSql &= " WHERE (`gr_items_case_cases_c`.`gr_items_case_casescases_ida` = '" & EscapeSqlValue(sID) & "' AND `gr_items_case`.`deleted` = 0)   "
                    sSql &= " ORDER BY `gr_items_case`.`hw_type` ASC;  "
                Case ItemUsedModule_e.Purchases
                    sSql &= " SELECT `gr_items`.`id`, `gr_items_gr_purchases_c`.`id` AS `RelationID`, `gr_items`.`hw_type` "
                    sSql &= "     , `gr_items`.`make`, `gr_items`.`name`, `gr_items`.`description`, `gr_items`.`serialnumber1` "
                    sSql &= "     , `gr_items`.`serialnumber2`, `gr_items`.`quantity`, `gr_items`.`cost`, `gr_items`.`price` "
                    sSql &= " FROM `sugarcrm`.`gr_items_gr_purchases_c` "
                    sSql &= " INNER JOIN `sugarcrm`.`gr_items` ON (`gr_items_gr_purchases_c`.`gr_items_gr_purchasesgr_items_idb` = `gr_items`.`id`) "
                    sSql &= " WHERE (`gr_items_gr_purchases_c`.`gr_items_gr_purchasesgr_purchases_ida` = '" & EscapeSqlValue(sID) & "') "
                    sSql &= " ORDER BY `gr_items`.`hw_type` ASC, `gr_items`.`make` ASC, `gr_items`.`name` ASC;"

            End Select

            MyTable = RESTBigGet(sSql)
            If MyTable.Rows.Count > 0 Then
                For X = 0 To MyTable.Rows.Count - 1
                    Dim myItem As New ListViewItem
                    myItem.Text = MyTable.Rows(X).Item("id").ToString()
                    myItem.SubItems.Add(MyTable.Rows(X).Item("RelationID").ToString())
                    myItem.SubItems.Add(MyTable.Rows(X).Item("hw_type").ToString())
                    myItem.SubItems.Add(MyTable.Rows(X).Item("make").ToString())
                    myItem.SubItems.Add(MyTable.Rows(X).Item("name").ToString())
                    myItem.SubItems.Add(MyTable.Rows(X).Item("description").ToString())
                    myItem.SubItems.Add(MyTable.Rows(X).Item("serialnumber1").ToString())
                    myItem.SubItems.Add(MyTable.Rows(X).Item("serialnumber2").ToString())
                    myItem.SubItems.Add(FormatNumber(MakeZeroIfNull(MyTable.Rows(X).Item("quantity").ToString(), ""), 2))
                    myItem.SubItems.Add(FormatNumber(MakeZeroIfNull(MyTable.Rows(X).Item("cost").ToString(), ""), 2, , , TriState.True))
                    myItem.SubItems.Add(FormatNumber(MakeZeroIfNull(MyTable.Rows(X).Item("price").ToString(), ""), 2, , , TriState.True))
                    myItem.SubItems.Add("")
                    MyList.Items.Add(myItem)
                Next
                LoadTheItemUsedList = True
            End If
            LoadTheItemUsedList = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheItemUsedList", ex.Message, Erl)
        Finally
            MyTable.Dispose()
            MyTable = Nothing
        End Try
    End Function
    Public Function DuplicateItemUsed(ByVal ID As String, ByRef MyList As ListView, ByVal ForWhatModule As ItemRelation_enum) As Boolean
        DuplicateItemUsed = False
        Dim myStruc As New ItemUsed_struc
        Try
            myStruc.id = ""
            myStruc.RelationID = ""
            myStruc.MainID = ID
            myStruc.assigned_user_id = gsSugarUserID
            myStruc.HardwareType = MyList.SelectedItems(0).SubItems(ItemUsedColum.type_e).Text
            myStruc.Name = MyList.SelectedItems(0).SubItems(ItemUsedColum.Model).Text
            myStruc.Description = MyList.SelectedItems(0).SubItems(ItemUsedColum.Description).Text
            myStruc.Make = MyList.SelectedItems(0).SubItems(ItemUsedColum.Make).Text
            myStruc.Quantity = MakeZeroIfNull(MyList.SelectedItems(0).SubItems(ItemUsedColum.Quantity).Text, "")
            myStruc.SerialNumber1 = "Enter a Number"
            myStruc.SerialNumber2 = ""
            myStruc.Cost = MakeZeroIfNull(MyList.SelectedItems(0).SubItems(ItemUsedColum.Cost).Text, "")
            myStruc.Price = MakeZeroIfNull(MyList.SelectedItems(0).SubItems(ItemUsedColum.Price).Text, "")
            myStruc.Notes = MyList.SelectedItems(0).SubItems(ItemUsedColum.Note_e).Text

            If SaveItemUsed(myStruc, ForWhatModule) Then DuplicateItemUsed = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DuplicateItemUsed", ex.Message, Erl)
        Finally
            myStruc = Nothing
        End Try
    End Function

    Public Function MyPoExists(ByVal sPoNumber As String, ByVal sID As String) As Boolean
        MyPoExists = False
        Dim MyTable As New DataTable
        Try
            Dim sSql As String = ""
            sSql &= " SELECT `gr_purchases`.`id`, `gr_purchases`.`name`  "
            sSql &= " FROM `sugarcrm`.`gr_purchases` "
            sSql &= " WHERE (`gr_purchases`.`id` <> '" & EscapeSqlValue(sID) & "') and (`gr_purchases`.`name` = '" & EscapeSqlValue(sPoNumber) & "') "
            MyTable = RESTBigGet(sSql)
            If MyTable.Rows.Count > 0 Then
                For X = 0 To MyTable.Rows.Count - 1
                    MyPoExists = True
                    Exit For
                Next
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MyPoExists", ex.Message, Erl)
        Finally
            MyTable.Dispose()
            MyTable = Nothing
        End Try
    End Function

    Public Function GetListOfFields(ByVal sTableName As String, ByVal IDFieldName As String) As DataTable
        Dim MyTable As New DataTable
        Try
            Dim sSql As String = ""
            sSql &= " SELECT `" & sTableName & "`.* "
            sSql &= " FROM `SugarCRM`.`" & sTableName & "` "
            sSql &= " WHERE (`" & sTableName & "`.`" & IDFieldName & "` is not null) "
            sSql &= " LIMIT 1; "

            MyTable = RESTBigGet(sSql)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetListOfFields", ex.Message, Erl)
        Finally

        End Try
        Return MyTable
    End Function

    Public Function SetDialAsNumber(ByVal sAccountID As String, ByVal sSourceNumber As String, ByVal sDialAs As String, Optional ByVal sDescription As String = "") As Boolean
        SetDialAsNumber = False
        Dim MyTable As New DataTable
        Try
            ' remove extra spaces
            sSourceNumber = sSourceNumber.Replace(" ", "")
            sSourceNumber = sSourceNumber.Replace("-", "")
            sSourceNumber = sSourceNumber.Replace("(", "")
            sSourceNumber = sSourceNumber.Replace(")", "")
            If sSourceNumber.Contains(",") Then sSourceNumber = sSourceNumber.Substring(0, InStr(sSourceNumber, ",") - 1)    ' remove extra part starting with first coma
            sDialAs = sDialAs.Replace(" ", "")
            sDialAs = sDialAs.Replace("-", "")
            sDialAs = sDialAs.Replace("(", "")
            sDialAs = sDialAs.Replace(")", "")
            If sDialAs.Contains(",") Then sDialAs = sDialAs.Substring(0, InStr(sDialAs, ",") - 1)    ' remove extra part starting with first coma

            Dim sSql As String = ""
            sSql &= " SELECT `id` "
            sSql &= " FROM `sugarcrm`.`gr_dial_as` "
            sSql &= " WHERE (`name` = '" & EscapeSqlValue(sSourceNumber) & "'); "
            MyTable = RESTBigGet(sSql)

            Dim fields As New NameValueCollection()
            fields.Add("name", sSourceNumber)
            fields.Add("dial_as", sDialAs)
            fields.Add("account_id_c", sAccountID)
            fields.Add("deleted", "0")
            fields.Add("description", sDescription)

            If MyTable.Rows.Count > 0 Then
                fields.Add("date_modified", Format(DateTime.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                fields.Add("modified_user_id", gsSugarUserID)
                SetDialAsNumber = (MakeZeroIfNull(RESTUpdate("gr_dial_as", MyTable.Rows(0).Item(0).ToString, fields, "ID"), "") = 1)
            Else
                Dim sID As String = GenerateSugarID()
                fields.Add("id", sID)
                fields.Add("created_by", gsSugarUserID)
                fields.Add("date_entered", Format(DateTime.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                fields.Add("date_modified", Format(DateTime.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                fields.Add("modified_user_id", gsSugarUserID)
                Dim idnum As String = RESTInsert("gr_dial_as", fields)
                If idnum = 0 Then SetDialAsNumber = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetDialAsNumber", ex.Message, Erl)
        Finally
            MyTable.Dispose()
        End Try
    End Function

    Public Sub AddPhoneCallToDB(ByVal sName As String, ByVal sNumber As String, ByVal IsContact As Boolean, ByVal AccountID As String, Optional ByVal ContactID As String = "NULL")
        Try
            Dim myData As New PhoneCall_struc
            Dim MyNow As String = Format(DateTime.UtcNow, "yyyy-MM-dd HH:mm:ss")
            Dim StartDate As Date = DateTime.UtcNow
            Dim EndDate As Date = DateAdd(DateInterval.Minute, 1, StartDate)
            myData.AccountID = CLng(MakeZeroIfNull(AccountID, ""))
            myData.ContactID = CLng(MakeZeroIfNull(ContactID, ""))
            myData.CreatedBy = CLng(MakeZeroIfNull(gsSugarUserID, ""))
            myData.DateCreated = MyNow
            myData.DateEnd = Format(EndDate, "yyyy-MM-dd HH:mm:ss")
            myData.DateModified = MyNow
            myData.DateStart = Format(StartDate, "yyyy-MM-dd HH:mm:ss")
            myData.Description = gsUserName & " made a call from SugarRemote." & vbCrLf & "Calling " & sName & " at " & sNumber & "."
            myData.DialAs = sNumber
            myData.Direction = "Outbound"
            myData.DurationHours = 0
            myData.DurationMinutes = 1
            myData.ID = 0
            myData.ModifiedBy = CLng(MakeZeroIfNull(gsSugarUserID, ""))
            myData.ParrentType = "Accounts"
            myData.Status = "Planned"
            myData.Subject = sName
            myData.SugarAccountID = AccountID
            myData.SugarContactID = ContactID
            myData.SugarCreatedBy = gsSugarUserID
            If PhoneCallToSugar(myData) Then
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Sub
    Public Function PhoneCallToSugar(ByRef MyModule As PhoneCall_struc) As Boolean
        PhoneCallToSugar = False
        Try
            MyModule.SugarID = GenerateSugarID()

            Dim fields As New NameValueCollection()
            fields.Add("assigned_user_id", MyModule.SugarCreatedBy)
            fields.Add("created_by", MyModule.SugarCreatedBy)
            fields.Add("date_end", MyModule.DateEnd)
            fields.Add("date_entered", MyModule.DateCreated)
            fields.Add("date_modified", MyModule.DateModified)
            fields.Add("date_start", MyModule.DateStart)
            fields.Add("deleted", 0)
            fields.Add("description", MyModule.Description)
            fields.Add("direction", "Outbound")
            fields.Add("duration_hours", MyModule.DurationHours)
            fields.Add("duration_minutes", MyModule.DurationMinutes)
            fields.Add("email_reminder_sent", 0)
            fields.Add("email_reminder_time", -1)
            fields.Add("id", MyModule.SugarID)
            fields.Add("modified_user_id", MyModule.SugarCreatedBy)
            fields.Add("name", MyModule.Subject)
            fields.Add("parent_id", MyModule.SugarAccountID)
            fields.Add("parent_type", MyModule.ParrentType)
            fields.Add("reminder_time", -1)
            fields.Add("repeat_interval", 1)
            fields.Add("status", "Planned")
            If RESTInsert("calls", fields) = 0 Then PhoneCallToSugar = True

            If PhoneCallToSugar Then
                PhoneCallToSugar = False
                If PhoneCallCstmToSugar(MyModule) Then
                    If PhoneCallCalendarToSugar(MyModule) Then
                        If MyModule.SugarContactID <> "NULL" Then
                            If PhoneCallContactToSugar(MyModule) Then
                            End If
                        End If
                        PhoneCallToSugar = True
                    End If
                End If
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
            PhoneCallToSugar = False
        End Try
    End Function
    Public Function PhoneCallCstmToSugar(ByRef MyModule As PhoneCall_struc) As Boolean
        PhoneCallCstmToSugar = False
        Try
            Dim fields As New NameValueCollection()
            fields.Add("quaravoid_c", MyModule.ID)
            fields.Add("dialas_c", MyModule.DialAs)
            fields.Add("id_c", MyModule.SugarID)
            If RESTInsert("calls_cstm", fields) = 0 Then PhoneCallCstmToSugar = True
        Catch ex As Exception
            Debug.Print(ex.Message)
            PhoneCallCstmToSugar = False
        End Try

    End Function
    Public Function PhoneCallCalendarToSugar(ByRef MyModule As PhoneCall_struc) As Boolean
        PhoneCallCalendarToSugar = False
        Try
            Dim UserRowID As String = GenerateSugarID()
            Dim fields As New NameValueCollection()
            fields.Add("accept_status", "accept")
            fields.Add("call_id", MyModule.SugarID)
            fields.Add("date_modified", MyModule.DateCreated)
            fields.Add("deleted", 0)
            fields.Add("id", UserRowID)
            fields.Add("required", 1)
            fields.Add("user_id", MyModule.SugarCreatedBy)
            If RESTInsert("calls_users", fields) = 0 Then PhoneCallCalendarToSugar = True
        Catch ex As Exception
            Debug.Print(ex.Message)
            PhoneCallCalendarToSugar = False
        End Try
    End Function
    Public Function PhoneCallContactToSugar(ByRef MyModule As PhoneCall_struc) As Boolean
        PhoneCallContactToSugar = False
        Try

            Dim RowID As String = GenerateSugarID()

            Dim fields As New NameValueCollection()
            fields.Add("accept_status", "none")
            fields.Add("call_id", MyModule.SugarID)
            fields.Add("contact_id", MyModule.SugarContactID)
            fields.Add("date_modified", MyModule.DateCreated)
            fields.Add("deleted", 0)
            fields.Add("id", RowID)
            fields.Add("required", 1)
            If RESTInsert("calls_contacts", fields) = 0 Then PhoneCallContactToSugar = True
        Catch ex As Exception
            Debug.Print(ex.Message)
            PhoneCallContactToSugar = False
        End Try
    End Function

    Public Function DeleteMyRowUsingREST2(ByVal sTableName As String, ByVal sWhereField As String, ByVal sWhereValue As String) As String
        DeleteMyRowUsingREST2 = ""
        Try
            Dim sSql As String = ""
            sSql &= " Delete "
            sSql &= " FROM " & sTableName & " "
            sSql &= " WHERE (`" & sWhereField & "` = '" & EscapeSqlValue(sWhereValue) & "'); "
            DeleteMyRowUsingREST2 = RESTUpdateFromQuery(sSql)
        Catch ex As Exception
            Debug.Print(ex.Message)
            Return False
        Finally
        End Try

    End Function
    Public Function DeleteMySugarRowUsingREST(ByVal sTableName As String, ByVal sWhereField As String, ByVal sWhereValue As String) As String
        DeleteMySugarRowUsingREST = ""
        Try
            Dim sSql As String = ""
            sSql &= " Delete "
            sSql &= " FROM `sugarcrm`.`" & sTableName & "` "
            sSql &= " WHERE (`" & sWhereField & "` = '" & EscapeSqlValue(sWhereValue) & "'); "
            DeleteMySugarRowUsingREST = RESTUpdateFromQuery(sSql)
        Catch ex As Exception
            Debug.Print(ex.Message)
            Return False
        Finally
        End Try

    End Function
End Module
