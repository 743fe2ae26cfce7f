Imports System.Net
Imports System.Net.Security
Imports System.Collections.Specialized
Imports System.Security.Cryptography.X509Certificates

''' <summary>
''' All SQL goes to the PHP service of the SugarCRM server, https://gsWebService/sugarcrm/rest/.
''' </summary>
Module modREST
    Private msModuleName As String = "modREST"

    Private Function MyWebService() As WebService_class
        Return New WebService_class(gsWebService, goSecurityProtocolType)
    End Function

    ''' <summary>
    ''' Posts the values to one page of the service and returns its reply.
    ''' </summary>
    Private Function RESTPost(ByVal sPage As String, ByVal nvcParameters As NameValueCollection) As String
        Dim oService As WebService_class = MyWebService()
        Using wc As New WebClient
            Dim bResult As Byte() = wc.UploadValues("https://" & oService.WebServicePath & "/" & oService.WebServiceSubFolder & "/" & sPage, "POST", nvcParameters)
            Return (New System.Text.UTF8Encoding).GetString(bResult)
        End Using
    End Function

    Public Function RESTBigGet(ByVal sSQL As String) As DataTable
        Return MyWebService.BigGet(sSQL)
    End Function

    Public Function RESTGet(ByVal sSQL As String) As DataTable
        Return MyWebService.BigGet(sSQL)
    End Function

    ''' <summary>
    ''' Returns the new row's auto-increment id, "0" for a table without one; "-1" when it failed.
    ''' </summary>
    Public Function RESTInsert(ByVal sTable As String, ByVal nvcFields As NameValueCollection) As String
        RESTInsert = "-1"
        Try
            Dim nvc As New NameValueCollection(nvcFields)
            nvc.Add("sTable", sTable)
            RESTInsert = RESTPost("insert.php", nvc)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RESTInsert", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Returns the number of rows matched by sIdField = sIdValue, "0" when it failed.
    ''' </summary>
    Public Function RESTUpdate(ByVal sTable As String, ByVal sIdValue As String, ByVal nvcFields As NameValueCollection, ByVal sIdField As String) As String
        RESTUpdate = "0"
        Try
            Dim nvc As New NameValueCollection(nvcFields)
            nvc.Add("sTable", sTable)
            nvc.Add("sIdField", sIdField)
            nvc.Add("sIdValue", sIdValue)
            RESTUpdate = RESTPost("update.php", nvc)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RESTUpdate", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Returns "1" when the statement ran, "0" when it failed.
    ''' </summary>
    Public Function RESTExecuteStatement(ByVal sSQL As String) As String
        RESTExecuteStatement = "0"
        Try
            Dim nvc As New NameValueCollection
            nvc.Add("sSQL", sSQL)
            RESTExecuteStatement = RESTPost("statement.php", nvc)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RESTExecuteStatement", ex.Message, Erl())
        End Try
    End Function

    Public Function RESTUpdateFromQuery(ByVal sSQL As String) As String
        Return RESTExecuteStatement(sSQL)
    End Function

    ''' <summary>
    ''' Fills the combo with one ComboItem_class per row of the table, sorted by its text.
    ''' </summary>
    Public Function Rest_PopulateComboBox(ByVal cbo As Object, ByVal sTable As String, ByVal sIdField As String, ByVal sTextField As String) As Boolean
        Return Rest_PopulateComboBoxWithWhereClause(cbo, sTable, sIdField, sTextField, "", "")
    End Function

    ''' <summary>
    ''' sValue comes quoted by the caller, as an SQL literal.
    ''' </summary>
    Public Function Rest_PopulateComboBoxWithWhereClause(ByVal cbo As Object, ByVal sTable As String, ByVal sIdField As String, ByVal sTextField As String, ByVal sWhereField As String, ByVal sValue As String) As Boolean
        Rest_PopulateComboBoxWithWhereClause = False
        Try
            Dim sSQL As String = "SELECT `" & sIdField & "`, `" & sTextField & "` FROM " & sTable
            If sWhereField <> "" Then sSQL &= " WHERE `" & sWhereField & "` = " & sValue
            sSQL &= " ORDER BY `" & sTextField & "`"
            Dim dt As DataTable = RESTBigGet(sSQL)
            cbo.Items.Clear()
            For Each dr As DataRow In dt.Rows
                cbo.Items.Add(New ComboItem_class(dr(sIdField).ToString, dr(sTextField).ToString))
            Next
            Rest_PopulateComboBoxWithWhereClause = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Rest_PopulateComboBoxWithWhereClause", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' UseDefault (-2) takes the protocol and the flags from the settings.
    ''' </summary>
    Public Function RESTCheck(ByVal oSecurityProtocolType As SecurityProtocolType, ByVal bSecure As TriState, ByVal bAcceptAny As TriState) As Boolean
        RESTCheck = False
        Try
            If oSecurityProtocolType = SecurityProtocolType.SystemDefault Then oSecurityProtocolType = goSecurityProtocolType
            If bAcceptAny <> TriState.UseDefault Then gbCertificateAcceptAny = (bAcceptAny = TriState.True)
            If bSecure <> TriState.UseDefault Then gbWebServiceSecure = (bSecure = TriState.True)
            RESTCheck = New WebService_class(gsWebService, oSecurityProtocolType).Connect()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "RESTCheck", ex.Message, Erl())
        End Try
    End Function

    Public Sub EstablishProperProtocol()
        Try
            If gbWebServiceOverWriteSecurity Then ServicePointManager.SecurityProtocol = goSecurityProtocolType
            ServicePointManager.ServerCertificateValidationCallback = New RemoteCertificateValidationCallback(AddressOf ValidateRemoteCertificate)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "EstablishProperProtocol", ex.Message, Erl())
        End Try
    End Sub

    Public Function ValidateRemoteCertificate(ByVal sender As Object, ByVal certificate As X509Certificate, ByVal chain As X509Chain, ByVal sslPolicyErrors As SslPolicyErrors) As Boolean
        Return gbCertificateAcceptAny OrElse sslPolicyErrors = SslPolicyErrors.None
    End Function

End Module
