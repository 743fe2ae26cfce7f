' Stand-in for the Crystal Reports runtime that frmReportViewer, FSR2 and the CachedcrFSR classes use: the renderer is not here, so a loaded .rpt has no tables and shows as one blank page.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports CrystalDecisions.Shared

Namespace CrystalDecisions.Shared

    Public Class ConnectionInfo
        Public Property ServerName As String = ""
        Public Property DatabaseName As String = ""
        Public Property UserID As String = ""
        Public Property Password As String = ""
    End Class

    Public Class TableLogOnInfo
        Public Property ConnectionInfo As New ConnectionInfo
    End Class

    Public Class TableLogOnInfos
        Inherits Collection(Of TableLogOnInfo)
    End Class

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class

End Namespace

Namespace CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits Component

        Public ReadOnly Property FileName As String = ""
        Public ReadOnly Property Database As New Database
        Public ReadOnly Property PrintOptions As New PrintOptions
        Public ReadOnly Property ReportDefinition As New ReportDefinition

        ''' <summary>
        ''' The report file must exist; its contents are not read.
        ''' </summary>
        Public Sub Load(ByVal filename As String)
            If Not IO.File.Exists(filename) Then Throw New IO.FileNotFoundException("Load report failed.", filename)
            _FileName = filename
        End Sub

        Public ReadOnly Property IsLoaded As Boolean
            Get
                Return _FileName <> ""
            End Get
        End Property

        Public Sub Close()
            _FileName = ""
        End Sub

        ''' <summary>
        ''' Nothing is rendered, so nothing goes to the printer.
        ''' </summary>
        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument
        Public Overridable Property ResourceName As String
        Public Overridable Property NewGenerator As Boolean
        Public Overridable Property FullResourceName As String
    End Class

    Public Class PrintOptions
        Public Property PrinterName As String = ""
    End Class

    Public Class Database
        Public ReadOnly Property Tables As New Tables
    End Class

    Public Class Tables
        Inherits Collection(Of Table)
    End Class

    Public Class Table
        Public ReadOnly Property LogOnInfo As New TableLogOnInfo

        Public Sub ApplyLogOnInfo(ByVal logonInfo As TableLogOnInfo)
            _LogOnInfo = logonInfo
        End Sub
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New Collection(Of Section)
    End Class

    Public Class Section
        Public Property Name As String = ""
    End Class

End Namespace

Namespace CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(ByVal request As RequestContext) As String
    End Interface

    Public Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromHours(1)
    End Class

End Namespace

Namespace CrystalDecisions.Windows.Forms

    ''' <summary>
    ''' Shows the loaded report's file name on a blank page.
    ''' </summary>
    Public Class CrystalReportViewer
        Inherits Control

        Private miCurrentPage As Integer
        Public Property ActiveViewIndex As Integer
        Public Property BorderStyle As BorderStyle
        Public Property DisplayToolbar As Boolean
        Public Property ReportSource As Object

        Public Sub New()
            BackColor = Color.White
        End Sub

        Public Sub Zoom(ByVal zoomLevel As Integer)
        End Sub

        Public Sub RefreshReport()
            Invalidate()
        End Sub

        Public Sub ShowFirstPage()
            miCurrentPage = If(ReportSource Is Nothing, 0, 1)
        End Sub

        Public Sub ShowLastPage()
            ShowFirstPage()
        End Sub

        Public Function GetCurrentPageNumber() As Integer
            Return miCurrentPage
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim oReport = TryCast(ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
            If oReport IsNot Nothing Then e.Graphics.DrawString(oReport.FileName, Font, Brushes.Black, 10, 10)
        End Sub
    End Class

End Namespace
