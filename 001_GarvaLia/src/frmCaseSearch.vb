''' <summary>
''' Fills ListView1 with one row per record returned by RESTBigGet, showing id, tblmodules_id,
''' ModuleName, Expiry and an Active flag shown as True or False. Exceptions in either routine are
''' logged under msModuleName instead of being raised.
''' </summary>
Public Class frmCaseSearch
    Private msModuleName As String = "frmCaseSearch"
    Private Sub frmCaseSearch_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmCaseSearch_Load", ex.Message, Erl)
        End Try
    End Sub
    ''' <summary>
    ''' Returns True once the fetch and fill finish without an exception, even when no rows come
    ''' back; any exception leaves it False.
    ''' </summary>
    Private Function LoadTheList() As Boolean
        Dim lRetDefault As Boolean = False
        Dim oDataTable As New DataTable
        Try
            ' Clearing first makes a reload replace the old rows rather than add to them.
            Me.ListView1.Items.Clear()
            Dim myQRY As String = ""
            myQRY &= " "
            myQRY &= " "
            myQRY &= " "
            myQRY &= " "
            myQRY &= " "
            myQRY &= " "
            myQRY &= " "
            oDataTable = RESTBigGet(myQRY)
            If oDataTable.Rows.Count > 0 Then

                For i = 0 To oDataTable.Rows.Count - 1
                    Dim oListItem As New ListViewItem
                    oListItem.Text = oDataTable.Rows(i).Item("id").ToString
                    oListItem.SubItems.Add(oDataTable.Rows(i).Item("tblmodules_id").ToString)
                    oListItem.SubItems.Add(oDataTable.Rows(i).Item("ModuleName").ToString)
                    oListItem.SubItems.Add(oDataTable.Rows(i).Item("Expiry").ToString)
                    ' A stored 1 shows as True; any other number, such as 0, shows as False.
                    oListItem.SubItems.Add(IIf(oDataTable.Rows(i).Item("Active").ToString = 1, "True", "False"))
                    Me.ListView1.Items.Add(oListItem)
                Next
                lRetDefault = True
            End If
            lRetDefault = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheList", ex.Message, Erl)
        Finally
            ' Runs on every path, including after a logged exception.
            oDataTable.Dispose()
            oDataTable = Nothing
        End Try
        Return lRetDefault
    End Function
End Class
