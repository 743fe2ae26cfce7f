Imports System.IO
Imports CandyWrapper

Module modProgram
    ''' <summary>
    ''' Passed as the first argument to WriteToErrorLog in each catch block below, so logged errors
    ''' can be traced to this module.
    ''' </summary>
    Private msModuleName As String = "modProgram"


#Region "Program Settings"

    ''' <summary>
    ''' Loaded by LoadProgramSettings and written back by SaveProgramSettings under the INI key of
    ''' the same name in the "Settings" section.
    ''' </summary>
    Public gsUserName As String = ""
    Public gsUserID As String = ""

    Public gsWebService As String = ""
    ''' <summary>
    ''' Gates the three settings below on load: only when this is True are gbWebServiceSecure,
    ''' gbCertificateAcceptAny and goSecurityProtocolType read from the INI. Otherwise they keep
    ''' their initializers (True, False, SystemDefault), even though SaveProgramSettings writes them
    ''' every time.
    ''' </summary>
    Public gbWebServiceOverWriteSecurity As Boolean
    Public gbWebServiceSecure As Boolean = True
    Public gbCertificateAcceptAny As Boolean
    ''' <summary>
    ''' Stored in the INI as an integer; LoadProgramSettings converts it back with CInt and then
    ''' CType to this enum.
    ''' </summary>
    Public goSecurityProtocolType As System.Net.SecurityProtocolType = System.Net.SecurityProtocolType.SystemDefault
    Public gsSugarURL As String = ""
    ''' <summary>
    ''' Held decrypted in memory. It goes through DecryptString on load and EncryptString on save,
    ''' so the INI only ever holds the encrypted form.
    ''' </summary>
    Public gsSugarPassword As String = ""
    Public gsBackgroundImage As String = ""


    ''' <summary>
    ''' When the key is missing, LoadProgramSettings falls back to True.
    ''' </summary>
    Public gbUseFortiNet As Boolean

    Public gsPhoneIP As String
    Public gsPhoneUserName As String
    Public gsPhonePassword As String
    ''' <summary>
    ''' Defaults to "9" when the INI has no value.
    ''' </summary>
    Public gsPhonePrefix As String
    Public gbUseFortinetPhone As Boolean

    Public gsSoftPhoneProcessName As String
    Public gsSoftPhonePath As String

    Public gsAmmyyPath As String               'ok
    Public gsTeamViewerPath As String          'ok
    Public gsUltraVNCPath As String            'ok
    Public gsvSpherePath As String             'ok
    Public gsAnyDeskPath As String
    ''' <summary>
    ''' Defaults to False when the INI key is missing.
    ''' </summary>
    Public gbMapDrives As Boolean

    Public gbOnNewSugarCRM As Boolean = False

    Public gbInternetExplorer As Boolean
    Public gsPathOfInternetExplorer As String

    Public gbMozillaFirefox As Boolean
    Public gsPathOfMozillaFirefox As String

    Public gbGoogleChrome As Boolean
    Public gsPathOfGoogleChrome As String

    Public gbOtherBrowser As Boolean
    Public gsPathOfOtherBrowser As String

    Public gbTransparentWhileMoving As Boolean
    ''' <summary>
    ''' Defaults to 0.5 when the INI key is missing.
    ''' </summary>
    Public gdTransparentLevel As Double

    ''' <summary>
    ''' Its INI default is whatever gsPathOfInternetExplorer has just been loaded as, so that value
    ''' must be read before this one.
    ''' </summary>
    Public gsPathOfSelectedBrowser As String
    Public gsSelectedBrowser As String

    'Open at startup
    Public gbOpenAtStartup_Accounts As Boolean
    ''' <summary>
    ''' Each open-at-startup flag defaults to False when its key is missing, except
    ''' gbOpenAtStartup_Trackers, which defaults to True.
    ''' </summary>
    Public gbOpenAtStartup_Cases As Boolean
    Public gbOpenAtStartup_Purchases As Boolean
    Public gbOpenAtStartup_Trackers As Boolean
    Public gbOpenAtStartup_Tasks As Boolean
    Public gbOpenAtStartup_Backups As Boolean
    Public gbOpenAtStartup_Esxi As Boolean
    Public gbOpenAtStartup_Stations As Boolean


    ''' <summary>
    ''' Used as the source address in DownloadAndRunUpdate. Nothing in this module assigns it, so it
    ''' has to be set elsewhere before that call.
    ''' </summary>
    Public gsNewVersionToDownload As String = ""

    'Encrypt Descrypt key.
    Public msEncryptionKey As String = "ENCRYPTION_KEY_PLACEHOLDER"

    ''' <summary>
    ''' Builds a fresh Crypt_class from msEncryptionKey on every call. On any exception it logs and
    ''' returns "", which SaveProgramSettings would then write to the INI as the stored value.
    ''' </summary>
    Public Function EncryptString(ByVal sStringToEncrypt As String) As String
        EncryptString = ""
        Try
            Dim c As New Crypt_class(msEncryptionKey)
            Dim sEncrypt As String = c.EncryptData(sStringToEncrypt)
            EncryptString = sEncrypt


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "EncryptString", ex.Message, Erl)
        End Try
    End Function

    ''' <summary>
    ''' An empty input is returned as-is without building Crypt_class, so a missing INI key (read
    ''' with default "") yields "" instead of an attempted decryption. Any decryption failure is
    ''' logged and also yields "".
    ''' </summary>
    Public Function DecryptString(ByVal sStringToDecrypt As String) As String
        DecryptString = ""
        Try
            Select Case sStringToDecrypt
                Case ""
                    DecryptString = sStringToDecrypt
                Case Else
                    Dim c As New Crypt_class(msEncryptionKey)
                    Dim sDecrypt As String = c.DecryptData(sStringToDecrypt)
                    DecryptString = sDecrypt
            End Select

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DecryptString", ex.Message, Erl)
        End Try

    End Function

    ''' <summary>
    ''' Returns True only if every read completes. An exception stops the load at the failing key,
    ''' leaves later globals at their previous values, and returns False. String results of ReadIni
    ''' are assigned straight to Boolean and Double globals through implicit conversion. For
    ''' example, a missing key with default CStr(False) comes back as "False" and becomes False.
    ''' </summary>
    Public Function LoadProgramSettings() As Boolean
        LoadProgramSettings = False

        Try

            ' This read always names the settings.ini beside the executable and runs first. When
            ' it is True, gsIniFilePath points at that folder before any of the later ReadIni
            ' calls, which pass "" as their file argument.
            gbIniFileInExeFolder = ReadIni("Settings", "gbIniFileInExeFolder", CStr(False), My.Application.Info.DirectoryPath & "\settings.ini")
            If gbIniFileInExeFolder Then gsIniFilePath = My.Application.Info.DirectoryPath & "\Settings.ini"

10:
            ' The numeric labels between statements exist so that Erl in the catch block reports
            ' the last label passed, locating which group of settings failed.
            gsUserName = ReadIni("Settings", "gsUserName", "", "")

            gsSugarPassword = DecryptString(ReadIni("Settings", "gsSugarPassword", "", ""))

            gsSugarURL = ReadIni("Settings", "gsSugarURL", "https://crm.example/sugarcrm/soap.php", "")

            gsWebService = ReadIni("Settings", "gsWebService", "crm.example", "")
            ' This is only loaded to decide whether the next three keys are honoured; see the
            ' field comment on gbWebServiceOverWriteSecurity.
            gbWebServiceOverWriteSecurity = ReadIni("Settings", "gbWebServiceOverWriteSecurity", CStr(False), "")
            If gbWebServiceOverWriteSecurity Then
                gbWebServiceSecure = ReadIni("Settings", "gbWebServiceSecure", CStr(True), "")
                gbCertificateAcceptAny = ReadIni("Settings", "gbCertificateAcceptAny", CStr(False), "")
                ' A non-numeric value here makes CInt throw, which aborts the rest of
                ' LoadProgramSettings through the catch.
                goSecurityProtocolType = CType(CInt(ReadIni("Settings", "goSecurityProtocolType", CStr(3072), "")), System.Net.SecurityProtocolType)
            End If


70:
            gbUseFortiNet = ReadIni("Settings", "gbUseFortiNet", CStr(True), "")

80:
            gsSoftPhonePath = ReadIni("Settings", "gsSoftPhonePath", "", "")
90:
            gsSoftPhoneProcessName = ReadIni("Settings", "gsSoftPhoneProcessName", "", "")

100:
            gsPhoneIP = ReadIni("Settings", "gsPhoneIP", "", "")
110:
            gsPhonePrefix = ReadIni("Settings", "gsPhonePrefix", "9", "")
120:
            gsPhoneUserName = ReadIni("Settings", "gsPhoneUserName", "admin", "")
130:
            gsPhonePassword = DecryptString(ReadIni("Settings", "gsPhonePassword", "", ""))
140:
            gbUseFortinetPhone = ReadIni("Settings", "gbUseFortinetPhone", CStr(True), "")


150:
            ' The default argument is evaluated before ReadIni runs, so FindMyEXEPath does its
            ' registry lookup on every load even when the key already has a value.
            gsPathOfGoogleChrome = ReadIni("Settings", "gsPathOfGoogleChrome", FindMyEXEPath("chrome.exe"), "")
160:
            gsPathOfInternetExplorer = ReadIni("Settings", "gsPathOfInternetExplorer", FindMyEXEPath("IEXPLORE.EXE"), "")
170:
            gsPathOfMozillaFirefox = ReadIni("Settings", "gsPathOfMozillaFirefox", FindMyEXEPath("firefox.exe"), "")
180:
            gsPathOfOtherBrowser = ReadIni("Settings", "gsPathOfOtherBrowser", "", "")
190:
            ' The fallback is the Internet Explorer path read two statements earlier.
            gsPathOfSelectedBrowser = ReadIni("Settings", "gsPathOfSelectedBrowser", gsPathOfInternetExplorer, "")
            gsSelectedBrowser = ReadIni("Settings", "gsSelectedBrowser", "", "")
200:
            gbTransparentWhileMoving = ReadIni("Settings", "gbTransparentWhileMoving", CStr(True), "")
210:
            ' The raw value passes through MakeBlankIfNull with 0.5 as its fallback before being
            ' stored in the Double.
            gdTransparentLevel = MakeBlankIfNull(ReadIni("Settings", "gdTransparentLevel", CStr(0.5), ""), 0.5)


220:
            gbGoogleChrome = ReadIni("Settings", "gbGoogleChrome", CStr(False), "")
230:
            gbInternetExplorer = ReadIni("Settings", "gbInternetExplorer", CStr(True), "")
240:
            gbMozillaFirefox = ReadIni("Settings", "gbMozillaFirefox", CStr(False), "")
250:
            gbOtherBrowser = ReadIni("Settings", "gbOtherBrowser", CStr(False), "")

260:
            ' As with the browser paths, FindVSphere and the two path helpers below run on every
            ' load to supply defaults, whether or not the INI has the key.
            gsvSpherePath = ReadIni("Settings", "gsvSpherePath", FindVSphere(), "")
270:
            ' The INI key names "TeamViewer", "Ammyy" and "UltraVNC" differ from the variable
            ' names. SaveProgramSettings uses the same literal keys, so a rename must change both
            ' places.
            gsTeamViewerPath = ReadIni("Settings", "TeamViewer", GetTeamViewerPath(), "")
280:
            ' Defaults to an executable expected beside the application; the same pattern applies
            ' to UltraVNC below.
            gsAmmyyPath = ReadIni("Settings", "Ammyy", My.Application.Info.DirectoryPath & "\Ammyy.exe", "")
290:
            gsAnyDeskPath = ReadIni("Settings", "gsAnyDeskPath", GetAnyDeskPath(), "")
300:
            gsUltraVNCPath = ReadIni("Settings", "UltraVNC", My.Application.Info.DirectoryPath & "\vncviewer.exe", "")

310:
            gsUserName = ReadIni("Settings", "gsUserName", "", "")
320:
            gbMapDrives = ReadIni("Settings", "gbMapDrives", CStr(False), "")

330:
340:
            gbOpenAtStartup_Accounts = ReadIni("Settings", "gbOpenAtStartup_Accounts", CStr(False), "")
            gbOpenAtStartup_Backups = ReadIni("Settings", "gbOpenAtStartup_Backups", CStr(False), "")
            gbOpenAtStartup_Cases = ReadIni("Settings", "gbOpenAtStartup_Cases", CStr(False), "")
            gbOpenAtStartup_Esxi = ReadIni("Settings", "gbOpenAtStartup_Esxi", CStr(False), "")
            gbOpenAtStartup_Purchases = ReadIni("Settings", "gbOpenAtStartup_Purchases", CStr(False), "")
            gbOpenAtStartup_Stations = ReadIni("Settings", "gbOpenAtStartup_Stations", CStr(False), "")
            gbOpenAtStartup_Tasks = ReadIni("Settings", "gbOpenAtStartup_Tasks", CStr(False), "")
            gbOpenAtStartup_Trackers = ReadIni("Settings", "gbOpenAtStartup_Trackers", CStr(True), "")

            LoadProgramSettings = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadProgramSettings", ex.Message, Erl)
        End Try
    End Function

    ''' <summary>
    ''' Reads the default value of the class key's shell\open\command and takes the quoted
    ''' executable from its start. Trace: for "\"C:\a.exe\" \"%1\"", InStrRev finds the last
    ''' quote-space at position 10, so Substring(1, 8) gives C:\a.exe. A missing key makes
    ''' OpenSubKey return Nothing and the call throw. A command with no quote-space gives a negative
    ''' length. Both cases end in the catch and return "", as does a path that is not on disk.
    ''' </summary>
    Public Function GetAnyDeskPath() As String
        GetAnyDeskPath = ""

        Try
            Dim sAnyDeskPath As String = ""
            Dim sWork As String

            sWork = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Classes\AnyDesk\shell\open\command", False).GetValue("").ToString
            sAnyDeskPath = sWork.Substring(1, InStrRev(sWork, """ ") - 2)

            If FileExists(sAnyDeskPath) Then
                GetAnyDeskPath = sAnyDeskPath
            End If


        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Same parsing and failure behaviour as GetAnyDeskPath, applied to a different class key.
    ''' </summary>
    Public Function GetTeamViewerPath() As String
        GetTeamViewerPath = ""

        Try
            Dim sTeamviewerPath As String = ""
            Dim sWork As String

            sWork = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Classes\TeamViewerConfiguration\shell\open\command", False).GetValue("").ToString
            sTeamviewerPath = sWork.Substring(1, InStrRev(sWork, """ ") - 2)

            If FileExists(sTeamviewerPath) Then
                GetTeamViewerPath = sTeamviewerPath
            End If


        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Looks the executable name up under the App Paths registry key and returns its default value,
    ''' but only if that file exists. A missing key throws on the Nothing result and is caught, so
    ''' the caller gets "".
    ''' </summary>
    Private Function FindMyEXEPath(ByVal sExeName As String) As String

        ' Registry SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\IEXPLORE.EXE 
        ' Data     C:\PROGRA~1\INTERN~1\iexplore.exe

        FindMyEXEPath = ""

        Try
            Dim sExePath = My.Computer.Registry.LocalMachine.OpenSubKey("SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\" & sExeName & "", False).GetValue("").ToString
            If FileExists(sExePath) Then
                FindMyEXEPath = sExePath
            End If
        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Checks two fixed install locations in turn. Because the second check overwrites the first,
    ''' the "Program Files" path wins when both exist. Returns "" when neither does.
    ''' </summary>
    Private Function FindVSphere() As String

        FindVSphere = ""
        Try

            'This path works with the VmWare Client 
            If FileExists("C:\Program Files (x86)\VMware\Infrastructure\Virtual Infrastructure Client\Launcher\VpxClient.exe") Then
                FindVSphere = "C:\Program Files (x86)\VMware\Infrastructure\Virtual Infrastructure Client\Launcher\VpxClient.exe"
            End If
            If FileExists("C:\Program Files\VMware\Infrastructure\Virtual Infrastructure Client\Launcher\VpxClient.exe") Then
                FindVSphere = "C:\Program Files\VMware\Infrastructure\Virtual Infrastructure Client\Launcher\VpxClient.exe"
            End If


        Catch ex As Exception
            Debug.Print(ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Mirrors LoadProgramSettings key for key, so a key renamed in one must be renamed in the
    ''' other. Returns True only if every write completes; an exception stops at the failing write
    ''' and leaves later keys unchanged on disk.
    ''' </summary>
    Public Function SaveProgramSettings() As Boolean
        SaveProgramSettings = False
        Try

            ' Passwords go through EncryptString; if encryption fails, "" is what gets written.
            WriteIni("Settings", "gsSugarPassword", EncryptString(gsSugarPassword), "")

            ' These six security values are written whether or not the override is on.
            ' LoadProgramSettings only reads back the last three when
            ' gbWebServiceOverWriteSecurity is True.
            WriteIni("Settings", "gbWebServiceOverWriteSecurity", CStr(gbWebServiceOverWriteSecurity), "")
            WriteIni("Settings", "gsSugarURL", gsSugarURL, "")
            WriteIni("Settings", "gsWebService", gsWebService, "")
            WriteIni("Settings", "gbWebServiceSecure", CStr(gbWebServiceSecure), "")
            WriteIni("Settings", "gbCertificateAcceptAny", CStr(gbCertificateAcceptAny), "")
            ' Stored as the enum's integer value so LoadProgramSettings can rebuild it with CInt
            ' and CType.
            WriteIni("Settings", "goSecurityProtocolType", CStr(CInt(goSecurityProtocolType)), "")

            WriteIni("Settings", "gbUseFortiNet", CStr(gbUseFortiNet), "")

            WriteIni("Settings", "gbUseFortinetPhone", CStr(gbUseFortinetPhone), "")
            WriteIni("Settings", "gsSoftPhonePath", gsSoftPhonePath, "")
            WriteIni("Settings", "gsSoftPhoneProcessName", gsSoftPhoneProcessName, "")

            WriteIni("Settings", "gsPhoneIP", gsPhoneIP, "")
            WriteIni("Settings", "gsPhonePrefix", gsPhonePrefix, "")
            WriteIni("Settings", "gsPhoneUserName", gsPhoneUserName, "")
            ' Encrypted on save to match the DecryptString call on load.
            WriteIni("Settings", "gsPhonePassword", EncryptString(gsPhonePassword), "")

            WriteIni("Settings", "gbTransparentWhileMoving", CStr(gbTransparentWhileMoving), "")
            WriteIni("Settings", "gdTransparentLevel", CStr(gdTransparentLevel), "")

            WriteIni("Settings", "gbGoogleChrome", CStr(gbGoogleChrome), "")
            WriteIni("Settings", "gbInternetExplorer", CStr(gbInternetExplorer), "")
            WriteIni("Settings", "gbMozillaFirefox", CStr(gbMozillaFirefox), "")
            WriteIni("Settings", "gbOtherBrowser", CStr(gbOtherBrowser), "")
            WriteIni("Settings", "gsPathOfGoogleChrome", gsPathOfGoogleChrome, "")
            WriteIni("Settings", "gsPathOfInternetExplorer", gsPathOfInternetExplorer, "")
            WriteIni("Settings", "gsPathOfMozillaFirefox", gsPathOfMozillaFirefox, "")
            WriteIni("Settings", "gsPathOfOtherBrowser", gsPathOfOtherBrowser, "")
            WriteIni("Settings", "gsPathOfSelectedBrowser", gsPathOfSelectedBrowser, "")
            WriteIni("Settings", "gsSelectedBrowser", gsSelectedBrowser, "")


            WriteIni("Settings", "gbGoogleChrome", CStr(gbGoogleChrome), "")
            WriteIni("Settings", "gbInternetExplorer", CStr(gbInternetExplorer), "")
            WriteIni("Settings", "gbMozillaFirefox", CStr(gbMozillaFirefox), "")
            WriteIni("Settings", "gbOtherBrowser", CStr(gbOtherBrowser), "")


            WriteIni("Settings", "gsvSpherePath", gsvSpherePath, "")
            ' Literal key names are kept here to match the reads in LoadProgramSettings.
            WriteIni("Settings", "TeamViewer", gsTeamViewerPath, "")
            WriteIni("Settings", "Ammyy", gsAmmyyPath, "")
            WriteIni("Settings", "UltraVNC", gsUltraVNCPath, "")

            WriteIni("Settings", "gsUserName", gsUserName, "")
            WriteIni("Settings", "gsAnyDeskPath", gsAnyDeskPath, "")

            WriteIni("Settings", "gbMapDrives", CStr(gbMapDrives), "")


            ' Always written to the Settings.ini beside the executable, matching the explicit path
            ' of the first read in LoadProgramSettings. This lets the next load find the flag
            ' before deciding where the remaining settings live.
            WriteIni("Settings", "gbIniFileInExeFolder", CStr(gbIniFileInExeFolder), My.Application.Info.DirectoryPath & "\Settings.ini")

            WriteIni("Settings", "gbOpenAtStartup_Accounts", CStr(gbOpenAtStartup_Accounts), "")
            WriteIni("Settings", "gbOpenAtStartup_Backups", CStr(gbOpenAtStartup_Backups), "")
            WriteIni("Settings", "gbOpenAtStartup_Cases", CStr(gbOpenAtStartup_Cases), "")
            WriteIni("Settings", "gbOpenAtStartup_Esxi", CStr(gbOpenAtStartup_Esxi), "")
            WriteIni("Settings", "gbOpenAtStartup_Purchases", CStr(gbOpenAtStartup_Purchases), "")
            WriteIni("Settings", "gbOpenAtStartup_Stations", CStr(gbOpenAtStartup_Stations), "")
            WriteIni("Settings", "gbOpenAtStartup_Tasks", CStr(gbOpenAtStartup_Tasks), "")
            ' Writes the eight open-at-startup flags, matching the reads at the end of
            ' LoadProgramSettings.
            WriteIni("Settings", "gbOpenAtStartup_Trackers", CStr(gbOpenAtStartup_Trackers), "")

            SaveProgramSettings = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveProgramSettings", ex.Message, Erl)
        End Try
    End Function

    ''' <summary>
    ''' Appends one entry to ProgramLog.txt in the application folder and echoes it with
    ''' Debug.Print. Any failure returns False silently without calling WriteToErrorLog.
    ''' </summary>
    Public Function WriteToProgramLog(ByVal sText As String) As Boolean
        WriteToProgramLog = False
        Try
            Dim sLogEntry As String = ""

            ' The entry is a timestamp line tagged with gsSugarUserName, then a tab-indented line
            ' with sText. The extra vbCrLf added at write time leaves a blank line between
            ' entries.
            sLogEntry = sLogEntry & "Date/Time: " & Format(Now, "yyyy-MM-dd HH:mm:ss")
            sLogEntry = sLogEntry & vbTab & "User: " & gsSugarUserName & vbCrLf

            sLogEntry = sLogEntry & vbTab & sText & vbCrLf

            Debug.Print(sLogEntry)

            Dim TextFileToWrite As System.IO.StreamWriter
            Dim path As String = My.Application.Info.DirectoryPath & "\ProgramLog.txt"
            Dim MyFile As New System.IO.FileInfo(path)
            ' AppendText is used for an existing file and CreateText for a new one.
            If MyFile.Exists Then
                ' Open an existing file.
                TextFileToWrite = System.IO.File.AppendText(path)
            Else
                ' Create a new file.
                TextFileToWrite = System.IO.File.CreateText(path)
            End If

            TextFileToWrite.Write(sLogEntry & vbCrLf)
            ' Flush and Close release the file after each entry, so the log is not held open
            ' between calls.
            TextFileToWrite.Flush()
            TextFileToWrite.Close()
            TextFileToWrite = Nothing

            WriteToProgramLog = True

        Catch ex As Exception
            WriteToProgramLog = False
        End Try
    End Function


#End Region

#Region "New Version Check/Install"

    ''' <summary>
    ''' Filled by CheckForNewVersion and read by DownloadAndRunUpdate for LatestExeLocation, so the
    ''' check has to run before the download.
    ''' </summary>
    Public goLatestViersion As New Version_Struc

    ''' <summary>
    ''' Holds the latest published version numbers and the local file path for the update. The
    ''' fields mirror the columns read from gr_addon_versions.
    ''' </summary>
    Public Structure Version_Struc
        Dim a_Major As Integer
        Dim b_Minor As Integer
        Dim c_Build As Integer
        Dim d_Revision As Integer
        Dim LatestExeLocation As String
    End Structure

    ''' <summary>
    ''' Fetches the version row named 'GarvaLia' and compares it with the running assembly version,
    ''' field by field in major, minor, build, revision order. Returns True only when the stored
    ''' version is strictly newer. An empty result, an error, or an equal version returns False.
    ''' </summary>
    Public Function CheckForNewVersion() As Boolean
        CheckForNewVersion = False
        Dim sScript As String
        Dim tblLatest As New DataTable

        Try


            sScript = "SELECT `name`, `major`, `minor`, `revision`, `build`, `file_to_download`" &
                " FROM `sugarcrm`.`gr_addon_versions` WHERE (`name` = 'GarvaLia');"

            tblLatest = RESTBigGet(sScript)

            If tblLatest.Rows.Count > 0 Then

                ' Only the first returned row is copied into goLatestViersion; the Exit For ends
                ' the loop after one pass.
                For iRowCount As Integer = 0 To tblLatest.Rows.Count - 1
                    goLatestViersion.a_Major = CInt(MakeZeroIfNull(tblLatest.Rows(iRowCount).Item("major"), ""))
                    goLatestViersion.b_Minor = CInt(MakeZeroIfNull(tblLatest.Rows(iRowCount).Item("minor"), ""))
                    goLatestViersion.c_Build = CInt(MakeZeroIfNull(tblLatest.Rows(iRowCount).Item("build"), ""))
                    goLatestViersion.d_Revision = CInt(MakeZeroIfNull(tblLatest.Rows(iRowCount).Item("revision"), ""))
                    goLatestViersion.LatestExeLocation = tblLatest.Rows(iRowCount).Item("file_to_download").ToString
                    Exit For
                Next


                If goLatestViersion.a_Major > My.Application.Info.Version.Major Then
                    CheckForNewVersion = True

                ElseIf goLatestViersion.a_Major >= My.Application.Info.Version.Major Then

                    If goLatestViersion.b_Minor > My.Application.Info.Version.Minor Then
                        CheckForNewVersion = True

                    ElseIf goLatestViersion.b_Minor >= My.Application.Info.Version.Minor Then

                        If goLatestViersion.c_Build > My.Application.Info.Version.Build Then
                            CheckForNewVersion = True

                        ElseIf goLatestViersion.c_Build >= My.Application.Info.Version.Build Then

                            If goLatestViersion.d_Revision > My.Application.Info.Version.Revision Then
                                CheckForNewVersion = True
                            End If
                        End If

                    End If

                End If

            End If
        Catch ex As Exception
            ' Errors from this function are logged under the name "ThereIsNewVersion".
            WriteToErrorLog(msModuleName, "ThereIsNewVersion", ex.Message, Erl)
        Finally
            ' The Finally disposes the table on both the success and the error paths.
            tblLatest.Dispose()
            tblLatest = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Downloads the update from gsNewVersionToDownload to the local path in
    ''' goLatestViersion.LatestExeLocation, runs it, and ends this application. CheckForNewVersion
    ''' must already have filled that path. The numeric labels let Erl locate a failure in the
    ''' catch.
    ''' </summary>
    Public Sub DownloadAndRunUpdate()
        Try
10:

            Dim wc As New System.Net.WebClient

20:

            ' CreateDirectory also creates missing parent folders and does nothing if the folder
            ' already exists.
            Directory.CreateDirectory("C:\Zaldatia\Temp")

30:
            Dim sDownloadPath As String = goLatestViersion.LatestExeLocation

40:
            ' Any earlier copy at the target path is deleted first, so the FileInfo check below
            ' only succeeds for a freshly downloaded file.
            If File.Exists(sDownloadPath) Then
50:
                File.Delete(sDownloadPath)
60:
            End If

70:
            wc.DownloadFile(gsNewVersionToDownload, sDownloadPath)
80:

            ' Pauses through the Wait helper before checking that the downloaded file is on disk.
            Wait(1)
90:
            Dim MyFileInfo As New System.IO.FileInfo(sDownloadPath)
100:

            If MyFileInfo.Exists Then
110:
                ' After launching the downloaded file, the End statement terminates this process
                ' immediately, so no caller code after this Sub runs.
                Process.Start(MyFileInfo.FullName)
120:
                End
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DownloadAndRunUpdate", ex.Message, Erl)
        Finally

        End Try

    End Sub

#End Region

#Region "Longuerage Control"

    ''' <summary>
    ''' Maps the enum value to a form name and scans My.Application.OpenForms for a form with that
    ''' Name. No return type is declared, so the Boolean comes back as Object. Errors are logged
    ''' under "IsMyFormOpened".
    ''' </summary>
    Public Function MyFormIsOpened(ByVal MyForm As MyFormName)
        MyFormIsOpened = False
        Try
            Dim sMyFormName As String = ""

            ' Case_e maps to "frmCase2". Adding a value to MyFormName without a Case here leaves
            ' the name as "", which would only match a form whose Name is empty.
            Select Case MyForm
                Case modProgram.MyFormName.Account_e
                    sMyFormName = "frmAccount"
                Case modProgram.MyFormName.Purchase_e
                    sMyFormName = "frmPurchases"
                Case modProgram.MyFormName.Case_e
                    sMyFormName = "frmCase2"
            End Select

            For Each f As Form In My.Application.OpenForms
                If f.Name = sMyFormName Then
                    MyFormIsOpened = True
                    Exit For
                End If
            Next

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "IsMyFormOpened", ex.Message, Erl)
        End Try
    End Function

#End Region

#Region "Return Data from SugarCRM "

    Public Enum CaseEntryListColum
        ID
        RelationID
        Date_e
        UserName
        UserID
        Text_e
    End Enum
    ''' <summary>
    ''' Values are explicit and skip 2, so any stored or compared numbers depend on these exact
    ''' assignments.
    ''' </summary>
    Public Enum Control_State_enum
        Reading = 0
        Editing = 1
        Locked = 3
        Disabled = 4
    End Enum
    Public Enum DocumentListColumn
        ID
        RelationID
        DocumentID
        DocumentRevisionID
        Date_Created
        CreatedBy
        FileName
        FileExtension
    End Enum
    Public Structure Extension_Struc
        Dim id As String
        Dim PhoneSystem_id As String
        Dim ExtentionNumber As String
        Dim ExtentionType As String
        Dim IpAddress As String
        Dim IpFixed As Integer
        Dim ExternalIP As String
        Dim ExtentionName As String
        Dim LastSeen As String
        Dim DeviceModel As String
        Dim MacAddress As String
        Dim HwVersion As String
        Dim SwVersion As String
        Dim Required As String
        Dim Description As String
    End Structure
    Public Enum ItemUsedColum
        ID
        RelationID
        type_e
        Make
        Model
        Description
        Serial1
        Serial2
        Quantity
        Cost
        Price
        Note_e
    End Enum
    Public Enum LabourListColumn
        ID
        RelationID
        AssignedName
        AssignedID
        StarDate
        EndDate
        Reference
        NoCharge
        Modified
    End Enum
    Public Enum MyFormName
        Account_e
        Purchase_e
        Case_e
    End Enum
    Public Structure PhoneSystem_Struc
        Dim id As String
        Dim Model As String
        Dim date_entered As String
        Dim date_modified As String
        Dim modified_user_id As String
        Dim created_by As String
        Dim description As String
        Dim deleted As String
        Dim assigned_user_id As String
        Dim fqdn As String
        Dim external_ip As String
        Dim internal_ip As String
        Dim last_reboot As String
        Dim uptime As String
        Dim FriendlyName As String
        Dim user_name As String
        Dim user_password As String
        Dim url As String
        Dim system_type As String
        Dim account_id_c As String
        Dim serial_number As String
        Dim mac_address As String
        Dim up_since As String
        Dim observe As String
    End Structure
    Public Enum Stations_List_Column
        ID
        AccountName
        Station_Name
        AnyDesk_ID
        Up_Since
        Last_Check_In
        Hard_Drive
        Processes
        Services
        ILO
        Mikrotik
        Version_Running
        Ilo_LastCheck
        AlwaysOn
        Deleted
        Monitored
        Ilo_Result
        WinVer
        WinKey
        Sfc
    End Enum
    Public Structure SystemInfo_struc
        Dim fqdn As String
        Dim external_ip As String
        Dim internal_ip As String
        Dim mac_address As String
        Dim uptime As Long
        Dim last_reboot As String
        Dim SerialNumber As String
    End Structure
    Public Enum TaskListColumn
        ID_e
        Status_e
        Priority_e
        Subject_e
        Account_e
        Contact_e
        Description_e
        Due_Date_e
        User_e
        ReminderDate
        ReminderSeen
    End Enum
    Public Structure Trunk_Struc
        Dim id As String
        Dim PhoneSystem_id As String
        Dim Number As String
        Dim Status As String
        Dim Provider As String
        Dim User_Name As String
        Dim User_Password As String
        Dim Required As String
    End Structure
    Public Structure Voip_Account_struc
        Dim Authentication_Type As String
        Dim Billing_Type As String
        Dim id As String
        Dim date_entered As String
        Dim date_modified As String
        Dim modified_user_id As String
        Dim created_by As String
        Dim description As String
        Dim deleted As String
        Dim assigned_user_id As String
        Dim DID_Number As String
        Dim Monthly_Fee As Double
        Dim Name As String
        Dim Next_Billing As Date
        Dim Protocol As String
        Dim Provider As Integer
        Dim Purchase_Date As Date
        Dim Rate As Double
        Dim User_Name As String
        Dim Reference As String
        Dim RelatingAccountID As String
        Dim RelatingAccountName As String
        Dim Active_DID As Integer
    End Structure
    ''' <summary>
    ''' VoIP providers as gr_voip_accounts.provider stores them: the position in frmVoipSpendingEdit's provider list.
    ''' </summary>
    Public Enum VoipProvider_e
        Babytel = 0
        BV = 1
        Securenet = 2
        Unlimitel = 3
        VoIP_MS = 4
    End Enum
    ''' <summary>
    ''' The provider's name as the provider lists show it; "" for an unknown number.
    ''' </summary>
    Public Function VoipProviderFromNumber(ByVal iProvider As Object) As String
        ' The array order must match VoipProvider_e's values. Trace: 4 returns "VoIP.MS", while 5
        ' or any negative number returns "".
        Dim sNames() As String = {"Babytel", "BV", "Securenet", "Unlimitel", "VoIP.MS"}
        ' MakeZeroIfNull is given -1 as its fallback, so a null provider reaches the range test
        ' below and yields "".
        Dim i As Integer = CInt(MakeZeroIfNull(iProvider, -1))
        If i >= 0 And i < sNames.Length Then Return sNames(i)
        Return ""
    End Function
#End Region

#Region "Case List"

    ''' <summary>
    ''' Fills MyList with up to 1000 cases for one account, or for every account from
    ''' GetAllAccountIDsOfCorporation, newest first. The selected item is kept across the reload.
    ''' Returns True even when no rows come back; on an error it logs and returns False.
    ''' </summary>
    Public Function LoadCasesListByAccount(ByRef MyList As ListView, ByVal sAccountID As String, Optional ByVal ShowForAllRelatedCompanies As Boolean = False, Optional ByVal IncludeClosed As Boolean = False) As Boolean
        LoadCasesListByAccount = False
        Dim tblListLoad As New DataTable

        Dim bSelected As Boolean = False
        Dim sTempID As String = ""

        Try

            ' The current selection's ID (the item Text) is remembered before Clear so the Finally
            ' block can reselect the same case.
            If MyList.SelectedItems.Count > 0 Then
                bSelected = True
                sTempID = MyList.SelectedItems.Item(0).Text
            End If

            MyList.Items.Clear()

            Dim sScript As String = ""


            sScript &= " SELECT `cases`.`id` AS `CaseID`, `cases`.`date_entered`, `accounts`.`name` AS `AccountName` "
            sScript &= "       , `accounts`.`id` AS `AccountID`, `cases`.`name` AS `Description`, `AssignedUser`.`id` AS `AssignedUserID` "
            sScript &= "       , `AssignedUser`.`first_name`, `cases`.`status`, `cases`.`priority`, `cases_cstm`.`who_called_c`, `cases_cstm`.`phone_number_c`, `cases`.`case_number` "
            sScript &= " FROM `sugarcrm`.`cases` "
            sScript &= " INNER JOIN `sugarcrm`.`cases_cstm` ON (`cases`.`id` = `cases_cstm`.`id_c`) "
            sScript &= " INNER JOIN `sugarcrm`.`users` AS `AssignedUser` ON (`cases`.`assigned_user_id` = `AssignedUser`.`id`) "
            sScript &= " INNER JOIN `sugarcrm`.`accounts_cases` ON (`cases_cstm`.`id_c` = `accounts_cases`.`case_id`) "
            sScript &= " INNER JOIN `sugarcrm`.`accounts` ON (`accounts_cases`.`account_id` = `accounts`.`id`) "
            ' This status condition is appended right after the last INNER JOIN's ON clause and
            ' becomes part of that join condition. For an inner join this filters rows the same
            ' way a WHERE clause would. With IncludeClosed True, cases of any status are listed.
            If Not IncludeClosed Then sScript &= " AND ( `cases`.`status` = 'Assigned' OR `cases`.`status` = 'Deferred' OR `cases`.`status` = 'Duplicate' OR `cases`.`status` = 'New' OR `cases`.`status` = 'Pending Input' OR `cases`.`status` = 'PreInvoice' OR `cases`.`status` = 'ToInvoice' OR `cases`.`status` = 'Waiting' )"

            If ShowForAllRelatedCompanies Then
                sScript &= " AND ( `accounts`.`id` IN (  "
                ' When GetAllAccountIDsOfCorporation returns Nothing, If() substitutes a
                ' one-element array holding sAccountID. Each ID is wrapped in single quotes and
                ' joined with commas to form the IN list.
                sScript &= String.Join(",", Array.ConvertAll(CType(If(GetAllAccountIDsOfCorporation(sAccountID), {sAccountID}), String()), Function(p) "'" & p & "'"))

                sScript &= " )) "
            Else
                ' Backslashes and single quotes in the ID are doubled before it is placed inside
                ' the quoted string literal.
                sScript &= " AND (  `accounts`.`id` = '" & Replace(Replace(sAccountID, "\", "\\"), "'", "''") & "' )"
            End If

            ' Sorting newest first before LIMIT 1000 means older cases are the ones dropped when
            ' there are more.
            sScript &= " ORDER BY `cases`.`date_entered` DESC "
            sScript &= " LIMIT 1000 "

            tblListLoad = RESTBigGet(sScript)

            If tblListLoad.Rows.Count > 0 Then
                MyList.SuspendLayout()

                For iRowCount As Integer = 0 To tblListLoad.Rows.Count - 1
                    Dim MyItem As New ListViewItem
                    ' Item Text is the case ID, which SelectItemInListViewByID matches on. The ten
                    ' subitems that follow must stay in the order the ListView's columns expect.
                    MyItem.Text = tblListLoad.Rows(iRowCount).Item("CaseID").ToString

                    MyItem.SubItems.Add(tblListLoad.Rows(iRowCount).Item("case_number").ToString)

                    MyItem.SubItems.Add(tblListLoad.Rows(iRowCount).Item("first_name").ToString)

                    MyItem.SubItems.Add(tblListLoad.Rows(iRowCount).Item("status").ToString)
                    MyItem.SubItems.Add(tblListLoad.Rows(iRowCount).Item("priority").ToString)
                    MyItem.SubItems.Add(tblListLoad.Rows(iRowCount).Item("date_entered").ToString)
                    MyItem.SubItems.Add(tblListLoad.Rows(iRowCount).Item("AccountName").ToString)
                    MyItem.SubItems.Add(tblListLoad.Rows(iRowCount).Item("AccountID").ToString)

                    MyItem.SubItems.Add(tblListLoad.Rows(iRowCount).Item("who_called_c").ToString)
                    MyItem.SubItems.Add(tblListLoad.Rows(iRowCount).Item("phone_number_c").ToString)

                    MyItem.SubItems.Add(tblListLoad.Rows(iRowCount).Item("Description").ToString)

                    MyList.Items.Add(MyItem)
                Next
                MyList.ResumeLayout()
            End If
            LoadCasesListByAccount = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheListByAccount", ex.Message, Erl)
        Finally
            ' The Finally runs on both success and error, so the previous selection is restored
            ' even after a failed load.
            tblListLoad.Dispose()
            tblListLoad = Nothing

            modControls.SelectItemInListViewByID(MyList, sTempID, 0)
        End Try

    End Function


#End Region

#Region "Station List"

#End Region
    ''' <summary>
    ''' Creates the temp folder, including any missing parents. Returns True whether or not the
    ''' folder already existed.
    ''' </summary>
    Public Function MakeTempFolder() As Boolean
        MakeTempFolder = False
        Try
            System.IO.Directory.CreateDirectory("c:\zaldatia\temp")
            MakeTempFolder = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "MakeTempFolder", ex.Message, Erl)
        End Try
    End Function
    ''' <summary>
    ''' Stores the module=id command with SaveSetting under the "SugarRemote" application key. If a
    ''' process named SugarRemote is already running, only that stored command is written here.
    ''' Otherwise the program is started with the user name, user ID and the same module=id pair on
    ''' its command line. Returns True in both cases.
    ''' </summary>
    Public Function OpenOnSugarRemote(ByVal sModule As String, ByVal sID As String) As Boolean
        OpenOnSugarRemote = False

        Try
            SaveSetting("SugarRemote", "RemoteCommand", "Command", sModule & "=" & sID)
            If ProcessNameIsRunning("SugarRemote") Then
                'Do nothing
            Else
                Shell("c:\zaldatia\sugarremote\sugarremote UserName=" & gsSugarUserName & " UserID=" & gsSugarUserID & " " & sModule & "=" & sID & "", vbNormalFocus)
            End If
            OpenOnSugarRemote = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "OpenOnSugarRemote", ex.Message, Erl)
        End Try
    End Function


End Module
