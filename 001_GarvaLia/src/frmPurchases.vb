''' <summary>
''' The purchase list: frmOpen's purchase columns; New, Open and double-click open frmPurchase.
''' </summary>
Public Class frmPurchases
    Private msModuleName As String = "frmPurchases"

    Private Sub frmPurchases_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LoadFormPosition(Me, True, 0, 0)
        LoadTheList()
    End Sub

    Private Sub frmPurchases_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        SaveFormPosition(Me)
    End Sub

    ' Called by frmPurchase after a save, so the list shows the saved purchase.
    Public Sub LoadTheList()
        Dim MyData As New DataTable
        Try
            Dim sSQL As String = ""
            sSQL &= " SELECT `gr_purchases`.`id`, `gr_purchases`.`name` AS `PoNumber`, `accounts`.`name` AS `ProviderName` "
            sSQL &= "     , `gr_purchases`.`invoice_number`, `gr_purchases`.`reference`, `gr_purchases`.`order_date`, `gr_purchases`.`invoice_date` "
            sSQL &= " FROM `sugarcrm`.`gr_purchases` "
            sSQL &= " LEFT JOIN `sugarcrm`.`accounts` ON (`gr_purchases`.`account_id_c` = `accounts`.`id`) "
            sSQL &= " WHERE (`gr_purchases`.`deleted` = 0) "
            sSQL &= " ORDER BY `gr_purchases`.`order_date` DESC "
            MyData = RESTBigGet(sSQL)

            lstPurchases.Items.Clear()
            For i As Integer = 0 To MyData.Rows.Count - 1
                Dim oItem As New ListViewItem
                oItem.Text = MyData.Rows(i)("id").ToString
                oItem.SubItems.Add(MyData.Rows(i)("PoNumber").ToString)
                oItem.SubItems.Add(MyData.Rows(i)("ProviderName").ToString)
                oItem.SubItems.Add(MyData.Rows(i)("invoice_number").ToString)
                oItem.SubItems.Add(MyData.Rows(i)("reference").ToString)
                oItem.SubItems.Add(DateFromDatabaseToStringOrBlank(MyData.Rows(i)("order_date").ToString, False))
                oItem.SubItems.Add(DateFromDatabaseToStringOrBlank(MyData.Rows(i)("invoice_date").ToString, False))
                lstPurchases.Items.Add(oItem)
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheList", ex.Message, Erl())
        Finally
            MyData.Dispose()
        End Try
    End Sub

    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click
        frmPurchase.LoadTheForm("", Me)
    End Sub

    Private Sub cmdOpen_Click(sender As Object, e As EventArgs) Handles cmdOpen.Click, lstPurchases.DoubleClick
        If lstPurchases.SelectedItems.Count > 0 Then frmPurchase.LoadTheForm(lstPurchases.SelectedItems(0).Text, Me)
    End Sub

    Private Sub cmdReload_Click(sender As Object, e As EventArgs) Handles cmdReload.Click
        LoadTheList()
    End Sub
End Class
