' Drives the Items Used tab of the case form. It opens the item editor for a selected or new
' entry, and it deletes or duplicates entries. After each change that reports success, it reloads
' lstItemsUsed for the case whose ID is shown in lblID. Buttons, context-menu items and
' double-clicks all route into the same few handlers, so the open and new behaviour is defined
' once. Each list row carries the item ID in its first column and a relation ID in a further
' column, and deletion needs both.
Option Explicit On
Imports GarvaLia.Control_Class

Partial Public Class frmCase
    Inherits System.Windows.Forms.Form

    'module name for error notification

#Region "Items Used tab"

    Private Sub cmdItemsUsedOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmdItemsUsedOpen.Click

        ' Only the first selected row is used, and with nothing selected nothing happens. The list
        ' is reloaded only when LoadTheForm returns True, so an edit that reports False leaves the
        ' list as it was.
        If lstItemsUsed.SelectedItems.Count > 0 Then
            If frmItemUsedEditor.LoadTheForm(lstItemsUsed.SelectedItems.Item(0).Text, Me.lblID.Text, 0, Me, Control_Class.State_enum.Reading) Then
                modDataInOut.LoadTheItemUsedList(Me.lblID.Text, Me.lstItemsUsed, ItemUsedModule_e.Cases)
            End If
        End If

    End Sub

    Private Sub cmdItemsUsedNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles cmdItemsUsedNew.Click

        ' An empty item ID asks the editor for a new entry on this case. As with Open, the list is
        ' refreshed only on a True result.
        If frmItemUsedEditor.LoadTheForm("", Me.lblID.Text, 0, Me, Control_Class.State_enum.Reading) Then
            modDataInOut.LoadTheItemUsedList(Me.lblID.Text, Me.lstItemsUsed, ItemUsedModule_e.Cases)
        End If

    End Sub

    Private Sub lstItemsUsed_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs)

        cmdItemsUsedOpen_Click(Nothing, Nothing)

    End Sub

    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click

        ' Reuses the New button handler, passing Nothing because that handler never reads sender
        ' or e.
        cmdItemsUsedNew_Click(Nothing, Nothing)

    End Sub

    Private Sub ToolStripMenuOpenItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuOpenItem.Click

        ' Reuses the Open button handler, so the menu and the button share the same selection
        ' check and refresh rule.
        cmdItemsUsedOpen_Click(Nothing, Nothing)

    End Sub

    Private Sub ToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem14.Click

        ' Rebuilds the list from the stored data for this case without opening the editor.
        LoadTheItemUsedList(Me.lblID.Text, Me.lstItemsUsed, ItemUsedModule_e.Cases)

    End Sub

    Private Sub ToolStripMenuItem12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem12.Click

        Try
            If lstItemsUsed.SelectedItems.Count > 0 Then
                Dim sItemUsedID As String = lstItemsUsed.SelectedItems.Item(0).Text
                Dim sRelationID As String = lstItemsUsed.SelectedItems.Item(0).SubItems(ItemUsedColum.RelationID).Text
                ' Both IDs must be non-empty before the user is asked to confirm.
                If sItemUsedID <> "" And sRelationID <> "" Then
                    If ConfirmDeletion("") Then
                        ' The relation row in gr_items_case_cases_c is deleted first, and the item
                        ' row in gr_items_case is deleted only if that succeeds. The list is
                        ' reloaded only when both deletes succeed.
                        If DeleteMyRow("gr_items_case_cases_c", "id", sRelationID) Then
                            If DeleteMyRow("gr_items_case", "id", sItemUsedID) Then
                                LoadTheItemUsedList(Me.lblID.Text, Me.lstItemsUsed, ItemUsedModule_e.Cases)
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ' Any exception is logged under this handler's name and is not rethrown.
            WriteToErrorLog(msModuleName, "ToolStripMenuItem12_Click", ex.Message, Erl())
        End Try

    End Sub

    Private Sub DuplicateEntryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DuplicateEntryToolStripMenuItem.Click

        ' Passes the list and the Case_e relation kind to DuplicateItemUsed, and reloads the list
        ' only when that call returns True.
        If DuplicateItemUsed(Me.lblID.Text, Me.lstItemsUsed, ItemRelation_enum.Case_e) Then
            LoadTheItemUsedList(Me.lblID.Text, Me.lstItemsUsed, ItemUsedModule_e.Cases)
        End If

    End Sub

    Private Sub lstItemsUsed_DoubleClick1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstItemsUsed.DoubleClick
        ' A double-click on a row acts exactly like the Open button.
        cmdItemsUsedOpen_Click(Nothing, Nothing)
    End Sub

    Private Sub lstItemsUsed_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstItemsUsed.SelectedIndexChanged

    End Sub

    Private Sub cmdItemsUsedSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdItemsUsedSave.Click

    End Sub

    Private Sub RefreshListToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshListToolStripMenuItem.Click

    End Sub

    Private Sub ToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem6.Click

    End Sub

    Private Sub DeleteRelationLabour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteRelationLabour.Click

    End Sub

#End Region

    Private Sub cmdWhoCalled_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdWhoCalled.Click

    End Sub

End Class
