''' <summary>
''' Shows corporations in a list view, with each corporation's id, name and count of linked
''' accounts, and lets the user add, rename, delete and reload them. Every change is saved through
''' shared helpers, and LoadTheList then rebuilds the whole list, so the view always reflects what
''' the REST query returns. Releasing the mouse over a row fills the context menu's accounts submenu
''' with that corporation's accounts, and each entry opens frmAccount for the account id stored in
''' its Tag. Errors are written through WriteToErrorLog, tagged with msModuleName and the routine's
''' name.
''' </summary>
Public Class frmCorporations


    ' 20240422
    Dim msModuleName As String = "frmCorporations"


    Private Sub frmCorporations_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Pairs with LoadFormPosition in the Load handler, so the form reopens where it was
        ' closed.
        SaveFormPosition(Me)
    End Sub


    Private Sub frmCorporations_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Try
            LoadFormPosition(Me, True, 0, 0)
            ' The position is restored before the list is filled, so a failed query still leaves
            ' the form placed correctly.
            LoadTheList()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmCorporations_Load", ex.Message, Erl())
        End Try

    End Sub


    ''' <summary>
    ''' Returns True once the query has run without an exception, even when it yields no rows. It
    ''' returns False only when an exception reaches the Catch.
    ''' </summary>
    Private Function LoadTheList() As Boolean


        LoadTheList = False


        Dim dt As New DataTable

        Try

            ' The helper is built on ListView1 before the items are cleared, and its
            ' ReselectOriginal is called after the rebuild, so whatever it captures comes from the
            ' old list.
            With New ListViewRemember_class(ListView1)

                ListView1.Items.Clear()

                Dim sSQL As String
                sSQL = ""

                ' The LEFT JOIN keeps corporations that have no link rows. COUNT of the link id
                ' skips the null it gets there, so such a corporation shows 0. One with three link
                ' rows shows 3.
                sSQL += " SELECT `gr_corporations`.`id`, `gr_corporations`.`name`, COUNT(`gr_corporations_accounts_c`.`id`) as `AccCount` "
                sSQL += " FROM `sugarcrm`.`gr_corporations` "
                sSQL += " LEFT JOIN `sugarcrm`.`gr_corporations_accounts_c` ON (`gr_corporations`.`id` = `gr_corporations_accounts_c`.`gr_corporations_accountsgr_corporations_ida`) "

                sSQL += " GROUP BY `gr_corporations`.`id`, `gr_corporations`.`name`; "

                dt = RESTBigGet(sSQL)

                If (dt.Rows.Count > 0) Then

                    For i As Integer = 0 To dt.Rows.Count - 1
                        Dim lvItem As New ListViewItem()
                        ' Column order matters: item text (SubItems(0)) is the id and SubItems(1)
                        ' is the name, and the edit, delete and MouseUp handlers read them by
                        ' those positions.
                        lvItem.Text = dt.Rows(i).Item("id").ToString
                        lvItem.SubItems.Add(dt.Rows(i).Item("name").ToString)
                        lvItem.SubItems.Add(dt.Rows(i).Item("AccCount").ToString)
                        ListView1.Items.Add(lvItem)
                    Next

                    LoadTheList = True

                End If

                LoadTheList = True
                ' The integer count is converted implicitly to the label's text.
                lblContactListCount.Text = ListView1.Items.Count
                .ReselectOriginal()

            End With

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheList", ex.Message, Erl())

        Finally
            ' Runs on success and on error, so the table is released either way.
            dt.Dispose()
            dt = Nothing
        End Try


    End Function

    Private Sub cmdContactNew_Click(sender As Object, e As EventArgs) Handles cmdContactNew.Click

        Try


            Dim sNewName As String
            Dim sID As String

            ' InputBox returns an empty string on Cancel, so cancelling and entering only blanks
            ' both end the routine at the next check.
            sNewName = InputBox("New Corporation Name?")
            ' An empty id is what marks this SaveCorporation call as a new corporation, unlike the
            ' edit handler, which passes the selected row's id.
            sID = ""

            If (sNewName.Trim = "") Then Exit Sub

            ' savecorpo
            If (SaveCorporation(sNewName, sID)) Then
                LoadTheList()
            End If


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdContactNew_Click", ex.Message, Erl())
        End Try

    End Sub


    Private Sub cmdContactReload_Click(sender As Object, e As EventArgs) Handles cmdContactReload.Click

        LoadTheList()

    End Sub

    ''' <summary>
    ''' This handler is also called with Nothing arguments from the double-click and menu handlers,
    ''' and it never reads them. It has no Try block, so exceptions from SaveCorporation are not
    ''' logged here.
    ''' </summary>
    Private Sub cmdConactEdit_Click(sender As Object, e As EventArgs) Handles cmdConactEdit.Click
        If (ListView1.SelectedItems.Count > 0) Then

            Dim sName As String
            Dim sID As String


            ' The prompt is prefilled with the current name, taken from subitem 1 of the first
            ' selected row.
            sName = InputBox("Edit Corporation Name", , ListView1.SelectedItems.Item(0).SubItems.Item(1).Text)
            sID = ListView1.SelectedItems.Item(0).SubItems.Item(0).Text

            If (sName.Trim = "") Then Exit Sub
            If (sID.Trim = "") Then Exit Sub

            ' savecorpo
            If (SaveCorporation(sName, sID)) Then
                LoadTheList()
            End If

        End If
    End Sub


    Private Sub cmdContactDelete_Click(sender As Object, e As EventArgs) Handles cmdContactDelete.Click

        Try
            If (ListView1.SelectedItems.Count > 0) Then
                If (ConfirmDeletion("")) Then
                    ' Deletes from gr_corporations by id only after ConfirmDeletion returns True,
                    ' then reloads the list.
                    DeleteMySugarRowUsingREST("gr_corporations", "id", ListView1.SelectedItems.Item(0).SubItems.Item(0).Text)
                    LoadTheList()
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdContactDelete_Click", ex.Message, Erl())
        End Try


    End Sub


    Private Sub ListView1_Click(sender As Object, e As EventArgs) Handles ListView1.Click
        Debug.Print("ListView1_Click")
    End Sub

    Private Sub ListView1_ColumnClick(sender As Object, e As ColumnClickEventArgs) Handles ListView1.ColumnClick
        ' Sorts on the clicked column. The rows keep their positions in the list until the next
        ' LoadTheList.
        SortMyListViewByColumn(ListView1, e.Column, False)
    End Sub

    Private Sub ListView1_DoubleClick(sender As Object, e As EventArgs) Handles ListView1.DoubleClick
        cmdConactEdit_Click(Nothing, Nothing) ' 20240711
    End Sub

    Private Sub ListView1_ItemSelectionChanged(sender As Object, e As ListViewItemSelectionChangedEventArgs) Handles ListView1.ItemSelectionChanged

    End Sub

    Private Sub ListView1_MouseDown(sender As Object, e As MouseEventArgs) Handles ListView1.MouseDown

    End Sub

    Private Sub ListView1_MouseUp(sender As Object, e As MouseEventArgs) Handles ListView1.MouseUp
        If (ListView1.SelectedItems.Count > 0) Then
            ' Each mouse release over a selected row rebuilds the accounts submenu for that row's
            ' corporation id.
            AddAccountInSubItems(ListView1.SelectedItems.Item(0).Text)
        End If
    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListView1.SelectedIndexChanged

    End Sub

    Private Sub NewToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NewToolStripMenuItem.Click
        ' The menu entries reuse the button handlers, which ignore sender and e.
        cmdContactNew_Click(Nothing, Nothing)
    End Sub

    Private Sub EditToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EditToolStripMenuItem.Click
        cmdConactEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub ReloadToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReloadToolStripMenuItem.Click
        cmdContactReload_Click(Nothing, Nothing)
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DeleteToolStripMenuItem.Click
        cmdContactDelete_Click(Nothing, Nothing)
    End Sub

    Private Sub AccountsInCorporationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AccountsInCorporationToolStripMenuItem.Click

    End Sub

    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' Items in rcList.Items are typed Object, so calls such as DropDownItems.clear are resolved at
    ''' run time. Only the item named AccountsInCorporationToolStripMenuItem is touched.
    ''' </summary>
    Private Sub AddAccountInSubItems(ByVal sID As String)
        Dim dt As New DataTable

        Try

            ' The submenu is cleared first, so accounts from the previously selected corporation
            ' do not remain.
            For Each item In rcList.Items
                If (item.Name = "AccountsInCorporationToolStripMenuItem") Then
                    item.DropDownItems.clear
                End If
            Next


            Dim bFound As Boolean

            bFound = False



            Dim sSQL As String
            sSQL = ""

            sSQL += " SELECT `accounts`.`id`, `accounts`.`name`  "
            sSQL += " FROM `sugarcrm`.`gr_corporations_accounts_c`   "
            sSQL += " LEFT JOIN `sugarcrm`.`accounts` ON (`gr_corporations_accounts_c`.`gr_corporations_accountsaccounts_idb` = `accounts`.`id`)   "
            ' The id is quoted after doubling backslashes and then single quotes. For example,
            ' a'b\c becomes a''b\\c.
            sSQL += " WHERE (`gr_corporations_accounts_c`.`gr_corporations_accountsgr_corporations_ida` = '" & Replace(Replace(sID, "\", "\\"), "'", "''") & "')   "

            sSQL = sSQL & " ORDER BY `accounts`.`name` ASC;   "

            dt = RESTBigGet(sSQL)

            ' With no rows, the cleared submenu stays empty.
            If (dt.Rows.Count > 0) Then



                ' find the accounts section in the list
                For Each item In rcList.Items

                    If (item.Name = "AccountsInCorporationToolStripMenuItem") Then
                        For Each row As System.Data.DataRow In dt.Rows

                            Dim newMenu As New ToolStripMenuItem
                            ' A link row with no matching account yields null columns, which
                            ' ToString turns into an empty text and an empty Tag.
                            newMenu.Text = row("name").ToString
                            ' OpenMyAccount reads this Tag as the account id.
                            newMenu.Tag = row("id").ToString
                            newMenu.Name = row("name").ToString

                            item.DropDownItems.add(newMenu)

                            ' set click event handler

                            AddHandler newMenu.Click, AddressOf OpenMyAccount

                        Next
                    End If

                Next

            End If


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AddAccountInSubItems", ex.Message, Erl())
        Finally
            dt.Dispose()
            dt = Nothing
        End Try
    End Sub

    Private Sub OpenMyAccount(ByVal sender As Object, ByVal e As EventArgs)

        Try
            ' sender is late bound, so tag is looked up at run time on the clicked menu item.
            If (Not sender.tag Is Nothing) Then
                ' The form is shown before LoadTheForm is given the account id.
                frmAccount.Show()
                frmAccount.LoadTheForm(sender.tag)
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "OpenMyAccount", ex.Message, Erl())
        End Try

    End Sub

    ''' <summary>
    ''' Prints every rcList item and its dropdown entries, and shows a message for any entry that is
    ''' selected. No Handles clause connects it to an event.
    ''' </summary>
    Private Sub DebugPrintMenuItems(ByVal sender As Object, ByVal e As EventArgs)

        For Each menu As Object In rcList.Items

            Debug.Print(menu.text)

            ' Separators are skipped by their runtime class name, because the loop below reads
            ' DropDownItems from each item.
            If (TypeName(menu) <> "ToolStripSeparator") Then
                For Each item As ToolStripMenuItem In menu.DropDownItems
                    Debug.Print("    " & item.Text)

                    If (item.Selected) Then
                        MsgBox(item.Text)
                    End If

                Next
            End If
        Next
    End Sub

    Private Sub rcList_Click(sender As Object, e As EventArgs) Handles rcList.Click
        ' This handler and the other rcList handlers below only print their event names, to trace
        ' the order in which the context menu raises events.
        Debug.Print("rcList_Click")
    End Sub

    Private Sub rcList_Enter(sender As Object, e As EventArgs) Handles rcList.Enter
        Debug.Print("rcList_Enter")
    End Sub

    Private Sub rcList_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles rcList.ItemClicked
        Debug.Print("rcList_ItemClicked")
    End Sub

    Private Sub rcList_KeyDown(sender As Object, e As KeyEventArgs) Handles rcList.KeyDown
        Debug.Print("rcList_KeyDown")
    End Sub

    Private Sub rcList_MouseClick(sender As Object, e As MouseEventArgs) Handles rcList.MouseClick
        Debug.Print("rcList_MouseClick")
    End Sub

    Private Sub rcList_MouseDown(sender As Object, e As MouseEventArgs) Handles rcList.MouseDown
        Debug.Print("rcList_MouseDown")

    End Sub

    Private Sub rcList_MouseHover(sender As Object, e As EventArgs) Handles rcList.MouseHover
        ' sender.name is resolved at run time on the raising control.
        Debug.Print("rcList_MouseHover, " & sender.name)
    End Sub

    Private Sub rcList_MouseMove(sender As Object, e As MouseEventArgs) Handles rcList.MouseMove
        Debug.Print("rcList_MouseMove")
    End Sub

    Private Sub rcList_MouseUp(sender As Object, e As MouseEventArgs) Handles rcList.MouseUp
        Debug.Print("rcList_MouseUp")
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click

    End Sub

    Private Sub rcList_Opened(sender As Object, e As EventArgs) Handles rcList.Opened
        Debug.Print("rcList_Opened")
    End Sub


End Class
