Public Class SearchBox_class

    Public Enum ListToLoad_enum
        Accounts = 0
        Contacts = 2
        Users = 3
        Cases = 4
    End Enum

    Private mbMovingToList As Boolean = False
    Private mbMovingToTextBox As Boolean = False
    Private moDataTable As DataTable
    Private mWhatToLoad As ListToLoad_enum = ListToLoad_enum.Accounts
    Private miAccountID As String = ""
    Private miSearchBoxWidth As Int32 = 50

    Public Property ListToLoad As ListToLoad_enum
        Get
            Return mWhatToLoad
        End Get
        Set(value As ListToLoad_enum)
            mWhatToLoad = value
        End Set
    End Property

    Public Property AccountID As String
        Get
            Return miAccountID
        End Get
        Set(value As String)
            miAccountID = value
        End Set
    End Property

    Public Property SearchBoxWidth As Int32
        Get
            Return miSearchBoxWidth
        End Get
        Set(value As Int32)
            miSearchBoxWidth = value
        End Set
    End Property

    Private WithEvents moTextBox As TextBox
    Private WithEvents moList As ListView

    Sub New(ByRef MyTextBox As TextBox, WhatToLoad As ListToLoad_enum, Optional AccountID As String = "")
        moTextBox = MyTextBox
        mWhatToLoad = WhatToLoad
        miSearchBoxWidth = moTextBox.Width + 25
        miAccountID = AccountID
        MakeTheList()
        LoadTheList()
        moList.Visible = False
    End Sub


    Private Sub LoadTheList()
        moList.Items.Clear()
        Dim sSQL As String = ""
        Select Case mWhatToLoad
            Case ListToLoad_enum.Accounts
                sSQL += " SELECT `id`, `name`  "
                sSQL += " FROM `sugarcrm`.`accounts`  "
                sSQL += " WHERE (`name` IS NOT NULL)  "
                sSQL += " ORDER BY `name` ASC  "
            Case ListToLoad_enum.Contacts
                sSQL += " SELECT `contacts`.`id`, CONCAT(`contacts`.`first_name`, ' ', `contacts`.`last_name`) AS FullName  "
                sSQL += " FROM `sugarcrm`.`gr_corporations_accounts_c`  "
                sSQL += " INNER JOIN `sugarcrm`.`gr_corporations_accounts_c` AS `gr_corporations_accounts_c_1`         ON (`gr_corporations_accounts_c`.`gr_corporations_accountsgr_corporations_ida` = `gr_corporations_accounts_c_1`.`gr_corporations_accountsgr_corporations_ida`)  "
                sSQL += " INNER JOIN `sugarcrm`.`accounts_contacts` ON (`gr_corporations_accounts_c_1`.`gr_corporations_accountsaccounts_idb` = `accounts_contacts`.`account_id`) "
                sSQL += " INNER JOIN `sugarcrm`.`contacts` ON (`accounts_contacts`.`contact_id` = `contacts`.`id`) "
                sSQL += " WHERE (`gr_corporations_accounts_c`.`gr_corporations_accountsaccounts_idb` = '" & Replace(Replace(AccountID, "\", "\\"), "'", "''") & "' AND `contacts`.`deleted` = 0) "
                sSQL += " ORDER BY `contacts`.`first_name` ASC, `contacts`.`last_name` ASC; "
            Case ListToLoad_enum.Cases

            Case ListToLoad_enum.Users

        End Select

        moDataTable = RESTBigGet(sSQL)

    End Sub
    Private Sub MakeTheList()
        moList = New Windows.Forms.ListView
        moTextBox.Parent.Controls.Add(moList)
        moList.TabStop = False
        moList.FullRowSelect = True
        moList.BringToFront()
        moList.HeaderStyle = ColumnHeaderStyle.None
        moList.GridLines = True
        moList.Location = New Point(moTextBox.Left, moTextBox.Top + moTextBox.Height + 1)
        moList.Name = moTextBox.Name & "_List"
        moList.Size = New Size(miSearchBoxWidth, 300)
        moList.UseCompatibleStateImageBehavior = False
        moList.View = View.Details
        moList.Columns.Add("ID", 0)
        moList.Columns.Add("Name", moList.Width - 5)
        moList.Scrollable = True
        moList.HideSelection = False
        SetListHieght()


    End Sub

    Private Sub moTextBox_KeyDown(sender As Object, e As KeyEventArgs) Handles moTextBox.KeyDown
        If e.KeyCode = Keys.Down Then
            mbMovingToList = True
            moList.Visible = True
            moList.Focus()
            mbMovingToList = False
        End If
        If e.KeyCode = Keys.Escape Then
            e.SuppressKeyPress = True
            e.Handled = True
            moList.Visible = False
        End If

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            e.SuppressKeyPress = True
            moList_DoubleClick(Nothing, Nothing)
        End If

    End Sub

    Private Sub moTextBox_KeyUp(sender As Object, e As KeyEventArgs) Handles moTextBox.KeyUp
        If moTextBox.Text.Trim <> "" Then
            DataTableToSeachList(moList, moDataTable, moTextBox.Text.Trim)
        End If
        SetListHieght()
    End Sub

    Private Sub SetListHieght()
        Dim iHight As Int32 = moList.Items.Count * 21
        If iHight > 200 Then
            moList.Height = 200
        Else
            moList.Height = iHight
        End If
    End Sub

    Private Sub moList_DoubleClick(sender As Object, e As EventArgs) Handles moList.DoubleClick
        If moList.SelectedItems.Count > 0 Then
            moTextBox.Text = moList.SelectedItems(0).SubItems(1).Text
            moTextBox.Tag = moList.SelectedItems(0).SubItems(0).Text
            mbMovingToTextBox = True
            moTextBox.Focus()
            mbMovingToTextBox = False
            moList.Visible = False
        End If
    End Sub

    Private Sub moList_KeyDown(sender As Object, e As KeyEventArgs) Handles moList.KeyDown
        If e.KeyCode = Keys.Enter Then
            If moList.SelectedItems.Count > 0 Then
                e.SuppressKeyPress = True
                e.Handled = True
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
        Else
            moList.Visible = True
        End If
    End Sub

    Private Sub moTextBox_LostFocus(sender As Object, e As EventArgs) Handles moTextBox.LostFocus
        Debug.Print(sender.name & "_LostFocus")
        If mbMovingToList = True Then
        Else
            moList.Visible = False
        End If
    End Sub

    Private Sub moList_GotFocus(sender As Object, e As EventArgs) Handles moList.GotFocus
        Debug.Print(sender.name & "_GotFocus")
        moList.Visible = True
    End Sub

    Private Sub moList_LostFocus(sender As Object, e As EventArgs) Handles moList.LostFocus
        Debug.Print(sender.name & "_LostFocus")
    End Sub


End Class
