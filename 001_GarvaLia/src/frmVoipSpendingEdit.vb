''' <summary>
''' Edits one VoIP DID record in a modal dialog. LoadTheForm resets the fields and fills them from
''' the row whose id it is given, fetched through RESTBigGet, then shows itself over the calling
''' form. The record id is kept in lblID, and the related account's id and name are kept in
''' txtRelatingAccount's Tag and Text. Saving validates the fields, copies them into a
''' Voip_Account_struc and passes it to Save_Voip_Account. mbOK carries the outcome from the button
''' handlers back to LoadTheForm, which returns it after ShowDialog ends.
''' </summary>
Public Class frmVoipSpendingEdit

    Dim msModuleName As String = "frmVoipSpendingEdit"
    ''' <summary>
    ''' Becomes True only after Save_Voip_Account succeeds. LoadTheForm resets it before each
    ''' showing, so an earlier session's result never leaks into a later call.
    ''' </summary>
    Dim mbOK As Boolean = False

#Region " DB Functions "

    ''' <summary>
    ''' Also blanks the Tag holding the related account id, so a new record does not keep the
    ''' previous record's account link. Both dates go back to today.
    ''' </summary>
    Private Sub ClearControls()
        Try

            txtBillingType.Text = ""
            txtDescription.Text = ""
            txtDidNumber.Text = ""
            txtProtocol.Text = ""
            txtReference.Text = ""
            txtMonthlyFee.Text = ""
            txtRate.Text = ""

            cboProvider.SelectedIndex = -1

            txtRelatingAccount.Tag = ""
            txtRelatingAccount.Text = ""

            dpNextBilling.Value = Now.Date
            dpPurchaseDate.Value = Now.Date

            chkActive_DID.Checked = False

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ClearControls", ex.Message, Erl)
        End Try
    End Sub

