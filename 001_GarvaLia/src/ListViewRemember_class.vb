''' <summary>
''' Records a ListView's selected item and an item near the bottom of its visible area when
''' constructed, and ReselectOriginal later restores both by matching item Text. Because matching is
''' by Text, it still works after the items have been replaced with new objects, but the first item
''' with the same text wins and vanished texts are skipped.
''' </summary>
Public Class ListViewRemember_class
    Private msModuleName As String = "ListViewRemember_class"
    Private moListView As ListView
    Private moSelectedItem As ListViewItem
    Private moLastVisibleItem As ListViewItem

    Public Sub New(ByRef MyListView As ListView)
        Dim iBottomOfListInPixels As Integer
        Try
            moListView = MyListView
            If MyListView.SelectedItems.Count > 0 Then
                moSelectedItem = MyListView.SelectedItems(0)
            End If
            iBottomOfListInPixels = MyListView.Size.Height - 17 'Take the bottom of list, less one items top and we get the item before the last visible.
            For Each oItem As ListViewItem In MyListView.Items
                ' The last item in list order whose top lies above the cutoff wins, and items
                ' scrolled above the view have a negative Y, so they pass too.
                If oItem.GetBounds(ItemBoundsPortion.ItemOnly).Y < iBottomOfListInPixels Then
                    moLastVisibleItem = oItem
                End If
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "New", ex.Message, Erl())
        End Try
    End Sub

    Public Sub ReselectOriginal()
        Try
            For Each oItem As ListViewItem In moListView.Items
                If moSelectedItem Is Nothing Then
                Else
                    If oItem.Text = moSelectedItem.Text Then
                        oItem.Selected = True
                        oItem.EnsureVisible()
                        Exit For
                    End If
                End If
            Next

            ' Runs after the selection pass, so this EnsureVisible sets the final scroll position.
            For Each oItem As ListViewItem In moListView.Items
                If moLastVisibleItem Is Nothing Then
                Else
                    If oItem.Text = moLastVisibleItem.Text Then
                        oItem.EnsureVisible()
                        Exit For
                    End If
                End If
            Next

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ReselectOriginal", ex.Message, Erl())
        End Try
    End Sub
End Class
