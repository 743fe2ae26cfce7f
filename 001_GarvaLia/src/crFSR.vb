Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Typed wrapper for the crFSR.rpt report that CachedcrFSR creates.
''' </summary>
Public Class crFSR
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "crFSR.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
