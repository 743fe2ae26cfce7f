' Reads and writes account and corporation records through RESTGet, RESTInsert and RESTUpdate.
' Reads build SELECT text by hand, and writes pass column/value pairs in a NameValueCollection.
' SaveAccount drives the account path: it writes the accounts row, then the matching accounts_cstm
' row through SaveAccountCustom, then the corporation link row, and each step runs only if the one
' before it reported success. Whether a record is new is judged from the length of its ID, and new
' IDs from GenerateSugarID are written back to the caller's structure by reference. Every public
' function catches its own exceptions, logs them under msModuleName and returns an empty string or
' False.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Partial Module modDataInOut
    ''' <summary>
    ''' Module label passed as the first argument of every WriteToErrorLog call here, so log entries
    ''' can be traced back to these functions.
    ''' </summary>
    Private msModuleName As String = "modDataInOut"

    ''' <summary>
    ''' Gets one (1) value from the database based on the values provided.
    ''' </summary>
    ''' <param name="sTableName">The name of the table to search in.</param>
    ''' <param name="sSearchFieldName">The field name to search in.</param>
    ''' <param name="sSearchFieldValue">The value of the field to search for.</param>
    ''' <param name="NameOfFieldToReturnValue">The field name of the value to be returned.</param>
    ''' <returns>The value of the field.</returns>
    Public Function GetOneThing(ByVal sTableName As String, ByVal sSearchFieldName As String, ByVal sSearchFieldValue As String, ByVal NameOfFieldToReturnValue As String) As String
        ' Stays empty when no row matches or when any step in the Try fails, so this value alone
        ' does not tell a missing row from an error.
        Dim sReturnValue As String = ""
        Dim MyDataTable As New DataTable
        Try
            Dim sSQL As String = ""
            sSQL &= " SELECT `" & NameOfFieldToReturnValue & "` "
            sSQL &= " FROM `sugarcrm`.`" & sTableName & "` "
            ' Only the search value has its backslashes and single quotes doubled, so a value
            ' containing an apostrophe stays inside the string literal.
            sSQL &= " WHERE (`" & sSearchFieldName & "` = '" & EscapeSqlValue(sSearchFieldValue) & "'); "
            ' RESTGet runs the finished SELECT text and hands back the rows as a DataTable, which
            ' replaces the table created at the declaration.
            MyDataTable = RESTGet(sSQL)
            If MyDataTable.Rows.Count > 0 Then
                ' Every row is visited but each one overwrites sReturnValue, so with several
                ' matches the last row's value is returned; for example three rows holding A, B
                ' and C give C.
                For i As Integer = 0 To MyDataTable.Rows.Count - 1
                    ' ToString turns a database null into an empty string, so a matching row with
                    ' a null field returns the same result as no row at all.
                    sReturnValue = MyDataTable.Rows(i).Item(NameOfFieldToReturnValue).ToString
                Next
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetOneThing", ex.Message, Erl)
        Finally
            ' Finally runs on both the success and error paths, disposing whichever table the
            ' variable holds at that point.
            MyDataTable.Dispose()
            MyDataTable = Nothing
        End Try
        Return sReturnValue
    End Function

    ''' <summary>
    ''' Looks up a corporation's id by its exact name among rows not marked deleted, returning an
    ''' empty string when none is found or the query fails; SaveCorporation relies on that empty
    ''' result to choose an insert.
    ''' </summary>
    Public Function GetCorporationID(ByVal CorporationName As String) As String
        Dim sReturnValue As String = ""
        Dim MyDataTable As New DataTable
        Try
            Dim sSQL As String = ""
            sSQL &= " SELECT `id` "
            sSQL &= " FROM `sugarcrm`.`gr_corporations` "
            ' Only deleted = 0 rows are matched, so a soft-deleted corporation with the same name
            ' is not found and SaveCorporation creates a new one instead.
            sSQL &= " WHERE (`name` = '" & EscapeSqlValue(CorporationName) & "' AND `deleted` =0); "
            MyDataTable = RESTGet(sSQL)
            ' If several live corporations share the name, the id of the last row returned wins.
            If MyDataTable.Rows.Count > 0 Then
                For i As Integer = 0 To MyDataTable.Rows.Count - 1
                    sReturnValue = MyDataTable.Rows(i).Item("id").ToString
                Next
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetCorporationID", ex.Message, Erl)
        Finally
            MyDataTable.Dispose()
            MyDataTable = Nothing
        End Try
        Return sReturnValue
    End Function

#Region "Account Functions"

    ''' <summary>
    ''' Fills the passed structure in place from one account row joined to its custom fields and
    ''' optional corporation link, keyed by MyAccountStructure.ID. Returns True only when the query
    ''' gave at least one row and every field was copied without error.
    ''' </summary>
    Public Function GetAccountFromDatabase(ByRef MyAccountStructure As Account_Struc) As Boolean
        Dim bRval As Boolean = False
        Dim MyDataTable As New DataTable
        Try
            Dim sSql As String = ""
            sSql &= " SELECT "
            sSql &= " `accounts`.`id` "
            sSql &= " , `accounts_cstm`.`reference_number_c` AS `Reference` "
            sSql &= " , `accounts`.`account_type` AS `ProfileType` "
            sSql &= " , `accounts`.`name` AS `Name` "
            sSql &= " , `gr_corporations`.`name` AS `Company` "
            sSql &= " , `gr_corporations`.`id` AS `CompanyID` "
            sSql &= " , `accounts_cstm`.`is_customer_c` AS `IsCustomer` "
            sSql &= " , `accounts`.`billing_address_street` AS `Address` "
            sSql &= " , `accounts`.`billing_address_city` AS `City` "
            sSql &= " , `accounts`.`billing_address_state` AS `Province` "
            sSql &= " , `accounts`.`billing_address_country` AS `Country` "
            sSql &= " , `accounts`.`billing_address_postalcode` AS `PostalCode` "
            sSql &= " , `accounts`.`phone_office` AS `Phone` "
            sSql &= " , `accounts`.`phone_fax` AS `Fax` "
            sSql &= " , `accounts_cstm`.`phone_data_c` AS `Data` "
            sSql &= " , `accounts_cstm`.`phone_mobile_c` AS `Cellular` "
            sSql &= " , `accounts_cstm`.`phone_pager_c` AS `Pager` "
            sSql &= " , `accounts`.`phone_alternate` AS `Other` "
            sSql &= " , `accounts_cstm`.`poller_id_c` AS `PollerID` "
            sSql &= " , `accounts_cstm`.`phone_data_extension_c` AS `DataExtension` "
            sSql &= " , `accounts_cstm`.`phone_mobile_name_c` AS `CellularName` "
            sSql &= " , `accounts_cstm`.`phone_pager_name_c` AS `PagerName` "
            sSql &= " , `accounts_cstm`.`phone_alternate_name_c` AS `OtherName` "
            sSql &= " , `accounts_cstm`.`logmein_name_c` AS `LmiUser` "
            sSql &= " , `accounts_cstm`.`logmein_password_c` AS `LmiPass` "
            sSql &= " , `accounts_cstm`.`logmein_address_c` AS `LmiAddress` "
            sSql &= " , `accounts_cstm`.`ammyy_id_c` AS `AmmyID` "
            sSql &= " , `accounts_cstm`.`ammyy_password_c` AS `AmmyPass` "
            sSql &= " , `accounts_cstm`.`teamviewer_id_c` AS `TvID` "
            sSql &= " , `accounts_cstm`.`teamviewer_password_c` AS `TvPass` "
            sSql &= " , `accounts_cstm`.`anydeskid_c` AS `AnyDeskID` "
            sSql &= " , `accounts_cstm`.`anydeskpassword_c` AS `AnyDeskPass` "
            sSql &= " , `accounts_cstm`.`ftp_logon_name_c` AS `MainAdminUser` "
            sSql &= " , `accounts_cstm`.`ftp_logon_password_c` AS `MainAdminPass` "
            sSql &= " , `accounts_cstm`.`internet_dns_c` AS `Dns_P`"
            sSql &= " , `accounts_cstm`.`internet_dnss_c` AS `Dns_S`"
            sSql &= " , `accounts_cstm`.`internet_dnsw_c` AS `Dns_w`"
            sSql &= " , `accounts_cstm`.`internet_ip_address_c` AS `Ip_P`"
            sSql &= " , `accounts_cstm`.`internet_ip_addresss_c` AS `Ip_S`"
            sSql &= " , `accounts_cstm`.`internet_ip_addressw_c` AS `Ip_W`"
            sSql &= " , `accounts_cstm`.`internet_logon_name_c` AS `InternetLogonName_P`"
            sSql &= " , `accounts_cstm`.`internet_logon_names_c` AS `InternetLogonName_S`"
            sSql &= " , `accounts_cstm`.`internet_logon_namew_c` AS `InternetLogonName_W`"
            sSql &= " , `accounts_cstm`.`internet_logon_password_c` AS `InternetLogonPass_P`"
            sSql &= " , `accounts_cstm`.`internet_logon_passwords_c` AS `InternetLogonPass_S`"
            sSql &= " , `accounts_cstm`.`internet_logon_passwordw_c` AS `InternetLogonPass_W`"
            sSql &= " , `accounts_cstm`.`internet_memo_c` AS `InternetMemo`"
            sSql &= " , `accounts_cstm`.`internet_domain_name_c` AS `DomainName_P`"
            sSql &= " , `accounts_cstm`.`internet_domain_names_c` AS `DomainName_S`"
            sSql &= " , `accounts_cstm`.`internet_domain_namew_c` AS `DomainName_W`"
            sSql &= " , `accounts_cstm`.`highspeed_internet_number_c` AS `HsNumber_P`"
            sSql &= " , `accounts_cstm`.`highspeed_internet_numbers_c` AS `HsNumber_S`"
            sSql &= " , `accounts_cstm`.`highspeed_internet_numberw_c` AS `HsNumber_W`"
            sSql &= " , `accounts_cstm`.`notes_c` AS `Notes` "
            sSql &= " , `gr_corporations_accounts_c`.`id` AS `RelationID` "
            sSql &= " FROM `sugarcrm`.`accounts` "
            ' The INNER JOIN means an account without an accounts_cstm row returns no rows, so the
            ' function reports False for it.
            sSql &= " INNER JOIN `sugarcrm`.`accounts_cstm` ON (`accounts`.`id` = `accounts_cstm`.`id_c`) "
            ' The two LEFT JOINs keep accounts with no corporation link; Company, CompanyID and
            ' RelationID then come back null and become empty strings through ToString, which
            ' SaveAccount reads as no company and as a link still to be inserted.
            sSql &= " LEFT JOIN `sugarcrm`.`gr_corporations_accounts_c` ON (`accounts`.`id` = `gr_corporations_accounts_c`.`gr_corporations_accountsaccounts_idb`) "
            sSql &= " LEFT JOIN `sugarcrm`.`gr_corporations` ON (`gr_corporations_accounts_c`.`gr_corporations_accountsgr_corporations_ida` = `gr_corporations`.`id`) "
            ' Single quotes in the ID are doubled so the value stays inside the string literal.
            sSql &= " WHERE (`accounts`.`id` = '" & MyAccountStructure.ID.Replace("'", "''") & "'); "
            MyDataTable = RESTGet(sSql)
            If MyDataTable.Rows.Count > 0 Then
                ' An account linked to more than one corporation yields one row per link; the loop
                ' overwrites every field on each pass, so the caller keeps the last row's company
                ' and RelationID.
                For i As Integer = 0 To MyDataTable.Rows.Count - 1
                    MyAccountStructure.Address = MyDataTable.Rows(i).Item("Address").ToString
                    MyAccountStructure.AmmyID = MyDataTable.Rows(i).Item("AmmyID").ToString
                    MyAccountStructure.AmmyPass = MyDataTable.Rows(i).Item("AmmyPass").ToString
                    MyAccountStructure.AnyDeskID = MyDataTable.Rows(i).Item("AnyDeskID").ToString
                    MyAccountStructure.AnyDeskPass = MyDataTable.Rows(i).Item("AnyDeskPass").ToString
                    MyAccountStructure.Cellular = MyDataTable.Rows(i).Item("Cellular").ToString
                    MyAccountStructure.CellularName = MyDataTable.Rows(i).Item("CellularName").ToString
                    MyAccountStructure.City = MyDataTable.Rows(i).Item("City").ToString
                    MyAccountStructure.Company = MyDataTable.Rows(i).Item("Company").ToString
                    MyAccountStructure.CompanyID = MyDataTable.Rows(i).Item("CompanyID").ToString
                    MyAccountStructure.Country = MyDataTable.Rows(i).Item("Country").ToString
                    MyAccountStructure.Data = MyDataTable.Rows(i).Item("Data").ToString
                    MyAccountStructure.DataExtension = MyDataTable.Rows(i).Item("DataExtension").ToString
                    MyAccountStructure.Fax = MyDataTable.Rows(i).Item("Fax").ToString
                    ' A null or blank is_customer_c becomes an empty string, which CInt cannot
                    ' convert; the exception is caught, so the function returns False with the
                    ' fields assigned above this line already changed in the structure.
                    MyAccountStructure.IsCustomer = CInt(MyDataTable.Rows(i).Item("IsCustomer").ToString)
                    MyAccountStructure.LmiAddress = MyDataTable.Rows(i).Item("LmiAddress").ToString
                    MyAccountStructure.LmiPass = MyDataTable.Rows(i).Item("LmiPass").ToString
                    MyAccountStructure.LmiUser = MyDataTable.Rows(i).Item("LmiUser").ToString
                    MyAccountStructure.MainAdminPass = MyDataTable.Rows(i).Item("MainAdminPass").ToString
                    MyAccountStructure.MainAdminUser = MyDataTable.Rows(i).Item("MainAdminUser").ToString
                    MyAccountStructure.Name = MyDataTable.Rows(i).Item("Name").ToString
                    MyAccountStructure.Other = MyDataTable.Rows(i).Item("Other").ToString
                    MyAccountStructure.OtherName = MyDataTable.Rows(i).Item("OtherName").ToString
                    MyAccountStructure.Pager = MyDataTable.Rows(i).Item("Pager").ToString
                    MyAccountStructure.PagerName = MyDataTable.Rows(i).Item("PagerName").ToString
                    MyAccountStructure.Phone = MyDataTable.Rows(i).Item("Phone").ToString
                    MyAccountStructure.PollerID = MyDataTable.Rows(i).Item("PollerID").ToString
                    MyAccountStructure.PostalCode = MyDataTable.Rows(i).Item("PostalCode").ToString
                    MyAccountStructure.ProfileType = MyDataTable.Rows(i).Item("ProfileType").ToString
                    MyAccountStructure.Province = MyDataTable.Rows(i).Item("Province").ToString
                    MyAccountStructure.Reference = MyDataTable.Rows(i).Item("Reference").ToString
                    MyAccountStructure.RelationID = MyDataTable.Rows(i).Item("RelationID").ToString
                    MyAccountStructure.TvID = MyDataTable.Rows(i).Item("TvID").ToString
                    MyAccountStructure.TvPass = MyDataTable.Rows(i).Item("TvPass").ToString
                    MyAccountStructure.Dns_P = MyDataTable.Rows(i).Item("Dns_P").ToString
                    MyAccountStructure.Dns_S = MyDataTable.Rows(i).Item("Dns_S").ToString
                    MyAccountStructure.Dns_W = MyDataTable.Rows(i).Item("Dns_W").ToString
                    MyAccountStructure.Ip_P = MyDataTable.Rows(i).Item("Ip_P").ToString
                    MyAccountStructure.Ip_S = MyDataTable.Rows(i).Item("Ip_S").ToString
                    MyAccountStructure.Ip_W = MyDataTable.Rows(i).Item("Ip_W").ToString
                    MyAccountStructure.InternetLogonName_P = MyDataTable.Rows(i).Item("InternetLogonName_P").ToString
                    MyAccountStructure.InternetLogonName_S = MyDataTable.Rows(i).Item("InternetLogonName_S").ToString
                    MyAccountStructure.InternetLogonName_W = MyDataTable.Rows(i).Item("InternetLogonName_W").ToString
                    MyAccountStructure.InternetLogonPass_P = MyDataTable.Rows(i).Item("InternetLogonPass_P").ToString
                    MyAccountStructure.InternetLogonPass_S = MyDataTable.Rows(i).Item("InternetLogonPass_S").ToString
                    MyAccountStructure.InternetLogonPass_W = MyDataTable.Rows(i).Item("InternetLogonPass_W").ToString
                    MyAccountStructure.InternetMemo = MyDataTable.Rows(i).Item("InternetMemo").ToString
                    MyAccountStructure.DomainName_P = MyDataTable.Rows(i).Item("DomainName_P").ToString
                    MyAccountStructure.DomainName_S = MyDataTable.Rows(i).Item("DomainName_S").ToString
                    MyAccountStructure.DomainName_W = MyDataTable.Rows(i).Item("DomainName_W").ToString
                    MyAccountStructure.HsNumber_P = MyDataTable.Rows(i).Item("HsNumber_P").ToString
                    MyAccountStructure.HsNumber_S = MyDataTable.Rows(i).Item("HsNumber_S").ToString
                    MyAccountStructure.HsNumber_W = MyDataTable.Rows(i).Item("HsNumber_W").ToString
                    MyAccountStructure.Notes = MyDataTable.Rows(i).Item("Notes").ToString
                Next
                ' Set only after the loop completes, so any conversion error inside the loop
                ' leaves the result False.
                bRval = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetAccount", ex.Message, Erl)
        Finally
            MyDataTable.Dispose()
            MyDataTable = Nothing
        End Try
        Return bRval
    End Function
    ''' <summary>
    ''' Inserts or updates the account, its custom row and its corporation link in that order,
    ''' returning True only if every required write succeeds. MyAccount is ByRef so a newly
    ''' generated ID reaches the caller. Earlier writes stay in place if a later step fails.
    ''' </summary>
    Public Function SaveAccount(ByRef MyAccount As Account_Struc) As Boolean
        Dim bRval As Boolean = False
        Try
            ' Any ID shorter than 30 characters, including an empty one, is treated as a new
            ' account; for example an ID of length 0 leads to an insert, while an ID of 30 or more
            ' characters updates the row with that id.
            Dim bNewRecord As Boolean = MyAccount.ID.Length < 30
            Dim MyNVC As New Collections.Specialized.NameValueCollection
            If bNewRecord Then
                MyNVC.Add("created_by", gsSugarUserID)
                ' Creation fields are sent only for new records, so an update does not send
                ' creator or entry time; times are UTC, in year-month-day order with a 24-hour
                ' clock.
                MyNVC.Add("date_entered", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                ' The ID has to be generated here, before SaveAccountCustom and the relation save
                ' run, because both write MyAccount.ID as their key.
                MyAccount.ID = modSugar.GenerateSugarID()
                MyNVC.Add("id", MyAccount.ID)
            End If
            ' deleted is sent as 0 on both insert and update, so saving an account also clears a
            ' soft-delete flag on its row.
            MyNVC.Add("deleted", 0)
            MyNVC.Add("modified_user_id", gsSugarUserID)
            MyNVC.Add("date_modified", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
            ' Set rather than Add: for a new record id was already added above, and
            ' NameValueCollection.Add on an existing key would append a second value joined by a
            ' comma; Set keeps exactly one id in both the insert and update cases.
            MyNVC.Set("id", MyAccount.ID)
            MyNVC.Add("name", MyAccount.Name)
            MyNVC.Add("account_type", MyAccount.ProfileType)
            MyNVC.Add("billing_address_city", MyAccount.City)
            MyNVC.Add("billing_address_country", MyAccount.Country)
            MyNVC.Add("billing_address_postalcode", MyAccount.PostalCode)
            MyNVC.Add("billing_address_state", MyAccount.Province)
            MyNVC.Add("billing_address_street", MyAccount.Address)
            MyNVC.Add("phone_alternate", MyAccount.Other)
            MyNVC.Add("phone_fax", MyAccount.Fax)
            MyNVC.Add("phone_office", MyAccount.Phone)
            Dim bSQL As Boolean = False
            If bNewRecord Then
                ' Insert success is taken as a reply equal to 0; the string is compared to a
                ' number, so a non-numeric reply raises an exception that the Catch logs, and the
                ' result stays False.
                Dim MyResult As String = RESTInsert("accounts", MyNVC)
                If MyResult = 0 Then bSQL = True
            Else
                ' An update succeeds only when MakeZeroIfNull of RESTUpdate's reply equals 1; any
                ' other value leaves bSQL False and skips the remaining steps.
                bSQL = MakeZeroIfNull(RESTUpdate("accounts", MyAccount.ID, MyNVC, "id"), "") = 1
            End If
            If bSQL Then
                ' The custom row gets the same insert-or-update decision as the main row, so
                ' accounts and accounts_cstm are created together for a new ID.
                If SaveAccountCustom(MyAccount, bNewRecord) Then
                    ' With no CompanyID the link step is skipped, and success rests on the two
                    ' account writes alone.
                    If MyAccount.CompanyID.Trim <> "" Then
                        ' An empty RelationID, as GetAccountFromDatabase leaves it for an unlinked
                        ' account, selects an insert of a new link row; otherwise the existing
                        ' link row is updated.
                        Dim bInsert As Boolean = (MyAccount.RelationID = "")
                        If InsertOrUpdateSugarRelation("gr_corporations_accounts_c", "gr_corporations_accountsaccounts_idb",
                                                       MyAccount.ID, "gr_corporations_accountsgr_corporations_ida",
                                                       MyAccount.CompanyID, MyAccount.RelationID, bInsert) Then bRval = True
                    Else
                        bRval = True
                    End If
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveAccount", ex.Message, Erl)
        End Try
        Return bRval
    End Function
    ''' <summary>
    ''' Writes the accounts_cstm row for MyAccount, keyed by id_c, which must equal the ID already
    ''' used for the accounts row. bDoInsert comes from the caller rather than from the ID length,
    ''' because by the time this runs a new account already has its generated ID.
    ''' </summary>
    Public Function SaveAccountCustom(ByRef MyAccount As Account_Struc, ByVal bDoInsert As Boolean) As Boolean
        Dim bRval As Boolean = False
        Try
            Dim MyNVC As New Collections.Specialized.NameValueCollection
            MyNVC.Add("ammyy_id_c", MyAccount.AmmyID)
            MyNVC.Add("ammyy_password_c", MyAccount.AmmyPass)
            MyNVC.Add("anydeskid_c", MyAccount.AnyDeskID)
            MyNVC.Add("anydeskpassword_c", MyAccount.AnyDeskPass)
            MyNVC.Add("phone_mobile_c", MyAccount.Cellular)
            MyNVC.Add("phone_mobile_name_c", MyAccount.CellularName)
            MyNVC.Add("phone_data_c", MyAccount.Data)
            MyNVC.Add("phone_data_extension_c", MyAccount.DataExtension)
            MyNVC.Add("internet_dns_c", MyAccount.Dns_P)
            MyNVC.Add("internet_dnss_c", MyAccount.Dns_S)
            MyNVC.Add("internet_dnsw_c", MyAccount.Dns_W)
            MyNVC.Add("internet_domain_name_c", MyAccount.DomainName_P)
            MyNVC.Add("internet_domain_names_c", MyAccount.DomainName_S)
            MyNVC.Add("internet_domain_namew_c", MyAccount.DomainName_W)
            MyNVC.Add("highspeed_internet_number_c", MyAccount.HsNumber_P)
            MyNVC.Add("highspeed_internet_numbers_c", MyAccount.HsNumber_S)
            MyNVC.Add("highspeed_internet_numberw_c", MyAccount.HsNumber_W)
            ' id_c is sent in both modes; on update it is also the key column passed to
            ' RESTUpdate.
            MyNVC.Add("id_c", MyAccount.ID)
            MyNVC.Add("internet_logon_name_c", MyAccount.InternetLogonName_P)
            MyNVC.Add("internet_logon_names_c", MyAccount.InternetLogonName_S)
            MyNVC.Add("internet_logon_namew_c", MyAccount.InternetLogonName_W)
            MyNVC.Add("internet_logon_password_c", MyAccount.InternetLogonPass_P)
            MyNVC.Add("internet_logon_passwords_c", MyAccount.InternetLogonPass_S)
            MyNVC.Add("internet_logon_passwordw_c", MyAccount.InternetLogonPass_W)
            MyNVC.Add("internet_memo_c", MyAccount.InternetMemo)
            MyNVC.Add("internet_ip_address_c", MyAccount.Ip_P)
            MyNVC.Add("internet_ip_addresss_c", MyAccount.Ip_S)
            MyNVC.Add("internet_ip_addressw_c", MyAccount.Ip_W)
            ' IsCustomer is an integer on the structure and is sent as text, the reverse of the
            ' CInt conversion in GetAccountFromDatabase.
            MyNVC.Add("is_customer_c", CStr(MyAccount.IsCustomer))
            MyNVC.Add("logmein_address_c", MyAccount.LmiAddress)
            MyNVC.Add("logmein_password_c", MyAccount.LmiPass)
            MyNVC.Add("logmein_name_c", MyAccount.LmiUser)
            MyNVC.Add("ftp_logon_password_c", MyAccount.MainAdminPass)
            MyNVC.Add("ftp_logon_name_c", MyAccount.MainAdminUser)
            MyNVC.Add("notes_c", MyAccount.Notes)
            MyNVC.Add("phone_alternate_name_c", MyAccount.OtherName)
            MyNVC.Add("phone_pager_c", MyAccount.Pager)
            MyNVC.Add("phone_pager_name_c", MyAccount.PagerName)
            MyNVC.Add("poller_id_c", MyAccount.PollerID)
            MyNVC.Add("reference_number_c", MyAccount.Reference)
            MyNVC.Add("teamviewer_id_c", MyAccount.TvID)
            MyNVC.Add("teamviewer_password_c", MyAccount.TvPass)
            If bDoInsert Then
                ' A new custom row uses the same zero-means-success test as the main account
                ' insert.
                Dim MyResult As String = RESTInsert("accounts_cstm", MyNVC)
                If MyResult = 0 Then bRval = True
            Else
                ' As with the main row, an update counts only when the adjusted reply equals 1.
                bRval = MakeZeroIfNull(RESTUpdate("accounts_cstm", MyAccount.ID, MyNVC, "id_c"), "") = 1
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveAccountCustom", ex.Message, Erl)
        End Try
        Return bRval
    End Function

