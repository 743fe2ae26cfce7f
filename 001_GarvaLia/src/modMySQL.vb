' Opens and checks MySQL connections through the MySql.Data client. ConnectToMySQL reads server,
' user, database name and stored password from the SQL section of the ini file with ReadIni,
' builds a connection string, opens the caller's connection, and always writes the values back
' with WriteIni. MySQLIsConnected calls ConnectToMySQL again whenever a connection is not open,
' and uses the module-level iTries counter, kept across calls, to limit the retries. OpenMyTable
' fills a DataTable through a data adapter on its own short-lived connection, reusing the user and
' password globals, so those hold ini values only after ConnectToMySQL has run. KeepMySQLAlive and
' LoadMyProvider run reader queries on a connection the caller passes in.
Imports System.Windows.Forms
Imports MySql.Data.MySqlClient
Imports System

Module modMySQL

#Region "Declarations"

    ''' <summary>
    ''' These are defaults until ConnectToMySQL overwrites them with ini values; the ReadIni calls
    ''' there pass the same defaults when a key is missing.
    ''' </summary>
    Public gsMySQLDatabasePath As String = "crm-db.example"
    Public gsMySQLDatabaseName As String = "sugarcrm"
    Public gsMySQLDatabaseUser As String = "root"
    Public gsMySQLDatabasePassword As String = "YOUR_DB_PASSWORD"
    Public gsMySQLDatabasePort As String = "3306"
    ''' <summary>
    ''' When True, ConnectToMySQL adds a CertificateFile entry that points at ca-cert.pem in the
    ''' application folder.
    ''' </summary>
    Public gbMySQLEncryption As Boolean = True
    Public gbFixSysLog As Boolean
    Private ModuleNameForErrorReporting As String = "modMySQL"
    ''' <summary>
    ''' Only MySQLIsConnected reads or changes this. Because it keeps its value between calls, the
    ''' number of attempts left depends on earlier calls.
    ''' </summary>
    Private iTries As Integer
#End Region

