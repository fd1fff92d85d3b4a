''' <summary>
''' Polls a notification queue, lists it in DataGridViewNotif and sends its entries one at a time
''' through WhatsApp or SMS, driven entirely by timers. TimerNotifTampil reloads the grid from the
''' JSON returned by GetProsesNotif. TimerNotifProses takes row 0, checks it, and either sets one
''' send flag and calls MulaiNotif or records a status in synchrone_id and synchrone_status.
''' TimerNotifEksekusi then runs the send step while a flag is set, and TimerSynchrone reports any
''' recorded status through updateNotif. The module-level flags (notifRunning, the four proses flags
''' and synchrone_run) are the shared state that lets each timer skip its work while another step is
''' busy, and TimerResetNotif restarts or resets the pipeline when the queue stops moving.
''' </summary>
Public Class FormDashboard

    ''' <summary>
    ''' Row count seen on the previous TimerResetNotif tick, compared with LabelRows.Text to tell
    ''' whether the queue has moved.
    ''' </summary>
    Public Rows As Integer = 0

    Sub TampilNotif()
        ' While any send flag is set the grid is left as it is, so it is only rebuilt between
        ' sends.
        If prosesPersonalWA = True Or prosesSMS = True Or prosesGroupWA = True Or prosesValidWA = True Then Exit Sub

        ' lastProces names the current step and appears in the error text built by
        ' TimerResetNotif_Tick.
        lastProces = "Get Process List"
        Dim sbNotif As New Chilkat.StringBuilder
        Dim success As Boolean

        Try
            success = sbNotif.Append(GetProsesNotif())
        Catch ex As Exception
            Exit Sub
        End Try

        If success Then

            Dim jsonNotif As New Chilkat.JsonArray()
            success = jsonNotif.LoadSb(sbNotif)
            ' Each refresh replaces every row with the newly fetched list, so a row removed
            ' locally reappears if the next list still contains it.
            DataGridViewNotif.Rows.Clear()
            ' An empty array has Size 0, so the loop does not run and the grid stays empty.
            For n = 0 To jsonNotif.Size - 1
                Dim json_ As Chilkat.JsonObject = jsonNotif.ObjectAt(n)

                Dim id_notif As String = json_.StringOf("id_notif")
                Dim insertTime As String = json_.StringOf("insertTime")
                Dim phone As String = json_.StringOf("phone")
                Dim text As String = json_.StringOf("text")
                Dim status As String = json_.StringOf("status")
                Dim mode As String = json_.StringOf("mode")

                ' The cell order must match the column indices in Dgv and TimerNotifProses_Tick.
                DataGridViewNotif.Rows.Add(New String() {id_notif, insertTime, phone, text, status, mode})

            Next

        End If
    End Sub

    ''' <summary>
    ''' Columns 0 (id), 2 (phone), 3 (text) and 5 (mode) are read by index in TimerNotifProses_Tick,
    ''' so their order must not change.
    ''' </summary>
    Sub Dgv()
        With DataGridViewNotif
            ' Read-only cells and disabled sorting keep the rows in the order received, so row 0
            ' is always the first entry of the last fetch.
            .ReadOnly = True
            .ColumnCount = 6
            .Columns(0).Name = "id"
            .Columns(1).Name = "time"
            .Columns(2).Name = "phone"
            .Columns(3).Name = "text"
            .Columns(4).Name = "status"
            .Columns(5).Name = "mode"

            .Columns(0).Width = 40
            .Columns(1).Width = 50
            .Columns(2).Width = 80
            .Columns(3).Width = 200
            .Columns(4).Width = 30
            .Columns(5).Width = 30

            .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
        End With
    End Sub

    Private Sub TimerNotifTampil_Tick(sender As Object, e As EventArgs) Handles TimerNotifTampil.Tick

        TampilNotif()

    End Sub

    ''' <summary>
    ''' Each tick takes at most one row, always row 0, and removes it from the grid before checking
    ''' it.
    ''' </summary>
    Private Sub TimerNotifProses_Tick(sender As Object, e As EventArgs) Handles TimerNotifProses.Tick

        ' The login check runs before the guard below, so it happens on every running tick without
        ' an SMS send, even when the grid is empty.
        If prosesSMS = False And notifRunning = True Then CheckWALogin()
        ' No row is taken while a send or a status report is pending, so only one entry is in
        ' progress at a time.
        If DataGridViewNotif.RowCount = 0 Or synchrone_run = True Or prosesPersonalWA = True Or prosesSMS = True Or prosesGroupWA = True Or notifRunning = False Or prosesValidWA = True Then Exit Sub

        With My.Settings

            ' A mode cell that is not numeric makes CInt throw here, before the row is removed.
            notifMode = CInt(DataGridViewNotif.Rows(0).Cells(5).Value.ToString.Trim)
            notifID = DataGridViewNotif.Rows(0).Cells(0).Value.ToString.Trim
            dstNotif = DataGridViewNotif.Rows(0).Cells(2).Value.ToString.Trim
            notifMsg = DataGridViewNotif.Rows(0).Cells(3).Value.ToString.Trim
            ' From here the row is gone from the grid even if a check below rejects it, and the
            ' next tick moves on to the following row.
            DataGridViewNotif.Rows.RemoveAt(0)

            ' Only mode 2, or lastNotifProvider 2, skips this check. Example: mode 1 with
            ' wa_log_in False drops the row and calls ResetWA without recording any status.
            If notifMode <> 2 And lastNotifProvider <> 2 Then
                If wa_log_in = False Then
                    lastProces = "Need Login"
                    TextBoxError.Text = "[WHATSAPP] Need Login"
                    ResetWA()
                    Exit Sub
                End If
            End If

            ' Accepted numbers are 7 to 13 characters long after Trim. For example, a 6-character
            ' number gets status 4, while an 11-character number passes.
            If dstNotif.Length <= 6 Or dstNotif.Length >= 14 Then
                synchrone_id = notifID
                synchrone_status = 4 'invalid
                synchrone_run = True
                Exit Sub
            End If

            ' A message that is empty after Trim is reported with status 6 and never sent.
            If notifMsg.Length < 1 Then
                synchrone_id = notifID
                synchrone_status = 6 'pesan kosong
                synchrone_run = True
                Exit Sub
            End If

            ' Modes 1 to 4 each raise their own flag, which TimerNotifEksekusi_Tick acts on. Any
            ' other mode is reported with status 6, the same as an empty message.
            If notifMode = 1 Then
                prosesPersonalWA = True
                MulaiNotif()
            ElseIf notifMode = 2 Then
                prosesSMS = True
                MulaiNotif()
            ElseIf notifMode = 3 Then
                prosesGroupWA = True
                MulaiNotif()
            ElseIf notifMode = 4 Then
                prosesValidWA = True
                MulaiNotif()
            Else
                synchrone_id = notifID
                synchrone_status = 6 'pesan kosong
                synchrone_run = True
                Exit Sub
            End If

        End With

    End Sub

    Private Sub ButtonHide_Click(sender As Object, e As EventArgs)
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub FormDashboard_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Loading starts only the indicator, watchdog and status-report timers; the sending timers
        ' start in RunNotif.
        Dgv()
        TimerIndikator.Start()
        TimerResetNotif.Start()
        TimerSynchrone.Start()
        Indicator()

        Label6.Text = db_server

    End Sub

    Private Sub TimerNotifEksekusi_Tick(sender As Object, e As EventArgs) Handles TimerNotifEksekusi.Tick

        If notifRunning = False Then Exit Sub

        ' The WhatsApp step serves all three WhatsApp modes, and the SMS step is checked
        ' separately on the same tick.
        If prosesPersonalWA = True Or prosesGroupWA = True Or prosesValidWA = True Then EksekusiWA()
        If prosesSMS = True Then Eksekusi_sms()

    End Sub

    ''' <summary>
    ''' Acts as a watchdog: a send flag staying set while the row count does not change counts as a
    ''' stall.
    ''' </summary>
    Private Sub TimerResetNotif_Tick(sender As Object, e As EventArgs) Handles TimerResetNotif.Tick

        If notifRunning = False Then
            delayCount = 0
            Exit Sub
        End If

        ' Any change in the count, or a tick with no send in progress, sets the stall counter back
        ' to zero.
        If LabelRows.Text = Rows Then

            If prosesPersonalWA = True Or prosesGroupWA = True Or prosesSMS = True Or prosesValidWA = True Then
                delayCount += 1
            Else
                delayCount = 0
            End If
        Else
            delayCount = 0
        End If

        ' The alert fires once five stalled ticks have been counted in a row.
        If delayCount >= 5 Then

            Dim provider As String = "NOTIF"

            ' Mode 0 keeps the label "NOTIF", mode 2 is labelled SMS, and every other mode is
            ' labelled WhatsApp, split by login state.
            If notifMode = 0 Then

            ElseIf notifMode = 2 Then
                provider = "SMS"

            Else
                If wa_log_in = False Then
                    provider = "Whatsapp Auth"
                Else
                    provider = "Whatsapp"
                End If

            End If

            ' Without a WhatsApp login, operators get a Telegram alert and WhatsApp and SMS are reset.
            ' Otherwise the whole pipeline is restarted.
            If wa_log_in = False Then
                teleMsg = "<b>" & provider & " ERROR</b> [" & lastProces & "]" & vbNewLine & "[" & dstNotif & "] " & notifMsg
                TextBoxError.Text = "[WHATSAPP] Need Login [" & lastProces & "]" & vbNewLine & "[" & dstNotif & "] " & notifMsg
                SendTelegram()
                ResetWA()
                ResetSMS()
            Else
                teleMsg = "<b>" & provider & " ERROR</b> [" & lastProces & "]" & vbNewLine & "[" & dstNotif & "] " & notifMsg
                TextBoxError.Text = provider & " ERROR [" & lastProces & "]" & vbNewLine & "[" & dstNotif & "] " & notifMsg
                StopNotif()
                RunNotif()
            End If

        End If

        ' The count is stored on every running tick, including ticks where the alert fired.
        Rows = LabelRows.Text
    End Sub

    Sub RunNotif()
        ' Calling this again while running does nothing.
        If notifRunning = True Then Exit Sub
        ' With no driver yet, the method only calls OpenBrowser and returns, so it must be called
        ' again once the browser is open.
        If statusDriver.Length = 0 Then
            OpenBrowser()
            Exit Sub
        End If

        TimerGetQR.Start()
        TimerNotifTampil.Start()
        TimerNotifProses.Start()
        TimerNotifEksekusi.Start()
        TimerResetNotif.Start()
        notifRunning = True

    End Sub

    Sub StopNotif()

        ' Clearing notifRunning first makes the timers that keep running (TimerResetNotif,
        ' TimerSynchrone) see a stopped state. With the flag cleared, TimerResetNotif only zeroes
        ' delayCount.
        notifRunning = False
        ResetWA()
        ResetSMS()
        ResetNotif()
        TimerNotifTampil.Stop()
        TimerNotifProses.Stop()
        TimerNotifEksekusi.Stop()
        TimerGetQR.Stop()

    End Sub

    Private Sub HideToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HideToolStripMenuItem.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click

        Close()
        Application.Exit()
        CloseDriver()

    End Sub

    Private Sub TimerIndikator_Tick(sender As Object, e As EventArgs) Handles TimerIndikator.Tick
        Indicator()
    End Sub

    ''' <summary>
    ''' LabelRows is refreshed only here, so the watchdog sees a new row count only as often as this
    ''' runs.
    ''' </summary>
    Sub Indicator()

        If notifRunning = True Then

            LabelWAlog.Text = wa_log_in

            With LabelStatusRunNotif
                .Text = "RUNNING"
                .ForeColor = Color.Green
            End With

        Else
            With LabelStatusRunNotif
                .Text = "STOPPED"
                .ForeColor = Color.Red
            End With

        End If

        ' Without a driver the button reads OPEN and its enabled state is left as it was.
        If statusDriver.Length = 0 Then
            ButtonStartPrivate.Text = "OPEN"
        Else
            ButtonStartPrivate.Text = "START"
            If notifRunning = True Then
                ButtonStartPrivate.Enabled = False
            Else
                ButtonStartPrivate.Enabled = True
            End If
        End If

        LabelHP.Text = My.Settings.notif_token
        LabelRows.Text = DataGridViewNotif.Rows.Count

    End Sub

    Private Sub ReminderToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ReminderToolStripMenuItem.Click
        With FormConfig
            .Show()
            .TopMost = True
        End With
    End Sub

    Private Sub ButtonStartPrivate_Click(sender As Object, e As EventArgs) Handles ButtonStartPrivate.Click

        ' The grid is cleared before the cookie check, so a failed start still empties the list.
        DataGridViewNotif.Rows.Clear()

        If My.Settings.notif_cookie.Length = 0 Then
            MsgBox("WEB COOKIE ERROR", MsgBoxStyle.Information)
            Exit Sub
        End If

        RunNotif()
        Indicator()
        TimerResetNotif.Start()
        ButtonStartPrivate.Enabled = False

    End Sub

    Private Sub ButtonStopPrivate_Click(sender As Object, e As EventArgs) Handles ButtonStopPrivate.Click
        StopNotif()

        Indicator()
    End Sub

    Private Sub ButtonMinimize_Click(sender As Object, e As EventArgs) Handles ButtonMinimize.Click
        WindowState = FormWindowState.Minimized
    End Sub

    Private Sub TimerSynchrone_Tick(sender As Object, e As EventArgs) Handles TimerSynchrone.Tick
        ' synchrone_run stays True until updateNotif returns "1", which blocks TimerNotifProses
        ' and TimerGetQR, and the report is retried on every tick.
        If synchrone_run = False Then Exit Sub

        ' For the test id the WhatsApp state (modes 1 and 3) or the SMS state (any other mode) is
        ' reset first. updateNotif is then still called with whatever values ResetSynchrone
        ' leaves.
        If synchrone_id = "MDLTEST" Then

            ResetSynchrone()
            If notifMode = 1 Or notifMode = 3 Then
                ResetWA()
            Else
                ResetSMS()
            End If
        End If

        If updateNotif(synchrone_id, synchrone_status) = "1" Then

            ResetSynchrone()
        End If

    End Sub

    Private Sub ElementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ElementToolStripMenuItem.Click

        With FormElemen
            .Show()
            .TopMost = True
        End With

    End Sub

    Private Sub TestToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TestToolStripMenuItem.Click
        RunNotif()
        FormTest.Show()
    End Sub

    Private Sub TestElementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TestElementToolStripMenuItem.Click
        FormTesElemen.Show()
    End Sub

    Private Sub TimerGetQR_Tick(sender As Object, e As EventArgs) Handles TimerGetQR.Tick
        ' A QR code is requested only while idle and logged out; lastNotifProvider 2 suppresses it
        ' entirely.
        If prosesPersonalWA Or prosesSMS = True Or lastNotifProvider = 2 Or prosesGroupWA = True Or prosesValidWA = True Or synchrone_run = True Then Exit Sub
        If wa_log_in = False Then getQRWA()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Application.Exit()
    End Sub
End Class
