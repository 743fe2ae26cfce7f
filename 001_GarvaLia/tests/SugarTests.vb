Public Class SugarTests

    <Fact>
    Public Sub LoginSetsTheSeededUserAndAWrongPasswordLeavesItEmpty()
        UseStandIn()
        gsUserName = "admin"
        gsSugarPassword = "not the password"
        Assert.False(LoginToSugarCRM(""))
        Assert.Equal("", gsSugarUserID)
        gsSugarPassword = "admin"
        Assert.True(LoginToSugarCRM(""))
        Assert.Equal("1", gsSugarUserID)
    End Sub

    <Fact>
    Public Sub UploadedFileComesBackThroughDownloadMyImage()
        UseStandIn()
        gsUserName = "admin"
        gsSugarPassword = "admin"
        Assert.True(LoginToSugarCRM(""))
        ' As frmPurchase's cmdNewDocument: the document is saved first, the copy is named by its revision id.
        Dim oDoc As New modDataInOut.Document_struc
        oDoc.document_name = GenerateSugarID() & ".pdf"
        oDoc.MainID = GenerateSugarID()
        Assert.True(modDataInOut.SaveDocument(oDoc))
        Dim bytes As Byte() = Enumerable.Range(0, 256).Select(Function(i) CByte(i)).ToArray()
        Dim sTempPath As String = IO.Path.Combine(Environ("temp"), oDoc.document_revision_id)
        IO.File.WriteAllBytes(sTempPath, bytes)
        Assert.True(UploadMyFile(sTempPath))
        IO.File.Delete(sTempPath)

        Assert.True(DownloadMyImage(oDoc.document_revision_id))
        Assert.Equal(IO.Path.Combine(Environ("temp"), oDoc.document_name), goScanImageFile)
        Assert.Equal(bytes, IO.File.ReadAllBytes(goScanImageFile))
        IO.File.Delete(goScanImageFile)
    End Sub

End Class
