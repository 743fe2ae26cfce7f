''' <summary>
''' Presents a modal search dialog that lets the user pick one item record and returns its fields to
''' the caller in an ItemUsed_struc. LoadTheForm sets the row limit and search text, builds the list
''' columns, runs an initial search when text was supplied, then blocks in ShowDialog. Each search
''' clears the list and queries two item tables in turn, Purchases then Cases, appending rows tagged
''' with their source name. Double-clicking a row sets the shared mbOK flag and closes the form,
''' after which LoadTheForm copies that row's sub-items into the structure by listColumn_e position
''' and returns True.
''' </summary>
Public Class frmPickItemUsed

#Region "Declarations"
    Structure ItemUsed_struc
        Dim id As String
        Dim sMake As String
        Dim Model As String
        Dim sType As String
        Dim sSerial1 As String
        Dim sSerial2 As String
        Dim sDescription As String
    End Structure

    Private Enum ModuleName_e
        PurchasesItem_e
        CasesItem_e
        RMA_e
        WorkOrder_e
    End Enum

    ''' <summary>
    ''' Positions must match the column order built in SetLists and the sub-item order in
    ''' AddToTheList, because LoadTheForm reads sub-items back by these indices.
    ''' </summary>
    Private Enum listColumn_e
        ID_e
        ModuleName_e
        Make_e
        Model_e
        Type_e
        Serial1_e
        Serial2_e
        Description_e
    End Enum

    Private ReadOnly msModuleName As String = "frmPickItemUsed"
    Private moDataTable As DataTable
    ''' <summary>
    ''' Set True only by a double-click on the list, and reset at the start of each LoadTheForm
    ''' call.
    ''' </summary>
    Private mbOK As Boolean = False
    Dim moTransparent As New TransparentMoveResize_class(Me)
    Private msID As String = ""
#End Region
#Region "Methods"
    Private Sub SetLists()
        Try
            With ListView1
                .Items.Clear()
                .Columns.Clear()
                .View = View.Details
                .FullRowSelect = True
                ' Width 0 hides the ID column while keeping the value in the row for LoadTheForm
                ' to read back.
                .Columns.Add("ID", 0, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Module", 100, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Make", 100, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Model", 100, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Type", 100, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Serial1", 100, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Serial2", 100, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Description", 100, HorizontalAlignment.Left).Tag = ""
            End With
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetLists", ex.Message, Erl())
        End Try
    End Sub
#End Region

    Private Sub frmPickAccount_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Returns False when the dialog closes without a double-click, or when reading the selection
    ''' throws, because the error is logged and never rethrown.
    ''' </summary>
    Public Function LoadTheForm(ByRef MyStructure As ItemUsed_struc, ByVal TextToSearch As String, ByRef CallingForm As Form) As Boolean
        LoadTheForm = False
        Try
            mbOK = False
            ' The default limit applies to each table query separately, so one search can list up
            ' to 200 rows.
            cboNumberOfRows.Text = 100
            txtSearch.Text = TextToSearch
            SetLists()
            ListView1.Items.Clear()
            If TextToSearch <> "" Then
                ' The sender and event arguments are passed as Nothing because the handler never
                ' reads them.
                cmdSearch_Click(Nothing, Nothing)
            End If

            'now show this form
            Me.ShowDialog(CallingForm)
            If mbOK = True Then
                With MyStructure
                    ' Reads the first selected row; if nothing is selected, this indexing throws,
                    ' the error is logged, and the function returns False.
                    .id = ListView1.SelectedItems(0).SubItems(listColumn_e.ID_e).Text
                    ' The Model column holds the `name` field, as filled in AddToTheList.
                    .Model = ListView1.SelectedItems(0).SubItems(listColumn_e.Model_e).Text
                    .sDescription = ListView1.SelectedItems(0).SubItems(listColumn_e.Description_e).Text
                    .sMake = ListView1.SelectedItems(0).SubItems(listColumn_e.Make_e).Text
                    .sSerial1 = ListView1.SelectedItems(0).SubItems(listColumn_e.Serial1_e).Text
                    .sSerial2 = ListView1.SelectedItems(0).SubItems(listColumn_e.Serial2_e).Text
                    .sType = ListView1.SelectedItems(0).SubItems(listColumn_e.Type_e).Text
                End With
                LoadTheForm = True
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
    End Function

    Private Sub AddToTheList(ByVal MyModule As ModuleName_e)
        Dim oDataTable As New DataTable, sSQL As String = ""
        Dim sSelect As String
        Dim AssignedUserID As String
        Dim sModuleName As String
        Dim sSearch As String
        Try
            Cursor = Cursors.WaitCursor
            sSQL = ""
            ' The Purchases table is the default, so any module value without a Case branch below
            ' queries it under the name "Purchases".
            sSelect = "`sugarcrm`.`gr_items`"
            sModuleName = "Purchases"
            Select Case MyModule
                Case ModuleName_e.CasesItem_e
                    sSelect = "`sugarcrm`.`gr_items_case`"
                    sModuleName = "Cases"

                Case ModuleName_e.PurchasesItem_e
                    sSelect = "`sugarcrm`.`gr_items`"
                    sModuleName = "Purchases"
            End Select

            ' Backslashes and single quotes are doubled because the text is placed inside quoted
            ' SQL literals; for example O'Neil becomes O''Neil.
            sSearch = txtSearch.Text.Trim.Replace("\", "\\").Replace("'", "''")

            sSQL = sSQL & " SELECT `id`, `name`, `make`, `serialnumber1`, `serialnumber2`, `hw_type`, `description`  "
            sSQL = sSQL & " FROM " & sSelect & "  "
            sSQL = sSQL & " WHERE deleted = 0 AND ( "
            ' Each pattern is wrapped in % wildcards, so a row matches when the text appears
            ' anywhere in any of the five listed fields.
            sSQL = sSQL & "                          (`name` LIKE '%" & sSearch & "%') "
            sSQL = sSQL & "                       OR (`make` LIKE '%" & sSearch & "%')        "
            sSQL = sSQL & "                       OR (`serialnumber1` LIKE '%" & sSearch & "%')        "
            sSQL = sSQL & "                       OR (`serialnumber2` LIKE '%" & sSearch & "%')        "
            sSQL = sSQL & "                       OR (`hw_type` LIKE '%" & sSearch & "%')        "
            sSQL = sSQL & " )  "
            sSQL = sSQL & " ORDER BY `name`  "
            sSQL = sSQL & " LIMIT " & MakeZeroIfNull(cboNumberOfRows.Text, 100) & "  "

            oDataTable = RESTBigGet(sSQL)

            If oDataTable.Rows.Count > 0 Then
                For i As Integer = 0 To oDataTable.Rows.Count - 1
                    Dim lvItem As New ListViewItem

                    lvItem.Text = oDataTable.Rows(i)("ID").ToString
                    ' The module label goes in the second column so rows from both tables can be
                    ' told apart in one list.
                    lvItem.SubItems.Add(sModuleName)
                    lvItem.SubItems.Add(oDataTable.Rows(i)("make").ToString)
                    lvItem.SubItems.Add(oDataTable.Rows(i)("name").ToString)
                    lvItem.SubItems.Add(oDataTable.Rows(i)("hw_type").ToString)
                    lvItem.SubItems.Add(oDataTable.Rows(i)("serialnumber1").ToString)
                    lvItem.SubItems.Add(oDataTable.Rows(i)("serialnumber2").ToString)
                    lvItem.SubItems.Add(oDataTable.Rows(i)("description").ToString)
                    ListView1.Items.Add(lvItem)
                Next
            End If
            ' Shows the running total of list items, so after the Cases query it counts rows from
            ' both tables.
            lblListCount.Text = ListView1.Items.Count
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AddToTheList", ex.Message, Erl())
        Finally
            ' Runs even when the query throws; oDataTable then still holds the empty table created
            ' at declaration.
            oDataTable.Dispose() : oDataTable = Nothing
            Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        Try
            ' The list is cleared once here, not inside AddToTheList, so the second query appends
            ' to the first one's rows.
            ListView1.Items.Clear()
            AddToTheList(ModuleName_e.PurchasesItem_e)
            AddToTheList(ModuleName_e.CasesItem_e)
        Catch ex As Exception
            WriteToErrorLog(Me.Name, "cmdSearch_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub txtSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.Click

    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Stops the Enter key from also being processed by the text box after it starts a
            ' search.
            e.SuppressKeyPress = True
            e.Handled = True
            cmdSearch_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub ListView1_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles ListView1.ColumnClick
        SortMyListViewByColumn(ListView1, e.Column, False)
    End Sub

    Private Sub ListView1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListView1.DoubleClick
        mbOK = True
        Me.Close()
    End Sub

    Private Sub ListView1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub
End Class
