Imports System.Net
Imports System.Security
Imports System.Text
Imports System.Net.Security

Public Class WebService_class
    Dim msModuleName As String = "WebService_class"
    Dim moWebClient As New WebClient
    Private moSecurityProtocolType As SecurityProtocolType = SecurityProtocolType.Ssl3
    Private msWebServicePath As String
    Private msWebServiceSubFolder As String = "sugarcrm/rest"

    Public Property SecurityProtocolType As SecurityProtocolType
        Get
            Return moSecurityProtocolType
        End Get
        Set(value As SecurityProtocolType)
            moSecurityProtocolType = value
        End Set
    End Property

    Public Property WebServicePath As String
        Get
            Return msWebServicePath
        End Get
        Set(value As String)
            msWebServicePath = value
        End Set
    End Property

    Public Property WebServiceSubFolder As String
        Get
            Return msWebServiceSubFolder
        End Get
        Set(value As String)
            msWebServiceSubFolder = value
        End Set
    End Property

    Public Sub New(sWebServicePath As String, oSecurityProtocolType As SecurityProtocolType)
        Try
            msWebServicePath = sWebServicePath
            moSecurityProtocolType = oSecurityProtocolType
            Using client As New WebClient
25:
                ServicePointManager.Expect100Continue = True
                ServicePointManager.SecurityProtocol = moSecurityProtocolType
                ServicePointManager.ServerCertificateValidationCallback = New RemoteCertificateValidationCallback(AddressOf ValidateRemoteCertificate)
30:
            End Using
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "New", ex.Message, Erl())
        End Try
    End Sub

    Public Function Connect() As Boolean
        Connect = False
        Try
            If moWebClient.DownloadString("https://" & msWebServicePath & "/" & msWebServiceSubFolder & "/check.php") = "2" Then
                Connect = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Connect", ex.Message, Erl())
        End Try
    End Function



    Public Function BigGet(sSQL As String) As DataTable
        Dim sText As String = ""
        Dim oResult As New DataTable
        Try
            Dim sWebServiceURL As String = "https://" & msWebServicePath & "/" & msWebServiceSubFolder & "/bigget.php"
            Dim nvcParameters As New Specialized.NameValueCollection
            nvcParameters.Add("sSelect", sSQL)

            Dim sResult As Byte() = moWebClient.UploadValues(sWebServiceURL, "POST", nvcParameters)
            sText = (New UTF8Encoding).GetString(sResult)
            oResult = TextToDataTable(sText)
        Catch ex As Exception
            WriteToErrorLog("modREST", "RESTGet", ex.Message, 0)
            Throw
        End Try
        Return oResult
    End Function

    Private Function TextToDataTable(sText As String) As DataTable
        Dim oReturn As New DataTable
        Try
            Dim Rows As String() = sText.Split(New String() {"^^%^"}, StringSplitOptions.None)
            If Rows.Length > 0 Then
                For iRow = 0 To Rows.Length - 1
                    Dim cols As String() = Rows(iRow).Split(New String() {"^%^%"}, StringSplitOptions.None)
                    If iRow = 0 Then
                        For iCol = 0 To cols.Length - 1
                            oReturn.Columns.Add(cols(iCol))
                        Next
                    Else
                        Dim drow As DataRow = oReturn.NewRow
                        oReturn.Rows.Add(cols)
                    End If
                Next
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "TextToDataTable", ex.Message, Erl())
            Throw
        End Try
        Return oReturn
    End Function

End Class
