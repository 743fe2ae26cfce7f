Imports System.Security.Cryptography
Imports System.Text
Imports CandyWrapper.SugarCRM

''' <summary>
''' The SugarCRM user of this session, its login, its documents, and the ids that SugarCRM rows take.
''' </summary>
Module modSugar
    Private msModuleName As String = "modSugar"

    Public gsSugarUserID As String = ""
    Public gsSugarUserName As String = ""

    ' The SugarCRM session that LoginToSugarCRM opened; the documents travel in it.
    Private msSugarSession As String = ""

    ' The file that DownloadMyImage wrote last.
    Public goScanImageFile As String = ""

    ''' <summary>
    ''' A new 36-character row id, as SugarCRM makes them.
    ''' </summary>
    Public Function GenerateSugarID() As String
        Return System.Guid.NewGuid.ToString
    End Function

    Private Function MySugarSoap() As sugarsoap
        Return New sugarsoap With {.Url = gsSugarURL}
    End Function

    Private Function SugarFailed(ByVal oError As error_value) As Boolean
        Return oError IsNot Nothing AndAlso oError.number <> "0"
    End Function

    ''' <summary>
    ''' Logs gsUserName in to SugarCRM at gsSugarURL and sets gsSugarUserID and gsSugarUserName.
    ''' When it fails, sError tells why and gsSugarUserID stays empty.
    ''' </summary>
    Public Function LoginToSugarCRM(ByRef sError As String) As Boolean
        LoginToSugarCRM = False
        gsSugarUserID = ""
        gsSugarUserName = ""
        msSugarSession = ""
        Try
            Dim oAuth As New user_auth
            oAuth.user_name = gsUserName
            Using oMD5 As MD5 = MD5.Create()
                oAuth.password = String.Concat(oMD5.ComputeHash(Encoding.UTF8.GetBytes(gsSugarPassword)).Select(Function(b) b.ToString("x2")))
            End Using
            oAuth.version = "1.0"

            Dim oSoap As sugarsoap = MySugarSoap()
            Dim oResult As set_entry_result = oSoap.login(oAuth, "GarvaLia")
            If SugarFailed(oResult.error) Then
                sError = oResult.error.description
            Else
                msSugarSession = oResult.id
                gsSugarUserID = oSoap.get_user_id(msSugarSession)
                gsSugarUserName = gsUserName
                LoginToSugarCRM = True
            End If
        Catch ex As Exception
            sError = ex.Message
            WriteToErrorLog(msModuleName, "LoginToSugarCRM", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Sends the file to SugarCRM. The file is named by its document_revisions id (SaveDocument made it).
    ''' </summary>
    Public Function UploadMyFile(ByVal sPath As String) As Boolean
        UploadMyFile = False
        Try
            Dim oRevision As New document_revision
            oRevision.id = sPath.Substring(InStrRev(sPath.Replace("/", "\"), "\"))
            oRevision.file = Convert.ToBase64String(IO.File.ReadAllBytes(sPath))
            UploadMyFile = Not SugarFailed(MySugarSoap.set_document_revision(msSugarSession, oRevision).error)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "UploadMyFile", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Fetches a document revision from SugarCRM into TEMP under its file name, and sets goScanImageFile to it.
    ''' </summary>
    Public Function DownloadMyImage(ByVal sRevisionID As String) As Boolean
        DownloadMyImage = False
        Try
            Dim oResult As return_document_revision = MySugarSoap.get_document_revision(msSugarSession, sRevisionID)
            If Not SugarFailed(oResult.error) AndAlso oResult.document_revision IsNot Nothing Then
                goScanImageFile = IO.Path.Combine(Environ("temp"), IO.Path.GetFileName(oResult.document_revision.filename))
                IO.File.WriteAllBytes(goScanImageFile, Convert.FromBase64String(oResult.document_revision.file))
                DownloadMyImage = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DownloadMyImage", ex.Message, Erl())
        End Try
    End Function

End Module
