''' <summary>
''' The SugarCRM user of this session and the ids that SugarCRM rows take.
''' </summary>
Module modSugar
    Private msModuleName As String = "modSugar"

    Public gsSugarUserID As String = ""
    Public gsSugarUserName As String = ""

    ''' <summary>
    ''' A new 36-character row id, as SugarCRM makes them.
    ''' </summary>
    Public Function GenerateSugarID() As String
        Return System.Guid.NewGuid.ToString
    End Function

    ' PENDING issue 3: placeholders until the SugarCRM documents are written.
    Public goScanImageFile As String = ""
    Public Function UploadMyFile(ByVal sPath As String) As Boolean
    End Function
    Public Function DownloadMyImage(ByVal sRevisionID As String) As Boolean
    End Function

End Module
