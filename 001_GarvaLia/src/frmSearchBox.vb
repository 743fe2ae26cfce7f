''' <summary>
''' Pop-up picker form: LoadTheForm records the target control and the list kind, fills the list and
''' places the form under the caller. A chosen row writes its name into the target's Text and its id
''' into its Tag.
''' </summary>
Public Class frmSearchBox
    Private msModuleName As String = "frmSearchBox"
    ''' <summary>
    ''' Rows from the last query, kept so that cmdSearch can filter again without running a new
    ''' query.
    ''' </summary>
    Private moDataTable As DataTable
    ''' <summary>
    ''' Declared with no type so that it can hold a TextBox or a ToolStripTextBox. Text and Tag are
    ''' set on it through late binding.
    ''' </summary>
    Private moTextBox
    Public Enum ListToLoad_enum
        Accounts = 0
        Cases = 1
        Contacts = 2
        Users = 3
        Purchase = 4
    End Enum
    Private mWhatToLoad As ListToLoad_enum = ListToLoad_enum.Accounts

    Private Sub frmSearchBox_Load(sender As Object, e As EventArgs) Handles MyBase.Load



    End Sub
    ''' <summary>
    ''' Call this before the form is used. It sets mWhatToLoad and the target before LoadTheList
    ''' runs, because the query depends on them. Exceptions are written to the error log rather than
    ''' raised.
    ''' </summary>
    Public Function LoadTheForm(ByRef MyTextBox As Object, WhatToLoad As ListToLoad_enum, ByRef CallingForm As Form) As Boolean
        LoadTheForm = False
        Try
            mWhatToLoad = WhatToLoad
            moTextBox = MyTextBox
            ListView1.Dock = DockStyle.Fill
            ' Column 1 holds the display text that is read on selection, so it is stretched to the
            ' form width minus 5 pixels. This needs at least two columns.
            ListView1.Columns(1).Width = Me.Width - 5
            LoadTheList()
            Me.Show()

            ' TypeName compares the exact runtime type name. The popup is placed 2 pixels below
            ' the box, with the parent's client point converted to screen coordinates.
            If Microsoft.VisualBasic.TypeName(MyTextBox) = "TextBox" Then
                Me.Location = MyTextBox.Parent.PointToScreen(New Point(MyTextBox.Left, MyTextBox.Top + MyTextBox.Height + 2))
            End If

            If Microsoft.VisualBasic.TypeName(MyTextBox) = "ToolStripTextBox" Then
                ' The ToolStrip item has no Parent control, so its Bounds are converted through
                ' CallingForm. Bounds.Height is used as the Y value.
                Dim locationOnForm As System.Drawing.Point = New Point(MyTextBox.Bounds.Left, MyTextBox.Bounds.Height)
                Dim locationOnScreen As System.Drawing.Point = CallingForm.PointToScreen(locationOnForm)
                Me.Left = locationOnScreen.X
                Me.Top = locationOnScreen.Y
            End If
            Me.Visible = True
            Me.Show()

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)
        End Try
    End Function
    Private Sub LoadTheList()
        ListView1.Items.Clear()
        Dim sSQL As String = ""

        ' Each branch selects id first and display text second, matching SubItems(0) and
        ' SubItems(1) as read on selection.
        Select Case mWhatToLoad
            Case ListToLoad_enum.Accounts
                sSQL = sSQL & " SELECT `id`, `name`  "
                sSQL = sSQL & " FROM `sugarcrm`.`accounts`  "
                sSQL = sSQL & " WHERE (`name` IS NOT NULL)  "
                sSQL = sSQL & " AND (`deleted` = 0)  "
                sSQL = sSQL & " ORDER BY `name` ASC  "
            Case ListToLoad_enum.Contacts
                sSQL = sSQL & " SELECT id, CONCAT(first_name,' ',last_name) AS FullName  "
                sSQL = sSQL & " FROM contacts  "
                sSQL = sSQL & " WHERE	CONCAT(first_name,last_name) > ' '  "
                sSQL = sSQL & " ORDER BY first_name, last_name "
            Case ListToLoad_enum.Cases
                sSQL = sSQL & " SELECT `id`, `name`  "
                sSQL = sSQL & " FROM `sugarcrm`.`cases`  "
                sSQL = sSQL & " WHERE (`name` IS NOT NULL)  "
                sSQL = sSQL & " ORDER BY `name` ASC  "
            Case ListToLoad_enum.Users

        End Select
        ' The result is cached in moDataTable and then shown filtered by the current search text.
        moDataTable = RESTBigGet(sSQL)
        DataTableToSeachList(ListView1, moDataTable, txtSearch.Text)
    End Sub
    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        If ListView1.SelectedItems.Count > 0 Then
            ' The form is hidden rather than closed, so the same instance can be shown again.
            moTextBox.Text = ListView1.SelectedItems.Item(0).SubItems(1).Text.ToString
            moTextBox.Tag = ListView1.SelectedItems.Item(0).SubItems(0).Text.ToString
            Me.Visible = False
        End If
    End Sub

    Private Sub ListView1_KeyDown(sender As Object, e As KeyEventArgs) Handles ListView1.KeyDown

        If e.KeyCode = Keys.Enter Then
            If ListView1.SelectedItems.Count > 0 Then
                e.SuppressKeyPress = True
                e.Handled = True
                ' Reuses the double-click handler with Nothing arguments, which that handler never
                ' reads.
                ListView1_DoubleClick(Nothing, Nothing)
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            Me.Visible = False
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub txtSearch_Click(sender As Object, e As EventArgs) Handles txtSearch.Click

    End Sub

    Private Sub txtSearch_KeyDown(sender As Object, e As KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Down Then
            ' Down arrow moves focus into the list, so arrow keys and Enter act on the rows.
            ListView1.Focus()
        End If
        If e.KeyCode = Keys.Escape Then
            ' Escape is only swallowed here. Just Escape pressed in the list hides the form.
            e.SuppressKeyPress = True
            e.Handled = True
        End If
        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            e.SuppressKeyPress = True
            ' Enter commits the current list selection without leaving the search box; it does
            ' nothing if no row is selected.
            ListView1_DoubleClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub cmdSearch_Click(sender As Object, e As EventArgs) Handles cmdSearch.Click
        ' Filters the cached rows again without querying.
        DataTableToSeachList(ListView1, moDataTable, txtSearch.Text)
    End Sub

    Private Sub ToolStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles ToolStrip1.ItemClicked

    End Sub
End Class