#Region "Public Functions"

    ''' <summary>
    ''' db is ByRef. A Nothing argument is replaced with a new MySqlConnection, which the caller
    ''' then owns and must close. The result is True only when Open succeeds; any exception is
    ''' logged and gives False.
    ''' </summary>
    Public Function ConnectToMySQL(ByRef db As MySqlConnection) As Boolean
        ' ********************************************************
        ' * Function: ConnectToMySQL                             *
        ' * Part of Project: QuaraVo II                         *
        ' *------------------------------------------------------*
        ' * Purpose: Open the database connection                *
        ' *------------------------------------------------------*
        ' * Variables:                                           *
        ' *   Db (I & O)                                         *
        ' *   Password (I)                                       *
        ' *   DecryptPW (I)                                      *
        ' *------------------------------------------------------*
        ' * Returns: True if successful                          *
        ' ********************************************************

        Dim bRetVal As Boolean = False

        ' The outer Try exists for its Finally, so the ini file is rewritten whether connecting
        ' worked or threw. On a first run this creates the SQL keys from the defaults that ReadIni
        ' returned.
        Try
            Try
                ' Get the DB server
                gsMySQLDatabasePath = ReadIni("SQL", "gsMySQLDatabasePath", "crm-db.example")

                ' Get the name of the DB user
                gsMySQLDatabaseUser = ReadIni("SQL", "gsMySQLDatabaseUser", "root")

                ' Get the name of the DB
                gsMySQLDatabaseName = ReadIni("SQL", "gsMySQLDatabaseName", "sugarcrm")

                ' Get the password
                Dim EncryptedPassword As String
                ' An empty stored value means no password has been saved yet, so the built-in
                ' default is used. Any other value is passed through modProgram.DecryptString
                ' before it goes into the connection string.
                EncryptedPassword = ReadIni("SQL", "gsMySQLDatabasePassword", "")
                If EncryptedPassword = "" Then
                    ' Write this password to the ini file
                    gsMySQLDatabasePassword = "YOUR_DB_PASSWORD"
                Else
                    ' Do this password and encrypt it then rewrite it to ini file - it has changed
                    gsMySQLDatabasePassword = modProgram.DecryptString(EncryptedPassword)
                End If

                ' Figure out the connection string
                Dim ConnectionString As String = "Server=" & gsMySQLDatabasePath & ";" &
                           "Uid=" & gsMySQLDatabaseUser & ";" &
                           "Pwd=" & gsMySQLDatabasePassword & ";" &
                           "Database=" & gsMySQLDatabaseName & ";" &
                           "Convert Zero Datetime=True;"
                ' DoubleBackSlashMyPath doubles the backslashes in the certificate path before it
                ' goes into the string. For example, an application folder of C:\App gives
                ' C:\\App\\ca-cert.pem.
                If gbMySQLEncryption Then
                    ConnectionString &= "CertificateFile=" & DoubleBackSlashMyPath(My.Application.Info.DirectoryPath & "\ca-cert.pem") & ";"
                End If

                ' Starting a connection, need to call a disconnection
                If db Is Nothing Then
                    db = New MySqlConnection
                End If

                ' Set the conection
                db.ConnectionString = ConnectionString

                ' Open DB connection
                db.Open()

                bRetVal = True
            Catch ex As Exception
                WriteToErrorLog(ModuleNameForErrorReporting, "ConnectToMySQL", ex.Message, Erl)
                bRetVal = False
            End Try
        Finally

            ' Save the current values into the file.
            WriteIni("SQL", "gsMySQLDatabasePath", gsMySQLDatabasePath)
            WriteIni("SQL", "gsMySQLDatabaseUser", gsMySQLDatabaseUser)
            WriteIni("SQL", "gsMySQLDatabaseName", gsMySQLDatabaseName)
            ' The password is stored through modProgram.EncryptString, the counterpart of the
            ' DecryptString call on the read path. If the body threw before the ini was read,
            ' these lines write whatever the globals hold at that moment.
            WriteIni("SQL", "gsMySQLDatabasePassword", modProgram.EncryptString(gsMySQLDatabasePassword))
        End Try

        Return bRetVal

    End Function

    ''' <summary>
    ''' The parameter is an Object, so any value with a ToString can be passed. A Nothing argument
    ''' throws inside the Try, is logged, and gives an empty string.
    ''' </summary>
    Public Function DoubleBackSlashMyPath(ByVal sPath As Object) As String
        ' ********************************************************
        ' * Function: DoubleBackSlashMyPath                      *
        ' * Part of Project: QuaraVo II                         *
        ' *------------------------------------------------------*
        ' * Purpose: Add doubles to meet mysql requirements      *
        ' *------------------------------------------------------*
        ' * Variables:                                           *
        ' *   sPath (I)                                          *
        ' *------------------------------------------------------*
        ' * Returns: String with adjustmnets made                *
        ' ********************************************************

        Try
            Dim sRetVal As String = ""

            ' substitute double backlash for singles because the format requires this
            sRetVal = sPath.ToString.Replace("\", "\\")

            Return sRetVal
        Catch ex As Exception
            WriteToErrorLog(ModuleNameForErrorReporting, "DoubleBackSlashMyPath", ex.Message, Erl)
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' MyDataTable is ByRef and is replaced with the first table of the filled DataSet. With no
    ''' sSelect, the query is SELECT * over sTableName. The server and database are written into
    ''' this connection string; only the user and password come from the globals.
    ''' </summary>
    Public Function OpenMyTable(ByRef MyDataTable As DataTable, ByVal sTableName As String, Optional ByVal sSelect As String = "") As Boolean
        Dim bRetVal As Boolean = False
        Dim db As New MySqlConnection
        Dim MySQLCommand As New MySqlCommand
        Dim myAdapter As New MySqlDataAdapter
        Try
            Dim sqlDataSet As New DataSet
            Dim sConnectionString As String = "Server=devdb.example;" &
                                              "Uid=" & gsMySQLDatabaseUser & ";" &
                                              "Pwd=" & gsMySQLDatabasePassword & ";" &
                                              "Database=voip;" &
                                              "Convert Zero Datetime=True"
            Dim sQuery As String
            If sSelect = "" Then
                sQuery = "SELECT * FROM " & sTableName & ""
            Else
                sQuery = sSelect
            End If
            db.ConnectionString = sConnectionString
            With MySQLCommand
                .Connection = db
                .CommandText = sQuery
                .CommandType = CommandType.Text
            End With

            myAdapter.SelectCommand = MySQLCommand
            ' Fill opens the closed connection itself and returns it to the closed state
            ' afterwards, so no explicit Open is needed before it.
            myAdapter.Fill(sqlDataSet)
            ' If the query produced no result set, Tables(0) throws. The Catch then returns False
            ' and the caller's MyDataTable stays unchanged.
            MyDataTable = sqlDataSet.Tables(0)
            db.Close()
            bRetVal = True

        Catch ex As Exception
            WriteToErrorLog(ModuleNameForErrorReporting, "OpenMyTable", ex.Message, Erl)
            bRetVal = False
        Finally
            If db.State = ConnectionState.Open Then
                db.Close()
            End If
        End Try
        Return bRetVal

    End Function
    ''' <summary>
    ''' Returns True at once for an open connection. Otherwise it reconnects while iTries stays
    ''' below 5. From a fresh start, iTries goes 1 through 4 with one connect attempt each, and the
    ''' pass that reaches 5 stops and sets it back to 0 for the next call. After a reset to 1, three
    ''' attempts remain.
    ''' </summary>
    Public Function MySQLIsConnected(ByRef MySqlConnection As MySqlConnection) As Boolean
        Dim bRetVal As Boolean = False
        Try
            If MySqlConnection.State = ConnectionState.Open Then
                iTries = 1
                bRetVal = True
            Else
                iTries += 1
                If iTries < 5 Then
                    ' Each failed ConnectToMySQL leads to a recursive call straight away, with no
                    ' delay between attempts. Every attempt also rewrites the ini file in
                    ' ConnectToMySQL's Finally.
                    If ConnectToMySQL(MySqlConnection) Then
                        bRetVal = True
                    Else
                        ' Wait for the connection
                        bRetVal = MySQLIsConnected(MySqlConnection)
                    End If
                Else
                    iTries = 0
                    bRetVal = False
                End If
            End If

        Catch ex As Exception
            ' An exception, for example from reading State on a Nothing connection, is logged and
            ' gives False without touching iTries.
            WriteToErrorLog(ModuleNameForErrorReporting, "MySQLIsConnected", ex.Message, Erl)
            bRetVal = False
        End Try
        Return bRetVal

    End Function

    ''' <summary>
    ''' Puts the dateandtime and Description of the newest entry for provider ID 0 into the two text
    ''' boxes. When no row matches, both boxes keep their current text. The connection must already
    ''' be open.
    ''' </summary>
    Private Sub LoadMyProvider(ByRef MyDateBox As TextBox, ByRef MyAccountBox As TextBox, ByVal MySQLConnection As MySqlConnection)

        Dim MyMySQLReader As MySqlDataReader
        Dim MyMySQLCommand As MySqlCommand

        Try
            Dim MyQueryString As String = ""
            MyQueryString &= " SELECT  `tblentries`.`dateandtime`, "
            MyQueryString &= " `tblproviders`.`ProviderName`, "
            MyQueryString &= " `tblaccounts`.`Description`, "
            MyQueryString &= " `tblproviders`.`ID` "
            MyQueryString &= " FROM `voip`.`tblentries` "
            MyQueryString &= " LEFT JOIN `voip`.`tblaccounts` ON (`tblentries`.`tblaccounts_id` = `tblaccounts`.`ID`) "
            MyQueryString &= " RIGHT JOIN `voip`.`tblproviders` ON (`tblproviders`.`ID` = `tblaccounts`.`tblproviders_id`) "
            MyQueryString &= " WHERE (`tblproviders`.`ID` = 0 ) "
            MyQueryString &= " ORDER BY `tblentries`.`dateandtime` DESC "
            MyQueryString &= " LIMIT 1 "

            ' Create MySQLCommand'
            MyMySQLCommand = New MySqlCommand(MyQueryString, MySQLConnection)
            ' Execute Query and Assign to MySQLReader'
            MyMySQLReader = MyMySQLCommand.ExecuteReader()
            If MyMySQLReader.HasRows Then
                While MyMySQLReader.Read()
                    MyDateBox.Text = MyMySQLReader("dateandtime").ToString
                    MyAccountBox.Text = MyMySQLReader("Description").ToString
                    ' Only the first row is used; LIMIT 1 with the descending dateandtime order
                    ' makes it the latest one.
                    Exit While
                End While
            End If

        Catch ex As Exception
            WriteToErrorLog(ModuleNameForErrorReporting, "LoadMyProvider", ex.Message, Erl)

        Finally
            ' The reader is Nothing when ExecuteReader threw, so it is closed only if it was
            ' created. Closing it frees the connection, which cannot run another command while a
            ' reader is still open on it.
            If MyMySQLReader Is Nothing Then
            Else
                MyMySQLReader.Close()
                MyMySQLReader = Nothing
            End If
            MyMySQLCommand = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' The result only shows whether the connection still answers. It is True when the query
    ''' executes, and False, with a log entry, when it throws, for example on a closed connection.
    ''' </summary>
    Public Function KeepMySQLAlive(ByRef MySqlConnection As MySqlConnection) As Boolean
        Dim bRetVal As Boolean = False
        Dim MyMySQLCommand As New MySqlCommand
        Dim MyMySQLReader As MySqlDataReader
        Try


            Dim QueryString As String = ""
            QueryString &= "SELECT * "
            QueryString &= "FROM tblConnectionAttempts "
            QueryString &= "WHERE  (((tblConnectionAttempts.ClientID)='')) "
            QueryString &= "ORDER BY tblConnectionAttempts.AttemptMadeAt DESC;"

            ' Create MySQLCommand'
            MyMySQLCommand = New MySqlCommand(QueryString, MySqlConnection)
            ' Execute Query and Assign to MySQLReader'
            MyMySQLReader = MyMySQLCommand.ExecuteReader()

            If MyMySQLReader.HasRows Then

            End If

            ' This point is reached only when ExecuteReader did not throw; the rows that came back
            ' do not affect the result.
            bRetVal = True
        Catch ex As Exception
            WriteToErrorLog(ModuleNameForErrorReporting, "KeepMySQLAlive", ex.Message, Erl)
            bRetVal = False
        Finally
            If MyMySQLReader Is Nothing Then
            Else
                ' Close comes before Dispose so the connection is released before the next command
                ' runs on it.
                MyMySQLReader.Close()
                MyMySQLReader.Dispose()
                MyMySQLReader = Nothing
            End If
            MyMySQLCommand.Dispose()
            MyMySQLCommand = Nothing
        End Try
        Return bRetVal
    End Function

#End Region

#Region "Private Functions"

#End Region

End Module
