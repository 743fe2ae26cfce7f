' PENDING: placeholders that let the whole program compile while each issue writes the real member.
' Each block names its issue; the issue's work deletes the block. This file goes once it is empty.

' issue 6 (cases)
Partial Public Class frmCase2
    Private Sub LoadTheListByEmployee()
    End Sub
    Private Sub LoadMyRecord(ByVal ID As String)
    End Sub
End Class
Public Class frmCases
    Public Shared Sub RefreshMyList()
    End Sub
End Class
Public Class frmCaseNew
    Inherits Form
    Public Function LoadTheForm(ParamArray a() As Object) As Boolean
    End Function
End Class

' issue 7 (labour, items used)
Public Class frmCaseLaboutEditor
    Inherits Form
    Public Function LoadTheForm(ParamArray a() As Object) As Boolean
    End Function
End Class

' issue 12 (backups)
Public Class frmBackupsAccount
    Inherits Form
    Public Function LoadTheForm(ParamArray a() As Object) As Boolean
    End Function
End Class
Public Module modPendingBackups
    Public Function UpdateBackupSiteName(ParamArray a() As Object) As Boolean
    End Function
End Module

' issue 15 (phone systems)
Public Class frmPhoneSystemsActiveStatus
    Inherits Form
    Public Function LoadTheForm(ParamArray a() As Object) As Boolean
    End Function
End Class
Public Class frmPhoneSystemsWarning
    Inherits Form
End Class

' issues 15 and 16 (page scraping)
Public Module modPendingPages
    Public Function WaitForPageToComplete(ParamArray a() As Object) As Boolean
    End Function
    Public Function WaitToSeeControlOnPage(ParamArray a() As Object) As Boolean
    End Function
End Module

' issue 16 (VoIP)
Public Enum VoipProvider_e
    VoIP_MS
    Unlimitel
End Enum
Public Module modPendingVoip
    Public Function VoipProviderFromNumber(ParamArray a() As Object) As String
    End Function
    Public Function CsvFileToDataTable(ParamArray a() As Object) As Boolean
    End Function
End Module
Public Class frmVoipAccountSelector
    Inherits Form
    Public Function LoadTheForm(ParamArray a() As Object) As Boolean
    End Function
End Class
Public Class frmCallANumber
    Inherits Form
    Public Function LoadTheForm(ParamArray a() As Object) As Boolean
    End Function
End Class

' issue 4 (dialling)
Public Class frmDialer
    Inherits Form
    Public Function LoadTheForm(ParamArray a() As Object) As Boolean
    End Function
End Class