#End Region

    Private Sub frmVoipSpendingEdit_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Public Function LoadTheForm(ByRef ID As String, ByRef CallingForm As System.Windows.Forms.Form) As Boolean
        Dim bResult As Boolean = False

        Try
            mbOK = False
            lblID.Text = ID

            ' Clearing first means that an id with no matching row opens a blank form rather than
            ' one showing stale values.
            ClearControls()
            ' The result is not used, so the dialog opens whether or not a row was found.
            If LoadTheRecord(ID) Then
                ' do nothing
            End If


            ' ShowDialog blocks until the form closes, so mbOK already holds whatever the Save or
            ' Close handler set.
            Me.ShowDialog(CallingForm)
            bResult = mbOK
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)
        End Try

        Return bResult
    End Function

    Private Function LoadTheRecord(ByVal ID As String) As Boolean

        Dim bResult As Boolean = False
        Dim dt As New DataTable

        Try

            Dim sSQL As String = ""

            sSQL += " SELECT `gr_voip_accounts`.*, `accounts`.`name` AS `AccountName`  "
            sSQL += " FROM `sugarcrm`.`gr_voip_accounts` "
            ' A LEFT JOIN keeps the VoIP row even when it has no linked account. AccountName then
            ' comes back null and displays as an empty name.
            sSQL += " LEFT JOIN `sugarcrm`.`accounts` ON (`gr_voip_accounts`.`account_id_c` = `accounts`.`id`) "
            ' Backslashes and single quotes are doubled so the id stays inside the quoted SQL
            ' literal. For example, O'B becomes O''B.
            sSQL += " WHERE `gr_voip_accounts`.`id` = '" & Replace(Replace(ID, "\", "\\"), "'", "''") & "' "
            sSQL += " ORDER BY `name` ASC; "

            dt = RESTBigGet(sSQL)

            If dt.Rows.Count > 0 Then
                ' Each row overwrites the controls, so if more than one row came back, the last
                ' row's values are what remain on screen.
                For i = 0 To dt.Rows.Count - 1
                    cboProvider.SelectedIndex = MakeBlankIfNull(dt.Rows(i).Item("provider").ToString, -1)
                    txtBillingType.Text = dt.Rows(i).Item("billing_type").ToString
                    txtDescription.Text = dt.Rows(i).Item("description").ToString
                    txtDidNumber.Text = dt.Rows(i).Item("name").ToString
                    txtMonthlyFee.Text = dt.Rows(i).Item("monthly_fee").ToString
                    txtProtocol.Text = dt.Rows(i).Item("protocol").ToString
                    txtRate.Text = dt.Rows(i).Item("rate").ToString
                    txtReference.Text = dt.Rows(i).Item("reference").ToString

                    txtRelatingAccount.Tag = dt.Rows(i).Item("account_id_c").ToString
                    txtRelatingAccount.Text = dt.Rows(i).Item("AccountName").ToString

                    chkActive_DID.Checked = IIf(dt.Rows(i).Item("Active_DID").ToString = 1, True, False)

                Next
                bResult = True
            End If

            bResult = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheRecord", ex.Message, Erl)
        Finally
            ' Runs on both the success and the exception path, so the table is released either
            ' way.
            dt.Dispose()
            dt = Nothing
        End Try

        Return bResult

    End Function

    Private Sub cmdAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAccount.Click
        Try
            ' The picker receives the current account id (Tag) and name (Text). The save later
            ' reads the account link from those same two properties.
            frmPickAccount.LoadTheForm(txtRelatingAccount.Tag, txtRelatingAccount.Text, Me)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdAccount_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' An empty id makes the next save a new DID.
        lblID.Text = ""
        ClearControls()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Leaving through Close keeps mbOK False, so LoadTheForm reports that nothing was saved.
        mbOK = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both checks always run, so every missing field is highlighted in a single pass. A field that
    ''' has been corrected gets its normal colour back. The provider error is shown on Label2 rather
    ''' than on the combo box itself.
    ''' </summary>
    Private Function ValidateControls() As Boolean

        Dim bResult As Boolean = False

        Try
            Dim iErrCount As Integer = 0

            If txtDidNumber.Text.Trim = "" Then
                iErrCount += 1
                txtDidNumber.BackColor = Color.LightPink
            Else
                txtDidNumber.BackColor = SystemColors.Window
            End If

            If cboProvider.SelectedIndex = -1 Then
                iErrCount += 1
                Label2.BackColor = Color.LightPink
            Else
                Label2.BackColor = SystemColors.Control
            End If

            bResult = (iErrCount = 0)

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ValidateControls", ex.Message, Erl)
        End Try

        Return bResult

    End Function

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        Try
            If ValidateControls() Then
                Dim ud As New Voip_Account_struc
                ud.id = lblID.Text
                ud.assigned_user_id = gsSugarUserID
                ' The provider is stored as its position in cboProvider's item list, and the record
                ' is read back the same way. Reordering or inserting items changes which provider every
                ' saved record shows.
                ud.Provider = cboProvider.SelectedIndex
                ud.Billing_Type = txtBillingType.Text
                ud.description = txtDescription.Text
                ud.Name = txtDidNumber.Text
                ud.Monthly_Fee = MakeZeroIfNull(txtMonthlyFee.Text, "")
                ud.Protocol = txtProtocol.Text
                ud.Rate = MakeZeroIfNull(txtRate.Text, "")
                ud.Reference = txtReference.Text

                ud.RelatingAccountID = txtRelatingAccount.Tag
                ud.RelatingAccountName = txtRelatingAccount.Text

                ' Stored as 1 or 0. Loading treats only 1 as checked.
                ud.Active_DID = IIf(chkActive_DID.Checked = True, 1, 0)

                ' If the save fails, the form stays open with mbOK still False, so the user can
                ' correct the fields and try again.
                If Save_Voip_Account(ud) Then
                    mbOK = True
                    Me.Close()
                End If

            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdSave_Click", ex.Message, Erl)
        End Try
    End Sub
End Class
