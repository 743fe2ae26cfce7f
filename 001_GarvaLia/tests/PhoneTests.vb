Imports System.IO

Public Class PhoneTests

    ' Dials through modPhone and frmDialer to the desk phone stand-in; gives the last number it was asked to dial.
    Private Function DialAndRead(ByVal sName As String, ByVal sNumber As String, ByVal sAccountID As String) As String
        UseStandIn()
        gsSugarUserID = "1"
        gbUseFortiNet = True
        gsPhonePrefix = "9"
        gsPhoneUserName = "admin"
        gsPhonePassword = "secret"
        Assert.True(DialMyNumberFromAnyWhere(sName, sNumber, False, sAccountID))
        Return File.ReadAllLines("/tmp/deskphone-" & PhonePort() & ".txt").Last
    End Function

    Private Function RandomDigits() As String
        Return New Random().Next(1000000, 9999999).ToString
    End Function

    <Fact>
    Public Sub SavedDialAsAnswerReachesThePhoneAndTheCallIsLogged()
        ' Without the saved answer, an 819 number would get a 1 before it.
        Dim sNumber As String = "819" & RandomDigits()
        Dim sAccountID As String = GenerateSugarID()
        UseStandIn()
        Assert.True(SetDialAsNumber(sAccountID, sNumber, sNumber, "Dial-as test"))
        Assert.Equal("9" & sNumber, DialAndRead("Dial-as test", "(" & sNumber.Substring(0, 3) & ") " & sNumber.Substring(3), sAccountID))
        Dim dt As DataTable = RESTBigGet("SELECT c.name, u.user_id FROM calls c JOIN calls_cstm s ON s.id_c = c.id JOIN calls_users u ON u.call_id = c.id WHERE c.parent_id = '" & sAccountID & "' AND s.dialas_c = '" & sNumber & "'")
        Assert.Equal(1, dt.Rows.Count)
        Assert.Equal("1", dt.Rows(0)("user_id").ToString)
    End Sub

    <Fact>
    Public Sub A514NumberIsDialledAsGiven()
        Dim sNumber As String = "514" & RandomDigits()
        Assert.Equal("9" & sNumber, DialAndRead("Local test", sNumber, GenerateSugarID()))
    End Sub

    <Fact>
    Public Sub AnExtensionIsDialledOnce()
        Dim sNumber As String = "819" & RandomDigits()
        Assert.Equal("91" & sNumber & ",123", DialAndRead("Extension test", sNumber & ",123", GenerateSugarID()))
    End Sub

End Class
