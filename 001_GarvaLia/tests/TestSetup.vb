' Points the program's settings at the stand-in server that stubs/services.sh starts, as the start command's settings file does.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module TestSetup
    Private mbProtocol As Boolean

    Public Sub UseStandIn()
        gsWebService = "127.0.0.1:" & If(Environment.GetEnvironmentVariable("GARVALIA_PORT"), "8443")
        gsPhoneIP = "127.0.0.1:" & PhonePort()
        gsIniFilePath = IO.Path.Combine(IO.Path.GetTempPath, "garvalia-tests-" & PhonePort() & ".ini")
        WriteIni("SQL", "gsMySQLDatabasePath", "127.0.0.1;Port=" & If(Environment.GetEnvironmentVariable("GARVALIA_DBPORT"), "3306"))
        WriteIni("SQL", "gsMySQLDatabasePassword", EncryptString(""))
        gbWebServiceOverWriteSecurity = True
        gbCertificateAcceptAny = True
        goSecurityProtocolType = System.Net.SecurityProtocolType.Tls12
        gsSugarURL = "https://" & gsWebService & "/sugarcrm/soap.php"
        If Not mbProtocol Then EstablishProperProtocol()
        mbProtocol = True
    End Sub

    ' The desk phone stand-in (stubs/DeskPhone) listens on the server's port + 1000.
    Public Function PhonePort() As Integer
        Return CInt(If(Environment.GetEnvironmentVariable("GARVALIA_PORT"), "8443")) + 1000
    End Function

    ' Runs a form's private method as its own handlers do.
    Public Function RunPrivate(ByVal oForm As Object, ByVal sName As String, ParamArray args() As Object) As Object
        Return oForm.GetType.GetMethod(sName, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(oForm, args)
    End Function
End Module
