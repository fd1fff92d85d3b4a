''' <summary>
''' Edits the settings that no other screen edits: the sender, the browser profile, the addresses
''' of the server and the web pages, and the Telegram alert.
''' </summary>
Public Class FormConfig
    Private Sub FormConfig_Load(sender As Object, e As EventArgs) Handles Me.Load
        With My.Settings
            TextBoxToken.Text = .notif_token
            TextBoxCookie.Text = .notif_cookie
            TextBoxServer.Text = .notif_server
            TextBoxWhatsApp.Text = .wa_url
            TextBoxSMS.Text = .sms_url
            TextBoxTeleApi.Text = .tele_api
            TextBoxTeleToken.Text = .tele_token
            TextBoxTeleChat.Text = .tele_chat_id
        End With
    End Sub

    Private Sub ButtonSave_Click(sender As Object, e As EventArgs) Handles ButtonSave.Click
        With My.Settings
            .notif_token = TextBoxToken.Text
            .notif_cookie = TextBoxCookie.Text
            .notif_server = TextBoxServer.Text
            .wa_url = TextBoxWhatsApp.Text
            .sms_url = TextBoxSMS.Text
            .tele_api = TextBoxTeleApi.Text
            .tele_token = TextBoxTeleToken.Text
            .tele_chat_id = TextBoxTeleChat.Text
            .Save()
        End With
    End Sub
End Class
