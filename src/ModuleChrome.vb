' Drives a Chrome browser through Selenium to deliver notification messages through a web chat
' page or an SMS web page, finding every element by an XPath read from application settings. One
' shared driver and a set of shared progress flags (login and QR state, clickNewChat, typeSearch,
' getTarget, fillChat and the SMS flags) let each routine do one small step per call and resume on
' the next call once its element appears. OpenBrowser must succeed before any other routine can
' work. MulaiNotif opens the target page, then EksekusiWA or Eksekusi_sms clicks through it and
' reports the outcome by setting synchrone_id, synchrone_status and synchrone_run before calling a
' reset routine. Lookup failures are swallowed, so a missing element means waiting for the next
' call.
Imports OpenQA.Selenium
Imports OpenQA.Selenium.Chrome

Module ModuleChrome
    Public ops As New ChromeOptions()
    Public driver As IWebDriver
    Public srv As ChromeDriverService
    ''' <summary>
    ''' Stays empty until a driver is created; driverDestroy checks its length to decide whether
    ''' there is anything to tear down.
    ''' </summary>
    Public statusDriver As String = ""

    Public countCekDriver As Object = 0

    Public Sub OpenBrowser()
        ' Fresh options on each call, so arguments from an earlier OpenBrowser call are not added
        ' twice.
        ops = New ChromeOptions()
        srv = ChromeDriverService.CreateDefaultService
        srv.HideCommandPromptWindow = True
        ' Chrome keeps cookies and sessions in the user data directory, so a login made in one run
        ' carries over to the next run that uses the same notif_cookie value.
        ops.AddArgument("--user-data-dir=C://RN_Cookies/" + My.Settings.notif_cookie)
        Try
            driver = New ChromeDriver(srv, ops)
            statusDriver = driver.ToString
        Catch ex As Exception
            ' On failure only the service is disposed; driver and statusDriver keep their previous
            ' values.
            srv.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' All three calls share one Try, so the first one that throws skips the rest.
    ''' </summary>
    Public Sub CloseDriver()
        Try
            driver.Quit()
            driver.Close()
            driver.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Clicks an optional element if it is on the page; if it is absent nothing happens.
    ''' </summary>
    Public Sub WA_Skip1()
        Try
            Dim valSkip1 As String = My.Settings.wa_el_skip1
            With driver.FindElement(By.XPath(valSkip1))
                .Click()
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Treats the presence of the wa_el_new element as being logged in; the first time it is seen,
    ''' updateLogin is called with the token and only a reply of 1 sets wa_log_in.
    ''' </summary>
    Public Sub CheckWALogin()
        Try
            ' An open JavaScript alert makes Selenium lookups fail, so any alert is accepted
            ' first; having no alert throws and is ignored.
            driver.SwitchTo().Alert().Accept()
        Catch ex As Exception
        End Try
        lastProces = "Cek Login"
        Try
            Dim valNotUnregister As String = My.Settings.wa_el_new
            With driver.FindElement(By.XPath(valNotUnregister))
                If wa_log_in = False Then
                    If updateLogin(My.Settings.notif_token) = 1 Then
                        wa_log_in = True
                    Else
                        wa_log_in = False
                    End If
                Else
                    wa_log_in = True
                End If
                ' A successful lookup resets the miss counter, so only consecutive misses count
                ' toward logging out.
                log_check = 0
            End With
        Catch ex As Exception
            ' Each miss moves log_check down by one: starting from 0, the tenth miss in a row
            ' reaches -10 and clears wa_log_in below.
            log_check -= 1
        End Try
        If log_check <= -10 Then
            wa_log_in = False
            log_check = 0
        End If
    End Sub

    Public Sub refreshWA()
        ' Does not reload while logged in or while a QR code is being shown, so the page is not
        ' reset under the user.
        If wa_log_in = True Or getQR = True Then
            Exit Sub
        End If
        ResetWA()
        Try
            driver.Navigate.GoToUrl(My.Settings.wa_url)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Reads the QR element's data-ref and uploads it only when it differs from the last accepted
    ''' value in authQR; an unchanged value returns early and leaves the counters as they are.
    ''' </summary>
    Public Sub getQRWA()
        If wa_log_in = True Then
            Exit Sub
        End If
        Try
            Dim valQRCode As String = My.Settings.wa_el_qrcode
            With driver.FindElement(By.XPath(valQRCode))
                Dim auth = .GetAttribute("data-ref")
                If authQR = auth Then
                    Exit Sub
                End If
                Dim stt = updateQR(auth, My.Settings.notif_token)
                ' authQR is updated only on a reply of "1", so a rejected code is sent again on
                ' the next call; any other reply is shown in a message box.
                If stt = "1" Then
                    authQR = auth
                Else
                    MsgBox(stt)
                End If

                ' getQR is set even when the upload was rejected, which keeps refreshWA from
                ' reloading while a code is on screen.
                getQR = True
                getQR_check = 0
            End With
        Catch ex As Exception
            ' Counts calls where no QR element was found; after 15 in a row the QR state is
            ' dropped and the page is reloaded through refreshWA.
            getQR_check += 1
        End Try
        If getQR_check >= 15 Then
            getQR = False
            getQR_check = 0
            refreshWA()
        End If
    End Sub
    ''' <summary>
    ''' notifMode selects the route: 1 opens a send URL with the number and text prefilled unless
    ''' the provider is already 1, 2 hands off to mulaiSMS, 3 opens the chat home page once, 4 opens
    ''' the send URL without setting fillChat, and 5 does nothing.
    ''' </summary>
    Public Sub MulaiNotif()
        If notifRunning = False Then
            Exit Sub
        End If
        Try
            driver.SwitchTo().Alert().Accept()
        Catch ex As Exception
        End Try
        If notifMode = 1 Then
            lastProces = "Open New Page"
            If lastNotifProvider = 1 Then
            ElseIf dstNotif.Substring(0, 2) = "62" Then
                Try
                    driver.Navigate.GoToUrl(My.Settings.wa_url & "/send?phone=" & dstNotif & "&text=" & Uri.EscapeDataString(notifMsg))
                    ' fillChat tells EksekusiSuksesWA that the text is already in the chat box and
                    ' only needs the send click.
                    fillChat = True
                Catch ex As Exception
                End Try
            ElseIf dstNotif.Substring(0, 2) = "08" Then
                Try
                    driver.Navigate.GoToUrl(My.Settings.wa_url & "/send?phone=62" & dstNotif.Substring(1) & "&text=" & Uri.EscapeDataString(notifMsg))
                    fillChat = True
                Catch ex As Exception
                End Try
            Else
                Try
                    driver.Navigate.GoToUrl(My.Settings.wa_url & "/send?phone=" & dstNotif & "&text=" & Uri.EscapeDataString(notifMsg))
                    fillChat = True
                Catch ex As Exception
                End Try
            End If
        ElseIf notifMode = 2 Then
            If lastNotifProvider = 2 Then
            Else
                mulaiSMS()
            End If
        ElseIf notifMode = 3 Then
            lastProces = "Open New Page"
            ' Navigates only when the provider is 0 or 2, then records 1, so repeated calls in
            ' mode 3 do not reload the page.
            If lastNotifProvider = 0 Or lastNotifProvider = 2 Then
                Try
                    driver.Navigate.GoToUrl(My.Settings.wa_url & "/")
                    lastNotifProvider = 1
                Catch ex As Exception
                End Try
            End If
        ElseIf notifMode = 4 Then
            lastProces = "Open New Page"
            If dstNotif.Substring(0, 2) = "62" Then
                Try
                    driver.Navigate.GoToUrl(My.Settings.wa_url & "/send?phone=" & dstNotif & "&text=" & Uri.EscapeDataString(notifMsg))
                Catch ex As Exception
                End Try
            ElseIf dstNotif.Substring(0, 2) = "08" Then
                Try
                    driver.Navigate.GoToUrl(My.Settings.wa_url & "/send?phone=62" & dstNotif.Substring(1) & "&text=" & Uri.EscapeDataString(notifMsg))
                Catch ex As Exception
                End Try
            Else
                Try
                    driver.Navigate.GoToUrl(My.Settings.wa_url & "/send?phone=" & dstNotif & "&text=" & Uri.EscapeDataString(notifMsg))
                Catch ex As Exception
                End Try
            End If
        ElseIf notifMode = 5 Then

        End If
    End Sub

    ''' <summary>
    ''' With provider 1 the message goes through the search route (clear box, find contact, type
    ''' text); otherwise a personal message is first checked for an invalid-number notice. The send
    ''' attempt and the validity check follow in the same call.
    ''' </summary>
    Public Sub EksekusiWA()
        If notifRunning = False Then
            Exit Sub
        End If
        If lastNotifProvider = 1 And (prosesPersonalWA = True Or prosesGroupWA = True) Then
            ClearFillChat()
            EksekusiContinueWA()
        ElseIf prosesPersonalWA = True Then
            CekInvalidNumberWA()
        End If
        If prosesPersonalWA = True Or prosesGroupWA = True Then
            WA_Skip1()
            EksekusiSuksesWA()
        End If
        If prosesValidWA = True Then
            CekInvalidNumberWA()
        End If
    End Sub

    Public Sub EksekusiSuksesWA()
        ' Nothing can be sent until a message has been placed in the chat box.
        If fillChat = False Then
            Exit Sub
        End If
        lastProces = "Klik Send"
        Try
            driver.SwitchTo().Alert().Accept()
        Catch ex As Exception
        End Try
        Try
            Dim valSend As String = My.Settings.wa_el_send
            With driver.FindElement(By.XPath(valSend))
                .Click()
                ' A successful click records status 2 for notifID and raises synchrone_run before
                ' the state is reset; if the button is missing, the next call tries again.
                synchrone_id = notifID
                synchrone_status = 2
                synchrone_run = True
                ResetWA()
            End With
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs only while no message has been entered; it selects all text in the chat box and deletes
    ''' it, so leftover text is not sent along with the new message.
    ''' </summary>
    Public Sub ClearFillChat()
        If fillChat = True Then
            Exit Sub
        End If
        Try
            Dim valChat As String = My.Settings.wa_el_chat
            With driver.FindElement(By.XPath(valChat))
                .Click()
                .SendKeys(Keys.Control + "a")
                .SendKeys(Keys.Delete)
            End With
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Skipped once a contact has been chosen through the search route.
    ''' </summary>
    Public Sub CekInvalidNumberWA()
        If getTarget = True Then
            Exit Sub
        End If
        If prosesPersonalWA = True Then
            lastProces = "Cek Invalid Number"
            Try
                driver.SwitchTo().Alert().Accept()
            Catch ex As Exception
            End Try
            Try
                Dim valInvalidNumber As String = My.Settings.wa_el_invalid
                ' The invalid-number element appearing means the number was rejected: it is
                ' clicked, status 4 is recorded, the error is shown on the dashboard, and the
                ' provider is set to 1 after the reset so EksekusiWA takes the search route next
                ' time.
                With driver.FindElement(By.XPath(valInvalidNumber))
                    .Click()
                    synchrone_id = notifID
                    synchrone_status = 4
                    synchrone_run = True
                    FormDashboard.TextBoxError.Text = "INVALID NUMBER" & vbNewLine & "[" & dstNotif & "] " & notifMsg & " [VPS]"
                    ResetWA()
                    lastNotifProvider = 1
                End With
            Catch ex As Exception
            End Try
        End If
        ' Validity check: a chat box counts as a valid number and records status 2; if there is
        ' none, the invalid-number element is looked for instead and records status 4.
        If prosesValidWA = True Then
            lastProces = "Cek Invalid Number"
            Try
                driver.SwitchTo().Alert().Accept()
            Catch ex As Exception
            End Try
            Try
                Dim valChat As String = My.Settings.wa_el_chat
                With driver.FindElement(By.XPath(valChat))
                    .Click()
                End With
                ClearFillChat()
                synchrone_id = notifID
                synchrone_status = 2
                synchrone_run = True
                ResetWA()
                validErrorCheck = 0
            Catch ex As Exception
                ' Counts calls where neither outcome could be confirmed; it is reset by either
                ' outcome.
                validErrorCheck += 1

                Try
                    Dim valInvalidNumber As String = My.Settings.wa_el_invalid
                    With driver.FindElement(By.XPath(valInvalidNumber))
                        .Click()
                        synchrone_id = notifID
                        synchrone_status = 4
                        synchrone_run = True
                        validErrorCheck = 0
                        teleMsg = "<b>INVALID NUMBER</b>" & vbNewLine & "[" & dstNotif & "] " & notifMsg & " [VPS]"
                        FormDashboard.TextBoxError.Text = "INVALID NUMBER" & vbNewLine & "[" & dstNotif & "] " & notifMsg & " [VPS]"
                        ResetWA()
                        lastNotifProvider = 1
                    End With
                Catch exx As Exception
                End Try
                ' After 15 inconclusive calls in a row, status 6 is recorded and the state is
                ' reset, so the notification does not wait forever.
                If validErrorCheck >= 15 Then
                    synchrone_id = notifID
                    synchrone_status = 6
                    synchrone_run = True
                    validErrorCheck = 0
                    ResetWA()
                End If
            End Try

        End If
    End Sub

    ''' <summary>
    ''' Staged search route, only used with provider 1: click new chat, type the number, wait for
    ''' the contact list to settle, then type the message. Each stage's flag is set only after its
    ''' element is found, so a later call resumes where this one stopped.
    ''' </summary>
    Public Sub EksekusiContinueWA()
        If lastNotifProvider = 2 Or lastNotifProvider = 0 Then
            Exit Sub
        End If
        Try
            driver.SwitchTo().Alert().Accept()
        Catch ex As Exception
        End Try
        Try
            lastProces = "Klik New Chat"
            If clickNewChat = True Then
            Else
                Dim valNewChat As String = My.Settings.wa_el_new
                With driver.FindElement(By.XPath(valNewChat))
                    .Click()
                    clickNewChat = True
                End With
            End If
        Catch ex As Exception
        End Try
        Try
            If typeSearch = False And clickNewChat = True Then
                lastProces = "Put Contact"
                Dim valSearch As String = My.Settings.wa_el_search
                With driver.FindElement(By.XPath(valSearch))
                    ' The first character is dropped before searching, for example "0812..." is
                    ' searched as "812...".
                    .SendKeys(dstNotif.Substring(1))
                    typeSearch = True
                End With
            End If
        Catch ex As Exception
        End Try
        If typeSearch = True And getTarget = False Then
            lastProces = "Click Target Contact"
            Try
                If prosesPersonalWA = True Or prosesGroupWA = True Then
                    Try
                        Dim valNoContact As String = My.Settings.wa_el_noContact
                        With driver.FindElement(By.XPath(valNoContact))
                            ' waitContactCount drifts down while the no-contact notice is shown
                            ' and up while it is absent. Starting from 0, two net sightings (-2)
                            ' end the search: a personal message restarts through MulaiNotif with
                            ' provider 0, and a group message records status 4 and is reported
                            ' over Telegram. Two net absences (+2) click the first contact.
                            waitContactCount -= 1
                            If waitContactCount <= -2 Then
                                If prosesPersonalWA = True Then
                                    lastNotifProvider = 0
                                    MulaiNotif()
                                End If
                                If prosesGroupWA = True Then
                                    synchrone_id = notifID
                                    synchrone_status = 4
                                    synchrone_run = True
                                    teleMsg = "<b>INVALID GROUP NAME</b>" & vbNewLine & notifMsg & " [VPS]"
                                    FormDashboard.TextBoxError.Text = "INVALID GROUP NAME" & vbNewLine & notifMsg & " [VPS]"
                                    SendTelegram()
                                    ResetWA()
                                End If
                            End If
                        End With
                    Catch ex As Exception
                        waitContactCount += 1
                        If waitContactCount >= 2 Then
                            Try
                                Dim valContact As String = My.Settings.wa_el_contact
                                With driver.FindElement(By.XPath(valContact))
                                    .Click()
                                    getTarget = True
                                End With
                            Catch exx As Exception
                            End Try
                        End If
                    End Try
                End If
            Catch ex As Exception

            End Try
        End If
        ' Called at the end so the message can be typed in the same pass in which the contact is
        ' chosen.
        InputChatWA()
    End Sub

    ''' <summary>
    ''' Types the message once; fillChat keeps later calls from typing it again.
    ''' </summary>
    Public Sub InputChatWA()
        If getTarget = True Then
            lastProces = "Put Chat"
            Try
                If fillChat = True Then
                Else
                    Dim valChat As String = My.Settings.wa_el_chat
                    With driver.FindElement(By.XPath(valChat))
                        .SendKeys(notifMsg)
                        fillChat = True
                    End With
                End If
            Catch ex As Exception
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the SMS page unless the provider is already 2. startSMS set here means Eksekusi_sms
    ''' skips the start-chat click.
    ''' </summary>
    Public Sub mulaiSMS()
        If lastNotifProvider = 2 Then
            Exit Sub
        End If
        lastProces = "Open New Page"
        Try
            driver.Navigate.GoToUrl(My.Settings.sms_url)
            startSMS = True
        Catch ex As Exception
            startSMS = False
        End Try
    End Sub
    ''' <summary>
    ''' Staged SMS send: start a chat, enter the number, enter the message, click send. Each flag is
    ''' set only after its element is found, so a failed stage is retried on the next call.
    ''' </summary>
    Public Sub Eksekusi_sms()
        If prosesSMS = False Then
            Exit Sub
        End If
        If prosesSMS = True And startSMS = False Then
            lastProces = "Klik Start Chat"
            Try
                Dim valStartChat As String = My.Settings.sms_el_new
                With driver.FindElement(By.XPath(valStartChat))
                    .Click()
                    startSMS = True
                End With
            Catch ex As Exception

            End Try
        End If
        Try
            driver.SwitchTo().Alert().Accept()
        Catch ex As Exception
        End Try
        If fillNumSMS = False And startSMS = True Then
            lastProces = "Put Number"
            Try
                Dim valInputNum As String = My.Settings.sms_el_input_num
                With driver.FindElement(By.XPath(valInputNum))
                    .Click()
                    .SendKeys(dstNotif)
                    ' The second click and the Enter key submit the typed number before the
                    ' message field is used.
                    .Click()
                    .SendKeys(Keys.Enter)
                    fillNumSMS = True
                End With
            Catch ex As Exception
            End Try
        End If
        If fillNumSMS = True And fillChatSMS = False Then
            lastProces = "Put Chat"
            Try
                Dim valInputChat As String = My.Settings.sms_el_input_chat
                With driver.FindElement(By.XPath(valInputChat))
                    .SendKeys(notifMsg)
                    fillChatSMS = True
                End With
            Catch ex As Exception
            End Try
        End If
        ' Tries the sms_el_send locator first and falls back to sms_el_send2; either successful
        ' click records status 2 and resets the SMS state.
        If fillChatSMS = True Then
            Try
                lastProces = "Click Send1"
                Dim valSend As String = My.Settings.sms_el_send
                With driver.FindElement(By.XPath(valSend))
                    .Click()
                    synchrone_id = notifID
                    synchrone_status = 2
                    synchrone_run = True
                    ResetSMS()
                End With
            Catch ex As Exception
                Try
                    lastProces = "Click Send2"
                    Dim valSend2 As String = My.Settings.sms_el_send2
                    With driver.FindElement(By.XPath(valSend2))
                        .Click()
                        synchrone_id = notifID
                        synchrone_status = 2
                        synchrone_run = True
                        ResetSMS()
                    End With
                Catch exx As Exception
                End Try
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Runs only if a driver was created. Each call has its own Try, so a failure in one does not
    ''' stop the others.
    ''' </summary>
    Public Sub driverDestroy()
        If statusDriver.Length > 0 Then
            Try
                With driver
                    .Dispose()
                End With
            Catch ex As Exception

            End Try
            Try
                With driver
                    .Close()
                End With
            Catch ex As Exception

            End Try
            Try
                With driver
                    .Quit()
                End With
            Catch ex As Exception

            End Try
        End If

    End Sub

    ''' <summary>
    ''' Diagnostic helper: clicks the element at the given XPath and shows "Not Found" if the lookup
    ''' or click fails.
    ''' </summary>
    Public Sub TestClick(val As String)
        Try
            With driver.FindElement(By.XPath(val))
                .Click()
            End With
        Catch ex As Exception
            MsgBox("Not Found")
        End Try
    End Sub
    ''' <summary>
    ''' Sends Enter to the element at the given XPath and reports "Not Found" on failure.
    ''' </summary>
    Public Sub SendEnter(val As String)
        Try
            With driver.FindElement(By.XPath(val))
                .SendKeys(Keys.Enter)
            End With
        Catch ex As Exception
            MsgBox("Not Found")
        End Try
    End Sub


    ''' <summary>
    ''' Shows the named attribute's value from the element at the given XPath, or "Not Found".
    ''' </summary>
    Public Sub getAttrValue(val As String, attribute As String)
        Try
            With driver.FindElement(By.XPath(val))
                Dim valAttr = .GetAttribute(attribute)
                MsgBox("Value: " & valAttr)
            End With
        Catch ex As Exception
            MsgBox("Not Found")
        End Try
    End Sub

    ''' <summary>
    ''' Sends Ctrl+A to the element at the given XPath, or reports "Not Found".
    ''' </summary>
    Public Sub SendCtrlA(val As String)
        Try
            With driver.FindElement(By.XPath(val))
                .SendKeys(Keys.Control + "a")
            End With
        Catch ex As Exception
            MsgBox("Not Found")
        End Try
    End Sub

    ''' <summary>
    ''' Sends the Delete key to the element at the given XPath, or reports "Not Found".
    ''' </summary>
    Public Sub SendDelete(val As String)
        Try
            With driver.FindElement(By.XPath(val))
                .SendKeys(Keys.Delete)
            End With
        Catch ex As Exception
            MsgBox("Not Found")
        End Try
    End Sub

    ''' <summary>
    ''' Unlike the other helpers, a failure here shows the exception message rather than "Not
    ''' Found".
    ''' </summary>
    Public Sub SendKeys(val As String, keys As String)
        Try
            With driver.FindElement(By.XPath(val))
                .SendKeys(keys)
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Reports only whether the XPath matches an element on the current page.
    ''' </summary>
    Public Sub Find(val As String)
        Try
            With driver.FindElement(By.XPath(val))
                MsgBox("Found")
            End With
        Catch ex As Exception
            MsgBox("Not Found")
        End Try
    End Sub

End Module
