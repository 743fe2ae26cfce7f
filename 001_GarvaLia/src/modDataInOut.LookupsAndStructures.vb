' Looks up CRM records by phone number or by server or account id, writes single fields back,
' declares the value-type records used to pass rows between modules, and loads delimited text
' files into a DataTable. Lookups build SQL text and hand it to RESTBigGet, which fills a
' DataTable. Updates put one field into a NameValueCollection and count the write as done only
' when RESTUpdate's result, run through MakeZeroIfNull, equals 1. Each routine catches its own
' errors, logs or prints them, and returns False or an empty string instead of throwing, so
' callers test the return value.
Imports System.IO.Directory
Imports System.Drawing.Printing
Imports System.Collections.Specialized
Imports MySql
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Text.RegularExpressions
Imports System.Data.SqlClient

Partial Module modDataInOut

    ''' <summary>
    ''' Searches the phone columns of accounts, their custom fields and linked contacts, plus both
    ''' description columns, for the number in two spellings. The matches go into dt as id and name
    ''' rows sorted by name. The result is True only when at least one account matched, and any
    ''' exception is logged and gives False.
    ''' </summary>
    Public Function GetAccountsFromPhoneNumber(ByVal sPhoneNumber As String, ByRef dt As DataTable) As Boolean
        GetAccountsFromPhoneNumber = False
        Try
            ' The input must have at least ten characters. A bare ten-digit string such as
            ' 5551234567 becomes 555-123-4567, so numbers stored with dashes are also found. A
            ' shorter string, or Nothing, throws here and the function returns False.
            Dim sAlternatePhone As String = sPhoneNumber.Substring(0, 3) + "-" + sPhoneNumber.Substring(3, 3) + "-" + sPhoneNumber.Substring(6, 4)
            ' The dashed form is built before escaping, so its substring positions are counted on
            ' the raw input. Both strings are then escaped before being placed inside the quoted
            ' LIKE literals.
            sPhoneNumber = MySqlHelper.EscapeString(sPhoneNumber)
            sAlternatePhone = MySqlHelper.EscapeString(sAlternatePhone)
            Dim SQL As String = ""
            SQL += " SELECT `accounts`.`id`, `accounts`.`name`  "
            SQL += " FROM `sugarcrm`.`accounts` "
            ' accounts_contacts and contacts are LEFT JOINed, so an account with no contacts can
            ' still match on its own columns. The INNER JOIN on accounts_cstm drops any account
            ' that has no custom-field row.
            SQL += " LEFT JOIN `sugarcrm`.`accounts_contacts` ON (`accounts`.`id` = `accounts_contacts`.`account_id`)  "
            SQL += " INNER JOIN `sugarcrm`.`accounts_cstm` ON (`accounts`.`id` = `accounts_cstm`.`id_c`)  "
            SQL += " LEFT JOIN `sugarcrm`.`contacts` ON (`accounts_contacts`.`contact_id` = `contacts`.`id`)  "
            ' This LEFT JOIN follows a LEFT JOIN on contacts, so an account with no linked
            ' contact is kept with NULL contact columns.
            SQL += " LEFT JOIN `sugarcrm`.`contacts_cstm` ON (`contacts`.`id` = `contacts_cstm`.`id_c`)  "
            ' Rows with an empty account id are excluded. Every OR term wraps the value in %, so
            ' it matches anywhere inside the column; for example 555-123-4567 also matches "Cell:
            ' 555-123-4567 ext 2".
            SQL += " WHERE (`accounts`.`id` <> '') AND ( "
            SQL += "  (`accounts_cstm`.`phone_mobile_c` LIKE '%" + sPhoneNumber + "%')  "
            SQL += " OR (`accounts`.`phone_fax` LIKE '%" + sPhoneNumber + "%')  "
            SQL += " OR (`accounts`.`phone_office` LIKE '%" + sPhoneNumber + "%')  "
            SQL += " OR (`accounts`.`phone_alternate` LIKE '%" + sPhoneNumber + "%')  "
            SQL += " OR (`accounts_cstm`.`highspeed_internet_number_c` LIKE '%" + sPhoneNumber + "%')  "
            SQL += " OR (`accounts_cstm`.`highspeed_internet_numbers_c` LIKE '%" + sPhoneNumber + "%')  "
            SQL += " OR (`accounts_cstm`.`highspeed_internet_numberw_c` LIKE '%" + sPhoneNumber + "%')  "
            SQL += " OR (`accounts_cstm`.`phone_pager_c` LIKE '%" + sPhoneNumber + "%')  "
            SQL += " OR (`contacts`.`assistant_phone` LIKE '%" + sPhoneNumber + "%')  "
            SQL += " OR (`contacts`.`phone_mobile` LIKE '%" + sPhoneNumber + "%')  "
            SQL += " OR (`contacts`.`phone_work` LIKE '%" + sPhoneNumber + "%')  "
            SQL += " OR (`contacts`.`phone_other` LIKE '%" + sPhoneNumber + "%')  "
            SQL += " OR (`contacts`.`phone_fax` LIKE '%" + sPhoneNumber + "%')  "
            SQL += " OR (`contacts`.`description` LIKE '%" + sPhoneNumber + "%')  "
            SQL += " OR (`accounts`.`description` LIKE '%" + sPhoneNumber + "%')  "
            ' The same fifteen columns are tested again with the dashed spelling, so a column that
            ' holds either spelling qualifies the account.
            SQL += " OR (`accounts_cstm`.`phone_mobile_c` LIKE '%" + sAlternatePhone + "%')  "
            SQL += " OR (`accounts`.`phone_fax` LIKE '%" + sAlternatePhone + "%')  "
            SQL += " OR (`accounts`.`phone_office` LIKE '%" + sAlternatePhone + "%')  "
            SQL += " OR (`accounts`.`phone_alternate` LIKE '%" + sAlternatePhone + "%')  "
            SQL += " OR (`accounts_cstm`.`highspeed_internet_number_c` LIKE '%" + sAlternatePhone + "%')  "
            SQL += " OR (`accounts_cstm`.`highspeed_internet_numbers_c` LIKE '%" + sAlternatePhone + "%')  "
            SQL += " OR (`accounts_cstm`.`highspeed_internet_numberw_c` LIKE '%" + sAlternatePhone + "%')  "
            SQL += " OR (`accounts_cstm`.`phone_pager_c` LIKE '%" + sAlternatePhone + "%')  "
            SQL += " OR (`contacts`.`assistant_phone` LIKE '%" + sAlternatePhone + "%')  "
            SQL += " OR (`contacts`.`phone_mobile` LIKE '%" + sAlternatePhone + "%')  "
            SQL += " OR (`contacts`.`phone_work` LIKE '%" + sAlternatePhone + "%')  "
            SQL += " OR (`contacts`.`phone_other` LIKE '%" + sAlternatePhone + "%')  "
            SQL += " OR (`contacts`.`phone_fax` LIKE '%" + sAlternatePhone + "%')  "
            SQL += " OR (`contacts`.`description` LIKE '%" + sAlternatePhone + "%')  "
            SQL += " OR (`accounts`.`description` LIKE '%" + sAlternatePhone + "%')  "
            ' An account joined to several contacts yields one row per contact, so grouping by
            ' account id returns each account only once.
            SQL += " ) GROUP BY `accounts`.`id`  "
            SQL += " ORDER BY `accounts`.`name` ASC;  "
            dt = RESTBigGet(SQL)
            ' With zero rows the result stays False, even though dt has already been replaced by
            ' the empty table.
            If dt.Rows.Count > 0 Then GetAccountsFromPhoneNumber = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetAccountsFromPhoneNumber", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Writes MonitorValue into monitor_c of the contacts_cstm row whose id_c equals id. Unlike the
    ''' other routines here, errors go to the debug output rather than the error log, and they give
    ''' False.
    ''' </summary>
    Public Function SaveContactMonitor(ByVal id As String, ByVal MonitorValue As Integer) As Boolean
        SaveContactMonitor = False
        Try
            Dim Fields As New NameValueCollection
            ' NameValueCollection holds strings, so the integer is stored as its text; for example
            ' 1 becomes "1".
            Fields.Add("monitor_c", MonitorValue)
            SaveContactMonitor = If(MakeZeroIfNull(RESTUpdate("contacts_cstm", id, Fields, "id_c"), "") = 1, True, False)
        Catch ex As Exception
            Debug.Print(ex.Message)
            SaveContactMonitor = False
        Finally
        End Try
    End Function

    ''' <summary>
    ''' Renames the backup site (snapshotlogs.tblsites) ID. An empty name is refused.
    ''' </summary>
    Public Function UpdateBackupSiteName(ByVal ID As Long, ByVal sNewName As String) As Boolean
        UpdateBackupSiteName = False
        Try
            ' Trim makes a name of only spaces count as empty too, so "   " returns False without
            ' touching the table.
            If Trim(sNewName) = "" Then Exit Function
            Dim Fields As New NameValueCollection
            Fields.Add("SiteName", sNewName)
            ' The table name is passed already schema-qualified and quoted with backticks, and the
            ' row is matched on its id column.
            UpdateBackupSiteName = MakeZeroIfNull(RESTUpdate("`snapshotlogs`.`tblsites`", ID, Fields, "id"), "") = 1
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "UpdateBackupSiteName", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Returns the ip_address of a gr_esx_server row, matched on the server's own id or, when
    ''' FromAccountID is True, on the id of an account linked through gr_esx_server_accounts_c. An
    ''' empty string comes back when nothing matches or when an error is logged.
    ''' </summary>
    Public Function IpAddressOfEsxiServer(sID As String, Optional FromAccountID As Boolean = False) As String
        IpAddressOfEsxiServer = ""
        Dim dt As New DataTable
        Try
            ' Nothing is turned into an empty string before escaping, so a missing id is searched
            ' as '' instead of throwing here.
            sID = MySqlHelper.EscapeString(If(sID, ""))
            Dim sSQL As String = ""
            ' The account id and name are selected for each row, but only ip_address is read back.
            sSQL += " SELECT `gr_esx_server`.* , `accounts`.`id` AS `AccountID` , `accounts`.`name` AS `AccountName` "
            sSQL += " FROM `sugarcrm`.`gr_esx_server` "
            sSQL += " LEFT JOIN `sugarcrm`.`gr_esx_server_accounts_c` ON (`gr_esx_server`.`id` = `gr_esx_server_accounts_c`.`gr_esx_server_accountsgr_esx_server_idb`) "
            sSQL += " LEFT JOIN `sugarcrm`.`accounts` ON (`gr_esx_server_accounts_c`.`gr_esx_server_accountsaccounts_ida` = `accounts`.`id`) "
            If FromAccountID Then
                sSQL += " WHERE (`accounts`.`id` = '" + sID + "'); "
            Else
                sSQL += " WHERE (`gr_esx_server`.`id` = '" + sID + "'); "
            End If

            dt = RESTBigGet(sSQL)
            ' Each pass overwrites the result. With several matches, such as an account linked to
            ' three servers, the address from the last row returned wins.
            If dt.Rows.Count > 0 Then
                For i As Integer = 0 To dt.Rows.Count - 1
                    IpAddressOfEsxiServer = dt.Rows(i)("ip_address").ToString
                Next
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "IpAddressOfEsxiServer", ex.Message, Erl())
        Finally
            dt.Dispose()
            dt = Nothing
        End Try
    End Function

    '================================================
    ' Data Structures
    '================================================

    Public Structure Account_Struc
        ''' <summary>
        ''' Fields declared with Dim inside a Structure are Public. Because a structure is a value
        ''' type, assigning an account to another variable copies every field, so changes made to
        ''' the copy never reach the original.
        ''' </summary>
        Dim ID As String
        Dim Reference As String
        Dim ProfileType As String
        Dim Name As String
        Dim Company As String
        Dim CompanyID As String
        Dim RelationID As String
        Dim IsCustomer As Integer
        Dim Address As String
        Dim City As String
        Dim Province As String
        Dim Country As String
        Dim PostalCode As String
        Dim Phone As String
        Dim Fax As String
        Dim Data As String
        Dim Cellular As String
        Dim Pager As String
        Dim Other As String
        Dim PollerID As String
        Dim DataExtension As String
        Dim CellularName As String
        Dim PagerName As String
        Dim OtherName As String
        Dim LmiAccountUser As String
        Dim LmiAccountPassword As String
        Dim LmiUser As String
        Dim LmiPass As String
        Dim LmiAddress As String
        Dim AmmyID As String
        Dim AmmyPass As String
        Dim TvID As String
        Dim TvPass As String
        Dim Notes As String
        Dim AnyDeskID As String
        Dim AnyDeskPass As String
        Dim MainAdminUser As String
        Dim MainAdminPass As String
        ''' <summary>
        ''' The _P, _S and _W suffixes split the DNS, IP, logon name, logon password, domain and
        ''' number settings into three parallel sets, one field of each kind per suffix.
        ''' InternetMemo is the only internet field here without a suffix.
        ''' </summary>
        Dim Dns_P As String
        Dim Dns_S As String
        Dim Dns_W As String
        Dim Ip_P As String
        Dim Ip_S As String
        Dim Ip_W As String
        Dim InternetLogonName_P As String
        Dim InternetLogonName_S As String
        Dim InternetLogonName_W As String
        Dim InternetLogonPass_P As String
        Dim InternetLogonPass_S As String
        Dim InternetLogonPass_W As String
        Dim InternetMemo As String
        Dim DomainName_P As String
        Dim DomainName_S As String
        Dim DomainName_W As String
        Dim HsNumber_P As String
        Dim HsNumber_S As String
        Dim HsNumber_W As String
    End Structure

    Public Structure CaseEntry_struc
        ''' <summary>
        ''' Dates here are plain strings, as in most record types below, so parsing and formatting
        ''' are left to the code that fills or reads them.
        ''' </summary>
        Dim id As String
        Dim RelationID As String
        Dim name As String
        Dim date_entered As String
        Dim date_modified As String
        Dim modified_user_id As String
        Dim created_by As String
        Dim deleted As Integer
        Dim assigned_user_id As String
        Dim assigned_user_name As String
        Dim TextEntry As String
        Dim CaseID As String
    End Structure

    Public Structure CaseLabour_struc
        Dim id As String
        Dim RelationID As String
        Dim CaseID As String
        Dim name As String
        Dim date_entered As String
        Dim date_modified As String
        Dim modified_user_id As String
        Dim created_by As String
        Dim deleted As Integer
        Dim assigned_user_id As String
        Dim StartDate As String
        Dim EndDate As String
        Dim Reference As String
        ''' <summary>
        ''' NoCharge is the only Boolean in this record. Like every Boolean field of a new
        ''' structure, it starts as False.
        ''' </summary>
        Dim NoCharge As Boolean
    End Structure

    ''' <summary>
    ''' Here Purchases is 0 and Cases is 1, while ItemRelation_enum below gives Case_e the 0 and
    ''' Purchase_e the 1. A value of one enum therefore cannot be cast to the other without swapping
    ''' it.
    ''' </summary>
    Public Enum ItemUsedModule_e
        Purchases
        Cases
    End Enum
    Public Structure Case_struc
        Dim id As String
        Dim name As String
        Dim date_entered As String
        Dim date_modified As String
        Dim modified_user_id As String
        Dim created_by As String
        Dim created_by_name As String
        Dim deleted As Integer
        Dim assigned_user_id As String
        Dim assigned_user_name As String
        Dim AccountID As String
        Dim AccountName As String
        Dim WhoCalled As String
        Dim ForWhom As String
        Dim PhoneNumber As String
        Dim CorporationID As String
        Dim QuaraVoID As Long
        Dim Status As String
        Dim FixDate As String
        Dim State As String
        Dim Priority As String
        Dim CaseNumber As String
        Dim RelationID As String
        Dim Printed As Boolean
        Dim FsrNumber As String
        Dim PrintedDate As String
        ''' <summary>
        ''' The three child arrays start as Nothing in a new Case_struc and must be sized, for
        ''' example with ReDim, before any element is set. Copying the structure copies only the
        ''' array references, so both copies then share the same entries.
        ''' </summary>
        Dim LabourEntries() As CaseLabour_struc
        Dim ItemUsed() As ItemUsed_struc
        Dim CaseEntries() As CaseEntry_struc
    End Structure

    Public Structure Contact_Struc
        Dim ID As String
        Dim AccountName As String
        Dim AccountID As String
        Dim SugarProfileID As String
        Dim SugarContactAccountRelationID As String
        Dim SugarEmailID As String
        Dim AltSugarEmailID As String
        Dim SugarContactToEmailRelationID As String
        Dim AltSugarContactToEmailRelationID As String
        Dim Group As String
        Dim Title As String
        Dim FirstName As String
        Dim LastName As String
        Dim PhoneExtention As String
        Dim CellularPhoneNumber As String
        Dim WindowsLogonName As String
        Dim WindowsLogonPassword As String
        Dim ContactIpAddress As String
        Dim EmailAddress As String
        Dim EmailDomain As String
        Dim EmailLogonName As String
        Dim EmailLogonPassword As String
        Dim pcAnywhereLogonName As String
        Dim pcAnywhereLogonPassword As String
        Dim pcAnywherePort As String
        Dim VncLogonName As String
        Dim VncLogonPassword As String
        Dim VncPort As String
        Dim InternetIPAddress As String
        Dim LogMeInAddress As String
        Dim pcAnywhereDomain As String
        Dim LogMeInName As String
        Dim LogMeInPassword As String
        Dim TeamViewerID As String
        Dim TeamViewerPassword As String
        Dim AltEmailAddress As String
        Dim AltEmailDomain As String
        Dim AltEmailLogonName As String
        Dim AltEmailLogonPassword As String
        Dim PCName As String
        Dim PCUsername As String
        Dim PCPassword As String
        Dim Notes As String
        Dim AmmyyID As String
        Dim AmmyyPassword As String
        Dim DateModified As String
        Dim ModifiedBy As Long
        Dim SugarModifiedBy As String
        Dim DateCreated As String
        Dim CreatedBy As Long
        Dim SugarCreatedBy As String
        Dim DateSynchronized As String
        Dim AnyDeskID As String
        Dim AnyDeskPassword As String
        Dim DefaultConnectionType As String
        Dim MacAddress As String
        Dim IpPhoneInfo As String
        ''' <summary>
        ''' UseAccountIP is the only Boolean in the contact record and starts as False.
        ''' </summary>
        Dim UseAccountIP As Boolean
    End Structure

    Public Structure DocumentRevision_struc
        Dim id As String
        Dim change_log As String
        Dim document_id As String
        Dim doc_type As String
        Dim date_entered As String
        Dim created_by As String
        Dim filename As String
        Dim file_ext As String
        Dim file_mime_type As String
        Dim revision As String
        ''' <summary>
        ''' deleted is a String in this record, while Document_struc and every other record type
        ''' here that has the field use an Integer.
        ''' </summary>
        Dim deleted As String
        Dim date_modified As String
    End Structure
    Public Structure Document_struc
        Dim id As String
        Dim MainID As String
        Dim RelationID As String
        Dim NAME As String
        Dim date_entered As String
        Dim date_modified As String
        Dim modified_user_id As String
        Dim created_by As String
        Dim description As String
        Dim deleted As Integer
        Dim assigned_user_id As String
        Dim document_name As String
        Dim doc_type As String
        Dim active_date As String
        Dim status_id As String
        Dim document_revision_id As String
        ''' <summary>
        ''' The revision is held inline as a nested structure, so copying a Document_struc also
        ''' copies its revision fields rather than sharing them.
        ''' </summary>
        Dim DocumentRevision As DocumentRevision_struc
    End Structure

    Public Enum ItemRelation_enum
        Case_e
        Purchase_e
    End Enum

    Public Structure ItemUsed_struc
        Dim id As String
        Dim RelationID As String
        Dim MainID As String
        Dim Name As String
        Dim date_entered As String
        Dim date_modified As String
        Dim modified_user_id As String
        Dim created_by As String
        Dim deleted As Integer
        Dim assigned_user_id As String
        Dim HardwareType As String
        Dim Description As String
        ''' <summary>
        ''' Quantity is a Double, so fractional quantities fit. Cost and Price are strings and need
        ''' converting before any arithmetic.
        ''' </summary>
        Dim Quantity As Double
        Dim Make As String
        Dim SerialNumber1 As String
        Dim SerialNumber2 As String
        Dim Notes As String
        Dim Cost As String
        Dim Price As String
    End Structure
    Public Structure Misc_struc
        Dim id As String
        Dim name As String
        Dim date_entered As String
        Dim date_modified As String
        Dim modified_user_id As String
        Dim created_by As String
        Dim deleted As Integer
        Dim assigned_user_id As String
        Dim value_1 As String
        Dim value_2 As String
        Dim value_3 As String
        Dim AccountID As String
        Dim RelationID As String
    End Structure
    Public Structure PhoneCall_struc
        ''' <summary>
        ''' ID, AccountID and ContactID are Long, while SugarID, SugarAccountID and SugarContactID
        ''' are strings, so a call record carries a numeric and a string id side by side for each.
        ''' </summary>
        Dim ID As Long
        Dim SugarID As String
        Dim Subject As String
        Dim Description As String
        Dim DateCreated As String
        Dim DateModified As String
        Dim ModifiedBy As Long
        Dim SugarModifiedBy As String
        Dim DateSynchronized As String
        Dim CreatedBy As Long
        Dim SugarCreatedBy As String
        Dim DurationHours As Integer
        Dim DurationMinutes As Integer
        Dim DateStart As String
        Dim DateEnd As String
        Dim ParrentType As String
        Dim Status As String
        Dim Direction As String
        Dim AccountID As Long
        Dim SugarAccountID As String
        Dim ContactID As Long
        Dim SugarContactID As String
        Dim DialAs As String
    End Structure

    Public Structure PhoneSystem2_Struc
        Dim id As String
        Dim name As String
        Dim external_ip As String
        Dim fqdn As String
        Dim internal_ip As String
        Dim user_name As String
        Dim user_password As String
    End Structure

    Public Structure Purchase_struc
        Dim id As String
        Dim name As String
        Dim description As String
        Dim account_id_c As String
        Dim invoice_number As String
        Dim order_date As String
        Dim invoice_date As String
        Dim reference As String
        ''' <summary>
        ''' The tax amounts and rates are separate Doubles, and nothing in this record derives Total
        ''' from them; it holds whatever value is stored.
        ''' </summary>
        Dim SubTotal As Double
        Dim GSTValue As Double
        Dim PSTValue As Double
        Dim HSTValue As Double
        Dim GSTRate As Double
        Dim PSTRate As Double
        Dim HSTRate As Double
        Dim Total As Double
        Dim GSTPSTSelected As Integer
    End Structure

    Public Structure Station_Struc
        Dim AccountID As String
        Dim StationAccountRelationID As String
        Dim ID As String
        Dim config_anydesk_auto_update As Integer
        Dim config_anydesk_update As Integer
        Dim config_friendly_name As String
        Dim config_hard_drives As String
        Dim config_hd_auto_clear As Integer
        Dim config_hd_find_drives_auto As Integer
        Dim config_ilo_password As String
        Dim config_ilo_read As Integer
        Dim config_ilo_url As String
        Dim config_ilo_user As String
        Dim config_ilo_version As Integer
        Dim config_process_monitor As String
        Dim config_report_to_server_every As Integer
        Dim config_services_interval As Integer
        Dim config_services_to_monitor As String
        Dim config_account_id_c As String
        Dim config_wu_control As Integer
        Dim config_wu_day As Integer
        Dim config_wu_time As Integer
        Dim reboot_day As Integer
        Dim reboot_time As Integer
        Dim MonitorThisStation As Integer
        Dim AlwaysOn As Integer
        Dim SendToStation As Integer
        Dim name As String
        Dim sfc_run As Integer
        Dim sfc_hour As String
        Dim sfc_minute As String
        Dim sfc_result As String
        ''' <summary>
        ''' sfc_lastrun is a DateTime, so in a new record it defaults to DateTime.MinValue, unlike
        ''' the string dates elsewhere, which default to Nothing.
        ''' </summary>
        Dim sfc_lastrun As DateTime
    End Structure

    Public Structure Task_struc
        Dim id As String
        Dim NAME As String
        Dim date_entered As String
        Dim date_modified As String
        Dim modified_user_id As String
        Dim created_by As String
        Dim description As String
        Dim deleted As Integer
        Dim assigned_user_id As String
        Dim STATUS As String
        Dim date_due_flag As Integer
        Dim date_due As String
        Dim date_start_flag As Integer
        Dim date_start As String
        Dim parent_type As String
        Dim parent_id As String
        Dim contact_id As String
        Dim priority As String
    End Structure

    Public Structure Tracker_struc
        Dim id As String
        Dim name As String
        Dim description As String
        Dim deleted As Integer
        Dim active As Integer
        Dim expiration_date As String
        Dim start_date As String
        Dim account_id_c As String
        Dim account_id1_c As String
        Dim acase_id_c As String
        Dim gr_purchases_id_c As String
        Dim entry_type As String
    End Structure

    ''' <summary>
    ''' Reads a delimited text file (quoted fields allowed) into dt. Unless bFirstLineIsData, the
    ''' first line is the header and is skipped. False when the file cannot be read.
    ''' </summary>
    Public Function CsvFileToDataTable(ByVal sPath As String, ByRef dt As DataTable, ByVal sDelimiter As String, ByVal bFirstLineIsData As Boolean) As Boolean
        CsvFileToDataTable = False
        Try
            ' A new table replaces whatever dt held. After a failure the caller gets the rows read
            ' before the bad line, not its old table.
            dt = New DataTable
            ' The parser holds the open file, and the Using block closes it even when a line
            ' throws.
            Using parser As New FileIO.TextFieldParser(sPath)
                parser.SetDelimiters(sDelimiter)
                parser.HasFieldsEnclosedInQuotes = True
                ' The EndOfData check lets an empty file through with no header read, and the
                ' result is True with an empty table.
                If Not bFirstLineIsData AndAlso Not parser.EndOfData Then parser.ReadLine()
                Do Until parser.EndOfData
                    ' TextFieldParser skips blank lines. A line it cannot split throws
                    ' MalformedLineException, which ends the read with False.
                    Dim sFields() As String = parser.ReadFields()
                    ' Columns grow to the widest row seen so far and take the default names
                    ' Column1, Column2 and so on. For example, rows "a,b" then "c,d,e" give three
                    ' columns, and the first row's third cell stays DBNull.
                    Do While dt.Columns.Count < sFields.Length
                        dt.Columns.Add()
                    Loop
                    dt.Rows.Add(sFields)
                Loop
            End Using
            CsvFileToDataTable = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CsvFileToDataTable", ex.Message, Erl)
        End Try
    End Function
End Module
