' Stand-in for ADOX's Catalog (COM, ProgId ADOX.Catalog) that modDatabases.CreateDatabase uses: Create makes the database file its connection string names; the Jet engine that would lay out that file is not here, so it stays empty.
Imports System.Data.Common
Imports System.Runtime.InteropServices

Namespace ADOX

    <ProgId("ADOX.Catalog")>
    Public Class Catalog
        Public Property ActiveConnection As Object

        Public Function Create(ByVal ConnectString As String) As Object
            Dim oBuilder As New DbConnectionStringBuilder With {.ConnectionString = ConnectString}
            IO.File.Create(CStr(oBuilder("Data Source"))).Dispose()
            ActiveConnection = New Connection With {.ConnectionString = ConnectString, .State = 1}
            Return ActiveConnection
        End Function
    End Class

    ''' <summary>
    ''' The open connection that Create leaves in ActiveConnection.
    ''' </summary>
    Public Class Connection
        Public Property ConnectionString As String
        Public Property State As Integer

        Public Sub Close()
            State = 0
        End Sub
    End Class

End Namespace
