Imports OpenQA.Selenium

Public Class SettingTests
    Inherits UITest

    ''' <summary>
    ''' xunit builds a new instance for each test, so this copies the element file as it stood
    ''' before the test.
    ''' </summary>
    Private ReadOnly elementFile As String = StandInServer.Elements("element.json")

    Public Overrides Sub Dispose()
        StandInServer.Elements("element.json") = elementFile
        elemenExports = "element.json"
        Notif_Sender.My.MyProject.Forms.FormElemen.Synchrone_elemen(False)
        MyBase.Dispose()
    End Sub

    <Fact>
    Sub ConfigSavesWhatIsTyped()
        Dim f = Notif_Sender.My.MyProject.Forms.FormConfig
        f.Show()
        ' The form is expected to load the values StandIn wrote into the settings.
        Assert.Equal({"T", "tests", StandIn.Base}, {f.TextBoxToken.Text, f.TextBoxCookie.Text, f.TextBoxServer.Text})
        f.TextBoxToken.Text = "T2"
        f.TextBoxCookie.Text = ""
        f.ButtonSave.PerformClick()
        ' Reload rereads the stored settings, so the assertion proves ButtonSave saved them rather
        ' than only changing them in memory. Finally puts back and saves the values the other
        ' tests rely on.
        Settings.Reload()
        Try
            Assert.Equal({"T2", ""}, {Settings.notif_token, Settings.notif_cookie})
            ' A new form must show the saved token again.
            Notif_Sender.My.MyProject.Forms.FormConfig = Nothing
            f = Notif_Sender.My.MyProject.Forms.FormConfig
            f.Show()
            Assert.Equal("T2", f.TextBoxToken.Text)
        Finally
            Settings.notif_token = "T"
            Settings.notif_cookie = "tests"
            Settings.Save()
        End Try
    End Sub

    <Fact>
    Sub TestRowIsSentAndNotReported()
        WhatsAppLogin(True)
        Dashboard.Show()
        Dim f = Notif_Sender.My.MyProject.Forms.FormTest
        f.Show()
        f.TextBoxDst.Text = "081234567890"
        f.ButtonSend.PerformClick()
        ' A send with no mode or text is refused with one box.
        Assert.Equal({"Lengkapi Data Terlebih Dahulu!"}, Messages)
        f.ComboBox1.SelectedIndex = 0
        f.TextBoxText.Text = "Uji coba"
        f.ButtonSend.PerformClick()
        ' A filled form puts one row with id MDLTEST at the top of the grid. Within 30 seconds the
        ' page must receive it and no report may stay pending.
        Assert.Equal("MDLTEST", Dashboard.DataGridViewNotif.Rows(0).Cells(0).Value)
        Assert.True(Pump(Function() StandInServer.WhatsApp.Count = 1 And Not synchrone_run, 30))
        Assert.Equal("Uji coba", StandInServer.WhatsApp(0)("text"))
        Assert.False(prosesPersonalWA)
    End Sub

    <Fact>
    Sub EachElementButtonSavesItsOwnSetting()
        Dim f = Notif_Sender.My.MyProject.Forms.FormElemen
        f.Show()
        ' Each tuple is a text box, its save button and the setting it edits. This is 16 settings,
        ' the same count of wa_el_ and sms_el_ settings the export test expects.
        Dim rows = {(f.TextBoxNewChat, f.ButtonNewChat1, "wa_el_new"), (f.TextBoxTextAreaSearch, f.ButtonTextAreaSearch, "wa_el_search"),
            (f.TextBoxChatHistoryVal, f.ButtonChatHistory, "wa_el_contact"), (f.TextBoxTextAreaChat, f.ButtonTextarea, "wa_el_chat"),
            (f.TextBoxButtonSend, f.ButtonSend, "wa_el_send"), (f.TextBoxInvalidNumber, f.ButtonFail, "wa_el_invalid"),
            (f.TextBoxNoContact, f.Button1, "wa_el_noContact"), (f.TextBoxMenu, f.ButtonMenu, "wa_el_menu"),
            (f.TextBoxLogout, f.ButtonLogout, "wa_el_logout"), (f.TextBoxBarcode, f.ButtonBarcode, "wa_el_qrcode"),
            (f.TextBoxSkip1, f.ButtonSkip1, "wa_el_skip1"), (f.TextBoxSMSStartChat, f.ButtonStart, "sms_el_new"),
            (f.TextBoxSMSInputNumVal, f.ButtonInputNum, "sms_el_input_num"), (f.TextBoxSMSInputChatVal, f.ButtonInputChat, "sms_el_input_chat"),
            (f.TextBoxSMSSend1, f.ButtonSend1, "sms_el_send"), (f.TextBoxSMSSend2, f.ButtonSend2, "sms_el_send2")}
        For Each row In rows
            Assert.Equal(Settings(row.Item3), row.Item1.Text)
        Next
        ' Every box gets a distinct "//name" value, so after Reload a setting saved by the wrong
        ' button shows up as a mismatch.
        For Each row In rows
            row.Item1.Text = "//" & row.Item3
            row.Item2.PerformClick()
        Next
        Settings.Reload()
        Assert.Equal(rows.Select(Function(r) "//" & r.Item3), rows.Select(Function(r) CStr(Settings(r.Item3))))

        ' The chat box's button keeps the stored path when its box is empty.
        f.TextBoxTextAreaChat.Text = ""
        f.ButtonTextarea.PerformClick()
        Assert.Equal("//wa_el_chat", Settings.wa_el_chat)
    End Sub

    <Fact>
    Sub ExportThenSync()
        ExportElement()
        Assert.Equal({"Export Success!"}, Messages)
        Dim exported = Newtonsoft.Json.Linq.JObject.Parse(StandInServer.Elements("element.json"))
        ' 16 keys are expected, one per wa_el_ and sms_el_ setting, stored as strings.
        Assert.Equal(16, exported.Count)
        Assert.Equal(Settings.wa_el_send, exported("wa_el_send").ToString)

        Dim f = Notif_Sender.My.MyProject.Forms.FormElemen
        f.Show()
        Dim chat = Settings.wa_el_chat
        ' Blanking a box and then syncing must refill wa_el_send and its box from the exported
        ' file, leave wa_el_chat alone, and raise the two further boxes shown.
        f.TextBoxButtonSend.Text = ""
        f.ButtonSend.PerformClick()
        f.Synchrone_elemen()
        Assert.Equal({"Export Success!", "Synchrone Success!", "Synchronize Success!"}, Messages)
        Assert.Equal(exported("wa_el_send").ToString, Settings.wa_el_send)
        Assert.Equal(Settings.wa_el_send, f.TextBoxButtonSend.Text)
        Assert.Equal(chat, Settings.wa_el_chat)
    End Sub

    <Fact>
    Sub FailedSyncChangesNothing()
        Dim f = Notif_Sender.My.MyProject.Forms.FormElemen
        f.Show()
        Dim send = Settings.wa_el_send
        Settings.wa_el_send = "//kept"

        elemenExports = "missing.json"
        f.Synchrone_elemen(False)
        Assert.Contains("404", Messages.Single())
        elemenExports = "element.json"

        ' An array where an object is expected must only add a second box. After Reload wa_el_send
        ' is back to its saved value, since "//kept" was never saved and neither failed sync saved
        ' anything.
        StandInServer.Elements("element.json") = "[{""wa_el_send"": ""//array""}]"
        f.Synchrone_elemen(False)
        Assert.Equal(2, Messages.Count)
        Settings.Reload()
        Assert.Equal(send, Settings.wa_el_send)
    End Sub

    <Fact>
    Sub TestElementOnTheOpenBrowser()
        WhatsAppLogin(True)
        Dim f = Notif_Sender.My.MyProject.Forms.FormTesElemen
        f.Show()
        ' Button3 is expected to report "Found" for the new-chat button. Typing "Team" into the
        ' search then leaves a single contact on the page.
        f.TextBoxVal.Text = "//button[@id='new-chat']"
        f.Button3.PerformClick()
        f.ButtonClick.PerformClick()
        f.TextBoxVal.Text = "//input[@id='search']"
        f.TextBoxKeys.Text = "Team"
        f.ButtonKeys.PerformClick()
        Dim search = driver.FindElement(By.Id("search"))
        Assert.Equal("Team", search.GetAttribute("value"))
        Assert.Single(driver.FindElements(By.ClassName("contact")))
        f.ButtonEnter.PerformClick()
        f.Button1.PerformClick()
        ' After these three buttons, the search box is expected to be empty again.
        f.Button2.PerformClick()
        Assert.Equal("", search.GetAttribute("value"))
        f.TextBoxAtt.Text = "placeholder"
        ' Reading the placeholder gives "Value: Search", and a path that matches nothing gives
        ' "Not Found".
        f.Button4.PerformClick()
        f.TextBoxVal.Text = "//nothing"
        f.Button3.PerformClick()
        Assert.Equal({"Found", "Value: Search", "Not Found"}, Messages)
    End Sub
End Class
