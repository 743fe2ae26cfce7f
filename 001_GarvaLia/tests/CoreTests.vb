Imports System.IO

Public Class CoreTests

    <Fact>
    Public Sub RESTCheckAnswersTheStandIn()
        UseStandIn()
        Assert.True(RESTCheck(System.Net.SecurityProtocolType.SystemDefault, TriState.UseDefault, TriState.UseDefault))
    End Sub

End Class
