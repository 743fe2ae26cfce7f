' Points the program's settings at the stand-in server that stubs/services.sh starts, as the start command's settings file does.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module TestSetup
    Private mbProtocol As Boolean

    Public Sub UseStandIn()
        gsWebService = "127.0.0.1:" & If(Environment.GetEnvironmentVariable("GARVALIA_PORT"), "8443")
        gsPhoneIP = "127.0.0.1:" & PhonePort()
        gbWebServiceOverWriteSecurity = True
        gbCertificateAcceptAny = True
        goSecurityProtocolType = System.Net.SecurityProtocolType.Ssl3
        gsSugarURL = "https://" & gsWebService & "/sugarcrm/soap.php"
        If Not mbProtocol Then EstablishProperProtocol()
        mbProtocol = True
    End Sub

    ' The desk phone stand-in listens on the server's port + 1000 and writes each number it dials to this file.
    Public Function PhonePort() As Integer
        Return CInt(If(Environment.GetEnvironmentVariable("GARVALIA_PORT"), "8443")) + 1000
    End Function
End Module
