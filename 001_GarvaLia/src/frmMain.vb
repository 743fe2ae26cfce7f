Public Class frmMain
    Private msModuleName As String = "frmMain"

    Private Sub frmMain_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            LoadProgramSettings()
            EstablishProperProtocol()
            Dim sLoginError As String = ""
            If Not LoginToSugarCRM(sLoginError) Then MsgBox("Could not log in to SugarCRM as " & gsUserName & ": " & sLoginError, MsgBoxStyle.Exclamation)
            KeepMainFormBounds()
            If CheckForNewVersion() Then
                If MsgBox("A new version of " & My.Application.Info.AssemblyName & " is available. Install it now?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then frmUpdate.ShowDialog(Me)
            End If
            If gbOpenAtStartup_Accounts Then AccountsToolStripMenuItem.PerformClick()
            If gbOpenAtStartup_Cases Then CasesToolStripMenuItem.PerformClick()
            If gbOpenAtStartup_Purchases Then PurchasesToolStripMenuItem.PerformClick()
            If gbOpenAtStartup_Trackers Then TrackersToolStripMenuItem.PerformClick()
            If gbOpenAtStartup_Tasks Then TasksToolStripMenuItem.PerformClick()
            If gbOpenAtStartup_Backups Then BackupsToolStripMenuItem.PerformClick()
            If gbOpenAtStartup_Esxi Then EsxiToolStripMenuItem.PerformClick()
            If gbOpenAtStartup_Stations Then StationsToolStripMenuItem.PerformClick()
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "frmMain_Load", ex.Message, Erl())
        End Try
    End Sub

    Private Sub frmMain_Resize(sender As Object, e As EventArgs) Handles Me.Resize, Me.Move
        KeepMainFormBounds()
    End Sub

    ' LoadFormPosition keeps the MDI children inside these bounds.
    Private Sub KeepMainFormBounds()
        giMainFormTop = Me.Top
        giMainFormLeft = Me.Left
        giMainFormWidth = Me.Width
        giMainFormHeight = Me.Height
    End Sub

    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' frmClosing ends the program once it has shown itself.
        If Not frmClosing.Visible Then
            e.Cancel = True
            frmClosing.Show()
        End If
    End Sub

    Private Sub SettingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsToolStripMenuItem.Click
        frmSettings.LoadTheForm()
    End Sub

    Private Sub AccountsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AccountsToolStripMenuItem.Click
        frmAccount.LoadTheForm("")
    End Sub

    Private Sub CasesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CasesToolStripMenuItem.Click
        frmCase2.LoadTheForm("", Me)
    End Sub

    Private Sub PurchasesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PurchasesToolStripMenuItem.Click
        LoadFormAsMdiChild(frmPurchases)
    End Sub

    Private Sub TrackersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TrackersToolStripMenuItem.Click
        LoadFormAsMdiChild(frmTrackers)
    End Sub

    Private Sub TasksToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TasksToolStripMenuItem.Click
        LoadFormAsMdiChild(frmTasks)
    End Sub

    Private Sub RemindersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RemindersToolStripMenuItem.Click
        LoadFormAsMdiChild(frmReminders)
    End Sub

    Private Sub BackupsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BackupsToolStripMenuItem.Click
        LoadFormAsMdiChild(frmBackups)
    End Sub

    Private Sub EsxiToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EsxiToolStripMenuItem.Click
        LoadFormAsMdiChild(frmEsxiVMs)
    End Sub

    Private Sub StationsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles StationsToolStripMenuItem.Click
        LoadFormAsMdiChild(frmStations)
    End Sub

    Private Sub CorporationsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CorporationsToolStripMenuItem.Click
        LoadFormAsMdiChild(frmCorporations)
    End Sub

    Private Sub MikrotikToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MikrotikToolStripMenuItem.Click
        LoadFormAsMdiChild(frmMikrotik_List)
    End Sub

    Private Sub PhoneSystemsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PhoneSystemsToolStripMenuItem.Click
        LoadFormAsMdiChild(frmPhoneSystems)
    End Sub

    Private Sub VoIPSpendingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VoIPSpendingToolStripMenuItem.Click
        LoadFormAsMdiChild(frmVoIPSpending)
    End Sub

    ' Shows one frmReminder for each of the user's tasks whose reminder is due and not yet open.
    Private Sub TimerReminders_Tick(sender As Object, e As EventArgs) Handles TimerReminders.Tick
        Try
            For Each oRow As DataRow In GetDueTaskReminders().Rows
                Dim sID As String = oRow("id").ToString
                Dim bOpen As Boolean = False
                For Each oForm As Form In My.Application.OpenForms
                    If TypeOf oForm Is frmReminder AndAlso CType(oForm, frmReminder).lblID.Text = sID Then bOpen = True
                Next
                If Not bOpen Then Call New frmReminder().LoadTheForm(sID, Me)
            Next
        Catch ex As Exception
            WriteToErrorLog(msModuleName, "TimerReminders_Tick", ex.Message, Erl())
        End Try
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

End Class
