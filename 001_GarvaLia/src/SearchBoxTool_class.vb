Imports System.Linq

''' <summary>
''' Hangs a drop-down ListView below a ToolStripTextBox, filled from a query chosen by
''' ListToLoad_enum. Typing filters the list, Down moves into it, and Enter or a double-click puts
''' the chosen name in the text box and its id in Tag.
''' </summary>
Public Class SearchBoxTool_class
    ''' <summary> 
    ''' This visible sub-control is a list you can add to "toolstripTextBox" like controls
    ''' Example:
    ''' <code>
    ''' Dim name As New SearchBoxTool_class(ToolStripAccountName ,SearchBoxTool_class.ListToLoad_enum.Accounts)   
    ''' </code>
    ''' </summary>
    Private WithEvents moTextBox As ToolStripTextBox
    ''' <summary>
    ''' True only while focus moves from the text box into the list, so the text box LostFocus
    ''' handler keeps the list visible.
    ''' </summary>
    Private mbMovingToList As Boolean = False
    ''' <summary>
    ''' True only while focus returns to the text box after a pick, so its GotFocus handler does not
    ''' reopen the list.
    ''' </summary>
    Private mbMovingToTextBox As Boolean = False
    ''' <summary>
    ''' Holds the full query result; typing filters from this table, and the ListView shows only the
    ''' matches.
    ''' </summary>
    Private moDataTable As System.Data.DataTable
    Private WithEvents moList As ListView
    Enum ListToLoad_enum
        Accounts = 0
        Contacts = 2
        Users = 3
        Cases = 4
    End Enum
    Private mWhatToLoad As ListToLoad_enum = ListToLoad_enum.Accounts
    Property ListToLoad As ListToLoad_enum
        Get
            Return mWhatToLoad
        End Get
        Set
            mWhatToLoad = Value
        End Set
    End Property
    Private miSearchBoxWidth As Integer = 50
    Property SearchBoxWidth As Integer
        Get
            Return miSearchBoxWidth
        End Get
        Set
            miSearchBoxWidth = Value
        End Set
    End Property
    ''' <summary>
    ''' MakeTheList must run before LoadTheList, which clears moList's items; the list starts hidden
    ''' until the text box gains focus.
    ''' </summary>
    Public Sub New(ByRef MyTextBox As ToolStripTextBox, WhatToLoad As ListToLoad_enum)
        moTextBox = MyTextBox
        mWhatToLoad = WhatToLoad
        MakeTheList()
        LoadTheList()
        moList.Visible = False
    End Sub

    ''' <summary>
    ''' Re-initialises an existing instance, creating and adding another ListView each call, and
    ''' sets the width to the text box plus 25, e.g. 150 gives 175.
    ''' </summary>
    Public Sub NewToolStrip(ByRef MyTextBox As ToolStripTextBox, WhatToLoad As ListToLoad_enum)
        moTextBox = MyTextBox
        mWhatToLoad = WhatToLoad
        miSearchBoxWidth = moTextBox.Width + 25
        MakeTheList()
        LoadTheList()
        moList.Visible = False
    End Sub

    ''' <summary>
    ''' Only fills moDataTable; rows reach the ListView later, when KeyUp calls
    ''' DataTableToSeachList. Both queries return id first and the name second, to match the hidden
    ''' ID column and the Name column.
    ''' </summary>
    Private Sub LoadTheList()
        Dim sSQL As String
        moList.Items.Clear()
        sSQL = ""
        Select Case mWhatToLoad
            Case ListToLoad_enum.Accounts
                sSQL &= " SELECT `id`, `name`  "
                sSQL &= " FROM `sugarcrm`.`accounts`  "
                sSQL &= " WHERE (`name` IS NOT NULL)  "
                sSQL &= " ORDER BY `name` ASC  "
            Case ListToLoad_enum.Contacts
                sSQL &= " SELECT id, CONCAT(first_name,' ',last_name) AS FullName  "
                sSQL &= " FROM contacts  "
                ' If either name part is NULL, CONCAT yields NULL and the row drops out.
                sSQL &= " WHERE	CONCAT(first_name,last_name) > ' '  "
                sSQL &= " ORDER BY first_name, last_name "
            Case ListToLoad_enum.Cases
            Case ListToLoad_enum.Users
        End Select

        moDataTable = RESTBigGet(sSQL)

    End Sub

    Private Sub MakeTheList()
        moList = New ListView

        ' The list is added to the container that holds the tool strip rather than to the strip
        ' itself, and BringToFront lets it overlap neighbouring controls.
        moTextBox.GetCurrentParent().Parent.Controls.Add(moList)
        moList.TabStop = False
        moList.FullRowSelect = True
        moList.BringToFront()
        moList.HeaderStyle = ColumnHeaderStyle.None
        moList.GridLines = True
        moList.Location = New Point(moTextBox.Bounds.Left, moTextBox.Bounds.Top + moTextBox.Height + 1)
        If moTextBox Is Nothing Then
            moList.Name = "_List"
        Else
            moList.Name = moTextBox.Name & "_List"
        End If

        moList.Size = New Size(moTextBox.Width, 300)
        moList.UseCompatibleStateImageBehavior = False
        moList.View = View.Details
        ' A zero-width column keeps the id hidden but still readable as SubItems(0) when an item
        ' is picked.
        moList.Columns.Add("ID", 0)
        moList.Columns.Add("Name", moList.Width - 5)

        moList.Scrollable = True
        moList.HideSelection = False
        SetListHieght()
    End Sub

    Private Sub moTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles moTextBox.KeyDown
        If e.KeyCode = Keys.Down Then 'Move into list
            mbMovingToList = True
            moList.Visible = True
            moList.Focus()
            mbMovingToList = False
        End If
        If e.KeyCode = Keys.Escape Then
            e.SuppressKeyPress = True : e.Handled = True
            moList.Visible = False
        End If
        If e.KeyCode = Keys.Enter Then
            e.Handled = True : e.SuppressKeyPress = True
            ' Enter in the text box accepts the current list selection; nothing happens if none is
            ' selected.
            moList_DoubleClick(Nothing, Nothing)
        End If
    End Sub

    Private Sub moTextBox_KeyUp(sender As Object, e As KeyEventArgs) Handles moTextBox.KeyUp
        ' Blank text leaves the list as it was last filtered.
        If moTextBox.Text.Trim <> "" Then
            DataTableToSeachList(moList, moDataTable, moTextBox.Text.Trim)
        End If
        SetListHieght()
    End Sub

    Private Sub SetListHieght()
        Dim iHight As Integer

        ' Height grows 21 pixels per item, capped at 200: 5 items give 105 and 12 items give 252,
        ' which becomes 200.
        iHight = moList.Items.Count * 21
        If iHight > 200 Then
            moList.Height = 200
        Else
            moList.Height = iHight
        End If
    End Sub

    Private Sub moList_DoubleClick(sender As Object, e As EventArgs) Handles moList.DoubleClick
        If moList.SelectedItems.Count > 0 Then
            moTextBox.Text = moList.SelectedItems.Item(0).SubItems(1).Text
            moTextBox.Tag = moList.SelectedItems.Item(0).SubItems(0).Text
            ' The flag spans the Focus call so moTextBox_GotFocus leaves the list hidden.
            mbMovingToTextBox = True
            moTextBox.Focus()
            mbMovingToTextBox = False
            moList.Visible = False
        End If
    End Sub
    Private Sub moList_KeyDown(sender As Object, e As KeyEventArgs) Handles moList.KeyDown
        If e.KeyCode = Keys.Enter Then
            If moList.SelectedItems.Count > 0 Then
                e.SuppressKeyPress = True : e.Handled = True
                moList_DoubleClick(Nothing, Nothing)
            End If
        End If
        If e.KeyCode = Keys.Escape Then
            moList.Visible = False
        End If
    End Sub
    Private Sub moTextBox_GotFocus(sender As Object, e As EventArgs) Handles moTextBox.GotFocus
        Debug.Print(sender.name & "_GotFocus")
        If mbMovingToTextBox = True Then
            'Nothing now
        Else
            moList.Visible = True
        End If
    End Sub
    Private Sub moTextBox_LostFocus(sender As Object, e As EventArgs) Handles moTextBox.LostFocus
        Debug.Print(sender.name & "_LostFocus")
        If mbMovingToList = True Then
            'Nothing now
        Else
            moList.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' The list always stays shown while it holds focus; it is hidden only by Escape, a pick, or
    ''' the text box losing focus.
    ''' </summary>
    Private Sub moList_GotFocus(sender As Object, e As EventArgs) Handles moList.GotFocus
        Debug.Print(sender.name & "_GotFocus")
        moList.Visible = True

    End Sub
    Private Sub moList_LostFocus(sender As Object, e As EventArgs) Handles moList.LostFocus
        Debug.Print(sender.name & "_LostFocus")

    End Sub

End Class
