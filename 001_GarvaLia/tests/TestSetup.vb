' Points the program's settings at the stand-in server that stubs/services.sh starts, as the start command's settings file does.
Public Module TestSetup
    Private mbReady As Boolean

    Public Sub UseStandIn()
        If mbReady Then Exit Sub
        gsWebService = "127.0.0.1:" & If(Environment.GetEnvironmentVariable("GARVALIA_PORT"), "8443")
        gbWebServiceOverWriteSecurity = True
        gbCertificateAcceptAny = True
        goSecurityProtocolType = System.Net.SecurityProtocolType.Ssl3
        gsSugarURL = "https://" & gsWebService & "/sugarcrm/soap.php"
        EstablishProperProtocol()
        mbReady = True
    End Sub
End Module
