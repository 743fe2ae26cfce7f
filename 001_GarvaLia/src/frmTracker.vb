' Shows a modal dialog for creating or editing one tracker record, which ties a customer and a
' provider, and optionally a case and a purchase, to start and expiration dates. A caller invokes
' LoadTheForm with an ID, empty for a new record. It clears the controls, fills them through
' LoadTheRecord when an ID is given, then shows the form modally. Each related record keeps its
' display text in a text box and its database key in that box's Tag. SaveTheForm validates the
' controls and copies those keys and values into a Tracker_struc for SaveTracker; a successful
' save sets mbOK, which LoadTheForm returns.
Imports MySql.Data.MySqlClient

Public Class frmTracker
    ''' <summary>
    ''' Passed to every WriteToErrorLog call so log entries name this form.
    ''' </summary>
    Dim msModuleName As String = "frmTracker"
    ''' <summary>
    ''' Reset to False on each LoadTheForm and set True only after SaveTracker succeeds, so closing
    ''' by Cancel or the window close box yields False.
    ''' </summary>
    Dim mbOK As Boolean = False

    ''' <summary>
    ''' Checks every rule instead of stopping at the first failure, counting errors and turning each
    ''' failing control pink. The status label ends up showing the last failing message. An
    ''' exception leaves the initial False result.
    ''' </summary>
    Private Function ValidateControls() As Boolean
        ValidateControls = False
        Try
            Dim iErrCnt As Integer = 0

            If txtTrackerName.Text.Trim = "" Then
                iErrCnt += 1
                SetStatus("Tracker must have a name", System.Drawing.Color.LightPink)
                txtTrackerName.BackColor = System.Drawing.Color.LightPink
            Else
                txtTrackerName.BackColor = System.Drawing.SystemColors.Window
            End If

            ' The date rules apply only to active trackers, so an inactive one may keep expired or
            ' inverted dates.
            If chkActive.Checked Then
                ' The comparison is strict, so a start equal to the expiration counts as an error.
                If dpExpirationDate.Value > dpStartDate.Value Then
                    LabelExpiration.BackColor = System.Drawing.SystemColors.Control
                    LabelStart.BackColor = System.Drawing.SystemColors.Control
                Else
                    iErrCnt += 1
                    SetStatus("Start Date cannot be after Expiration", System.Drawing.Color.LightPink)
                    LabelExpiration.BackColor = System.Drawing.Color.LightPink
                    LabelStart.BackColor = System.Drawing.Color.LightPink
                End If

                ' Now.Date is midnight today, so an expiration value at today's midnight fails and
                ' any later moment passes.
                If dpExpirationDate.Value > Now.Date() Then
                    LabelExpiration.BackColor = System.Drawing.SystemColors.Control
                Else
                    iErrCnt += 1
                    SetStatus("Expiration Date is already pasted", System.Drawing.Color.LightPink)
                    LabelExpiration.BackColor = System.Drawing.Color.LightPink
                End If
            End If

            ' Customer and provider are required whether or not the tracker is active; case and
            ' purchase are optional. Only the visible text is checked, not the key in Tag.
            If txtRelatedCustomers.Text.Trim = "" Then
                iErrCnt += 1
                SetStatus("Must specify the relating Customer", System.Drawing.Color.LightPink)
                txtRelatedCustomers.BackColor = System.Drawing.Color.LightPink
            Else
                txtRelatedCustomers.BackColor = System.Drawing.SystemColors.Window
            End If

            If txtRelatedProvider.Text.Trim = "" Then
                iErrCnt += 1
                SetStatus("Must specify the relating Provider", System.Drawing.Color.LightPink)
                txtRelatedProvider.BackColor = System.Drawing.Color.LightPink
            Else
                txtRelatedProvider.BackColor = System.Drawing.SystemColors.Window
            End If

            ValidateControls = (iErrCnt = 0)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ValidateControls", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Every message goes to the program log as well as the label. Omitting the color leaves it as
    ''' Color.Empty (Nothing), which falls back to ButtonFace.
    ''' </summary>
    Public Function SetStatus(sText As String, Optional cBackColor As System.Drawing.Color = Nothing) As Boolean
        SetStatus = False
        Try
            WriteToProgramLog(sText)
            lblStatus.Text = sText
            If cBackColor = Nothing Then
                lblStatus.BackColor = System.Drawing.SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If
            lblStatus.Invalidate()
            ' Forces an immediate repaint so the message appears even while a blocking load runs
            ' on the UI thread.
            Me.Refresh()
            SetStatus = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Each related box loses both its text and its Tag key, so a key from an earlier record cannot
    ''' be carried into a save. The date pickers and the active checkbox keep their values.
    ''' </summary>
    Private Sub ClearTheForm()
        Try
            lblID.Text = ""

            lblInsertedTodayExpiration.Visible = False
            lblInsertedTodayStart.Visible = False

            txtTrackerName.Text = ""
            txtDescription.Text = ""

            txtRelatedCase.Text = ""
            txtRelatedCase.Tag = ""

            txtRelatedCustomers.Text = ""
            txtRelatedCustomers.Tag = ""

            txtRelatedProvider.Text = ""
            txtRelatedProvider.Tag = ""

            txtRelatedPurchase.Text = ""
            txtRelatedPurchase.Tag = ""

            ' Default entry type for a new record; LoadTheRecord overwrites it with the stored
            ' value.
            cboEntryType.Text = "Renewable_Service"

            ' Clearing does not change Checked and so raises no event; calling the handler
            ' directly makes the checkbox color match its current state.
            chkActive_CheckedChanged(Nothing, Nothing)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ClearTheForm", ex.Message, Erl())
        End Try
    End Sub

    Private Sub frmTracker_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' ID is ByRef. After the dialog closes it receives lblID's text, which holds the new id after
    ''' a successful save of a new record. If loading fails, the dialog is never shown and False is
    ''' returned.
    ''' </summary>
    Public Function LoadTheForm(ByRef ID As String, ByRef CallingForm As Form) As Boolean
        LoadTheForm = False
        Try
            mbOK = False
            ClearTheForm()
            If ID = "" Then
                SetStatus("New Record")
            Else
                ' LoadTheRecord returns False only when an exception occurs; an ID with no
                ' matching row still shows the form with empty fields.
                If Not LoadTheRecord(ID) Then
                    Exit Function
                End If
            End If

            ' Blocks until the form closes, either through a successful save or through Cancel.
            Me.ShowDialog(CallingForm)
            ID = lblID.Text

            LoadTheForm = mbOK
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        End Try
    End Function

    ''' <summary>
    ''' Left joins keep the tracker row even when a linked account, case or purchase is missing; the
    ''' missing name then comes back empty. cmdReload also calls this to discard edits.
    ''' </summary>
    Private Function LoadTheRecord(ID As String) As Boolean
        LoadTheRecord = False
        Dim dt As New DataTable
        Try
            Dim iVal As Integer

            ClearTheForm()
            lblID.Text = ID

            SetStatus("Loading Record", System.Drawing.Color.Yellow)

            Dim sql As String = ""

            sql += "SELECT `gr_traker`.`id`, `gr_traker`.`description`, `gr_traker`.`name` AS `TrackerName`, `gr_traker`.`account_id_c` AS `CustomerID`  "
            sql += "    , `Customer`.`name` AS `CustomerName`, `gr_traker`.`expiration_date`, `gr_traker`.`start_date`  "
            sql += "    , `gr_traker`.`account_id1_c` AS `ProviderID`, `Provider`.`name` AS `ProviderName`  "
            sql += "    , `gr_traker`.`acase_id_c` AS `CaseID`, `cases`.`case_number` AS `CaseNumber`  "
            sql += "    , `gr_traker`.`gr_purchases_id_c` AS `PurchaseID`, `gr_purchases`.`name` AS `PurchaseName`, `gr_traker`.`active`  "
            sql += "    , `gr_traker`.`entry_type`  "
            sql += "FROM `sugarcrm`.`gr_traker`  "
            sql += "    LEFT JOIN `sugarcrm`.`accounts` AS `Customer` ON (`gr_traker`.`account_id_c` = `Customer`.`id`)  "
            sql += "    LEFT JOIN `sugarcrm`.`accounts` AS `Provider` ON (`gr_traker`.`account_id1_c` = `Provider`.`id`)  "
            sql += "    LEFT JOIN `sugarcrm`.`cases` ON (`gr_traker`.`acase_id_c` = `cases`.`id`)  "
            sql += "    LEFT JOIN `sugarcrm`.`gr_purchases` ON (`gr_traker`.`gr_purchases_id_c` = `gr_purchases`.`id`)  "

            ' The ID is escaped with MySqlHelper.EscapeString before it is embedded between single
            ' quotes.
            sql = sql & "WHERE  `gr_traker`.`id` = '" & MySqlHelper.EscapeString(ID) & "'   "
            sql += "ORDER BY `gr_traker`.`expiration_date` ASC;  "

            ' The SQL text goes to RESTBigGet, which hands back the rows as a DataTable.
            dt = RESTBigGet(sql)
            If dt.Rows.Count > 0 Then
                ' If several rows came back, each overwrites the controls, so the last row, the
                ' one with the latest expiration date, is what stays on screen.
                For X As Integer = 0 To dt.Rows.Count - 1
                    txtTrackerName.Text = dt.Rows(X).Item("TrackerName").ToString
                    txtDescription.Text = dt.Rows(X).Item("description").ToString

                    Dim sDate As String = dt.Rows(X).Item("start_date").ToString
                    ' A blank stored date shows today instead, and the label flags that this date
                    ' was filled in rather than stored.
                    If sDate = "" Then
                        dpStartDate.Value = Now.Date
                        lblInsertedTodayStart.Visible = True
                    Else
                        ' The string is implicitly converted to a date; an unparseable value
                        ' throws and lands in the Catch block.
                        dpStartDate.Value = sDate
                        lblInsertedTodayStart.Visible = False
                    End If

                    sDate = dt.Rows(X).Item("expiration_date").ToString
                    If sDate = "" Then
                        dpExpirationDate.Value = Now.Date
                        lblInsertedTodayExpiration.Visible = True
                    Else
                        dpExpirationDate.Value = sDate
                        lblInsertedTodayExpiration.Visible = False
                    End If

                    txtRelatedCase.Tag = dt.Rows(X).Item("CaseID").ToString
                    txtRelatedCase.Text = dt.Rows(X).Item("CaseNumber").ToString

                    txtRelatedCustomers.Tag = dt.Rows(X).Item("CustomerID").ToString
                    txtRelatedCustomers.Text = dt.Rows(X).Item("CustomerName").ToString

                    txtRelatedProvider.Tag = dt.Rows(X).Item("ProviderID").ToString
                    txtRelatedProvider.Text = dt.Rows(X).Item("ProviderName").ToString

                    txtRelatedPurchase.Tag = dt.Rows(X).Item("PurchaseID").ToString
                    txtRelatedPurchase.Text = dt.Rows(X).Item("PurchaseName").ToString

                    ' Only a value of exactly 1 checks the box; any other value leaves it
                    ' unchecked.
                    iVal = MakeZeroIfNull(dt.Rows(X).Item("Active").ToString, "")
                    chkActive.Checked = (iVal = 1)

                    cboEntryType.Text = dt.Rows(X).Item("entry_type").ToString
                Next X
            End If
            ' Also reached when no row matched, so an unknown ID still counts as loaded.
            LoadTheRecord = True
            SetStatus("Record Loaded")

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheRecord", ex.Message, Erl())
            SetStatus("Error loading record", System.Drawing.Color.LightPink)
        Finally
            ' Runs on both success and failure, so the table is always disposed.
            dt.Dispose()
            dt = Nothing
        End Try
    End Function

    Public Function DateFromDbOrToday(oValue As Object, ByRef MyDatePicker As DateTimePicker, Optional InsertTodayOnBlank As Boolean = True) As Boolean
        DateFromDbOrToday = False
        Try
            If Not (oValue Is Nothing) Then
                If Not (oValue.ToString = "") Then
                End If
            End If
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "DateFromDbToDatePicker", ex.Message, Erl())
        End Try
    End Function

    Private Sub cmdRelatedCustomer_Click(sender As Object, e As EventArgs) Handles cmdRelatedCustomer.Click
        ' The customer's account key, taken from the box's Tag, and its name are passed to the
        ' account picker with this form as owner.
        If frmPickAccount.LoadTheForm(txtRelatedCustomers.Tag, txtRelatedCustomers.Text, Me) Then

        End If
    End Sub

    ''' <summary>
    ''' Nothing is saved unless ValidateControls passes; on failure the pink controls and status
    ''' message tell the user what to fix.
    ''' </summary>
    Private Sub SaveTheForm()
        Try
            If ValidateControls() Then
                Dim gtrak As Tracker_struc

                gtrak = New Tracker_struc
                ' Empty for a new record.
                gtrak.id = lblID.Text
                gtrak.active = IIf(chkActive.Checked, 1, 0)
                gtrak.name = txtTrackerName.Text
                gtrak.description = txtDescription.Text

                ' The dates are sent as dash-separated text with a four-digit year and two-digit
                ' month and day, and without the time of day.
                gtrak.expiration_date = Format(dpExpirationDate.Value, "yyyy-MM-dd")
                gtrak.start_date = Format(dpStartDate.Value, "yyyy-MM-dd")
                ' The foreign keys come from the Tags, not from the visible names.
                gtrak.account_id_c = txtRelatedCustomers.Tag
                gtrak.account_id1_c = txtRelatedProvider.Tag
                gtrak.acase_id_c = txtRelatedCase.Tag
                gtrak.gr_purchases_id_c = txtRelatedPurchase.Tag
                gtrak.entry_type = cboEntryType.Text

                ' On failure the form stays open so the user can retry. On success the id held in
                ' gtrak after the call is shown in lblID, which LoadTheForm passes back to its
                ' caller.
                If SaveTracker(gtrak) Then
                    lblID.Text = gtrak.id
                    mbOK = True
                    Me.Close()
                End If
            End If
        Catch ex As Exception
            ' Both save buttons route here, so the log entry names cmdSave_Click for either.
            WriteToErrorLog(msModuleName, "cmdSave_Click", ex.Message, Erl())
        End Try
    End Sub

    Private Sub cmdReload_Click(sender As Object, e As EventArgs) Handles cmdReload.Click
        ' With an empty lblID, as for an unsaved new record, the query matches nothing and the
        ' form is left cleared.
        LoadTheRecord(lblID.Text)
    End Sub

    Private Sub cmdRelatedProvider_Click(sender As Object, e As EventArgs) Handles cmdRelatedProvider.Click
        If frmPickAccount.LoadTheForm(txtRelatedProvider.Tag, txtRelatedProvider.Text, Me) Then

        End If
    End Sub

    Private Sub cmdRelatedCase_Click(sender As Object, e As EventArgs) Handles cmdRelatedCase.Click
        ' The enum value tells the shared picker to list cases; the purchase button passes
        ' Purchases instead.
        If frmPickSomething.LoadTheForm(txtRelatedCase.Tag, txtRelatedCase.Text, Me, frmPickSomething.PickFrom_e.Cases) Then

        End If
    End Sub

    Private Sub cmdRelatedPurchase_Click(sender As Object, e As EventArgs) Handles cmdRelatedPurchase.Click
        If frmPickSomething.LoadTheForm(txtRelatedPurchase.Tag, txtRelatedPurchase.Text, Me, frmPickSomething.PickFrom_e.Purchases) Then

        End If
    End Sub

    ''' <summary>
    ''' Green marks an active tracker and yellow an inactive one.
    ''' </summary>
    Private Sub chkActive_CheckedChanged(sender As Object, e As EventArgs) Handles chkActive.CheckedChanged
        If chkActive.Checked Then
            chkActive.BackColor = System.Drawing.Color.LightGreen
        Else
            chkActive.BackColor = System.Drawing.Color.LightYellow
        End If
    End Sub

    Private Sub cmdSave_Click(sender As Object, e As EventArgs) Handles cmdSave.Click
        SaveTheForm()
    End Sub

    Private Sub cmdSaveHidden_Click(sender As Object, e As EventArgs) Handles cmdSaveHidden.Click
        ' Runs the same validated save as cmdSave.
        SaveTheForm()
    End Sub

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' Closing without saving leaves mbOK False, so LoadTheForm reports no change.
        Me.Close()
    End Sub
End Class
