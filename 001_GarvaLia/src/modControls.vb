''' <summary>
''' Helpers for list views, combo boxes, check boxes and text boxes, and the search clause of the
''' pick lists.
''' </summary>
Module modControls
    Private msModuleName As String = "modControls"

    ''' <summary>
    ''' Sorts by the column's text, or by its number when bNumeric is set. Sorting the same column
    ''' again reverses the order. lv.Sorting keeps the order, so later added items are sorted too
    ''' until it is set back to None.
    ''' </summary>
    Public Function SortMyListViewByColumn(ByVal lv As ListView, ByVal iColumn As Integer, Optional ByVal bNumeric As Boolean = False) As Boolean
        SortMyListViewByColumn = False
        Try
            Dim oSorter As ListViewColumnSorter = TryCast(lv.ListViewItemSorter, ListViewColumnSorter)
            Dim eOrder As SortOrder = SortOrder.Ascending
            If oSorter IsNot Nothing AndAlso oSorter.Column = iColumn AndAlso lv.Sorting = SortOrder.Ascending Then eOrder = SortOrder.Descending
            lv.ListViewItemSorter = New ListViewColumnSorter(iColumn, bNumeric, eOrder)
            lv.Sorting = eOrder
            lv.Sort()
            SortMyListViewByColumn = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SortMyListViewByColumn", ex.Message, Erl())
        End Try
    End Function

    Private Class ListViewColumnSorter
        Implements IComparer
        Public Column As Integer
        Private mbNumeric As Boolean
        Private meOrder As SortOrder

        Public Sub New(ByVal iColumn As Integer, ByVal bNumeric As Boolean, ByVal eOrder As SortOrder)
            Column = iColumn
            mbNumeric = bNumeric
            meOrder = eOrder
        End Sub

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim sX As String = CellText(x)
            Dim sY As String = CellText(y)
            If mbNumeric Then
                Compare = MakeZeroIfNull(sX).CompareTo(MakeZeroIfNull(sY))
            Else
                Compare = String.Compare(sX, sY, True)
            End If
            If meOrder = SortOrder.Descending Then Compare = -Compare
        End Function

        Private Function CellText(ByVal oItem As ListViewItem) As String
            If Column < oItem.SubItems.Count Then Return oItem.SubItems(Column).Text
            Return ""
        End Function
    End Class

    ''' <summary>
    ''' Selects, focuses and scrolls to the first item whose column iColumn holds sID.
    ''' </summary>
    Public Function SelectItemInListViewByID(ByVal lv As ListView, ByVal sID As String, Optional ByVal iColumn As Integer = 0) As Boolean
        SelectItemInListViewByID = False
        Try
            For Each oItem As ListViewItem In lv.Items
                If oItem.SubItems(iColumn).Text = sID Then
                    oItem.Selected = True
                    oItem.Focused = True
                    oItem.EnsureVisible()
                    SelectItemInListViewByID = True
                    Exit For
                End If
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SelectItemInListViewByID", ex.Message, Erl())
        End Try
    End Function

    Public Function SetBackColorOfListviewItems(ByVal lv As ListView, ByVal cBackColor As Color) As Boolean
        SetBackColorOfListviewItems = False
        Try
            For Each oItem As ListViewItem In lv.Items
                oItem.BackColor = cBackColor
            Next
            SetBackColorOfListviewItems = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetBackColorOfListviewItems", ex.Message, Erl())
        End Try
    End Function

    Public Function SelectUnselectListViewItems(ByVal lv As ListView, ByVal bSelect As Boolean) As Boolean
        SelectUnselectListViewItems = False
        Try
            For Each oItem As ListViewItem In lv.Items
                oItem.Selected = bSelect
            Next
            SelectUnselectListViewItems = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SelectUnselectListViewItems", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' True when the item's whole row height lies inside the visible client area of its list.
    ''' </summary>
    Public Function IsListViewItemInsideVisibleListView(ByVal oItem As ListViewItem) As Boolean
        IsListViewItemInsideVisibleListView = False
        Try
            Dim rArea As Rectangle = oItem.ListView.ClientRectangle
            IsListViewItemInsideVisibleListView = (oItem.Bounds.Top >= rArea.Top And oItem.Bounds.Bottom <= rArea.Bottom)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "IsListViewItemInsideVisibleListView", ex.Message, Erl())
        End Try
    End Function

    Public Function ListViewBoldMyColumn(ByVal lv As ListView, ByVal iColumn As Integer) As Boolean
        ListViewBoldMyColumn = False
        Try
            Dim oBold As New Font(lv.Font, FontStyle.Bold)
            For Each oItem As ListViewItem In lv.Items
                oItem.UseItemStyleForSubItems = False
                oItem.SubItems(iColumn).Font = oBold
            Next
            ListViewBoldMyColumn = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ListViewBoldMyColumn", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Puts the column headers and every item on the clipboard, one line each, cells tab-separated.
    ''' </summary>
    Public Function CopyListViewToClipBoard2(ByVal lv As ListView) As Boolean
        CopyListViewToClipBoard2 = False
        Try
            Dim sb As New System.Text.StringBuilder
            Dim lCells As New List(Of String)
            For Each oColumn As ColumnHeader In lv.Columns
                lCells.Add(oColumn.Text)
            Next
            sb.AppendLine(String.Join(vbTab, lCells))
            For Each oItem As ListViewItem In lv.Items
                lCells.Clear()
                For Each oSubItem As ListViewItem.ListViewSubItem In oItem.SubItems
                    lCells.Add(oSubItem.Text)
                Next
                sb.AppendLine(String.Join(vbTab, lCells))
            Next
            Clipboard.SetText(sb.ToString)
            CopyListViewToClipBoard2 = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CopyListViewToClipBoard2", ex.Message, Erl())
        End Try
    End Function

    Public Function ThereAreSelectedRows(ByVal lv As ListView) As Boolean
        Return lv.SelectedItems.Count > 0
    End Function

    ''' <summary>
    ''' Selects the first item whose value equals oValue; False when none does. cbo is a ComboBox
    ''' or a ToolStripComboBox.
    ''' </summary>
    Public Function SelectComboItemByValue(ByVal cbo As Object, ByVal oValue As Object) As Boolean
        SelectComboItemByValue = False
        Try
            For i As Integer = 0 To cbo.Items.Count - 1
                If cbo.Items(i).value.ToString = oValue.ToString Then
                    cbo.SelectedIndex = i
                    SelectComboItemByValue = True
                    Exit For
                End If
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SelectComboItemByValue", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Replaces the combo's items by one ComboItem_class a row: value from sValueField, shown text
    ''' from sTextField.
    ''' </summary>
    Public Function PopulateComboBoxFromDataTable(ByVal cbo As ComboBox, ByVal dt As DataTable, ByVal sValueField As String, ByVal sTextField As String) As Boolean
        PopulateComboBoxFromDataTable = False
        Try
            cbo.Items.Clear()
            For Each oRow As DataRow In dt.Rows
                cbo.Items.Add(New ComboItem_class(oRow(sValueField).ToString, oRow(sTextField).ToString))
            Next
            PopulateComboBoxFromDataTable = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "PopulateComboBoxFromDataTable", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' A check box or radio button turns light green while checked, back to the control colour
    ''' when not.
    ''' </summary>
    Public Function CheckBoxToGreen(ByVal oCheck As Object) As Boolean
        CheckBoxToGreen = False
        Try
            oCheck.BackColor = IIf(oCheck.Checked, Color.LightGreen, SystemColors.Control)
            CheckBoxToGreen = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "CheckBoxToGreen", ex.Message, Erl())
        End Try
    End Function

    Public Function CheckToGreenOnCheck(ByVal oCheck As Object) As Boolean
        Return CheckBoxToGreen(oCheck)
    End Function

    ''' <summary>
    ''' Shows a masked password box in clear, or masks it again.
    ''' </summary>
    Public Function ShowHidePassword(ByVal txtPassword As TextBox) As Boolean
        ShowHidePassword = False
        Try
            txtPassword.PasswordChar = IIf(txtPassword.PasswordChar = ChrW(0), "*"c, ChrW(0))
            ShowHidePassword = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ShowHidePassword", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' " WHERE (f1 LIKE '%s%' OR f2 LIKE '%s%' ...) " for the comma-separated fields; callers
    ''' append " AND ...". Quotes in the search text are doubled, and a backslash is escaped for
    ''' both the string and the LIKE pattern, so "C:\a" finds a literal C:\a.
    ''' </summary>
    Public Function BuildMyWhereStatement(ByVal sFields As String, ByVal sSearch As String) As String
        BuildMyWhereStatement = ""
        Try
            Dim sValue As String = If(sSearch, "").Replace("\", "\\\\").Replace("'", "''")
            Dim lConditions As New List(Of String)
            For Each sField As String In sFields.Split(","c)
                lConditions.Add("(" & sField.Trim & " LIKE '%" & sValue & "%')")
            Next
            BuildMyWhereStatement = " WHERE (" & String.Join(" OR ", lConditions) & ") "
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "BuildMyWhereStatement", ex.Message, Erl())
        End Try
    End Function

End Module

''' <summary>
''' A combo box item: value is the id read back as cbo.SelectedItem.value, text is what is shown.
''' </summary>
Public Class ComboItem_class
    Public value As String
    Public text As String

    Public Sub New(ByVal sValue As String, ByVal sText As String)
        value = sValue
        text = sText
    End Sub

    Public Overrides Function ToString() As String
        Return text
    End Function
End Class
