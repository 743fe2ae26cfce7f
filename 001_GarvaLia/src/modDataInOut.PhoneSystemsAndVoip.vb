' Writes phone systems, trunks, extensions, corporations and VoIP accounts to SugarCRM tables in
' the `sugarcrm` schema, and reads VoIP accounts back. Each writer fills a NameValueCollection
' with column values. It then looks up an existing row through GetSomething, which returns "-1"
' when nothing matches, and calls RESTInsert with a new GenerateSugarID value or RESTUpdate on the
' found ID. Trunks and extensions must be written after their phone system, because they take its
' ID and then create or update a row in the matching link table. Every lookup value goes through
' EscapeSqlValue first, since the SQL is built by string concatenation.
Imports MySql.Data.MySqlClient
Imports GarvaLia.modProgram
Imports CandyWrapper.REST

Partial Module modDataInOut

    ''' <summary>
    ''' Makes a value fit inside a single-quoted MySQL literal. Nothing becomes "", backslashes are
    ''' doubled, then single quotes are doubled. For example, O'Brien\ becomes O''Brien\\.
    ''' </summary>
    Friend Function EscapeSqlValue(ByVal sValue As String) As String
        Return If(sValue, "").Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Inserts or updates one gr_phone_system row and writes the resulting ID back into
    ''' MyStructure.id. Returns True only when the insert or update reports success; any exception
    ''' is logged and gives False. With WriteBlanks set, empty fields are still sent, so an update
    ''' clears those columns instead of leaving them as they are.
    ''' </summary>
    Friend Function WritePhoneSystemToDB(ByRef MyStructure As PhoneSystem_Struc,
                                         Optional WriteBlanks As Boolean = False) As Boolean
        WritePhoneSystemToDB = False

        Try
            Dim MyCollection As New System.Collections.Specialized.NameValueCollection
            Dim Mac As String = ""
            Dim MacColon As String = ""

            'clean up the mac address: make it upper case, remove dashes, spaces and colons and put it in its own variable
            If MyStructure.mac_address <> "" Then
                ' The MAC is normalised so it matches however it was typed. For example,
                ' "aa-bb-cc-dd-ee-ff" becomes "AABBCCDDEEFF" and then "AA:BB:CC:DD:EE:FF". A
                ' result shorter than 12 characters makes Substring throw, which ends in the Catch
                ' and returns False. Characters past the twelfth are dropped.
                Mac = MyStructure.mac_address.ToUpper.Replace(":", "").Replace("-", "").Replace(" ", "")
                ' The colon form is the only one stored, and it is the key used to find an
                ' existing row when no id is given.
                MacColon = Mac.Substring(0, 2) & ":" & _
                           Mac.Substring(2, 2) & ":" & _
                           Mac.Substring(4, 2) & ":" & _
                           Mac.Substring(6, 2) & ":" & _
                           Mac.Substring(8, 2) & ":" & _
                           Mac.Substring(10, 2)

                MyCollection.Add("mac_address", MacColon)
            End If

            ' The new ID is generated up front but used only if the lookup below finds no row.
            Dim sNewPhoneSystemID As String = GenerateSugarID()
            If MyStructure.FriendlyName <> "" Or WriteBlanks Then MyCollection.Add("name", MyStructure.FriendlyName)
            If MyStructure.Model <> "" Or WriteBlanks Then MyCollection.Add("model", MyStructure.Model)
            ' UTC time in MySQL DATETIME text form. Writing "deleted" as 0 on every update also
            ' revives a soft-deleted row. The modifying user is always 1 here.
            MyCollection.Add("date_modified", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
            MyCollection.Add("deleted", 0)
            MyCollection.Add("modified_user_id", 1)

            If MyStructure.account_id_c <> "" Or WriteBlanks Then MyCollection.Add("account_id_c", MyStructure.account_id_c)
            If MyStructure.description <> "" Or WriteBlanks Then MyCollection.Add("description", MyStructure.description)
            If MyStructure.observe <> "" Or WriteBlanks Then MyCollection.Add("observe", MyStructure.observe)
            If MyStructure.external_ip <> "" Or WriteBlanks Then MyCollection.Add("external_ip", MyStructure.external_ip)
            If MyStructure.fqdn <> "" Or WriteBlanks Then MyCollection.Add("fqdn", MyStructure.fqdn)
            If MyStructure.internal_ip <> "" Or WriteBlanks Then MyCollection.Add("internal_ip", MyStructure.internal_ip)
            If MyStructure.last_reboot <> "" Or WriteBlanks Then MyCollection.Add("last_reboot", MyStructure.last_reboot)
            If MyStructure.uptime <> "" Or WriteBlanks Then MyCollection.Add("uptime", MyStructure.uptime)
            If MyStructure.serial_number <> "" Or WriteBlanks Then MyCollection.Add("serial_number", MyStructure.serial_number)
            If MyStructure.system_type <> "" Or WriteBlanks Then MyCollection.Add("system_type", MyStructure.system_type)
            If MyStructure.url <> "" Or WriteBlanks Then MyCollection.Add("url", MyStructure.url)
            If MyStructure.user_name <> "" Or WriteBlanks Then MyCollection.Add("user_name", MyStructure.user_name)
            If MyStructure.user_password <> "" Or WriteBlanks Then MyCollection.Add("user_password", MyStructure.user_password)

            'Does it already exist
            WritePhoneSystemToDB = False

            Dim sPhoneSystemID As String = ""
            If MyStructure.id = "" Then
                ' With no id, the row is found by its colon-form MAC. With an id, that id must
                ' already exist. If it does not, a new row is created under a freshly generated ID
                ' rather than the one supplied.
                sPhoneSystemID = GetSomething("SELECT `id` FROM `sugarcrm`.`gr_phone_system` WHERE (`mac_address` ='" & EscapeSqlValue(MacColon) & "');", "id")
            Else
                sPhoneSystemID = GetSomething("SELECT `id` FROM `sugarcrm`.`gr_phone_system` WHERE (`id` ='" & EscapeSqlValue(MyStructure.id) & "');", "id")
            End If

            'Create it
            If sPhoneSystemID = "-1" Then
                ' A "-1" from GetSomething means no match, so the creation-only columns are added
                ' before the insert.
                sPhoneSystemID = sNewPhoneSystemID
                MyCollection.Add("id", sPhoneSystemID)
                MyCollection.Add("date_entered", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                MyCollection.Add("created_by", 1)
                Dim sReturnCode As String = RESTInsert("`sugarcrm`.`gr_phone_system`", MyCollection)
                ' The return code is compared numerically, so the text "0" from RESTInsert counts
                ' as success.
                If sReturnCode = 0 Then WritePhoneSystemToDB = True
            Else  'Update it
                ' Success only when MakeZeroIfNull of the update result equals 1; a null result
                ' becomes 0 and so fails.
                WritePhoneSystemToDB = MakeZeroIfNull(RESTUpdate("`sugarcrm`.`gr_phone_system`", sPhoneSystemID, MyCollection, "id")) = 1
            End If

            ' The caller gets back the ID of the row that was created or updated, which it needs
            ' as PhoneSystemID for WriteTrunkToDB and WriteExtensionToDB.
            MyStructure.id = sPhoneSystemID

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "WritePhoneSystemToDB", ex.Message, Erl)
        End Try
    End Function
    ''' <summary>
    ''' Inserts or updates a gr_phone_trunks row and links it to PhoneSystemID through
    ''' gr_phone_system_gr_phone_trunks_c. Trunks are matched by name (the trunk number) across all
    ''' systems, not only within this one. Only non-empty fields are sent.
    ''' </summary>
    Friend Function WriteTrunkToDB(ByRef MyTrunk As Trunk_Struc, ByVal PhoneSystemID As String) As Boolean
        WriteTrunkToDB = False

        Try
            Dim MyCollection As New System.Collections.Specialized.NameValueCollection
            Dim sNewPhoneTrunkID As String = GenerateSugarID()

            ' A PhoneSystemID under 20 characters is refused before anything is written, and the
            ' function returns False. A Nothing value throws here and is caught instead.
            If PhoneSystemID.Length < 20 Then GoTo ExitMe

            If MyTrunk.Number <> "" Then
                MyCollection.Add("name", MyTrunk.Number)
            End If

            If MyTrunk.Status <> "" Then
                MyCollection.Add("connection_status", MyTrunk.Status)
            End If

            If MyTrunk.Provider <> "" Then
                MyCollection.Add("voip_provider", MyTrunk.Provider)
            End If

            If MyTrunk.Required <> "" Then
                MyCollection.Add("required", MyTrunk.Required)
            End If

            If MyTrunk.User_Name <> "" Then
                MyCollection.Add("User_Name", MyTrunk.User_Name)
            End If

            If MyTrunk.User_Password <> "" Then
                MyCollection.Add("User_Password", MyTrunk.User_Password)
            End If

            MyCollection.Add("date_modified", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
            MyCollection.Add("deleted", 0)
            MyCollection.Add("modified_user_id", 1)

            'Does it already exist
            WriteTrunkToDB = False

            Dim sPhoneTrunkID As String = ""
            ' The lookup uses MyTrunk.Number even when it is empty. An empty number matches a
            ' trunk stored with an empty name.
            sPhoneTrunkID = GetSomething("SELECT `gr_phone_trunks`.`id` FROM `sugarcrm`.`gr_phone_trunks` WHERE `gr_phone_trunks`.`name` = '" & EscapeSqlValue(MyTrunk.Number) & "'", "id")

            'Create the trunk
            If sPhoneTrunkID = "-1" Then
                sPhoneTrunkID = sNewPhoneTrunkID
                MyCollection.Add("id", sPhoneTrunkID)
                MyCollection.Add("date_entered", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                MyCollection.Add("created_by", 1)
                Dim sReturnCode As String = RESTInsert("`sugarcrm`.`gr_phone_trunks`", MyCollection)
                If sReturnCode = 0 Then WriteTrunkToDB = True
            Else  'Update the trunk
                WriteTrunkToDB = MakeZeroIfNull(RESTUpdate("`sugarcrm`.`gr_phone_trunks`", sPhoneTrunkID, MyCollection, "id")) = 1
            End If

            ' Set even when the write failed, so the caller still sees which ID was attempted.
            MyTrunk.id = sPhoneTrunkID

            'Create the relationship
            If WriteTrunkToDB = True Then
                'Does it already exist
                Dim sRelationshipID As String = GetSomething("SELECT `id` FROM `sugarcrm`.`gr_phone_system_gr_phone_trunks_c` WHERE (`gr_phone_system_gr_phone_trunksgr_phone_trunks_idb` ='" & EscapeSqlValue(sPhoneTrunkID) & "');", "id")
                ' A fresh collection is needed because the trunk columns must not be sent to the
                ' link table. The link is looked up by trunk ID alone, so a trunk already linked
                ' to another system is re-pointed at PhoneSystemID by the update branch.
                MyCollection = New System.Collections.Specialized.NameValueCollection
                MyCollection.Add("gr_phone_system_gr_phone_trunksgr_phone_system_ida", PhoneSystemID)
                MyCollection.Add("gr_phone_system_gr_phone_trunksgr_phone_trunks_idb", sPhoneTrunkID)
                MyCollection.Add("date_modified", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                MyCollection.Add("deleted", 0)

                If sRelationshipID = "-1" Then
                    sRelationshipID = GenerateSugarID()
                    MyCollection.Add("id", sRelationshipID)
                    Dim sReturnCode As String = RESTInsert("`sugarcrm`.`gr_phone_system_gr_phone_trunks_c`", MyCollection)
                    If sReturnCode = 0 Then WriteTrunkToDB = True
                Else  'Update the relationship
                    ' As with the trunk row, the result becomes True only when the update result
                    ' equals 1.
                    WriteTrunkToDB = MakeZeroIfNull(RESTUpdate("`sugarcrm`.`gr_phone_system_gr_phone_trunks_c`", sRelationshipID, MyCollection, "id")) = 1
                End If
                ' PhoneSystem_id receives the link row's ID, not PhoneSystemID itself.
                MyTrunk.PhoneSystem_id = sRelationshipID
            End If

' Target of the early GoTo; the function returns with its value still False.
ExitMe:
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "WriteTrunkToDB", ex.Message, Erl)
        End Try
    End Function
    ''' <summary>
    ''' Runs a SELECT through RESTBigGet and returns the named column as text. Returns "-1" when
    ''' there are no rows or an exception is raised before any row is read. Callers treat "-1" as
    ''' "not found".
    ''' </summary>
    Friend Function GetSomething(ByVal sSelect As String,
                            ByVal ReturnValueFromThisFiel As String) As String
        GetSomething = "-1"

        Dim dt As New DataTable
        Try
            dt = RESTBigGet(sSelect)
            'Is it already in the database
            If dt.Rows.Count > 0 Then
                ' Every row is visited, so with several matches the last row's value is returned.
                ' For example, two rows with ids A and B give B.
                For r = 0 To dt.Rows.Count - 1
                    GetSomething = dt.Rows(r)(ReturnValueFromThisFiel).ToString
                Next
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetAccountPhoneNumber", ex.Message, Erl)
        Finally
            ' Runs on both success and failure; a DataTable is always present because dt starts as
            ' a new table.
            dt.Dispose()
            dt = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Inserts or updates a gr_phone_extensions row and links it to PhoneSystemID through
    ''' gr_phone_system_gr_phone_extensions_c. The resulting extension ID goes into MyExtension.id
    ''' and the link row's ID into MyExtension.PhoneSystem_id. Returns False for a PhoneSystemID
    ''' under 20 characters or on any exception.
    ''' </summary>
    Friend Function WriteExtensionToDB(ByRef MyExtension As Extension_Struc, ByVal PhoneSystemID As String, Optional ByVal WriteBlanks As Boolean = False, Optional ByVal WriteFromID As Boolean = False) As Boolean
        WriteExtensionToDB = False

        Try
            Dim MyCollection As New System.Collections.Specialized.NameValueCollection

            If PhoneSystemID.Length < 20 Then GoTo ExitMe

            'clean up the mac address: make it upper case, remove colons and put it in its own variable
            Dim Mac As String = ""
            Dim MacColon As String = ""
            If MyExtension.MacAddress = "" Then
                If WriteBlanks Then MyCollection.Add("mac_address", "")
            Else
                ' Only colons are removed here, unlike WritePhoneSystemToDB, which also strips
                ' dashes and spaces. "aa-bb-…" therefore keeps its dashes and is cut into
                ' 2-character pieces that include them. Fewer than 12 characters makes Substring
                ' throw into the Catch.
                Mac = MyExtension.MacAddress.ToUpper.Replace(":", "")
                MacColon = Mac.Substring(0, 2) & ":" & _
                           Mac.Substring(2, 2) & ":" & _
                           Mac.Substring(4, 2) & ":" & _
                           Mac.Substring(6, 2) & ":" & _
                           Mac.Substring(8, 2) & ":" & _
                           Mac.Substring(10, 2)

                MyCollection.Add("mac_address", MacColon)
            End If

            Dim sNewPhoneExtensionID As String = GenerateSugarID()
            If MyExtension.ExtentionName <> "" Then
                ' When CountNumberOfCharacters reports no spaces in the trimmed name, the whole
                ' name (untrimmed) becomes first_name and last_name is cleared.
                If CountNumberOfCharacters(MyExtension.ExtentionName.Trim, " ") = 0 Then
                    MyCollection.Add("first_name", MyExtension.ExtentionName)
                    MyCollection.Add("last_name", "")
                Else
                    ' InStr is 1-based, so iSpace is the position of the first space and
                    ' Substring(0, iSpace) takes the word plus that space. For example, "Jane Van
                    ' Doe" gives iSpace 5, first name "Jane" and last name "Van Doe".
                    Dim iSpace As Integer = InStr(MyExtension.ExtentionName.Trim, " ")
                    Dim sFirstName As String = MyExtension.ExtentionName.Trim.Substring(0, iSpace).Trim
                    Dim sLastName As String = MyExtension.ExtentionName.Trim.Substring(iSpace).Trim
                    MyCollection.Add("first_name", sFirstName)
                    MyCollection.Add("last_name", sLastName)
                End If
            Else
                If WriteBlanks = True Then
                    MyCollection.Add("first_name", "")
                    MyCollection.Add("last_name", "")
                End If
            End If

            If MyExtension.ExtentionNumber <> "" Then MyCollection.Add("name", MyExtension.ExtentionNumber)
            If MyExtension.Required <> "" Then MyCollection.Add("required", MyExtension.Required)
            ' LastSeen only switches this column on; the value written is the current UTC time,
            ' not the text in LastSeen.
            If MyExtension.LastSeen <> "" Then MyCollection.Add("last_seen", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))

            MyCollection.Add("date_modified", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
            MyCollection.Add("deleted", 0)
            MyCollection.Add("modified_user_id", 1)

            If MyExtension.DeviceModel <> "" Or WriteBlanks = True Then MyCollection.Add("model", MyExtension.DeviceModel)
            If MyExtension.ExtentionType <> "" Or WriteBlanks = True Then MyCollection.Add("location", MyExtension.ExtentionType)
            If MyExtension.IpAddress <> "" Or WriteBlanks = True Then MyCollection.Add("ip_address", MyExtension.IpAddress)
            ' IpFixed is tested as a number, so 0 is treated as blank unless WriteBlanks is set.
            If MyExtension.IpFixed <> 0 Or WriteBlanks = True Then MyCollection.Add("fixed_ip", MyExtension.IpFixed)
            If MyExtension.Description <> "" Or WriteBlanks = True Then MyCollection.Add("Description", MyExtension.Description)
            'Does it already exist

            WriteExtensionToDB = False

            Dim sPhExID As String = ""
            ' With WriteFromID set, an extension that has an ID is written to that record. Else,
            ' with no MAC or with WriteFromID set, the extension is matched by number within this
            ' phone system through the link table. Otherwise it is matched by MAC, in bare or
            ' colon form, across all systems.
            If WriteFromID AndAlso MyExtension.id <> "" Then
                sPhExID = MyExtension.id
            ElseIf Mac = "" Or WriteFromID = True Then
                sPhExID = GetSomething("SELECT `gr_phone_extensions`.`id` FROM `sugarcrm`.`gr_phone_extensions` INNER JOIN `sugarcrm`.`gr_phone_system_gr_phone_extensions_c` ON (`gr_phone_extensions`.`id` = `gr_phone_system_gr_phone_extensions_c`.`gr_phone_system_gr_phone_extensionsgr_phone_extensions_idb`) WHERE (`gr_phone_extensions`.`name` = '" & EscapeSqlValue(MyExtension.ExtentionNumber) & "' AND `gr_phone_system_gr_phone_extensions_c`.`gr_phone_system_gr_phone_extensionsgr_phone_system_ida` = '" & EscapeSqlValue(PhoneSystemID) & "');", "id")
            Else
                sPhExID = GetSomething("SELECT * FROM `sugarcrm`.`gr_phone_extensions` WHERE (`mac_address` = '" & EscapeSqlValue(Mac) & "') OR (`mac_address` ='" & EscapeSqlValue(MacColon) & "');", "id")
            End If

            'Create it
            If sPhExID = "-1" Then
                ' The ID generated earlier is used only for a new row. An existing row keeps its
                ' ID, including the one taken from MyExtension.id when WriteFromID is set.
                sPhExID = sNewPhoneExtensionID
                MyCollection.Add("id", sPhExID)
                MyCollection.Add("date_entered", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                MyCollection.Add("created_by", 1)
                Dim sReturnCode As String = RESTInsert("`sugarcrm`.`gr_phone_extensions`", MyCollection)
                If sReturnCode = 0 Then WriteExtensionToDB = True
            Else  'Update it
                WriteExtensionToDB = MakeZeroIfNull(RESTUpdate("`sugarcrm`.`gr_phone_extensions`", sPhExID, MyCollection, "id")) = 1
            End If

            'Set the ID of the new phone extension
            MyExtension.id = sPhExID

            'Create a relationship
            If WriteExtensionToDB = True Then
                'Does the relationship exist?
                Dim RelationshipID As String = GetSomething("SELECT `id` FROM `sugarcrm`.`gr_phone_system_gr_phone_extensions_c` WHERE (`gr_phone_system_gr_phone_extensionsgr_phone_extensions_idb` ='" & EscapeSqlValue(sPhExID) & "');", "id")
                ' A fresh collection holds only the link-table columns. The link is found by
                ' extension ID alone, so an extension linked to another system is moved to
                ' PhoneSystemID by the update branch.
                MyCollection = New System.Collections.Specialized.NameValueCollection
                MyCollection.Add("gr_phone_system_gr_phone_extensionsgr_phone_system_ida", PhoneSystemID)
                MyCollection.Add("gr_phone_system_gr_phone_extensionsgr_phone_extensions_idb", sPhExID)
                MyCollection.Add("date_modified", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                MyCollection.Add("deleted", 0)
                If RelationshipID = "-1" Then 'Create it
                    'we need a new ID as we are about to create a relationship
                    RelationshipID = GenerateSugarID()
                    MyCollection.Add("id", RelationshipID)
                    Dim sReturnCode As String = RESTInsert("`sugarcrm`.`gr_phone_system_gr_phone_extensions_c`", MyCollection)
                    If sReturnCode = 0 Then WriteExtensionToDB = True
                Else  'Update it
                    WriteExtensionToDB = MakeZeroIfNull(RESTUpdate("`sugarcrm`.`gr_phone_system_gr_phone_extensions_c`", RelationshipID, MyCollection, "id")) = 1
                End If
                ' Written only when the extension row itself was saved; otherwise PhoneSystem_id
                ' keeps its previous value.
                MyExtension.PhoneSystem_id = RelationshipID
            End If

ExitMe:
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "WriteExtensionToDB", ex.Message, Erl)
        End Try
    End Function

    ''' <summary>
    ''' Inserts a gr_corporations row when sID is blank or whitespace, otherwise updates the row
    ''' with that ID. The name is always written, and the modifying and creating user comes from
    ''' gsSugarUserID.
    ''' </summary>
    Friend Function SaveCorporation(ByVal sName As String, ByRef sID As String) As Boolean
        SaveCorporation = False

        Try
            Dim bNewRecord As Boolean = sID.Trim = ""
            Dim MyCollection As New System.Collections.Specialized.NameValueCollection
            MyCollection.Add("name", sName)
            MyCollection.Add("date_modified", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
            MyCollection.Add("deleted", 0)
            MyCollection.Add("modified_user_id", gsSugarUserID)

            If bNewRecord Then
                sID = GenerateSugarID()
                MyCollection.Add("id", sID)
                MyCollection.Add("date_entered", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                MyCollection.Add("created_by", gsSugarUserID)
                ' sID gets the generated ID; RESTInsert answers "0" when the row went in.
                SaveCorporation = (RESTInsert("gr_corporations", MyCollection) = "0")
            Else
                ' An update whose result is not exactly 1 returns False; sID is left as passed in.
                SaveCorporation = MakeZeroIfNull(RESTUpdate("gr_corporations", sID, MyCollection, "id")) = 1
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveCorporation", ex.Message, Erl)
        End Try
    End Function

    ''' <summary>
    ''' Loads a gr_voip_accounts row into MyStructure, matched by Name when GetFromDIDNumber is set
    ''' and by id otherwise. When no row matches, the structure's fields are reset to defaults for a
    ''' new account. The function still returns True in that case; it returns False only when an
    ''' exception is raised.
    ''' </summary>
    Public Function Get_Voip_Account(ByRef MyStructure As Voip_Account_struc,
                                     Optional ByVal GetFromDIDNumber As Boolean = False) As Boolean
        Get_Voip_Account = False
        Dim dt As New DataTable()
        Try
            Dim sSQL As String = ""
            sSQL &= " SELECT *  "
            sSQL &= " FROM `sugarcrm`.`gr_voip_accounts` "
            If GetFromDIDNumber Then
                sSQL &= " WHERE (`name` = '" & EscapeSqlValue(MyStructure.Name) & "'); "
            Else
                sSQL &= " WHERE (`id` = '" & EscapeSqlValue(MyStructure.id) & "'); "
            End If


            ' RESTGet is used here, while GetSomething uses RESTBigGet.
            dt = RESTGet(sSQL)
            'Is it already in the database
            If dt.Rows.Count > 0 Then
                ' With several matching rows, each overwrites the structure in turn and the last
                ' row wins.
                For r = 0 To dt.Rows.Count - 1
                    MyStructure.assigned_user_id = dt.Rows(r).Item("assigned_user_id").ToString
                    MyStructure.created_by = dt.Rows(r).Item("created_by").ToString
                    MyStructure.date_entered = dt.Rows(r).Item("date_entered").ToString
                    MyStructure.date_modified = dt.Rows(r).Item("date_modified").ToString
                    MyStructure.deleted = dt.Rows(r).Item("deleted").ToString
                    MyStructure.modified_user_id = dt.Rows(r).Item("modified_user_id").ToString
                    MyStructure.Name = dt.Rows(r).Item("name").ToString
                    MyStructure.id = dt.Rows(r).Item("id").ToString
                    MyStructure.Authentication_Type = dt.Rows(r).Item("Authentication_Type").ToString
                    MyStructure.Billing_Type = dt.Rows(r).Item("Billing_Type").ToString
                    MyStructure.description = dt.Rows(r).Item("description").ToString
                    MyStructure.Reference = dt.Rows(r).Item("Reference").ToString
                    ' CDbl, CDate and CInt throw on empty or non-numeric text, such as a NULL
                    ' Next_Billing. That jumps to the Catch, returning False with the structure
                    ' partly filled.
                    MyStructure.Monthly_Fee = CDbl(dt.Rows(r).Item("Monthly_Fee").ToString)
                    MyStructure.Next_Billing = CDate(dt.Rows(r).Item("Next_Billing").ToString)
                    MyStructure.Protocol = dt.Rows(r).Item("Protocol").ToString
                    MyStructure.Provider = CInt(dt.Rows(r).Item("Provider").ToString)
                    MyStructure.Purchase_Date = CDate(dt.Rows(r).Item("Purchase_Date").ToString)
                    MyStructure.Rate = CDbl(dt.Rows(r).Item("Rate").ToString)
                    MyStructure.User_Name = dt.Rows(r).Item("User_Name").ToString
                    MyStructure.Active_DID = CInt(dt.Rows(r).Item("Active_DID").ToString)
                Next
                Get_Voip_Account = True

            Else
                ' Name, id, date_entered, date_modified, Next_Billing and Purchase_Date are not
                ' reset, so they keep whatever the caller passed in.
                MyStructure.assigned_user_id = gsSugarUserID
                MyStructure.created_by = ""
                MyStructure.deleted = 0
                MyStructure.modified_user_id = gsSugarUserID
                MyStructure.Authentication_Type = ""
                MyStructure.Billing_Type = ""
                MyStructure.description = ""
                MyStructure.Reference = ""
                MyStructure.Monthly_Fee = 0
                MyStructure.Protocol = ""
                MyStructure.Rate = 0
                MyStructure.User_Name = ""
                MyStructure.Active_DID = 0
            End If
            ' Reached after both branches, so a lookup that finds nothing is still reported as
            ' True.
            Get_Voip_Account = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Get_Voip_Account", ex.Message, Erl)
        Finally
            dt.Dispose()
            dt = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Inserts a gr_voip_accounts row when MyStructure.id is Nothing or empty, otherwise updates
    ''' the row with that id. A new ID is generated and stored in MyStructure.id before the insert,
    ''' so the caller has it even if the insert fails. Authentication_Type and User_Name are not
    ''' among the columns sent.
    ''' </summary>
    Public Function Save_Voip_Account(ByRef MyStructure As Voip_Account_struc) As Boolean
        Save_Voip_Account = False
        Try
            Dim bNew As Boolean = False
            If IsNothing(MyStructure.id) Then
                bNew = True
            Else
                If MyStructure.id = "" Then bNew = True
            End If

            Dim MyCollection As New System.Collections.Specialized.NameValueCollection

            If bNew Then
                MyCollection.Add("created_by", gsSugarUserID)

                MyStructure.id = GenerateSugarID()
                MyCollection.Add("id", MyStructure.id)
                MyCollection.Add("date_entered", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
            End If

            MyCollection.Add("assigned_user_id", MyStructure.assigned_user_id)
            MyCollection.Add("deleted", 0)
            MyCollection.Add("modified_user_id", gsSugarUserID)
            MyCollection.Add("date_modified", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))

            If Not bNew Then MyCollection.Add("id", MyStructure.id)
            MyCollection.Add("name", MyStructure.Name)
            MyCollection.Add("Billing_Type", MyStructure.Billing_Type)
            MyCollection.Add("description", MyStructure.description)
            MyCollection.Add("Reference", MyStructure.Reference)
            MyCollection.Add("Monthly_Fee", MyStructure.Monthly_Fee)
            ' #1/1/0001# is the default Date value, so dates never set are left out and the column
            ' keeps its existing value.
            If MyStructure.Next_Billing <> #1/1/0001# Then MyCollection.Add("Next_Billing", Format(MyStructure.Next_Billing, "yyyy-MM-dd"))
            MyCollection.Add("Protocol", MyStructure.Protocol)
            MyCollection.Add("Provider", MyStructure.Provider)
            If MyStructure.Purchase_Date <> #1/1/0001# Then MyCollection.Add("Purchase_Date", Format(MyStructure.Purchase_Date, "yyyy-MM-dd"))
            MyCollection.Add("Rate", MyStructure.Rate)
            ' The account link is sent only when RelatingAccountID is non-empty, so an empty value
            ' never clears an existing link.
            If MyStructure.RelatingAccountID <> "" Then MyCollection.Add("account_id_c", MyStructure.RelatingAccountID)
            MyCollection.Add("Active_DID", MyStructure.Active_DID)

            Dim bReturn As Boolean = False

            If bNew Then
                Dim sReturnCode As String = RESTInsert("`sugarcrm`.`gr_voip_accounts`", MyCollection)
                ' The return code is compared numerically, so the text "0" from RESTInsert counts
                ' as success.
                If sReturnCode = 0 Then bReturn = True
            Else
                ' Success only when MakeZeroIfNull of the update result equals 1.
                bReturn = MakeZeroIfNull(RESTUpdate("`sugarcrm`.`gr_voip_accounts`", MyStructure.id, MyCollection, "id")) = 1
            End If

            Save_Voip_Account = bReturn
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Save_Voip_Account", ex.Message, Erl)
        End Try
    End Function
End Module
