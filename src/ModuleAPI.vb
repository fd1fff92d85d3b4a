''' <summary>
''' Client of the notification server at db_server, and the Telegram alert. Every call is a form
''' POST; the server answers "1" once it has stored what it was sent.
''' </summary>
Module ModuleAPI
    Public elemenExports As String = "element.json"

    Public ReadOnly Property db_server As String
        Get
            Return My.Settings.notif_server
        End Get
    End Property

    Private Function Post(url As String, ParamArray fields() As String) As String
        Dim values As New System.Collections.Specialized.NameValueCollection()
        For i = 0 To fields.Length - 2 Step 2
            values.Add(fields(i), fields(i + 1))
        Next
        Using WC As New System.Net.WebClient()
            Return System.Text.Encoding.UTF8.GetString(WC.UploadValues(url, values))
        End Using
    End Function

    ''' <summary>The pending notifications of this sender, as a JSON array.</summary>
    Public Function GetProsesNotif() As String
        Return Post(db_server & "/api/notif", "token", My.Settings.notif_token)
    End Function

    Public Function updateNotif(id As String, status As Integer) As String
        Try
            Return Post(db_server & "/api/notif/update", "id", id, "status", status.ToString)
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

    Public Function updateLogin(token As String) As String
        Return Post(db_server & "/api/login", "token", token)
    End Function

    Public Function updateQR(auth As String, token As String) As String
        Return Post(db_server & "/api/qr", "auth", auth, "token", token)
    End Function

    ''' <summary>Sends every wa_el_* and sms_el_* setting as one JSON object, keyed by setting name.</summary>
    Public Sub ExportElement()
        Dim json As New Newtonsoft.Json.Linq.JObject()
        For Each item As Configuration.SettingsPropertyValue In My.Settings.PropertyValues
            If item.Name.StartsWith("wa_el_") Or item.Name.StartsWith("sms_el_") Then
                json(item.Name) = item.PropertyValue.ToString
            End If
        Next
        Try
            Dim hasil = Post(db_server & "/api/element", "name", elemenExports, "json", json.ToString)
            If hasil = "1" Then
                MsgBox("Export Success!", MsgBoxStyle.Information)
            Else
                MsgBox(hasil)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>Sends teleMsg, as HTML, to the operators' Telegram chat.</summary>
    Public Sub SendTelegram()
        Try
            Post(My.Settings.tele_api & "/bot" & My.Settings.tele_token & "/sendMessage",
                 "chat_id", My.Settings.tele_chat_id, "text", teleMsg, "parse_mode", "HTML")
        Catch ex As Exception
        End Try
    End Sub
End Module
