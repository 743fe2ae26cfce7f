' Edits one purchase record: PO number, provider, invoice and order dates, amounts and sales tax,
' plus lists of the items used and the attached documents. LoadTheForm builds the control group,
' then either opens a blank record for editing or calls LoadTheRecord, which reads the row through
' RESTBigGet and then fills the item and document lists. msID and lblID hold the record id that
' every query, save, item and document call uses; a blank id means the purchase is not yet saved,
' and Timer1 keeps the item and document commands disabled until an id exists. Saving validates
' the fields, checks the PO number with MyPoExists, writes through SavePurchase and reloads the
' record. Two calculators derive tax and totals either forward from the subtotal or backward from
' the total, under GST plus PST or under HST.
Imports GarvaLia.modDataInOut

Public Class frmPurchase

    ''' <summary>
    ''' Module name passed to WriteToErrorLog; cmdViewLastInvoice_Click and
    ''' DeleteToolStripMenuItem_Click log Me.Name instead.
    ''' </summary>
    Private msModuleName As String = "frmPurchase"
    Private mbOK As Boolean = False
    ''' <summary>
    ''' Id of the purchase shown, embedded in every query and item-list call; empty while the
    ''' purchase has not been saved, and replaced by the saved id after a successful SaveTheForm.
    ''' </summary>
    Private msID As String = ""

    Dim moControls As Control_Class 'Needs to be here to disconnect the conntrol to the form.
    ''' <summary>
    ''' Builds a new Control_Class each call, so LoadTheForm must set the wanted state after calling
    ''' this, or the group stays in the Disabled state set at the end.
    ''' </summary>
    Private Sub AddControlsToFormControl()
        Try
            moControls = New Control_Class

            moControls.AddControl(lblState)

            moControls.AddControl(txtProvider)
            moControls.AddControl(dpInvoiceDate)
            moControls.AddControl(dpOrderDate)

            moControls.AddControl(txtInvoiceNumber)
            moControls.AddControl(txtPoNumber)
            moControls.AddControl(txtReference)
            moControls.AddControl(txtDescription)
            moControls.AddControl(txtScan)

            moControls.AddControl(txtSubTotal)
            moControls.AddControl(txtGSTValue)
            moControls.AddControl(txtPSTValue)
            moControls.AddControl(txtHSTValue)
            moControls.AddControl(txtTotal)
            moControls.AddControl(txtGstRate)
            moControls.AddControl(txtPstRate)
            moControls.AddControl(txtHstRate)

            ' Buttons and options are added with extra Boolean flags, unlike the data-entry
            ' controls above, so their enabling follows different rules for each state.
            moControls.AddControl(cmdCalculateFromSubTotal, False, True, False)
            moControls.AddControl(cmdCalculateFromTotal, False, True, False)

            moControls.AddControl(optGstPst, False, True, False)
            moControls.AddControl(optHst, False, True, False)

            moControls.AddControl(cmdSave, False, True, False)      'Need to Disable the controls that are toolbar buttons

            moControls.AddControl(cmdOpen, True, True, True, True)
            moControls.AddControl(cmdReload, True, True, True, True)


            moControls.AddControl(cmdSave, False, True, False)

            ' Starts disabled; LoadTheForm switches to Editing for a new record, and LoadTheRecord
            ' switches to Reading only when it finds the row.
            moControls.State = Control_Class.State_enum.Disabled

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "AddControlsToFormControl", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Returns True once the label is updated, False if an exception was logged.
    ''' </summary>
    Public Function SetStatus(ByVal sText As String, Optional ByVal cBackColor As Color = Nothing) As Boolean
        Dim bReturn As Boolean = False
        Try
            lblStatus.Text = sText
            ' Color is a structure, so an omitted argument arrives as Color.Empty; that case falls
            ' back to the normal button face colour.
            If cBackColor = Nothing Then
                lblStatus.BackColor = SystemColors.ButtonFace
            Else
                lblStatus.BackColor = cBackColor
            End If
            ' Invalidate and Refresh paint the label at once, so the message shows before the
            ' caller goes on with blocking work such as LoadTheRecord after a save.
            lblStatus.Invalidate()
            Refresh()

            bReturn = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SetStatus", ex.Message, Erl)
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Only the PO number is required; a blank or all-space value counts as one error and turns the
    ''' box pink, and a valid value resets it to the window colour.
    ''' </summary>
    Private Function ValidateControls() As Boolean
        Dim bReturn As Boolean = False
        Try
            Dim iErrors As Integer = 0


            If txtPoNumber.Text.Trim = "" Then
                iErrors += 1
                txtPoNumber.BackColor = Color.LightPink
            Else
                txtPoNumber.BackColor = System.Drawing.SystemColors.Window
            End If

            bReturn = (iErrors = 0)


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "ValidateControls", ex.Message, Erl)
        End Try
        Return bReturn
    End Function


    ''' <summary>
    ''' Amounts, rates, dates and the documents list are not reset here; LoadTheRecord refills them
    ''' for an existing record.
    ''' </summary>
    Private Sub ClearTheForm()
        txtDescription.Text = ""
        txtInvoiceNumber.Text = ""
        txtPoNumber.Text = ""
        txtProvider.Text = ""
        ' The Tag carries the provider account id that SaveTheForm writes as account_id_c, so it
        ' must be cleared together with the text.
        txtProvider.Tag = ""
        txtReference.Text = ""
        txtScan.Text = ""
        lblID.Text = ""
        lstItems.Items.Clear()
    End Sub


    Private Sub frmPurchase_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        SaveFormPosition(Me)    'Need to have this for form position programming
    End Sub

    Private Sub frmPurchase_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Try
            ' Checking optGstPst runs optGstPst_CheckedChanged when the value changes, so the GST
            ' and PST rate boxes start enabled and the HST box follows optHst.
            optGstPst.Checked = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmPurchase_Load", ex.Message, Erl)
        End Try
    End Sub
    ''' <summary>
    ''' Call order matters here: the form is cleared and placed, the id is stored in msID and lblID
    ''' before the control group is built, and the record is loaded only after the group exists,
    ''' because LoadTheRecord sets its state.
    ''' </summary>
    Public Function LoadTheForm(ByRef ID As String, ByRef CallingForm As Form) As Boolean
        Dim bReturn As Boolean = False
        Try
            mbOK = False

            ' Makes the form a child window of frmMain.
            MdiParent = frmMain

            ClearTheForm()

            LoadFormPosition(Me, False, 0, 0)

            BringToFront()

            msID = ID
            lblID.Text = msID

            AddControlsToFormControl()

            ' An empty id opens a new purchase straight in editing mode; otherwise the state stays
            ' Disabled unless LoadTheRecord finds the row.
            If ID = "" Then
                moControls.State = Control_Class.State_enum.Editing
            Else
                If LoadTheRecord() Then

                End If
            End If
            Show()

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheForm", ex.Message, Erl)
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Doubles backslashes and single quotes so the value can sit inside a quoted SQL literal, e.g.
    ''' O'Neil\A becomes O''Neil\\A; Nothing gives an empty string.
    ''' </summary>
    Private Function SqlEscape(ByVal sValue As String) As String
        If sValue Is Nothing Then Return ""
        Return sValue.Replace("\", "\\").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Fills the header fields from the purchase row joined with its provider account, then reloads
    ''' the items and documents lists; returns True only when a row was found and no exception
    ''' occurred.
    ''' </summary>
    Private Function LoadTheRecord() As Boolean
        Dim bReturn As Boolean = False

        Dim MyData As New DataTable

        Try

            Dim sSQL As String = ""


            sSQL += " SELECT `gr_purchases`.`id`, `accounts`.`name` AS `ProviderName`, `accounts`.`id` AS `ProviderID` "
            sSQL += "     , `gr_purchases`.`invoice_date`, `gr_purchases`.`order_date`, `gr_purchases`.`invoice_number` "
            sSQL += "     , `gr_purchases`.`name` AS `PoNumber`, `gr_purchases`.`reference`, `gr_purchases`.`description` "
            sSQL += "     , `gr_purchases`.`SubTotal`, `gr_purchases`.`GSTValue`, `gr_purchases`.`PSTValue`, `gr_purchases`.`HSTValue`, `gr_purchases`.`GSTRate`, `gr_purchases`.`PSTRate`, `gr_purchases`.`HSTRate`, `gr_purchases`.`Total`, `gr_purchases`.`GSTPSTSelected` "
            sSQL += " FROM `sugarcrm`.`gr_purchases` "
            ' A LEFT JOIN keeps the purchase even when no account matches; the provider name and
            ' id then come back empty.
            sSQL += " LEFT JOIN `sugarcrm`.`accounts` ON (`gr_purchases`.`account_id_c` = `accounts`.`id`) "
            sSQL += " WHERE (`gr_purchases`.`id` = '" & SqlEscape(msID) & "') "

            MyData = RESTBigGet(sSQL)

            If MyData.Rows.Count > 0 Then


                Dim i As Integer
                ' Every row writes into the same controls, so if several rows came back the last
                ' one's values would remain.
                For i = 0 To MyData.Rows.Count - 1

                    txtProvider.Text = MyData.Rows(i)("ProviderName").ToString
                    txtProvider.Tag = MyData.Rows(i)("ProviderID").ToString

                    ' CDate of an empty string throws, so a purchase missing a date ends in the
                    ' Catch below: the state is not set to Reading and False is returned.
                    dpInvoiceDate.Value = CDate(MyData.Rows(i)("invoice_date").ToString)
                    dpOrderDate.Value = CDate(MyData.Rows(i)("order_date").ToString)
                    txtInvoiceNumber.Text = MyData.Rows(i)("invoice_number").ToString
                    txtPoNumber.Text = MyData.Rows(i)("PoNumber").ToString
                    txtReference.Text = MyData.Rows(i)("reference").ToString
                    txtDescription.Text = MyData.Rows(i)("description").ToString

                    ' Amounts are shown with two decimals and grouping, the same text the
                    ' calculators write and SaveTheForm reads back.
                    txtSubTotal.Text = FormatNumber(MakeZeroIfNull(MyData.Rows(i)("SubTotal").ToString, ""), 2, , , True)
                    txtGSTValue.Text = FormatNumber(MakeZeroIfNull(MyData.Rows(i)("GSTValue").ToString, ""), 2, , , True)
                    txtPSTValue.Text = FormatNumber(MakeZeroIfNull(MyData.Rows(i)("PSTValue").ToString, ""), 2, , , True)
                    txtHSTValue.Text = FormatNumber(MakeZeroIfNull(MyData.Rows(i)("HSTValue").ToString, ""), 2, , , True)
                    txtTotal.Text = FormatNumber(MakeZeroIfNull(MyData.Rows(i)("Total").ToString, ""), 2, , , True)

                    ' The rates pass 5, 9.5 and 13 as the second MakeZeroIfNull argument, where
                    ' the amounts pass an empty string.
                    txtGstRate.Text = FormatNumber(MakeZeroIfNull(MyData.Rows(i)("GSTRate").ToString, 5), 2, , , True)
                    txtPstRate.Text = FormatNumber(MakeZeroIfNull(MyData.Rows(i)("PSTRate").ToString, 9.5), 2, , , True)
                    txtHstRate.Text = FormatNumber(MakeZeroIfNull(MyData.Rows(i)("HSTRate").ToString, 13), 2, , , True)

                    ' optHst is set first and optGstPst then follows the stored flag, mirroring
                    ' SaveTheForm, which writes 1 when optGstPst is checked and 0 otherwise.
                    optHst.Checked = True
                    optGstPst.Checked = Not (MakeZeroIfNull(MyData.Rows(i)("GSTPSTSelected"), 1) = 0)
                Next

                moControls.State = Control_Class.State_enum.Reading

                modDataInOut.LoadTheItemUsedList(msID, lstItems, ItemUsedModule_e.Purchases)

                LoadDocumentList()

                ' The count label is set after the item list loads, so it reflects the rows just
                ' read.
                lblListCountItems.Text = lstItems.Items.Count


                bReturn = True

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadTheRecord", ex.Message, Erl)
        Finally
            ' The table is disposed whether the query succeeded or failed.
            MyData.Dispose()
            MyData = Nothing
        End Try
        Return bReturn
    End Function

    ''' <summary>
    ''' Lists the documents linked to msID, one row per document with its current revision and
    ''' creator; returns True whenever the query ran, even with no rows, and False only after a
    ''' logged exception.
    ''' </summary>
    Private Function LoadDocumentList() As Boolean
        Dim bReturn As Boolean = False

        Dim MyData As New DataTable

        Try

            ' Cleared first so that reloading does not append duplicates.
            lstDocuments.Items.Clear()

            Dim sSQL As String = ""

            sSQL += " SELECT  `documents`.`id`, `gr_purchases_documents_c`.`id` AS `RelationID` "
            sSQL += "       , `documents`.`id` AS `DocumentID`, `document_revisions`.`id` AS `DocumentRevisionID`, `documents`.`date_entered` AS `Date_Created` "
            sSQL += "       , `users`.`user_name` AS `CreatedBy`, `document_revisions`.`filename` AS `FileName`, `document_revisions`.`file_ext` AS `FileExtension` "
            sSQL += " FROM `sugarcrm`.`gr_purchases_documents_c` "
            sSQL += " INNER JOIN `sugarcrm`.`documents` ON (`gr_purchases_documents_c`.`gr_purchases_documentsdocuments_idb` = `documents`.`id`) "
            sSQL += " INNER JOIN `sugarcrm`.`document_revisions` ON (`documents`.`document_revision_id` = `document_revisions`.`id`) "
            ' Inner joins drop any document that lacks a current revision or a matching user.
            sSQL += " INNER JOIN `sugarcrm`.`users` ON (`documents`.`created_by` = `users`.`id`) "
            sSQL += " WHERE (`gr_purchases_documents_c`.`gr_purchases_documentsgr_purchases_ida` = '" & SqlEscape(msID) & "') "
            ' Oldest first, so the last list item is the newest document, which
            ' cmdViewLastInvoice_Click relies on.
            sSQL += " ORDER BY `Date_Created` ASC "
            sSQL += "  "

            MyData = RESTBigGet(sSQL)

            If MyData.Rows.Count > 0 Then

                Dim i As Integer
                For i = 0 To MyData.Rows.Count - 1

                    Dim oItem As New ListViewItem

                    ' Subitem order must match DocumentListColumn, since FileAlreadyInList and the
                    ' view handlers read FileName and DocumentRevisionID by that index.
                    oItem.Text = MyData.Rows(i)("id").ToString
                    oItem.SubItems.Add(MyData.Rows(i)("RelationID").ToString)
                    oItem.SubItems.Add(MyData.Rows(i)("DocumentID").ToString)
                    oItem.SubItems.Add(MyData.Rows(i)("DocumentRevisionID").ToString)
                    oItem.SubItems.Add(MyData.Rows(i)("Date_Created").ToString)
                    oItem.SubItems.Add(MyData.Rows(i)("CreatedBy").ToString)
                    oItem.SubItems.Add(MyData.Rows(i)("FileName").ToString)
                    oItem.SubItems.Add(MyData.Rows(i)("FileExtension").ToString)

                    lstDocuments.Items.Add(oItem)
                Next

                bReturn = True

            End If

            bReturn = True

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "LoadDocumentList", ex.Message, Erl)
        Finally
            MyData.Dispose()
            MyData = Nothing
        End Try
        Return bReturn
    End Function

    Private Sub cmdReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReload.Click
        LoadTheRecord()
    End Sub

    ''' <summary>
    ''' Reloading first discards unsaved edits, so editing always starts from the stored values.
    ''' </summary>
    Private Sub cmdEdit_Click(sender As System.Object, e As System.EventArgs) Handles cmdEdit.Click
        Try
            LoadTheRecord()

            moControls.State = Control_Class.State_enum.Editing

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdEdit_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Try

            WriteToProgramLog("Saving Purchase")
            ' On success the status shows, the form returns to read mode and reloads the stored
            ' row; on failure only the pink status is shown and the fields stay editable.
            If SaveTheForm() Then
                SetStatus("Record Saved")
                moControls.State = Control_Class.State_enum.Reading
                LoadTheRecord()

                ' The purchases list form is refreshed only when MyFormIsOpened reports
                ' Purchase_e, so it shows the saved changes.
                If MyFormIsOpened(MyFormName.Purchase_e) Then
                    frmPurchases.LoadTheList()
                End If
            Else
                SetStatus("Failed To Save", Color.LightPink)
            End If


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdSave_Click", ex.Message, Erl)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the controls into a Purchase_struc and saves it; returns True only when validation
    ''' passes, the PO number check passes and SavePurchase succeeds.
    ''' </summary>
    Private Function SaveTheForm() As Boolean
        Dim bReturn As Boolean = False

        Try

            WriteToProgramLog("Validating Purchase Fields before saving")


            If ValidateControls() Then

                Dim oStruc As Purchase_struc
                oStruc = New Purchase_struc

                oStruc.id = lblID.Text
                ' Provider id comes from the Tag set by LoadTheRecord or by frmPickAccount, not
                ' from the displayed name.
                oStruc.account_id_c = CStr(txtProvider.Tag)
                oStruc.description = txtDescription.Text
                ' Both dates are written as text in yyyy-MM-dd HH:mm:ss form.
                oStruc.invoice_date = Format(dpInvoiceDate.Value, "yyyy-MM-dd HH:mm:ss")
                oStruc.invoice_number = txtInvoiceNumber.Text
                oStruc.name = txtPoNumber.Text
                oStruc.order_date = Format(dpOrderDate.Value, "yyyy-MM-dd HH:mm:ss")
                oStruc.reference = txtReference.Text

                ' Amounts and rates go through MakeZeroIfNull, which also reads the grouped
                ' two-decimal text the form displays.
                oStruc.SubTotal = MakeZeroIfNull(txtSubTotal.Text, "")
                oStruc.GSTValue = MakeZeroIfNull(txtGSTValue.Text, "")
                oStruc.PSTValue = MakeZeroIfNull(txtPSTValue.Text, "")
                oStruc.HSTValue = MakeZeroIfNull(txtHSTValue.Text, "")
                oStruc.Total = MakeZeroIfNull(txtTotal.Text, "")

                oStruc.GSTRate = MakeZeroIfNull(txtGstRate.Text, "")
                oStruc.PSTRate = MakeZeroIfNull(txtPstRate.Text, "")
                oStruc.HSTRate = MakeZeroIfNull(txtHstRate.Text, "")
                ' Stored as 1 for GST plus PST and 0 for HST; LoadTheRecord reads it back to
                ' choose the option.
                oStruc.GSTPSTSelected = IIf(optGstPst.Checked, 1, 0)

                WriteToProgramLog("Checking if PO Exists")
                ' The current id is passed along with the PO number to MyPoExists; when it reports
                ' a match the user is told and nothing is saved.
                If MyPoExists(oStruc.name, oStruc.id) Then
                    WriteToProgramLog("PO Already Exists")
                    MsgBox("This PO Number Already Exists")
                Else
                    If SavePurchase(oStruc) Then
                        ' The saved id goes back into lblID and msID, so later reloads, item and
                        ' document calls, and Timer1 use it.
                        lblID.Text = oStruc.id
                        msID = oStruc.id
                        bReturn = True

                    End If
                End If

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "SaveTheForm", ex.Message, Erl)
        End Try
        Return bReturn
    End Function

    Private Sub cmdProvider_Click(sender As System.Object, e As System.EventArgs) Handles cmdProvider.Click

        ' The picker receives the provider Tag and text together with this form.
        frmPickAccount.LoadTheForm(txtProvider.Tag, txtProvider.Text, Me)

    End Sub


    Private Sub cmdItemsUsedOpen_Click(sender As System.Object, e As System.EventArgs) Handles cmdItemsUsedOpen.Click

        ' Only the first selected item is opened; when the editor returns True the item list is
        ' reloaded.
        If lstItems.SelectedItems.Count > 0 Then
            If frmItemUsedEditor.LoadTheForm(lstItems.SelectedItems(0).Text, lblID.Text, frmItemUsedEditor.ItemRelation_enum.Purchase_e, Me, Control_Class.State_enum.Editing) Then
                modDataInOut.LoadTheItemUsedList(msID, lstItems, ItemUsedModule_e.Purchases)

            End If

        End If
    End Sub

    Private Sub lstItems_DoubleClick(sender As Object, e As System.EventArgs) Handles lstItems.DoubleClick
        cmdItemsUsedOpen_Click(Nothing, Nothing)
    End Sub
    Private Sub lstItems_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lstItems.SelectedIndexChanged

    End Sub
    Private Sub cmdItemsUsedNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdItemsUsedNew.Click

        ' An empty id asks the editor for a new item tied to this purchase; Timer1 keeps this
        ' button disabled until lblID holds an id.
        If frmItemUsedEditor.LoadTheForm("", lblID.Text, frmItemUsedEditor.ItemRelation_enum.Purchase_e, Me, Control_Class.State_enum.Reading) Then
            modDataInOut.LoadTheItemUsedList(msID, lstItems, ItemUsedModule_e.Purchases)
        End If

    End Sub

    Private Sub NewEntryToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NewEntryToolStripMenuItem.Click
        cmdItemsUsedNew_Click(Nothing, Nothing)
    End Sub

    Private Sub EditSelectedToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditSelectedToolStripMenuItem.Click
        cmdItemsUsedOpen_Click(Nothing, Nothing)
    End Sub

    Private Sub DuplicateThisEntryToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles DuplicateThisEntryToolStripMenuItem.Click
        ' The list is reloaded only when DuplicateItemUsed reports success.
        If modDataInOut.DuplicateItemUsed(lblID.Text, lstItems, ItemRelation_enum.Purchase_e) Then
            modDataInOut.LoadTheItemUsedList(msID, lstItems, ItemUsedModule_e.Purchases)
        End If
    End Sub
    Private Sub ToolStripItems_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles ToolStripItems.ItemClicked

    End Sub
    Private Sub cmdReloadItems_Click(sender As System.Object, e As System.EventArgs) Handles cmdReloadItems.Click
        modDataInOut.LoadTheItemUsedList(msID, lstItems, ItemUsedModule_e.Purchases)

    End Sub
    Private Sub cmdReloadDocuments_Click(sender As System.Object, e As System.EventArgs) Handles cmdReloadDocuments.Click
        LoadDocumentList()
    End Sub


    Private Sub cmdViewInvoiceDirect_Click(sender As System.Object, e As System.EventArgs) Handles cmdViewInvoiceDirect.Click
        Try
            If lstDocuments.SelectedItems.Count > 0 Then

                Dim sDocumentRevisionID As String = lstDocuments.SelectedItems(0).SubItems(DocumentListColumn.DocumentRevisionID).Text

                If DownloadMyImage(sDocumentRevisionID) Then
                    Process.Start(goScanImageFile)
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdViewInvoice_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub lstDocuments_DoubleClick(sender As Object, e As System.EventArgs) Handles lstDocuments.DoubleClick
        cmdViewInvoiceDirect_Click(Nothing, Nothing)
    End Sub

    Private Sub lstDocuments_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles lstDocuments.SelectedIndexChanged

    End Sub
    Private Sub ViewInvoiceToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ViewInvoiceToolStripMenuItem.Click
        cmdViewInvoiceDirect_Click(Nothing, Nothing)
    End Sub

    Private Sub cmdNewDocument_Click(sender As System.Object, e As System.EventArgs) Handles cmdNewDocument.Click

        ' Temporary text box handed to BrowseMeAFile; only the dialog's FileName is used
        ' afterwards.
        Dim tbScan As New TextBox

        Try

            If modWindows.BrowseMeAFile(Me.OpenFileDialog1, tbScan, "*.*", "") Then

                Dim sFileNameAndPath As String = Me.OpenFileDialog1.FileName
                ' InStrRev gives a 1-based position, which is also the 0-based start of the next
                ' character. With "C:\Scans\inv.pdf" it returns 9 and Substring(9) gives
                ' "inv.pdf". A "/" (Mono's dialog gives "/tmp/inv.pdf") counts as a backslash.
                Dim sFileName As String = sFileNameAndPath.Substring(InStrRev(sFileNameAndPath.Replace("/", "\"), "\"))


                ' The check compares names only, so a file with the same name from another folder
                ' is refused too.
                If Not FileAlreadyInList(sFileName) Then

                    Dim oDocStruc As modDataInOut.Document_struc
                    oDocStruc = New modDataInOut.Document_struc

                    oDocStruc.document_name = sFileName
                    oDocStruc.MainID = lblID.Text
                    ' The document record is saved first; the upload uses the revision id that
                    ' SaveDocument provides in oDocStruc.
                    If modDataInOut.SaveDocument(oDocStruc) Then

                        ' The temporary copy is named by the revision id, so the uploaded file
                        ' carries that id rather than the original name; any leftover file at that
                        ' path is removed first.
                        Dim sTempPath As String = Environ("temp") & "\" & oDocStruc.document_revision_id
                        If IO.File.Exists(sTempPath) Then IO.File.Delete(sTempPath)
                        FileCopy(sFileNameAndPath, sTempPath)
                        ' The temporary copy is deleted only when the upload succeeds.
                        If modSugar.UploadMyFile(sTempPath) Then
                            IO.File.Delete(sTempPath)
                        End If
                    End If  ' If modDataInOut.SaveDocument(oDocStruc)

                Else

                    MsgBox("File Name Already In the List.")

                End If

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdNewDocument_Click", ex.Message, Erl)
        Finally
            tbScan = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Case-insensitive match against the FileName column, e.g. INV.PDF matches inv.pdf; returns
    ''' False for an empty list or after a logged exception.
    ''' </summary>
    Private Function FileAlreadyInList(ByVal sFileName As String) As Boolean
        Dim bReturn As Boolean = False

        Try

            Dim olistitem As ListViewItem


            For Each olistitem In Me.lstDocuments.Items

                If sFileName.ToUpper = olistitem.SubItems(DocumentListColumn.FileName).Text.ToUpper Then

                    bReturn = True
                    Exit For

                End If

            Next olistitem


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "FileAlreadyInList", ex.Message, Erl)
        End Try
        Return bReturn
    End Function

    Private Sub cmdViewLastInvoice_Click(sender As System.Object, e As System.EventArgs) Handles cmdViewLastInvoice.Click
        Try
            ' Uses the last list item, which is the newest document given the ascending order in
            ' LoadDocumentList.
            If lstDocuments.Items.Count > 0 Then

                Dim sDocumentRevisionID As String = lstDocuments.Items(lstDocuments.Items.Count - 1).SubItems(DocumentListColumn.DocumentRevisionID).Text

                ' DownloadMyImage fetches the revision into goScanImageFile, which Process.Start
                ' then opens with the application the system associates with it.
                If DownloadMyImage(sDocumentRevisionID) Then
                    Process.Start(goScanImageFile)
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(Me.Name, "cmdViewLastInvoice_Click", ex.Message, Erl)
        End Try
    End Sub

    Private Sub DeleteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeleteToolStripMenuItem.Click

        Try
            If lstItems.SelectedItems.Count > 0 Then

                ' Item id and link id come from the selected row's columns as defined by
                ' ItemUsedColum.
                Dim sItemID As String = lstItems.SelectedItems(0).SubItems(ItemUsedColum.ID).Text
                Dim sItemPurchaseID As String = lstItems.SelectedItems(0).SubItems(ItemUsedColum.RelationID).Text

                ' Both ids must be present; a row lacking either is left alone without a message.
                If sItemID <> "" Then
                    If sItemPurchaseID <> "" Then
                        '  Display message in order to confirm the deletion
                        If modValidation.ConfirmDeletion("") Then
                            '   I Need To Delete The Link First (gr_items_gr_purchases_c)
                            If DeleteMyRow("gr_items_gr_purchases_c", "id", sItemPurchaseID) Then
                                ' The item row is deleted only after its link row is gone, and the
                                ' list is reloaded only when both deletions succeed.
                                If DeleteMyRow("gr_items", "id", sItemID) Then
                                    modDataInOut.LoadTheItemUsedList(msID, lstItems, ItemUsedModule_e.Purchases)
                                End If
                            End If
                        End If
                    End If
                End If

            End If

        Catch ex As Exception

            WriteToErrorLog(Me.Name, "DeleteToolStripMenuItem_Click", ex.Message, Erl)

        End Try
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        Try
            ' Polls lblID so every item and document command, including ToolStripMenuItem4 and
            ' ToolStripMenuItem7, is enabled only once the purchase has an id.
            cmdItemsUsedNew.Enabled = lblID.Text.Trim <> ""

            NewEntryToolStripMenuItem.Enabled = lblID.Text.Trim <> ""
            DuplicateThisEntryToolStripMenuItem.Enabled = lblID.Text.Trim <> ""
            DeleteToolStripMenuItem.Enabled = lblID.Text.Trim <> ""

            cmdNewDocument.Enabled = lblID.Text.Trim <> ""


            ToolStripMenuItem4.Enabled = lblID.Text.Trim <> ""
            ToolStripMenuItem7.Enabled = lblID.Text.Trim <> ""


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "Timer1_Tick", ex.Message, Erl)

        End Try
    End Sub

    Private Sub lstItems_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles lstItems.ColumnClick
        'Calls the sort routine
        modControls.SortMyListViewByColumn(lstItems, e.Column, False)
    End Sub

    ''' <summary>
    ''' Derives tax and total from the subtotal; the result boxes are blanked first, so any case the
    ''' checks reject leaves them empty.
    ''' </summary>
    Private Sub cmdCalculateFromSubTotal_Click(sender As System.Object, e As System.EventArgs) Handles cmdCalculateFromSubTotal.Click

        Try

            txtGSTValue.Text = ""
            txtPSTValue.Text = ""
            txtHSTValue.Text = ""
            txtTotal.Text = ""


            Dim dSubtotal As Double = MakeZeroIfNull(txtSubTotal.Text, "")
            Dim dRateGst As Double = MakeZeroIfNull(txtGstRate.Text, "")
            Dim dRatePst As Double = MakeZeroIfNull(txtPstRate.Text, "")
            Dim dRateHst As Double = MakeZeroIfNull(txtHstRate.Text, "")

            If optGstPst.Checked Then
                ' GST is taken on the subtotal and PST on the subtotal plus GST, e.g. 200 at 5%
                ' gives GST 10.00, then 210 at 9.5% gives PST 19.95 and a total of 229.95.
                If dSubtotal > 0 And dRateGst > 0 Then
                    Dim iGst As Double = dSubtotal * (dRateGst / 100)
                    txtGSTValue.Text = FormatNumber(iGst, 2, , , True)

                    Dim dSubtotalAffectedByGst As Double = dSubtotal + iGst

                    ' A PST rate of zero still passes, giving PST 0.00 and a total of subtotal
                    ' plus GST.
                    If dSubtotalAffectedByGst > 0 Then
                        Dim iPst As Double = dSubtotalAffectedByGst * (dRatePst / 100)
                        txtPSTValue.Text = FormatNumber(iPst, 2, , , True)
                        txtTotal.Text = FormatNumber(iPst + dSubtotalAffectedByGst, 2, , , True)
                    End If
                End If
            Else
                ' Single tax on the subtotal, e.g. 100 at 13% gives HST 13.00 and a total of
                ' 113.00.
                If dSubtotal > 0 And dRateHst > 0 Then
                    Dim iHst As Double = dSubtotal * (dRateHst / 100)
                    txtHSTValue.Text = FormatNumber(iHst, 2, , , True)
                    txtTotal.Text = FormatNumber(iHst + dSubtotal, 2, , , True)
                End If
            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdCalculateFromSubTotal_Click", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Enables only the rate boxes that belong to the chosen tax scheme.
    ''' </summary>
    Private Sub optGstPst_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles optGstPst.CheckedChanged
        Try
            txtGstRate.Enabled = optGstPst.Checked
            txtPstRate.Enabled = optGstPst.Checked
            txtHstRate.Enabled = optHst.Checked

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "optGstPst_CheckedChanged", ex.Message, Erl)
        End Try
    End Sub

    ''' <summary>
    ''' Reverses cmdCalculateFromSubTotal: splits an entered total back into tax amounts and
    ''' subtotal, after blanking them.
    ''' </summary>
    Private Sub cmdCalculateFromTotal_Click(sender As System.Object, e As System.EventArgs) Handles cmdCalculateFromTotal.Click
        Try

            txtGSTValue.Text = ""
            txtPSTValue.Text = ""
            txtHSTValue.Text = ""
            txtSubTotal.Text = ""

            Dim dTotal As Double = modValidation.MakeZeroIfNull(txtTotal.Text, "")
            Dim dGstRate As Double = MakeZeroIfNull(txtGstRate.Text, "")
            Dim dPstRate As Double = MakeZeroIfNull(txtPstRate.Text, "")
            Dim dHstRate As Double = MakeZeroIfNull(txtHstRate.Text, "")

            If optGstPst.Checked Then
                ' All three values must be positive because each rate becomes a divisor below; a
                ' zero rate would divide by zero.
                If dTotal > 0 And dGstRate > 0 And dPstRate > 0 Then
                    ' With GST 5: original is 5, multiplier 105 and the GST divisor 105 / 5 = 21,
                    ' so subtotal plus GST divided by 21 gives the GST share.
                    Dim dTotalplusGstPercentageOriginal As Double = 100 * (dGstRate / 100)
                    Dim dTotalPlusGstPercentageCalculationMultiplier As Double = dTotalplusGstPercentageOriginal + 100
                    Dim dTotalDivisorGst As Double = dTotalPlusGstPercentageCalculationMultiplier / dTotalplusGstPercentageOriginal

                    ' With PST 9.5 on top of 105: original is 9.975, multiplier 114.975, and the
                    ' PST divisor is 114.975 / 9.975.
                    Dim dTotalplusPstPercentageOriginal As Double = dTotalPlusGstPercentageCalculationMultiplier * (dPstRate / 100)
                    Dim dTotalPlusPstPercentageCalculationMultiplier As Double = dTotalplusPstPercentageOriginal + dTotalPlusGstPercentageCalculationMultiplier
                    Dim dTotalDivisorPst As Double = dTotalPlusPstPercentageCalculationMultiplier / dTotalplusPstPercentageOriginal


                    ' For a total of 229.95: PST is 229.95 * 9.975 / 114.975 = 19.95, leaving 210,
                    ' whose GST share is 210 / 21 = 10, so the subtotal is 200.
                    Dim dPst As Double = dTotal / dTotalDivisorPst
                    Dim dSubTotalPlusGst As Double = dTotal - dPst
                    Dim dGst As Double = dSubTotalPlusGst / dTotalDivisorGst

                    Dim dSubTotal As Double = dSubTotalPlusGst - dGst

                    txtPSTValue.Text = FormatNumber(dPst, 2, , , True)
                    txtGSTValue.Text = FormatNumber(dGst, 2, , , True)
                    txtSubTotal.Text = FormatNumber(dSubTotal, 2, , , True)

                End If

            Else
                If dTotal > 0 And dHstRate > 0 Then
                    ' With HST 13 and a total of 113: the divisor is 113 / 13, so HST is 13 and
                    ' the subtotal 100.
                    Dim dTotalplusHstPercentageOriginal As Double = 100 * (dHstRate / 100)
                    Dim dTotalPlusHstPercentageCalculationMultiplier As Double = dTotalplusHstPercentageOriginal + 100
                    Dim dTotalDivisorHst As Double = dTotalPlusHstPercentageCalculationMultiplier / dTotalplusHstPercentageOriginal

                    Dim dHst As Double = dTotal / dTotalDivisorHst
                    Dim dSubTotal As Double = dTotal - dHst

                    txtHSTValue.Text = FormatNumber(dHst, 2, , , True)
                    txtSubTotal.Text = FormatNumber(dSubTotal, 2, , , True)
                End If

            End If

        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdCalculateFromTotal_Click", ex.Message, Erl)
        End Try

    End Sub
    Private Sub cmdOpen_Click(sender As System.Object, e As System.EventArgs) Handles cmdOpen.Click
        Try


        Catch ex As Exception
            WriteToErrorLog(msModuleName, "cmdOpen_Click", ex.Message, Erl)
        End Try
    End Sub

End Class