#End Region

#Region "Corporation Functions"

    ''' <summary>
    ''' Finds or creates the corporation named in MyAccount.Company and stores its id in
    ''' MyAccount.CompanyID by reference. An id shorter than 10 characters is treated as unknown and
    ''' first resolved by name through GetCorporationID. For example, a blank CompanyID with a name
    ''' that matches a live row picks up that row's id and updates its name and modification fields.
    ''' </summary>
    Public Function SaveCorporation(ByRef MyAccount As Account_Struc) As Boolean
        Dim bRval As Boolean = False
        Try
            If MyAccount.CompanyID.Length < 10 Then
                MyAccount.CompanyID = GetCorporationID(MyAccount.Company)
            End If
            ' Checked again after the lookup: an empty result from GetCorporationID, whether from
            ' no match or a failed query, has length 0 and so selects an insert with a new id.
            Dim bNewRecord As Boolean = MyAccount.CompanyID.Length < 10
            Dim MyNVC As New Collections.Specialized.NameValueCollection
            If bNewRecord Then
                MyAccount.CompanyID = modSugar.GenerateSugarID()
                MyNVC.Add("date_entered", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
                MyNVC.Add("created_by", gsSugarUserID)
            End If
            ' deleted is sent as 0 on every save, so updating a soft-deleted corporation by id
            ' marks it live again.
            MyNVC.Add("deleted", 0)
            MyNVC.Add("modified_user_id", gsSugarUserID)
            MyNVC.Add("date_modified", Format(Date.UtcNow, "yyyy-MM-dd HH:mm:ss"))
            ' Unlike SaveAccount, id is added only once, after the creation fields, so Add is
            ' enough here.
            MyNVC.Add("id", MyAccount.CompanyID)
            MyNVC.Add("name", MyAccount.Company)
            If bNewRecord Then
                Dim MyResult As String = RESTInsert("gr_corporations", MyNVC)
                If MyResult = 0 Then bRval = True
            Else
                bRval = MakeZeroIfNull(RESTUpdate("gr_corporations", MyAccount.CompanyID, MyNVC, "id"), "") = 1
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveCorporation", ex.Message, Erl)
        End Try
        Return bRval
    End Function

#End Region

#Region "Sugar Relation Function"

    ''' <summary>
    ''' Inserts or updates one row of a two-sided link table whose table and column names are all
    ''' supplied by the caller; RelationIDValue is ByRef so a generated id is handed back.
    ''' </summary>
    Public Function SaveSugarRelation(ByVal RelationTableName As String, ByVal RelationIdFieldName As String,
                                      ByRef RelationIDValue As String, ByVal ParentIdName As String,
                                      ByVal ParentID As String, ByVal ChildIDName As String, ByVal ChildID As String) As Boolean
        Dim bRval As Boolean = False
        Try
            ' Nothing is turned into an empty string first so the Length test below cannot throw,
            ' and such a value then counts as a new record.
            If RelationIDValue Is Nothing Then RelationIDValue = ""
            ' Same 30-character threshold as SaveAccount: any shorter value is replaced by a
            ' generated id and inserted.
            Dim bNewRecord As Boolean = RelationIDValue.Length < 30 'Probably a new record
            Dim MyNVC As New Collections.Specialized.NameValueCollection
            If bNewRecord Then
                RelationIDValue = modSugar.GenerateSugarID()
            End If
            MyNVC.Add(RelationIdFieldName, RelationIDValue)
            MyNVC.Add(ParentIdName, ParentID)
            MyNVC.Add(ChildIDName, ChildID)
            If bNewRecord Then
                ' The new id is already in RelationIDValue before the insert runs, so the caller
                ' receives it even when the insert reports failure.
                Dim MyResult As String = RESTInsert(RelationTableName, MyNVC)
                If MyResult = 0 Then bRval = True
            Else
                ' Updates are keyed on the relation id column, so both linked ids can be rewritten
                ' on an existing row.
                bRval = MakeZeroIfNull(RESTUpdate(RelationTableName, RelationIDValue, MyNVC, RelationIdFieldName), "") = 1
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveSugarRelation", ex.Message, Erl)
        End Try
        Return bRval
    End Function

#End Region

End Module
