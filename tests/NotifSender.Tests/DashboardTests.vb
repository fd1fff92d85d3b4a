Public Class DashboardTests
    Inherits UITest

    <Fact>
    Sub StartShowsEveryPartOfTheDashboard()
        ' statusDriver is blanked for this test and put back in Finally, so the tests after it see
        ' it as StandIn left it.
        Dim browser = statusDriver
        statusDriver = ""
        Try
            Dashboard.Show()
            ' A condition that never holds turns Pump into a plain one-second message loop, which
            ' lets Load and the first timer ticks finish before the controls are read.
            Pump(Function() False, 1)
            With Dashboard
                ' Label6 is expected to show notif_server (StandIn set it to Base), LabelHP the
                ' notif_token "T", and LabelRows the empty grid's count.
                Assert.Equal({"STOPPED", "OPEN", StandIn.Base, "T", "0"},
                             { .LabelStatusRunNotif.Text, .ButtonStartPrivate.Text, .Label6.Text, .LabelHP.Text, .LabelRows.Text})
                Assert.True(.TextBoxError.Multiline And .TextBoxError.ReadOnly)
                Assert.Equal(6, .DataGridViewNotif.ColumnCount)
                For Each c As Control In .Panel2.Controls
                    ' The control's name is the assertion message, so a failure names the control
                    ' that is hidden, zero-width or left at the origin.
                    Assert.True(c.Visible And c.Width > 0 And c.Location <> Drawing.Point.Empty, c.Name)
                Next
                Assert.Equal({"Config", "Test", "Element", "Test Element"},
                             .SettingToolStripMenuItem.DropDownItems.Cast(Of ToolStripItem).Select(Function(i) i.Text).ToArray())
            End With
        Finally
            statusDriver = browser
        End Try
    End Sub

    <Fact>
    Sub OpenThenStartThenStop()
        Dashboard.Show()
        ' With no cookie, the click is expected to raise the single box "WEB COOKIE ERROR", which
        ' UITest's closer collects. The cookie is restored before the assertion, so a failure does
        ' not leave it blank for later tests.
        Settings.notif_cookie = ""
        Dashboard.ButtonStartPrivate.PerformClick()
        Settings.notif_cookie = "tests"
        Assert.Equal({"WEB COOKIE ERROR"}, Messages)

        ' With the driver closed, the first click should only open the browser: statusDriver gets
        ' a value, notifRunning stays off, and within five seconds the button reads START and is
        ' enabled.
        CloseDriver()
        statusDriver = ""
        Dashboard.ButtonStartPrivate.PerformClick()
        Assert.NotEqual("", statusDriver)
        Assert.False(notifRunning)
        Assert.True(Pump(Function() Dashboard.ButtonStartPrivate.Enabled And Dashboard.ButtonStartPrivate.Text = "START", 5))

        Dashboard.ButtonStartPrivate.PerformClick()
        Assert.True(notifRunning And Dashboard.TimerNotifProses.Enabled)
        Assert.Equal("RUNNING", Dashboard.LabelStatusRunNotif.Text)

        ' One flag is set from each reset group (ResetSMS, ResetWA and ResetNotif), so the stop is
        ' checked to clear all three groups as well as the run.
        prosesSMS = True : fillChat = True : lastNotifProvider = 1 : wa_log_in = True
        Dashboard.ButtonStopPrivate.PerformClick()
        Assert.False(notifRunning Or Dashboard.TimerNotifProses.Enabled Or prosesSMS Or fillChat Or wa_log_in)
        Assert.Equal(0, lastNotifProvider)
        Assert.Equal("STOPPED", Dashboard.LabelStatusRunNotif.Text)
    End Sub

    <Fact>
    Sub QueueFillsTheGridInServerOrder()
        ' Queue takes ids from the list count, so these rows are N0 and N1. In row 0, cells 0, 2,
        ' 3 and 5 are expected to hold the id, phone, text and mode.
        Queue("081234567890", "satu", 1)
        Queue("Team Alpha", "dua", 3)
        Dashboard.Show()
        Dashboard.TampilNotif()
        With Dashboard.DataGridViewNotif
            Assert.Equal(2, .RowCount)
            Assert.Equal({"N0", "081234567890", "satu", "1"}, {0, 2, 3, 5}.Select(Function(i) .Rows(0).Cells(i).Value.ToString))
            Assert.Equal("Team Alpha", .Rows(1).Cells(2).Value)
        End With

        ' A send in progress, or a server that does not answer, leaves the grid as it is.
        Queue("6281234567891", "tiga", 1)
        ' Neither reload may change the grid, or it would show three rows. The first runs while an
        ' SMS send is marked in progress. The second points notif_server at port 1, which the test
        ' treats as a server that does not answer.
        prosesSMS = True
        Dashboard.TampilNotif()
        prosesSMS = False
        Settings.notif_server = "http://127.0.0.1:1"
        Dashboard.TampilNotif()
        Settings.notif_server = StandIn.Base
        Assert.Equal(2, Dashboard.DataGridViewNotif.RowCount)
    End Sub

    <Fact>
    Sub RowRules()
        Dashboard.Show()
        ' TimerSynchrone is stopped so that each status take reads stays in the synchrone globals.
        Dashboard.TimerSynchrone.Stop()
        notifRunning = True
        Dashboard.TimerNotifProses.Start()
        ' take clears any report, adds one row and waits up to five seconds for the timer to take
        ' it off the grid. It returns the status reported, or 0 when no report was raised.
        Dim take = Function(phone As String, text As String, mode As String) As Integer
                       ResetSynchrone()
                       Dashboard.DataGridViewNotif.Rows.Add("R", "", phone, text, "0", mode)
                       Assert.True(Pump(Function() Dashboard.DataGridViewNotif.RowCount = 0, 5))
                       Return If(synchrone_run, synchrone_status, 0)
                   End Function
        ' Six and fourteen digits both give status 4, an empty text gives 6, and mode 9 gives 6
        ' even when logged in.
        Assert.Equal(4, take("123456", "x", "2"))
        Assert.Equal(4, take("12345678901234", "x", "2"))
        Assert.Equal(6, take("1234567", "", "2"))
        wa_log_in = True
        Assert.Equal(6, take("1234567", "x", "9"))
        wa_log_in = False
        ' Mode 1 without a WhatsApp login raises no report; it only writes the error text and
        ' starts no send. A 13-digit mode 2 row starts the SMS send.
        Assert.Equal(0, take("1234567", "x", "1"))
        Assert.Equal("[WHATSAPP] Need Login", Dashboard.TextBoxError.Text)
        Assert.False(prosesPersonalWA)
        Assert.Equal(0, take("1234567890123", "x", "2"))
        Assert.True(prosesSMS)
    End Sub

    <Fact>
    Sub StatusReportIsRetriedUntilTheServerAcceptsIt()
        Dashboard.Show()
        synchrone_id = "N0" : synchrone_status = 2 : synchrone_run = True
        Pump(Function() False, 2)
        Assert.True(synchrone_run)
        Dim n = Queue("081234567890", "satu", 1)
        Assert.True(Pump(Function() Not synchrone_run, 5))
        Assert.Equal("2", n.status)

        ' A test row is reset without a report.
        Dim other = Queue("081234567890", "dua", 1)
        synchrone_id = "MDLTEST" : synchrone_status = 2 : synchrone_run = True
        notifMode = 1 : prosesPersonalWA = True
        Assert.True(Pump(Function() Not synchrone_run, 5))
        Assert.False(prosesPersonalWA)
        Assert.Equal("0", other.status)
    End Sub

    <Fact>
    Sub StallWatchdog()
        Dashboard.Show()
        ' A 50 ms interval makes the watchdog fire at once. A personal send is marked as stuck at
        ' "Klik Send" without a login, so an alert and a "Need Login" error are expected.
        Dashboard.TimerResetNotif.Interval = 50
        notifRunning = True
        notifMode = 1 : prosesPersonalWA = True : lastProces = "Klik Send" : dstNotif = "081234567890" : notifMsg = "satu"
        Assert.True(Pump(Function() StandInServer.Telegram.Count > 0, 10))
        Dim alert = StandInServer.Telegram(0)
        ' bot is the token taken from the request path; "BOT1" and "777" are the tele_token and
        ' tele_chat_id that StandIn stored.
        Assert.Equal({"777", "BOT1", "HTML"}, {alert("chat_id"), alert("bot"), alert("parse_mode")})
        Assert.StartsWith("<b>Whatsapp Auth ERROR</b> [Klik Send]", alert("text"))
        Assert.False(prosesPersonalWA)
        Assert.StartsWith("[WHATSAPP] Need Login [Klik Send]", Dashboard.TextBoxError.Text)
        notifMode = 2 : prosesSMS = True
        Assert.True(Pump(Function() Not prosesSMS, 10))

        ' Logged in, the pipeline is restarted instead, with no alert.
        StandInServer.Telegram.Clear()
        ' With wa_log_in set, the stuck group send is expected to be cleared and the run left
        ' going, with lastNotifProvider back at 0 and no Telegram alert.
        wa_log_in = True : prosesGroupWA = True : notifMode = 3 : lastNotifProvider = 1
        Assert.True(Pump(Function() Not prosesGroupWA, 10))
        Assert.True(notifRunning And Dashboard.TimerNotifProses.Enabled)
        Assert.Equal(0, lastNotifProvider)
        Assert.StartsWith("Whatsapp ERROR [Klik Send]", Dashboard.TextBoxError.Text)
        Assert.Empty(StandInServer.Telegram)
    End Sub

    <Fact>
    Sub HideMinimizeAndExit()
        ' Exit ends the message loop of its thread, so each exit runs on a thread of its own.
        Dim closes = Function(click As Action(Of FormDashboard)) As Boolean
                         Dim closed = False
                         Dim own As New Threading.Thread(
                             Sub()
                                 ' My.MyProject.Forms keeps default instances per thread, so this
                                 ' dashboard is a new one, separate from the form the other tests
                                 ' share.
                                 Dim d = Notif_Sender.My.MyProject.Forms.FormDashboard
                                 d.Show()
                                 click(d)
                                 closed = d.IsDisposed
                             End Sub)
                         own.Start()
                         own.Join()
                         Return closed
                     End Function
        Assert.True(closes(Sub(d) d.Button1.PerformClick()))
        Try
            ' Exit is expected to quit the driver too, so reading its Url throws. Finally reopens
            ' the browser so later tests still have one.
            Assert.True(closes(Sub(d) d.ExitToolStripMenuItem.PerformClick()))
            Assert.ThrowsAny(Of Exception)(Function() driver.Url)
        Finally
            OpenBrowser()
        End Try

        Dim minimized = Function() Pump(Function() Dashboard.WindowState = FormWindowState.Minimized, 3)
        Dashboard.Show()
        Dashboard.HideToolStripMenuItem.PerformClick()
        Assert.True(minimized())
        ' Dropping the default instance makes the next Dashboard a new form, which must not start
        ' minimized. ButtonMinimize is then checked on its own.
        Notif_Sender.My.MyProject.Forms.FormDashboard = Nothing
        Dashboard.Show()
        Assert.False(minimized())
        Dashboard.ButtonMinimize.PerformClick()
        Assert.True(minimized())
    End Sub
End Class
