Public Class ReportTests

    <Fact>
    Public Sub MarkCaseAsPrintedRecordsThePrintOnASavedCase()
        UseStandIn()
        gsSugarUserID = "1"
        Dim oCase As New modDataInOut.Case_struc
        oCase.id = ""
        oCase.name = "Print test " & GenerateSugarID()
        oCase.AccountID = ""
        oCase.RelationID = ""
        Assert.True(modDataInOut.SaveCase(oCase))

        Assert.True(modDataInOut.MarkCaseAsPrinted(oCase.id, "FSR-4321", True))

        Dim oSaved As New modDataInOut.Case_struc
        oSaved.id = oCase.id
        Assert.True(modDataInOut.GetCase(oSaved))
        Assert.True(oSaved.Printed)
        Assert.Equal("FSR-4321", oSaved.FsrNumber)
        Assert.InRange(CDate(oSaved.PrintedDate), Date.Now.AddMinutes(-5), Date.Now.AddMinutes(5))
    End Sub

End Class
