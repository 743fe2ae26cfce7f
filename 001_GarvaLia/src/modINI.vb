' ************************
' * Module: modINI.vb    *
' * Part of Project: VPN *
' ************************
Imports System.Runtime.InteropServices

''' <summary>
''' Wraps the Win32 profile-string calls. Every read and write first makes sure the ini file exists,
''' creating it and its folders when missing.
''' </summary>
Module modINI

#Region "Declarations"

    Private msModuleName As String = "modINI"   ' Name of this module
    ''' <summary>
    ''' The default file lives in a folder named after the assembly under the user's roaming
    ''' AppData. A non-empty sIniFile argument overrides it per call.
    ''' </summary>
    Public gsIniFilePath As String = System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" _
                                   & My.Application.Info.AssemblyName & "\Settings2.ini"
    Public gbIniFileInExeFolder As Boolean = False
#End Region

#Region "Public Functions"

    ''' <summary>
    ''' Section, key and value go straight to WritePrivateProfileStringW. Exceptions are logged and
    ''' never thrown. The result is False when the file could not be created or the API did not
    ''' return 1.
    ''' </summary>
    Public Function WriteIni(ByVal Section As String,
                             ByVal ParamName As String,
                             ByVal ParamVal As String,
                             Optional ByVal sIniFile As String = "") As Boolean
        ' ********************************************************
        ' * Function: WriteIni                                   *
        ' * Part of Project: QuaraVo II                         *
        ' *------------------------------------------------------*
        ' * Purpose: Update an ini file                          *
        ' *------------------------------------------------------*
        ' * Variables:                                           *
        ' *   Section (I)                                        *
        ' *   ParamName (I)                                      *
        ' *   ParamVal (I)                                       *
        ' *   sIniFile (I) (Full path to the ini file to create) *
        ' *------------------------------------------------------*
        ' * Returns: True if successful, otherwise False         *
        ' ********************************************************

        ' Define Local Variables
        Dim bRetVal As Boolean = False
        Dim intRV As Integer
        Dim sPath As String

        Try

            ' Figure out which gsIniFilePath to use
            sPath = gsIniFilePath
            ' An empty sIniFile means the module-wide path. No other value selects the default.
            If Not sIniFile = "" Then
                sPath = sIniFile
            End If

            ' Attempt to create the ini file
            If ValidateIniFile(sPath) Then

                ' Call the DLL
                intRV = WritePrivateProfileString(Section, ParamName, ParamVal, sPath)

                ' Are we successful?
                If intRV = 1 Then
                    bRetVal = True
                Else
                    bRetVal = False
                End If   ' Return value from API

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "WriteIni", ex.Message, Erl())
        End Try

        ' Stays False when ValidateIniFile failed, since the write is then skipped.
        Return bRetVal

    End Function
    ''' <summary>
    ''' A missing key gives ParamDefault, which the API copies into the buffer. A file that cannot
    ''' be created, or an exception, gives "" instead of ParamDefault.
    ''' </summary>
    Public Function ReadIni(ByVal Section As String,
                            ByVal ParamName As String,
                            ByVal ParamDefault As String,
                            Optional ByVal sIniFile As String = "") As String
        ' ********************************************************
        ' * Function: ReadIni                                    *
        ' * Part of Project: QuaraVo II                         *
        ' *------------------------------------------------------*
        ' * Purpose: Read the specified parameter                *
        ' *------------------------------------------------------*
        ' * Variables:                                           *
        ' *   Section (I)                                        *
        ' *   ParamName (I)                                      *
        ' *   ParamDefault (I)                                   *
        ' *   sIniFile (I) (Full path to the ini file to create) *
        ' *------------------------------------------------------*
        ' * Returns: The value for the parameter                 *
        ' ********************************************************

        ' Define Local Variables
        Dim sRetVal As String = ""
        Dim sResult As String

        Dim lLen As Long
        Dim sPath As String

        Try

            ' Figure out which gsIniFilePath to use
            sPath = gsIniFilePath
            If Not sIniFile = "" Then
                sPath = sIniFile
            End If

            If ValidateIniFile(sPath) Then

                ' Initialize the sResult
                sResult = Space$(1024)

                ' Call the DLL
                lLen = GetPrivateProfileString(Section, ParamName, ParamDefault, sResult, Len(sResult), sPath)
                ' lLen is the count of characters copied, without the terminator. Left cuts off
                ' the space padding, so a stored "abc" comes back as "abc" and not as 1024
                ' characters. With a 1024-character buffer, at most 1023 characters of a value are
                ' returned.
                sRetVal = Left(sResult, CInt(lLen))

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReadIni", ex.Message, Erl())
        End Try

        ' Return the value
        Return sRetVal

    End Function
    ''' <summary>
    ''' The Unicode declares bind to the W entry points, so section names, keys, values and paths
    ''' are passed as UTF-16.
    ''' </summary>
    Private Declare Unicode Function WritePrivateProfileString Lib "kernel32" Alias "WritePrivateProfileStringW" (ByVal lpApplicationName As String,
                                                                    ByVal lpKeyName As String,
                                                                    ByVal lpString As String,
                                                                    ByVal lpFileName As String) As Integer
    Private Declare Unicode Function GetPrivateProfileString Lib "kernel32" Alias "GetPrivateProfileStringW" (ByVal lpApplicationName As String,
                                                                    ByVal lpKeyName As String,
                                                                    ByVal lpDefault As String,
                                                                    ByVal lpReturnedString As String,
                                                                    ByVal nSize As Integer,
                                                                    ByVal lpFileName As String) As Integer
#End Region

#Region "Private Functions"

    ''' <summary>
    ''' Returns True when the file already exists or was just created. Missing folders in the path
    ''' are created first.
    ''' </summary>
    Private Function ValidateIniFile(ByVal sFile As String) As Boolean
        ' ********************************************************
        ' * Function: ValidateIniFile                            *
        ' * Part of Project: QuaraVo II                         *
        ' *------------------------------------------------------*
        ' * Purpose: This checks for and creates an ini file if  *
        ' *          necessary.                                  *
        ' *------------------------------------------------------*
        ' * Variables:                                           *
        ' *   sFile (I)                                          *
        ' *------------------------------------------------------*
        ' * Returns: The value for the parameter                 *
        ' ********************************************************

        ' Define Local Variables
        Dim bRetVal As Boolean = False
        Dim t As System.IO.FileInfo

        Try

            ' Set us up to find out if "sFile" exists
            t = New System.IO.FileInfo(sFile)

            ' Does the file exist?
            If t.Exists Then
                bRetVal = True
            Else

                ' Create the directories in the path (If they
                ' already exist - this becomes a NO-OP)
                System.IO.Directory.CreateDirectory(t.Directory.ToString)

                ' Create the ini file
                Dim n As System.IO.StreamWriter = t.CreateText
                ' A line starting with ";" is an ini comment, so the new file holds no sections
                ' yet.
                n.WriteLine("; Configuration file")
                n.Flush()   ' Terminate the StreamWriter
                n.Close()   ' Clean up
                n = Nothing
                bRetVal = True

            End If

            ' Clean up
            t = Nothing

        Catch ex As Exception
            ' Failing to create the folder or file lands here with False, and both WriteIni and
            ' ReadIni then skip the API call.
            WriteToErrorLog(msModuleName, "ValidateIniFile", ex.Message, Erl())
        End Try

        Return bRetVal
    End Function
#End Region

End Module
