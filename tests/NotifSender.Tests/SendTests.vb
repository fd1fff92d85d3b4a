Imports OpenQA.Selenium

Public Class SendTests
    Inherits UITest

    ''' <summary>Loads the queue into the grid and runs the timers until every row has its status.</summary>
    Private Sub Send(ParamArray rows As StandInServer.Notif())
        Dashboard.Show()
        Dashboard.TampilNotif()
        Dashboard.RunNotif()
        ' Requiring that synchrone_run is off as well means the last row's report has been
        ' accepted, not just set locally.
        Assert.True(Pump(Function() rows.All(Function(n) n.status <> "0") And Not synchrone_run, 60))
    End Sub

    Private Function Kept(list As List(Of Specialized.NameValueCollection)) As String()
        ' Each posted form is reduced to "to: text", so whole sends compare as one string array.
        Return list.Select(Function(m) m("to") & ": " & m("text")).ToArray()
    End Function

    <Fact>
    Sub QRCodeIsRelayedThenTheLoginReported()
        WhatsAppLogin(False)
        ' The page gets a new ref on each load, so the relayed value matching this one shows the
        ' dashboard read the code from this page without reloading it.
        Dim ref = driver.FindElement(By.XPath(Settings.wa_el_qrcode)).GetAttribute("data-ref")
        Dashboard.Show()
        Dashboard.RunNotif()
        Assert.True(Pump(Function() StandInServer.QRs.ContainsKey("T"), 10))
        Assert.Equal(ref, StandInServer.QRs("T"))

        Using client As New Net.WebClient()
            client.UploadString(StandIn.Base & "/wa/scan", "ref=" & ref)
        End Using
        Assert.True(Pump(Function() wa_log_in, 15))
        Assert.True(StandInServer.Logins("T"))
        ' No new login report in the two seconds after clearing shows the login is reported only
        ' once.
        StandInServer.Logins.Clear()
        Pump(Function() False, 2)
        Assert.Empty(StandInServer.Logins)

        ' Fifteen polls without a QR code reload WhatsApp.
        Dashboard.StopNotif()
        driver.Navigate.GoToUrl("about:blank")
        ' With 14 polls already counted, this one call is the fifteenth. Starting from
        ' about:blank, it is expected to reopen wa_url.
        getQR_check = 14
        getQRWA()
        Assert.Equal(Settings.wa_url, driver.Url)
    End Sub

    <Fact>
    Sub PersonalMessageTo08And62Numbers()
        WhatsAppLogin(True)
        ' The number 081234567890 is expected to reach the page as 6281234567890, while a 62
        ' number is kept. The &, + and # in the second text must arrive unchanged.
        Send(Queue("081234567890", "Halo satu", 1), Queue("6281234567891", "Halo dua & tiga + 4 #5", 1))
        Assert.Equal({"2", "2"}, StandInServer.Notifs.Select(Function(n) n.status))
        Assert.Equal({"6281234567890: Halo satu", "6281234567891: Halo dua & tiga + 4 #5"}, Kept(StandInServer.WhatsApp))
    End Sub

    <Fact>
    Sub InvalidNumberIsStatus4()
        WhatsAppLogin(True)
        Dim n = Queue("62812abc", "Salah nomor", 1)
        Send(n)
        Assert.Equal("4", n.status)
        ' The error shows the heading, then "[number] text [VPS]" on the next line, and nothing is
        ' posted.
        Assert.Equal("INVALID NUMBER" & vbNewLine & "[62812abc] Salah nomor [VPS]", Dashboard.TextBoxError.Text)
        Assert.Empty(StandInServer.WhatsApp)
    End Sub

    <Fact>
    Sub PersonalMessageAfterAGroupGoesThroughSearch()
        WhatsAppLogin(True)
        ' After a group send, the personal row must also be delivered, and the browser must not
        ' end on a /send address.
        Send(Queue("Team Alpha", "Rapat jam 3", 3), Queue("6281298765432", "Lewat cari", 1))
        Assert.Equal({"Team Alpha: Rapat jam 3", "6281298765432: Lewat cari"}, Kept(StandInServer.WhatsApp))
        Assert.DoesNotContain("/send", driver.Url)
    End Sub

    <Fact>
    Sub SMSThroughMessages()
        Dim n = Queue("081298765432", "Pesan SMS", 2)
        Send(n)
        Assert.Equal("2", n.status)
        Assert.Equal({"081298765432: Pesan SMS"}, Kept(StandInServer.SMS))
    End Sub

    <Fact>
    Sub GroupMessageAndUnknownGroup()
        WhatsAppLogin(True)
        ' The unknown group is expected to get status 4, an error text made of the message and "
        ' [VPS]", and exactly one Telegram alert with a bold heading.
        Dim known = Queue("Team Alpha", "Rapat jam 3", 3), unknown = Queue("Nowhere Grp", "Halo", 3)
        Send(known, unknown)
        Assert.Equal({"2", "4"}, {known.status, unknown.status})
        Assert.Equal({"Team Alpha: Rapat jam 3"}, Kept(StandInServer.WhatsApp))
        Assert.Equal("INVALID GROUP NAME" & vbNewLine & "Halo [VPS]", Dashboard.TextBoxError.Text)
        Dim alert = StandInServer.Telegram.Single()
        Assert.Equal({"<b>INVALID GROUP NAME</b>" & vbNewLine & "Halo [VPS]", "777", "HTML"},
                     {alert("text"), alert("chat_id"), alert("parse_mode")})
    End Sub

    <Fact>
    Sub NumberCheck()
        WhatsAppLogin(True)
        ' Mode 4 only checks the number: valid gives 2, invalid gives 4, and no message is posted.
        Dim valid = Queue("6281234567890", "cek", 4), invalid = Queue("62812abc", "cek", 4)
        Send(valid, invalid)
        Assert.Equal({"2", "4"}, {valid.status, invalid.status})
        Assert.Empty(StandInServer.WhatsApp)

        ' Neither a chat nor the invalid popup: status 6 after fifteen tries.
        ResetSynchrone()
        Dashboard.StopNotif()
        driver.Navigate.GoToUrl("about:blank")
        ' With no chat and no invalid popup on about:blank, 14 calls raise no report. The
        ' fifteenth reports status 6 for N9 and ends the check.
        prosesValidWA = True : notifID = "N9"
        For i = 1 To 14
            CekInvalidNumberWA()
        Next
        Assert.False(synchrone_run)
        CekInvalidNumberWA()
        Assert.Equal(6, synchrone_status)
        Assert.False(prosesValidWA)
    End Sub
End Class
