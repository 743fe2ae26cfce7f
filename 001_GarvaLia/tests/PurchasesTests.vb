Public Class PurchasesTests

    Private Function NewPurchase(sPo As String) As modDataInOut.Purchase_struc
        Dim p As New modDataInOut.Purchase_struc
        p.id = ""
        p.name = sPo
        p.account_id_c = ""
        p.order_date = "2024-05-01 00:00:00"
        p.invoice_date = "2024-05-02 00:00:00"
        p.SubTotal = 200 : p.GSTValue = 10 : p.PSTValue = 19.95 : p.Total = 229.95
        p.GSTRate = 5 : p.PSTRate = 9.5 : p.HSTRate = 13 : p.GSTPSTSelected = 1
        Return p
    End Function

    <Fact>
    Public Sub SavePurchaseThenReloadKeepsTheTaxFigures()
        UseStandIn()
        Dim p = NewPurchase(GenerateSugarID())
        Assert.True(SavePurchase(p))
        Assert.Equal(36, p.id.Length)
        p.reference = "second save"
        Assert.True(SavePurchase(p))

        Dim dt = RESTBigGet("SELECT * FROM `sugarcrm`.`gr_purchases` WHERE id = '" & p.id & "'")
        Assert.Equal(1, dt.Rows.Count)
        Dim r = dt.Rows(0)
        Assert.Equal("second save", r("reference").ToString)
        Assert.Equal(200.0, CDbl(r("SubTotal")))
        Assert.Equal(10.0, CDbl(r("GSTValue")))
        Assert.Equal(19.95, CDbl(r("PSTValue")))
        Assert.Equal(229.95, CDbl(r("Total")))
        Assert.Equal(9.5, CDbl(r("PSTRate")))
        Assert.Equal("1", r("GSTPSTSelected").ToString)
    End Sub

    <Fact>
    Public Sub MyPoExistsOnATakenAndAFreeNumber()
        UseStandIn()
        Dim p = NewPurchase(GenerateSugarID())
        Assert.True(SavePurchase(p))
        Assert.True(MyPoExists(p.name, ""))
        Assert.False(MyPoExists(p.name, p.id))
        Assert.False(MyPoExists(GenerateSugarID(), ""))
    End Sub

    <Fact>
    Public Sub AttachedDocumentIsListedAndDownloaded()
        UseStandIn()
        gsUserName = "admin"
        gsSugarPassword = "admin"
        Assert.True(LoginToSugarCRM(""))
        Dim p = NewPurchase(GenerateSugarID())
        Assert.True(SavePurchase(p))
        ' As frmPurchase's cmdNewDocument: the document first, then the copy named by its revision id goes up.
        Dim oDoc As New modDataInOut.Document_struc
        oDoc.document_name = GenerateSugarID() & ".png"
        oDoc.MainID = p.id
        Assert.True(SaveDocument(oDoc))
        Dim sTempPath As String = IO.Path.Combine(Environ("temp"), oDoc.document_revision_id)
        IO.File.WriteAllText(sTempPath, "invoice scan")
        Assert.True(UploadMyFile(sTempPath))
        IO.File.Delete(sTempPath)

        Assert.Equal(oDoc.document_revision_id, GetDocumentRevisionIDFromPurchaseID(p.id))
        Assert.True(DownloadMyImage(oDoc.document_revision_id))
        Assert.Equal("invoice scan", IO.File.ReadAllText(goScanImageFile))
        IO.File.Delete(goScanImageFile)
    End Sub

End Class
