' Builds a Jet/Access database file in the temp folder and reads and writes it through one shared
' OleDbConnection, dbLocal. VerifyDatabase deletes any old file, has CreateDatabase make an empty
' one with ADOX, opens dbLocal, then builds each table as an ID-only table and adds columns and
' foreign keys by running generated DDL text. The other functions read or write rows on dbLocal,
' so ConnectToDatabase must have opened it first; some of them call it themselves and others
' assume it is already open. A set of helpers turns form or object values into SQL text or DBNull.
' Every function catches its own exceptions and reports failure through a False, zero or empty
' return instead of throwing.
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.Math
Imports System.IO


Public Module modDatabases
    ''' <summary>
    ''' Shared connection. It stays Nothing until ConnectToDatabase receives it ByRef and creates
    ''' it, and almost every query below runs on it.
    ''' </summary>
    Public dbLocal As OleDbConnection
    ''' <summary>
    ''' Computed once when the module loads, from the TEMP environment variable. VerifyDatabase
    ''' deletes and recreates this same file.
    ''' </summary>
    Public gsDatabasePath As String = Environ("temp").ToString & "\GarvaLia_Report.mdb"
    ''' <summary>
    ''' Module name passed to WriteToErrorLog so logged errors show where they came from.
    ''' </summary>
    Private msModuleName As String = "modDatabases"

    ''' <summary>
    ''' DataTypeName and AddColumnToTable map these values to Jet SQL type names. DOUBLE_e has no
    ''' case in DataTypeName, so AddColumnToTable writes DOUBLE itself.
    ''' </summary>
    Public Enum AccessDataType_e
        AUTONUMBER_e
        BYTE_e
        CURRENCY_e
        DATETIME_e
        INTEGER_e
        LONG_e
        MEMO_e
        SINGLE_e
        TEXT_e
        YESNO_e
        DOUBLE_e
    End Enum

    ''' <summary>
    ''' Plain value type. Position, title and duration are held as strings, not numbers.
    ''' </summary>
    Public Structure Track_struc
        Public ID As Long
        Public tblAlbums_ID As Long
        Public Track_Position As String
        Public Track_Title As String
        Public Track_Duration As String
    End Structure


    ''' <summary>
    ''' Rebuilds the schema from scratch on every call. Tables are created before the columns and
    ''' foreign keys that refer to them, so the order of the blocks below matters. The result only
    ''' reports whether the sequence ran without an exception, because the Boolean returned by each
    ''' Create/Add call is ignored.
    ''' </summary>
    Public Function VerifyDatabase() As Boolean
        Dim bReturn As Boolean = False
        Try
            If File.Exists(gsDatabasePath) Then

                Try
                    ' If the delete fails, only the message is printed. CreateDatabase then finds
                    ' the file still there and returns True without creating anything, so the DDL
                    ' below runs against the old file.
                    File.Delete(gsDatabasePath)
                Catch ex As Exception
                    Debug.Print(ex.Message)
                End Try

            End If

            'Write the data base
            CreateDatabase(gsDatabasePath)
            Dim sTable As String = ""

            ' ConnectToDatabase returns True at once if dbLocal is already open, whatever file it
            ' points to.
            If ConnectToDatabase(dbLocal, "") Then
                'OK
            Else
                Return bReturn
            End If

            ' CreateAccessTable gives each table an autonumber primary key named ID. The columns
            ' below are added one ALTER TABLE at a time.
            sTable = "tblCase"
            CreateAccessTable(sTable)
            ' The "(250)" extra is appended after the type, producing TEXT (250).
            AddColumnToTable(sTable, "Customer", AccessDataType_e.TEXT_e, "(250)")
            AddColumnToTable(sTable, "Address", AccessDataType_e.TEXT_e, "(250)")
            AddColumnToTable(sTable, "City", AccessDataType_e.TEXT_e, "(250)")
            AddColumnToTable(sTable, "Telephone", AccessDataType_e.TEXT_e, "(250)")
            AddColumnToTable(sTable, "SmallDescription", AccessDataType_e.TEXT_e, "(250)")
            AddColumnToTable(sTable, "WhoCalled", AccessDataType_e.TEXT_e, "(250)")
            AddColumnToTable(sTable, "ServiceDate", AccessDataType_e.DATETIME_e, "")
            AddColumnToTable(sTable, "CallNumber", AccessDataType_e.TEXT_e, "(250)")

            sTable = "tblEntries"
            CreateAccessTable(sTable)
            AddColumnToTable(sTable, "tblCase_ID", AccessDataType_e.LONG_e, "")
            AddColumnToTable(sTable, "EntryDate", AccessDataType_e.DATETIME_e, "")
            AddColumnToTable(sTable, "EntryUser", AccessDataType_e.TEXT_e, "(250)")
            AddColumnToTable(sTable, "EntryText", AccessDataType_e.MEMO_e, "")
            AddColumnToTable(sTable, "IsMaterial", AccessDataType_e.INTEGER_e, "")
            ' Runs after both tables exist. With cascade on, deleting a tblCase row removes its
            ' tblEntries rows, and changing a case ID updates them. Jet matches field names
            ' without regard to case, so "id" refers to the ID key.
            AddRelationshipToDatabase(sTable, "tblCase", "Cases_To_Entries_Relation", "tblCase_ID", "id", True, True)

            sTable = "tblMaterial"
            CreateAccessTable(sTable)
            AddColumnToTable(sTable, "tblCase_ID", AccessDataType_e.LONG_e, "")
            AddColumnToTable(sTable, "Quantity", AccessDataType_e.DOUBLE_e, "")
            AddColumnToTable(sTable, "Material", AccessDataType_e.TEXT_e, "(250)")
            AddColumnToTable(sTable, "SerialNumber", AccessDataType_e.TEXT_e, "(250)")
            AddRelationshipToDatabase(sTable, "tblCase", "Cases_To_Material_Relation", "tblCase_ID", "ID", True, True)

            bReturn = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "VerifyDatabase", ex.Message, Erl)
        End Try

        Return bReturn

    End Function

    ''' <summary>
    ''' Jet DDL is used here without a rename statement, so the field is renamed in three steps: add
    ''' the new column, copy the values, drop the old column. The copy must come before the drop or
    ''' the data is lost. No transaction is used, so a failure part way leaves the earlier steps in
    ''' place. The function has no As clause, so it returns the Boolean as an Object. It needs
    ''' dbLocal to be open already.
    ''' </summary>
    Public Function RenameFieldInTable(ByVal TableName As String, ByVal OldFieldName As String, ByVal NewFieldName As String, ByVal MyDataType As AccessDataType_e, Optional ByVal sExtra As String = "")
        Dim bReturn As Boolean = False
        Try

            Using oCmd As New OleDbCommand
                oCmd.Connection = dbLocal

                oCmd.CommandText = "ALTER TABLE [" & TableName & "] ADD COLUMN " & NewFieldName & " " & DataTypeName(MyDataType) & " " & sExtra
                oCmd.ExecuteNonQuery()

                oCmd.CommandText = "UPDATE [" & TableName & "] SET [" & TableName & "].[" & NewFieldName & "] = [" & TableName & "].[" & OldFieldName & "]"
                oCmd.ExecuteNonQuery()

                oCmd.CommandText = "ALTER TABLE [" & TableName & "] DROP COLUMN [" & OldFieldName & "]"
                oCmd.ExecuteNonQuery()

                bReturn = True
            End Using


        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Returns the Jet type keyword for an enum value. Any value without a case, such as DOUBLE_e,
    ''' gives an empty string. AUTONUMBER_e also makes the column the primary key.
    ''' </summary>
    Public Function DataTypeName(ByVal MyType As AccessDataType_e) As String
        Dim sTypeName As String = ""
        Try
            Select Case MyType
                Case AccessDataType_e.AUTONUMBER_e
                    sTypeName = "COUNTER PRIMARY KEY"
                Case AccessDataType_e.BYTE_e
                    sTypeName = "BYTE"
                Case AccessDataType_e.CURRENCY_e
                    sTypeName = "CURRENCY"
                Case AccessDataType_e.DATETIME_e
                    sTypeName = "DATETIME"
                Case AccessDataType_e.INTEGER_e
                    sTypeName = "INTEGER"
                Case AccessDataType_e.LONG_e
                    sTypeName = "LONG"
                Case AccessDataType_e.MEMO_e
                    sTypeName = "MEMO"
                Case AccessDataType_e.SINGLE_e
                    sTypeName = "SINGLE"
                Case AccessDataType_e.TEXT_e
                    sTypeName = "TEXT"
                Case AccessDataType_e.YESNO_e
                    sTypeName = "YESNO"
            End Select


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DataTypeName", ex.Message, Erl)
        End Try
        Return sTypeName
    End Function

    Public Function ReturnFullSQLFromCommand(ByVal MyCommand As OleDbCommand) As String
        Dim sReturn As String = ""
        Dim sSQL As String
        Try
            sSQL = MyCommand.CommandText
            For Each p As OleDbParameter In MyCommand.Parameters
                sSQL = sSQL.Replace(p.ParameterName, CStr(ObjectToDatabase(p.Value, False, True)))
            Next
            ' Collapses each pair of double quotes into one before returning.
            sReturn = sSQL.Replace("""""", """")

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReturnFullSQLFromCommand", ex.Message, Erl)
        End Try
        Return sReturn
    End Function

    ''' <summary>
    ''' The checks run in a fixed order, and the first match wins. Nothing comes first, then numbers
    ''' (returned unchanged), then empty strings (treated like Nothing), then dates (formatted
    ''' text), then other text with each ' doubled. Because IsNumeric runs before IsDate, a string
    ''' like "12" comes back as-is. If both quoting flags are set, single quotes win over double
    ''' quotes.
    ''' </summary>
    Public Function ObjectToDatabase(ByVal oValue As Object, Optional ByVal AddSingleQuotesIfString As Boolean = False, Optional ByVal DoubleQuoteStrings As Boolean = False, Optional ByVal DoubleQuoteBlanks As Boolean = False) As Object
        Dim oReturn As Object = Nothing
        Try
            If oValue Is Nothing Then
                If DoubleQuoteBlanks Then
                    ' With DoubleQuoteBlanks set, a blank value becomes a quoted-empty literal
                    ' instead of an empty string.
                    oReturn = """"""""
                Else
                    oReturn = ""
                End If
            Else
                If IsNumeric(oValue) Then
                    oReturn = oValue
                Else
                    If oValue = "" Then
                        If DoubleQuoteBlanks Then
                            oReturn = """"""""
                        Else
                            oReturn = ""
                        End If

                    Else
                        If IsDate(oValue) Then
                            ' The format is fixed and independent of culture, so the text sorts
                            ' and compares the same on any machine.
                            oReturn = Format(oValue, "yyyy-MM-dd HH:mm:ss")
                        Else
                            If AddSingleQuotesIfString Then
                                oReturn = "'" + oValue.ToString.Replace("'", "''") + "'"
                            Else
                                If DoubleQuoteStrings Then
                                    oReturn = """" + oValue.ToString.Replace("'", "''") + """"
                                Else
                                    oReturn = oValue.ToString.Replace("'", "''")
                                End If
                            End If
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AddSingleQuotesIfString", ex.Message, Erl)
        End Try
        Return oReturn
    End Function

    ''' <summary>
    ''' Looks up a company's credit account by exact name. OleDb binds parameters by position, not
    ''' by name, so the order of AddWithValue calls must match the order of placeholders in the SQL.
    ''' If several rows match, the last one read wins. No match or an error gives "". Needs dbLocal
    ''' to be open.
    ''' </summary>
    Public Function AccountNumberFromName(ByVal sName As String) As String
        Dim sReturn As String = ""
        Dim cmdData As New OleDbCommand
        Dim drFound As OleDbDataReader

        Try
            Dim sSQL As String = ""
            sSQL = sSQL & " SELECT tblCompanies.*  "
            sSQL = sSQL & " FROM tblCompanies  "

            sSQL = sSQL & " WHERE (((tblCompanies.Company_Name)=@Company_Name )) "

            cmdData = New OleDbCommand(sSQL, dbLocal)
            cmdData.Parameters.AddWithValue("@Company_Name", sName)
            drFound = cmdData.ExecuteReader

            If drFound.HasRows Then
                While drFound.Read
                    sReturn = drFound.Item("Credit_Account").ToString
                End While
            End If

        Catch ex As Exception
            Debug.Print(ex.Message)
        Finally
            ' The reader is only assigned once ExecuteReader succeeds, so the Nothing check covers
            ' a failure before that point.
            If drFound IsNot Nothing Then drFound.Close()
            cmdData.Dispose()
            cmdData = Nothing
            drFound = Nothing
        End Try
        Return sReturn
    End Function

    ''' <summary>
    ''' Blank, whitespace-only or literal "NULL" input becomes DBNull. Anything else is returned
    ''' untrimmed. A Nothing argument throws on Trim, which is caught, and the initial DBNull is
    ''' returned.
    ''' </summary>
    Public Function StringToDB(ByVal sString As String) As Object
        Dim oReturn As Object = DBNull.Value

        Try
            If sString.Trim = "" Or sString.Trim = "NULL" Then
                oReturn = DBNull.Value
            Else
                oReturn = sString
            End If

        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        Return oReturn

    End Function

    ''' <summary>
    ''' IsDate accepts a Date or a string that parses as one under the current culture. Anything
    ''' else, including Nothing, gives DBNull for a parameter value.
    ''' </summary>
    Public Function DateToDB(ByVal oDate As Object) As Object
        Dim oReturn As Object = DBNull.Value

        Try
            If IsDate(oDate) Then
                oReturn = CType(oDate, Date)
            Else
                oReturn = DBNull.Value
            End If

        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        Return oReturn

    End Function

    ''' <summary>
    ''' MyDB is ByRef, so when it is Nothing the caller's variable (usually dbLocal) gets the new
    ''' connection. An already open connection returns True without looking at the path. A missing
    ''' file returns False and leaves the connection closed.
    ''' </summary>
    Public Function ConnectToDatabase(ByRef MyDB As OleDbConnection, Optional ByVal MyDatabasePath As String = "") As Boolean
        Dim bReturn As Boolean = False

        Try
            If MyDB Is Nothing Then MyDB = New OleDb.OleDbConnection
            If MyDB.State = ConnectionState.Open Then
                bReturn = True
                Return bReturn
            End If

            'Try to open it
            If MyDatabasePath = "" Then MyDatabasePath = modDatabases.gsDatabasePath

            If File.Exists(MyDatabasePath) Then
                ' The connection string can only be set while the connection is closed. The
                ' open-state check above guarantees that here.
                MyDB.ConnectionString = "PROVIDER=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & MyDatabasePath
                MyDB.Open()
                bReturn = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ConnectToDatabase", ex.Message, Erl)
        End Try

        Return bReturn
    End Function

    ''' <summary>
    ''' Returns text ready to paste into SQL, not a parameter value. Blank input becomes the bare
    ''' keyword NULL. Otherwise the value is trimmed, each ' is doubled, and it is optionally
    ''' wrapped: " O'Neil " becomes 'O''Neil'. Input that is already "NULL" also stays unquoted.
    ''' Nothing input throws on ToString and returns DBNull.
    ''' </summary>
    Public Function FormToDatabase(ByVal oValueToPass As Object, Optional ByVal bEncloseInSingleQuotes As Boolean = True) As Object
        Dim oReturn As Object = DBNull.Value
        Try
            If oValueToPass.ToString.Trim = "" Then
                oReturn = "NULL"
            Else
                oReturn = oValueToPass.ToString.Replace("'", "''").Trim
            End If
            If oReturn = "NULL" Then
                'Do nothing
            Else
                If bEncloseInSingleQuotes Then
                    oReturn = "'" & oReturn & "'"
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FormToDatabase", ex.Message, Erl)
        End Try

        Return oReturn
    End Function

    ''' <summary>
    ''' Matches one company and an exact date-time, down to the second. Returns the ID of the last
    ''' matching row, or 0 if there is no match or an error.
    ''' </summary>
    Public Function GetIDOfEntry(ByVal CompanyID As Long, ByVal dDate As Date) As Long
        Dim lReturn As Long = 0
        Dim cmdData As New OleDbCommand
        Dim drFound As OleDbDataReader

        Try
            Dim sSQL As String = ""
            sSQL = sSQL & " SELECT * "
            sSQL = sSQL & " FROM tblAccountingSummary  "

            ' The #...# Jet date literal is formatted with the invariant culture so the separators
            ' do not depend on the machine's regional settings.
            sSQL = sSQL & " WHERE (((tblAccountingSummary.tblCompanies_ID) = " & CompanyID & ") AND ((tblAccountingSummary.Entry_Date) = #" & dDate.ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "#)) "

            cmdData = New OleDbCommand(sSQL, dbLocal)
            drFound = cmdData.ExecuteReader

            If drFound.HasRows Then
                While drFound.Read
                    lReturn = MakeZeroIfNull(drFound("ID").ToString)
                End While
            End If

        Catch ex As Exception
            Debug.Print(ex.Message)
        Finally
            If drFound IsNot Nothing Then drFound.Close()
            cmdData.Dispose()
            cmdData = Nothing
            drFound = Nothing
        End Try

        Return lReturn
    End Function

    ''' <summary>
    ''' Returns True only when the stored version equals the running assembly version. On a mismatch
    ''' it rebuilds the database and records the new version, but still returns False for that call.
    ''' </summary>
    Public Function VerifyApplicationVersion() As Boolean
        Dim bReturn As Boolean = False
        Dim cmdData As New OleDbCommand
        Dim drFound As OleDbDataReader

        Try

            ' If dbLocal is not open, GetApplicationVersion fails inside its own handler and
            ' returns "". That counts as a mismatch and triggers the rebuild.
            If My.Application.Info.Version.ToString = GetApplicationVersion() Then
                bReturn = True
            Else
                VerifyDatabase()

                If RecordMyApplicationVersion() = True Then
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "VerifyApplicationVersion", ex.Message, Erl)
        Finally
            cmdData.Dispose()
            cmdData = Nothing
            drFound = Nothing
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' ID is passed ByVal, so the value set inside the loop never reaches the caller. For that
    ''' reason RecordMyApplicationVersion queries MAX(ID) separately. With several rows, the last
    ''' one read supplies the version.
    ''' </summary>
    Public Function GetApplicationVersion(Optional ByVal ID As Long = 0) As String
        Dim sReturn As String = ""
        Dim cmdData As New OleDbCommand
        Dim drFound As OleDbDataReader

        Try
            Dim sSQL As String = ""
            sSQL = sSQL & " SELECT * "
            sSQL = sSQL & " FROM tblVersion  "

            cmdData = New OleDbCommand(sSQL, dbLocal)
            drFound = cmdData.ExecuteReader

            If drFound.HasRows Then
                While drFound.Read
                    ID = MakeZeroIfNull(drFound("ID").ToString)
                    sReturn = MakeBlankIfNull(drFound("MyVersion").ToString)
                End While
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "GetApplicationVersion", ex.Message, Erl)
        Finally
            If drFound IsNot Nothing Then drFound.Close()
            cmdData.Dispose()
            cmdData = Nothing
            drFound = Nothing
        End Try
        Return sReturn

    End Function

    Public Function RecordMyApplicationVersion() As Boolean
        Dim bReturn As Boolean = False

        Dim cmdExec As New OleDbCommand
        Try

            Dim lReturn As Long = 0
            Dim bNewEntry As Boolean = (GetApplicationVersion(lReturn) = "")
            Dim sSQL As String = ""
            If bNewEntry Then
                sSQL = sSQL & " INSERT INTO tblVersion "
                sSQL = sSQL & "  ([MyVersion] )"
                sSQL = sSQL & " VALUES (@MyVersion) "
            Else
                ' A separate command is needed because the ByVal ID of GetApplicationVersion
                ' cannot hand back the row's ID.
                Using cmdID As New OleDbCommand("SELECT MAX([ID]) FROM tblVersion", dbLocal)
                    lReturn = MakeZeroIfNull(cmdID.ExecuteScalar)
                End Using
                sSQL = sSQL & " UPDATE tblVersion SET "
                sSQL = sSQL & " [MyVersion] = @MyVersion "
                sSQL = sSQL & " WHERE [ID]  =  " & lReturn & "  "
            End If

            cmdExec = New OleDbCommand(sSQL, dbLocal)
            ' The version string is bound as a parameter, so dots and other characters need no
            ' escaping.
            cmdExec.Parameters.AddWithValue("@MyVersion", My.Application.Info.Version.ToString)

            cmdExec.ExecuteNonQuery()

            If bNewEntry Then
                ' Reuses the same command, and so the same connection, because Jet scopes
                ' @@IDENTITY to the connection that ran the insert.
                lReturn = GetIdFromCommand(cmdExec)
            End If

            If lReturn > 0 Then bReturn = True

        Catch ex As Exception
            ' This error is logged under the name "SaveMyCompany".
            WriteToErrorLog(msModuleName, "SaveMyCompany", ex.Message, Erl)
            bReturn = False
        Finally
            cmdExec.Dispose()
            cmdExec = Nothing
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Overwrites CommandText on the command it is given, so the caller cannot re-run its original
    ''' statement afterwards. The command is late-bound as Object. The value is held in a String and
    ''' converted to Long on return, which gives 0 on failure.
    ''' </summary>
    Public Function GetIdFromCommand(ByRef MyCommand As Object) As Long
        Dim lReturn As String = CStr(0)

        Try

            Dim sSQL As String = "Select @@Identity"
            MyCommand.CommandText = sSQL
            lReturn = MakeZeroIfNull(MyCommand.ExecuteScalar)

        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        Return lReturn
    End Function

    ''' <summary>
    ''' Clears the rows but keeps the columns, so Fill adds fresh rows into the existing schema. An
    ''' ID of 0 or less loads every company, and a positive ID filters to that one row. Returns True
    ''' only when the connection opened and the fill finished.
    ''' </summary>
    Public Function CompaniesToDataTable(ByRef dt As DataTable, Optional ByVal ID As Long = 0) As Boolean
        Dim bReturn As Boolean = False
        Dim cmdData As New OleDbCommand
        Dim drFound As OleDbDataReader

        Try

            If ConnectToDatabase(dbLocal, "") Then
                dt.Rows.Clear()

                Dim sSQL As String = ""
                sSQL = sSQL & " SELECT tblCompanies.*  "
                sSQL = sSQL & " FROM tblCompanies  "
                If ID > 0 Then
                    sSQL = sSQL & " WHERE ID = " & ID
                End If

                cmdData = New OleDbCommand(sSQL, dbLocal)
                Using da As New OleDbDataAdapter(cmdData)
                    da.Fill(dt)
                End Using
                bReturn = True
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        Finally
            cmdData.Dispose()
            cmdData = Nothing
            drFound = Nothing
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' The default of -1 means all rows. Unlike CompaniesToDataTable, ID 0 here is a real filter.
    ''' The table name is pasted into the SQL as given.
    ''' </summary>
    Public Function EntriesToDataTable(ByRef dt As DataTable, ByVal sTableName As String, Optional ByVal ID As Long = -1) As Boolean
        Dim bReturn As Boolean = False
        Dim cmdData As New OleDbCommand
        Dim drFound As OleDbDataReader

        Try

            If ConnectToDatabase(dbLocal, "") Then
                dt.Rows.Clear()

                Dim sSQL As String = ""
                sSQL = sSQL & " SELECT " & sTableName & ".*  "
                sSQL = sSQL & " FROM " & sTableName & "  "
                If ID >= 0 Then
                    sSQL = sSQL & " WHERE ID = " & ID
                End If

                cmdData = New OleDbCommand(sSQL, dbLocal)
                Using da As New OleDbDataAdapter(cmdData)
                    da.Fill(dt)
                End Using
                bReturn = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "EntriesToDataTable", ex.Message, Erl)
        Finally
            cmdData.Dispose()
            cmdData = Nothing
            drFound = Nothing
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Creates a table with only an autonumber ID primary key; AddColumnToTable adds the rest.
    ''' Creating a table that already exists throws, which is caught, and returns False. If both
    ''' MyDatabase and dbLocal are Nothing, the connection created by ConnectToDatabase goes to the
    ''' local copy only, not back to dbLocal.
    ''' </summary>
    Public Function CreateAccessTable(ByVal sTableName As String, Optional ByVal MyDatabase As OleDbConnection = Nothing) As Boolean
        Dim bReturn As Boolean = False
        Try
            If MyDatabase Is Nothing Then MyDatabase = dbLocal

            If ConnectToDatabase(MyDatabase, "") Then

                Using oSQL As New OleDbCommand
                    oSQL.Connection = MyDatabase

                    Dim sSQL As String = ""
                    sSQL = sSQL & " CREATE TABLE " & sTableName & " "

                    sSQL = sSQL & " ( "
                    sSQL = sSQL & " ID COUNTER PRIMARY KEY "
                    sSQL = sSQL & " ) "

                    oSQL.CommandText = sSQL
                    oSQL.ExecuteNonQuery()
                    bReturn = True
                End Using
            End If

        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        Return bReturn
    End Function


    ''' <summary>
    ''' Does not call ConnectToDatabase, so the connection must already be open. DOUBLE_e and MEMO_e
    ''' ignore sExtra, and every other type appends it after the type name.
    ''' </summary>
    Public Function AddColumnToTable(ByVal sTable As String, ByVal sFieldName As String, ByVal DataType As AccessDataType_e, Optional ByVal sExtra As String = "", Optional ByVal MyDatabase As OleDbConnection = Nothing) As Boolean
        Dim bReturn As Boolean = False
        Try
            If MyDatabase Is Nothing Then MyDatabase = dbLocal

            Using oSQL As New OleDb.OleDbCommand
                oSQL.Connection = MyDatabase
                Dim sSQL As String = ""
                Select Case DataType
                    Case AccessDataType_e.DOUBLE_e
                        sSQL = sSQL & " ALTER TABLE " & sTable & " ADD COLUMN " & sFieldName & " DOUBLE "
                    Case AccessDataType_e.MEMO_e
                        sSQL = sSQL & " ALTER TABLE " & sTable & " ADD COLUMN " & sFieldName & " memo "
                    Case Else
                        sSQL = sSQL & " ALTER TABLE " & sTable & " ADD COLUMN " & sFieldName & " " & DataTypeName(DataType) & " " & sExtra
                End Select

                oSQL.CommandText = sSQL
                oSQL.ExecuteNonQuery()
                bReturn = True
            End Using

        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        Return bReturn

    End Function

    ''' <summary>
    ''' Builds ALTER TABLE ... ADD CONSTRAINT ... FOREIGN KEY ... REFERENCES, with optional cascade
    ''' clauses. For example, the first call in VerifyDatabase runs FOREIGN KEY (tblCase_ID)
    ''' REFERENCES tblCase (id) ON DELETE CASCADE ON UPDATE CASCADE. It always runs on dbLocal. Both
    ''' tables and fields must already exist, or the statement throws and False is returned.
    ''' </summary>
    Public Function AddRelationshipToDatabase(ByVal ForeignTable As String, ByVal ReferenceTable As String, ByVal sRelationshipName As String, ByVal ForeignKeyField As String, ByVal ReferenceField As String, Optional ByVal CascadeDelete As Boolean = False, Optional ByVal CascadeUpdate As Boolean = False, Optional ByVal MyDatabase As OleDbConnection = Nothing) As Boolean
        Dim bReturn As Boolean = False
        Try

            If ConnectToDatabase(dbLocal, "") Then
                Using oSQL As New OleDbCommand
                    oSQL.Connection = dbLocal

                    Dim sSQL As String = ""
                    sSQL = sSQL & " ALTER TABLE " & ForeignTable & " "
                    sSQL = sSQL & " ADD CONSTRAINT " & sRelationshipName & " "
                    sSQL = sSQL & " FOREIGN KEY (" & ForeignKeyField & ") REFERENCES " & ReferenceTable & " (" & ReferenceField & ") "

                    If CascadeDelete Then
                        sSQL = sSQL & " ON DELETE CASCADE "
                    End If
                    If CascadeUpdate Then
                        sSQL = sSQL & " ON UPDATE CASCADE "
                    End If
                    sSQL = sSQL & ";"

                    oSQL.CommandText = sSQL
                    oSQL.ExecuteNonQuery()
                    bReturn = True
                End Using
            End If


        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
        Return bReturn
    End Function

    Private Function AddIndexToTable(ByVal sTable As String, ByVal sFieldName As String, ByVal bUnique As Boolean, ByVal sIndexName As String, Optional ByVal MyDatabase As OleDbConnection = Nothing) As Boolean
        Dim bReturn As Boolean = False
        Try
            If MyDatabase Is Nothing Then MyDatabase = dbLocal
            If ConnectToDatabase(MyDatabase, "") Then
                Using oSQL As New OleDbCommand
                    oSQL.Connection = MyDatabase

                    Dim sSQL As String = ""
                    ' IIf returns "" when bUnique is False, which leaves CREATE INDEX with an
                    ' extra space; Jet accepts that.
                    sSQL = sSQL & " CREATE " & IIf(bUnique, "UNIQUE", "") & " INDEX " & sIndexName & " ON " & sTable & " (" & sFieldName & ") "
                    sSQL = sSQL & "  "

                    oSQL.CommandText = sSQL
                    oSQL.ExecuteNonQuery()
                    bReturn = True
                End Using
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AddIndexToTable", ex.Message, Erl)
        End Try
        Return bReturn
    End Function


    ''' <summary>
    ''' If the file already exists, this returns True without checking its contents. Otherwise ADOX
    ''' creates a new empty database file, and Engine Type=5 selects the Jet 4.0 format.
    ''' </summary>
    Public Function CreateDatabase(Optional ByVal MyDatabasePath As String = "") As Boolean

        Dim bReturn As Boolean = False
        Try
            If MyDatabasePath = "" Then MyDatabasePath = gsDatabasePath
            If File.Exists(MyDatabasePath) Then
                bReturn = True
            Else
                Dim cat As New ADOX.Catalog
                cat.Create("Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & MyDatabasePath & ";" & "Jet OLEDB:Engine Type=5")
                ' The catalog's connection is closed so the new file is not held open when
                ' ConnectToDatabase opens it through OleDb.
                Call cat.ActiveConnection.close

                My.Application.DoEvents()
                cat = Nothing
                bReturn = True
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CreateDatabase", ex.Message, Erl)
        End Try

        Return bReturn
    End Function
    ''' <summary>
    ''' Inserts one selector row per call with Selected set to True. Nothing checks for existing
    ''' rows, so a second run adds duplicates. Returns True even when individual inserts fail,
    ''' because their results are ignored.
    ''' </summary>
    Public Function PopulatetblFieldSelector() As Boolean
        Dim bReturn As Boolean = False

        Try
            AddTotblFieldSelector("Entry_Date", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("Sales_Total", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("Sales_Interac", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("Sales_Visa", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("Sales_Visa_Mobile", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("Sales_MasterCard", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("Sales_MasterCard_Mobile", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("Sales_Amex", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("Sales_Amex_Mobile", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("Sales_Gift_Card", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("Sales_Gift_Card_Other", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("HST", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("GST", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("TVQ", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("Sales_Net", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("Sales_Product", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("Sales_Non_Product", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("AAAAAA", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("AAAAAA", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("AAAAAA", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("AAAAAA", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("AAAAAA", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("AAAAAA", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("AAAAAA", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("AAAAAA", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("AAAAAA", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("AAAAAA", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("AAAAAA", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("AAAAAA", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("AAAAAA", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("AAAAAA", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("AAAAAA", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("AAAAAA", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("AAAAAA", "AAAAA", "AAAAA", True)
            AddTotblFieldSelector("AAAAAA", "AAAAA", "AAAAA", True)

            bReturn = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "PopulatetblFieldSelector", ex.Message, Erl)
        End Try

        Return bReturn
    End Function
    Public Function AddTotblFieldSelector(ByVal Field_Name As String, ByVal English_Description As String, ByVal French_Description As String, ByVal Selected As Boolean) As Boolean
        Dim bReturn As Boolean = False

        Dim cmdExec As New OleDbCommand
        Try

            Dim sSQL As String = ""

            sSQL = sSQL & " INSERT INTO tblFieldSelector "
            sSQL = sSQL & "  ([Field_Name], [English_Description], [French_Description], [Selected] )"
            sSQL = sSQL & " VALUES (@Field_Name, @English_Description, @French_Description, @Selected) "

            cmdExec = New OleDbCommand(sSQL, dbLocal)
            cmdExec.Parameters.AddWithValue("@Field_Name", Field_Name)
            cmdExec.Parameters.AddWithValue("@English_Description", English_Description)
            cmdExec.Parameters.AddWithValue("@French_Description", French_Description)
            cmdExec.Parameters.AddWithValue("@Selected", Selected)

            cmdExec.ExecuteNonQuery()

            Dim lReturn As Long = GetIdFromCommand(cmdExec)
            If lReturn > 0 Then bReturn = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AddTotblFieldSelector", ex.Message, Erl)
            bReturn = False
        Finally
            cmdExec.Dispose()
            cmdExec = Nothing
        End Try

        Return bReturn
    End Function

End Module
