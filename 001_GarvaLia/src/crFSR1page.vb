Imports CrystalDecisions.CrystalReports.Engine

''' <summary>
''' Typed wrapper for the crFSR1page.rpt report that CachedcrFSR1page creates.
''' </summary>
Public Class crFSR1page
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "crFSR1page.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

End Class
