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

End Module
