' Points the program's settings at the stand-in server that stubs/services.sh starts, as the start command's settings file does.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module TestSetup
    Private mbProtocol As Boolean

    Public Sub UseStandIn()
        gsWebService = "127.0.0.1:" & If(Environment.GetEnvironmentVariable("GARVALIA_PORT"), "8443")
        gbWebServiceOverWriteSecurity = True
        gbCertificateAcceptAny = True
        goSecurityProtocolType = System.Net.SecurityProtocolType.Ssl3
        gsSugarURL = "https://" & gsWebService & "/sugarcrm/soap.php"
        If Not mbProtocol Then EstablishProperProtocol()
        mbProtocol = True
    End Sub
End Module
