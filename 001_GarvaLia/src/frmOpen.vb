''' <summary>
''' Shows a details-style list of one of five record kinds and builds its column layout for that
''' kind. A caller uses LoadTheForm, which fills the record-type combo, stores the requested kind in
''' mOpenType and then calls SetLists to rebuild the columns from that stored kind. Each method
''' catches its own exceptions and passes the module name, method name, message and Erl to
''' WriteToErrorLog instead of letting them reach the caller.
''' </summary>
Public Class frmOpen
    ''' <summary>
    ''' Passed as the first argument to every WriteToErrorLog call so log entries name this form.
    ''' </summary>
    Private msModuleName As String = "frmOpen"
    Enum OpenType_e
        Account
        Contact
        Misc
        Case_e
        Purchase
    End Enum
    ''' <summary>
    ''' Stays Account until LoadTheForm overwrites it; SetLists and LoadTheList both branch on it.
    ''' </summary>
    Private mOpenType As OpenType_e = OpenType_e.Account
    Private moTransparent As New TransparentMoveResize_class(Me)
    ''' <summary>
    ''' Items and columns are cleared first, so calling this again for another kind leaves nothing
    ''' from the previous layout.
    ''' </summary>
    Private Sub SetLists()
        Try
            With Me.ListView1
                .Items.Clear()
                .Columns.Clear()
                ' Columns only show in Details view; FullRowSelect highlights the whole row, and
                ' HideSelection False keeps the selection visible after the list loses focus.
                .View = View.Details
                .FullRowSelect = True
                .HideSelection = False
                Select Case mOpenType
                    Case OpenType_e.Account
                        ' Every layout starts with a zero-width ID column, so rows can hold the
                        ' record ID in their first column without showing it; the other columns
                        ' all start 50 pixels wide with an empty Tag.
                        .Columns.Add("ID", 0, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Type", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Company", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Name", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Ref", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Phone", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("City", 50, HorizontalAlignment.Center).Tag = ""
                    Case OpenType_e.Contact
                        .Columns.Add("ID", 0, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Position", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("First", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Last", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Ext.", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Cell Phone", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Email", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Account Name", 50, HorizontalAlignment.Center).Tag = ""
                        ' Unlike ID, AccountID gets a visible width of 50.
                        .Columns.Add("AccountID", 50, HorizontalAlignment.Center).Tag = ""
                    Case OpenType_e.Misc
                        .Columns.Add("ID", 0, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Descriptor", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Value 1", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Value 2", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Value 3", 50, HorizontalAlignment.Center).Tag = ""
                    Case OpenType_e.Case_e
                        .Columns.Add("ID", 0, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Account", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Subject", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Corporation", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Date", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Employee", 50, HorizontalAlignment.Center).Tag = ""

                    Case OpenType_e.Purchase
                        .Columns.Add("ID", 0, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("PO", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Provider Name", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Invoice", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Reference", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Order Date", 50, HorizontalAlignment.Center).Tag = ""
                        .Columns.Add("Invoice Date", 50, HorizontalAlignment.Center).Tag = ""

                End Select

            End With
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetLists", ex.Message, Erl)
        End Try
    End Sub
    Private Sub LoadTheList()
        Try
            Select Case mOpenType
                Case OpenType_e.Account

                Case OpenType_e.Contact

                Case OpenType_e.Misc

                Case OpenType_e.Case_e

                Case OpenType_e.Purchase

            End Select
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetLists", ex.Message, Erl)
        End Try
    End Sub

    Private Sub frmOpen_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' functionReturnValue starts False and is returned after the Try block, so an exception inside
    ''' is logged and the caller still gets a Boolean. ID and CallingForm are passed ByRef.
    ''' </summary>
    Public Function LoadTheForm(ByRef ID As String, ByVal TypeToOpen As OpenType_e, ByRef CallingForm As Form) As Boolean
        Dim functionReturnValue As Boolean = False
        Try

            PopulateMyCombo()
            ' Must be assigned before SetLists, which reads mOpenType to choose the columns.
            mOpenType = TypeToOpen
            SetLists()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)
        End Try

        Return functionReturnValue
    End Function
    ''' <summary>
    ''' Entries are added in OpenType_e order, so combo index 0 to 4 matches Account (0) through
    ''' Purchase (4). Items.Add appends, so each call adds five more entries after any already
    ''' there.
    ''' </summary>
    Private Sub PopulateMyCombo()
        Try
            Me.cboTypeOfRecord.Items.Add("Account")
            Me.cboTypeOfRecord.Items.Add("Contact")
            Me.cboTypeOfRecord.Items.Add("Misc")
            Me.cboTypeOfRecord.Items.Add("Case")
            Me.cboTypeOfRecord.Items.Add("Purchase")
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "PopulateMyCombo", ex.Message, Erl)
        End Try
    End Sub
End Class
