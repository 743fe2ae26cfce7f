' Sets up and opens the case form: building its three case lists, showing status text, checking
' and clearing the input fields, and registering controls with a Control_Class instance that
' handles their enabled/edit state. LoadTheForm is the entry point and runs the other setup
' routines in a fixed order: clear the fields, register controls in the Disabled state, build list
' columns, fill the employee and account combos, load the by-employee list, load the record, then
' show and position the window. mbFormIsOpening is True while that sequence runs. Most routines
' catch exceptions and pass the routine name and message to WriteToErrorLog instead of raising
' them.
Imports System.Windows.Forms
Imports GarvaLia.modFormControl
Imports GarvaLia.modErrorHandling
Imports GarvaLia.modRegEdit
Imports GarvaLia.modCursor
Imports GarvaLia.modPublicCode
Imports GarvaLia.modSQLConnection
Imports GarvaLia.modCase
Imports GarvaLia.frmMain
Imports MySql.Data.MySqlClient
Imports GarvaLia.modSugar

Partial Public Class frmCase2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gives lstByEmployee, lstByAccount and lstAll the same eleven-column detail layout. Sub-items
    ''' map to columns by index, so any code that fills these lists must add values in this column
    ''' order.
    ''' </summary>
    Private Sub SetLists()
        Try
            With lstByEmployee
                ' Columns are cleared as well as items, so calling this again rebuilds the layout
                ' instead of adding a second set of columns.
                .Items.Clear()
                .Columns.Clear()

                .View = View.Details
                .FullRowSelect = True
                ' Keeps the selected row highlighted after the list loses focus.
                .HideSelection = False

                ' Width 0 hides the column while it can still hold the record ID for the row.
                .Columns.Add("ID", 0, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Case #", 75, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Employee", 100, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Status", 100, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Pri", 50, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Date In", 130, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Account", 150, HorizontalAlignment.Left).Tag = ""
                ' Hidden like ID, so each row can carry the account's ID without showing it.
                .Columns.Add("AccountID", 0, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Contact", 100, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Phone", 100, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Description", 250, HorizontalAlignment.Left).Tag = ""
            End With

            With lstByAccount
                .Items.Clear()
                .Columns.Clear()

                .View = View.Details
                .FullRowSelect = True
                .HideSelection = False

                .Columns.Add("ID", 0, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Case #", 75, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Employee", 100, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Status", 100, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Pri", 50, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Date In", 130, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Account", 150, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("AccountID", 0, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Contact", 100, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Phone", 100, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Description", 250, HorizontalAlignment.Left).Tag = ""
            End With

            With lstAll
                .Items.Clear()
                .Columns.Clear()

                .View = View.Details
                .FullRowSelect = True
                .HideSelection = False

                .Columns.Add("ID", 0, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Case #", 75, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Employee", 100, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Status", 100, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Pri", 50, HorizontalAlignment.Center).Tag = ""
                .Columns.Add("Date In", 130, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Account", 150, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("AccountID", 0, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Contact", 100, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Phone", 100, HorizontalAlignment.Left).Tag = ""
                .Columns.Add("Description", 250, HorizontalAlignment.Left).Tag = ""
            End With

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetLists", ex.Message, Erl())
        End Try
    End Sub
    ''' <summary>
    ''' Returns True only when the label was updated and repainted, and False if any step threw. An
    ''' omitted colour arrives as the default Color value, which matches Nothing in the test below
    ''' and gives ButtonFace.
    ''' </summary>
    Public Function SetStatus(ByVal sText As String, Optional ByVal cBackColor As System.Drawing.Color = Nothing) As Boolean
        SetStatus = False

        Try
            lblStatus.Text = sText

            If cBackColor = Nothing Then
                lblStatus.BackColor = System.Drawing.SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If

            ' Invalidate followed by Refresh repaints the form straight away, so the text appears
            ' before the caller goes on with more work on the UI thread.
            lblStatus.Invalidate()
            Refresh()
            SetStatus = True
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl())
        End Try
    End Function
    ''' <summary>
    ''' Counts failed rules, turns each failing field LightPink and resets passing ones to the
    ''' window colour. It returns True only when the count is zero. It returns False if an exception
    ''' occurs, for example a txtAccount.Tag of Nothing, which ClearControls avoids by setting the
    ''' Tag to an empty string.
    ''' </summary>
    Private Function ValidateControls() As Boolean
        ValidateControls = False

        Try
            Dim iErrors As Integer = 0

            'Account must be filled in and be a database selection
            If txtAccount.Tag.ToString.Trim = "" Then
                iErrors += 1
                txtAccount.BackColor = System.Drawing.Color.LightPink
            Else
                txtAccount.BackColor = System.Drawing.SystemColors.Window
            End If

            'Subject must be filled in
            If txtSubject.Text.Trim = "" Then
                iErrors += 1
                txtSubject.BackColor = System.Drawing.Color.LightPink
            Else
                txtSubject.BackColor = System.Drawing.SystemColors.Window
            End If

            'Who Called must be filled in
            If txtWhoCalled.Text.Trim = "" Then
                iErrors += 1
                txtWhoCalled.BackColor = System.Drawing.Color.LightPink
            Else
                txtWhoCalled.BackColor = System.Drawing.SystemColors.Window
            End If

            'Phone Number must be filled in
            If txtPhoneNumber.Text.Trim = "" Then
                iErrors += 1
                txtPhoneNumber.BackColor = System.Drawing.Color.LightPink
            Else
                txtPhoneNumber.BackColor = System.Drawing.SystemColors.Window
            End If

            'Number of spaces in the Subject is >= 3
            If NumberOfCharacterInString(txtSubject.Text, " ") < 3 Then
                iErrors += 1
                txtSubject.BackColor = System.Drawing.Color.LightPink
            Else
                txtSubject.BackColor = System.Drawing.SystemColors.Window
            End If

            ValidateControls = (iErrors = 0)
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ValidateControls", ex.Message, Erl())
        End Try
    End Function
    ''' <summary>
    ''' Has no Try block, so an exception here reaches the caller. In LoadTheForm that caller logs
    ''' it.
    ''' </summary>
    Private Sub ClearControls()
        txtAccount.Text = ""
        ' An empty-string Tag lets ValidateControls call ToString on it without an exception and
        ' flag the account as missing.
        txtAccount.Tag = ""
        txtWhoCalled.Text = ""
        txtForWhom.Text = ""
        txtPhoneNumber.Text = ""

        lblCaseNumber.Text = ""
        ' An index of -1 leaves the combo with no selection.
        cboStatus.SelectedIndex = -1
        cboPriority.SelectedIndex = -1
        ' A new or cleared case is assigned to the user held in gsSugarUserName.
        cboAssignedTo.Text = gsSugarUserName
        txtSubject.Text = ""
        txtEntries.Text = ""
        lstEntries.Items.Clear()

        lstItemsUsed.Items.Clear()

        lstLabour.Items.Clear()

        lblCreatedBy.Text = ""
        lblCreationDate.Text = ""
        lblTotalLabour2.Text = ""
        lblLabourCount.Text = ""

        lblPrinted.Text = ""
        lblPrintedDate.Text = ""
        lblFsrNumber.Text = ""

        lblItemsCount.Text = ""
    End Sub
    ''' <summary>
    ''' Creates a new Control_Class on each call, which replaces any earlier moControls. Each
    ''' control is registered with four flags and up to four colours. Input fields share one flag
    ''' pattern with LemonChiffon. Most entry, labour and item buttons share False, True, False,
    ''' False. cmdLabourEdit and cmdItemsUsedOpen differ only in the first flag.
    ''' </summary>
    Private Sub AddControlsToFormControl()
        Try
            moControls = New Control_Class
            With moControls
                .AddControl(lblState, True, True, True, False, Drawing.Color.LemonChiffon, Nothing, Nothing, Nothing)

                .AddControl(txtAccount, True, True, True, False, Drawing.Color.LemonChiffon, Nothing, Nothing, Nothing)
                .AddControl(txtWhoCalled, True, True, True, False, Drawing.Color.LemonChiffon, Nothing, Nothing, Nothing)
                .AddControl(txtForWhom, True, True, True, False, Drawing.Color.LemonChiffon, Nothing, Nothing, Nothing)
                .AddControl(txtPhoneNumber, True, True, True, False, Drawing.Color.LemonChiffon, Nothing, Nothing, Nothing)

                .AddControl(cboStatus, True, True, True, False, Drawing.Color.LemonChiffon, Nothing, Nothing, Nothing)
                .AddControl(cboPriority, True, True, True, False, Drawing.Color.LemonChiffon, Nothing, Nothing, Nothing)
                .AddControl(cboAssignedTo, True, True, True, False, Drawing.Color.LemonChiffon, Nothing, Nothing, Nothing)
                .AddControl(txtSubject, True, True, True, False, Drawing.Color.LemonChiffon, Nothing, Nothing, Nothing)

                .AddControl(cmdNew, True, True, True, True, Nothing, Nothing, Nothing, Nothing)
                .AddControl(cmdReload, True, True, True, True, Nothing, Nothing, Nothing, Nothing)
                .AddControl(cmdEdit, True, False, True, True, Nothing, Nothing, Nothing, Nothing)
                .AddControl(cmdSave, False, True, False, False, Nothing, Nothing, Nothing, Nothing)

                .AddControl(cmdAccount, False, True, False, False, Nothing, Nothing, Nothing, Nothing)

                .AddControl(cmdWhoCalled, False, True, False, False, Nothing, Nothing, Nothing, Nothing)

                .AddControl(cmdEntriesNew, False, True, False, False, Nothing, Nothing, Nothing, Nothing)
                .AddControl(cmdEntriesEdit, False, True, False, False, Nothing, Nothing, Nothing, Nothing)
                .AddControl(cmdEntriesDelete, False, True, False, False, Nothing, Nothing, Nothing, Nothing)
                .AddControl(cmdEntriesRefresh, True, True, True, False, Nothing, Nothing, Nothing, Nothing)

                .AddControl(cmdLabourNew, False, True, False, False, Nothing, Nothing, Nothing, Nothing)
                .AddControl(cmdLabourEdit, True, True, False, False, Nothing, Nothing, Nothing, Nothing)
                .AddControl(cmdLabourDelete, False, True, False, False, Nothing, Nothing, Nothing, Nothing)
                .AddControl(cmdLabourPunchIn, False, True, False, False, Nothing, Nothing, Nothing, Nothing)
                .AddControl(cmdLabourPunchOut, False, True, False, False, Nothing, Nothing, Nothing, Nothing)
                .AddControl(cmdPunchIn, False, True, False, False, Nothing, Nothing, Nothing, Nothing)
                .AddControl(cmdPunchOut, False, True, False, False, Nothing, Nothing, Nothing, Nothing)

                .AddControl(rcLabourNew, False, True, False, False, Nothing, Nothing, Nothing, Nothing)
                .AddControl(rcLabourEdit, False, True, False, False, Nothing, Nothing, Nothing, Nothing)
                .AddControl(rcLabourDelete, False, True, False, False, Nothing, Nothing, Nothing, Nothing)

                .AddControl(cmdItemsUsedNew, False, True, False, False, Nothing, Nothing, Nothing, Nothing)
                .AddControl(cmdItemsUsedOpen, True, True, False, False, Nothing, Nothing, Nothing, Nothing)
                .AddControl(cmdItemsUsedDelete, False, True, False, False, Nothing, Nothing, Nothing, Nothing)

                .AddControl(lstLabour, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
                .AddControl(lstItemsUsed, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
                .AddControl(lstEntries, True, True, True, False, Nothing, Nothing, Nothing, Nothing)
                ' The only control given a second colour (White) besides LemonChiffon.
                .AddControl(txtEntries, True, True, True, False, Drawing.Color.LemonChiffon, Drawing.Color.White, Nothing, Nothing)

                ' Set only after every AddControl call, so all registered controls are present
                ' when the state changes.
                .State = Control_Class.State_enum.Disabled
            End With

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AddControlsToFormControl", ex.Message, Erl())
        End Try
    End Sub
    ''' <summary>
    ''' Stores the window position, which LoadTheForm reads back through LoadFormPosition.
    ''' </summary>
    Private Sub frmCase2_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        SaveFormPosition(Me)
    End Sub
    Private Sub frmCase2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Returns True only if the whole opening sequence finishes. ID is passed ByRef but only read
    ''' here. The Finally block shows the form even after a failure.
    ''' </summary>
    Public Function LoadTheForm(ByRef ID As String, ByRef CallingForm As Form, Optional ByVal ExtraForm As Boolean = False) As Boolean
        LoadTheForm = False

        Dim iTop As Integer
        Dim iLeft As Integer

        Try
            ' Makes the case form an MDI child of the main window.
            MdiParent = My.Forms.frmMain

            mbFormIsOpening = True

            msID = ID

            ' Fill docking lets the entries text box and list take up their whole container.
            txtEntries.Dock = DockStyle.Fill
            lstEntries.Dock = DockStyle.Fill

            ' The date from 365 days ago is formatted to whole seconds and parsed back with CDate,
            ' which drops fractions of a second. dpByExistingCases starts from the same value.
            dpByEmployeeStart.Value = CDate(Format(DateAdd(DateInterval.Day, -365, Now), "yyyy-MM-dd HH:mm:ss"))
            dpByExistingCases.Value = dpByEmployeeStart.Value

            ' The "All" range covers the last 30 days. The end date is today's date at midnight.
            dpAllFrom.Value = CDate(Format(DateAdd(DateInterval.Day, -30, Now), "yyyy-MM-dd HH:mm:ss"))
            dpAllTo.Value = Now.Date

            chkExistingSameCompany.Checked = True

            ' Controls are cleared before they are registered and before the lists are built, so
            ' the form starts blank and disabled.
            ClearControls()
            AddControlsToFormControl()
            SetLists()

            TabControl1.SelectedIndex = 0

            PopulateEmployeeCombo(cboByEmployee, False)

            Rest_PopulateComboBox(cboByAccount, "accounts", "id", "name")

            ' Runs after PopulateEmployeeCombo so that the current user's item already exists to
            ' be selected. The by-employee list loads after this selection.
            SelectComboItemByValue(cboByEmployee, gsSugarUserID)

            LoadTheListByEmployee()

            'Load the controls
            Call LoadMyRecord(ID)

            Me.Show()

            ' iLeft and iTop start at 0 and hold whatever LoadFormPosition leaves in them.
            Call LoadFormPosition(Me, False, iLeft, iTop)

            ' For an extra form, the window is offset 25 pixels right and down. For example, 100
            ' and 50 become 125 and 75, so it does not sit exactly on top of another copy.
            If ExtraForm = True Then
                Left = iLeft + 25
                Top = iTop + 25
            End If

            BringToFront()

            mbFormIsOpening = False

            LoadTheForm = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl())
        Finally
            ' Shows the window even if setup failed part way.
            Me.Show()
        End Try
    End Function
End Class
