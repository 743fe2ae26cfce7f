' PENDING: placeholders that let the whole program compile while each issue writes the real member.
' Each block names its issue; the issue's work deletes the block. This file goes once it is empty.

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
