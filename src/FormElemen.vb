''' <summary>
''' A settings form for a set of stored text values whose keys begin with wa_el_ or sms_el_. On
''' load, Tampil copies each of these settings into its matching text box. Most buttons write one
''' box back to its setting and save at once. Some of those buttons ignore an empty box, while
''' others store an empty value. Synchrone_elemen downloads a JSON object from the server and copies
''' top-level properties whose names match settings. It then saves and calls Tampil again so the
''' boxes show the new values.
''' </summary>
Public Class FormElemen
    ''' <summary>
    ''' Refreshes every box from My.Settings. It runs on load and again after a sync, so the boxes
    ''' always reflect the last saved values.
    ''' </summary>
    Sub Tampil()
        With My.Settings
            TextBoxButtonSend.Text = .wa_el_send
            TextBoxInvalidNumber.Text = .wa_el_invalid
            TextBoxTextAreaChat.Text = .wa_el_chat
            TextBoxTextAreaSearch.Text = .wa_el_search
            TextBoxChatHistoryVal.Text = .wa_el_contact
            TextBoxNewChat.Text = .wa_el_new
            TextBoxNoContact.Text = .wa_el_noContact
            TextBoxMenu.Text = .wa_el_menu
            TextBoxLogout.Text = .wa_el_logout
            TextBoxBarcode.Text = .wa_el_qrcode
            TextBoxSkip1.Text = .wa_el_skip1
            TextBoxSMSStartChat.Text = .sms_el_new
            TextBoxSMSSend1.Text = .sms_el_send
            TextBoxSMSSend2.Text = .sms_el_send2
            TextBoxSMSInputNumVal.Text = .sms_el_input_num
            TextBoxSMSInputChatVal.Text = .sms_el_input_chat
        End With
    End Sub
    Private Sub FormElemen_Load(sender As Object, e As EventArgs) Handles Me.Load
        Tampil()
    End Sub

    Private Sub ButtonSend_Click(sender As Object, e As EventArgs) Handles ButtonSend.Click
        With My.Settings
            ' No length check here, so an empty box clears this setting. The textarea, search,
            ' contact, new chat and SMS input handlers keep the old value instead.
            .wa_el_send = TextBoxButtonSend.Text

            ' Save writes the settings to disk at once, so the value survives a restart even if
            ' the form is closed without any other action.
            .Save()
        End With
    End Sub

    Private Sub ButtonFail_Click(sender As Object, e As EventArgs) Handles ButtonFail.Click
        With My.Settings
            .wa_el_invalid = TextBoxInvalidNumber.Text
            .Save()
        End With
    End Sub

    Private Sub ButtonTextarea_Click(sender As Object, e As EventArgs) Handles ButtonTextarea.Click
        With My.Settings
            ' An empty box leaves the previous value in place. Save still runs, but it only writes
            ' back what is already stored for this key.
            If TextBoxTextAreaChat.TextLength > 0 Then
                .wa_el_chat = TextBoxTextAreaChat.Text
            End If
            .Save()
        End With
    End Sub

    Private Sub ButtonTextAreaSearch_Click(sender As Object, e As EventArgs) Handles ButtonTextAreaSearch.Click
        With My.Settings
            If TextBoxTextAreaSearch.TextLength > 0 Then
                .wa_el_search = TextBoxTextAreaSearch.Text
            End If
            .Save()
        End With
    End Sub

    Private Sub ButtonChatHistory_Click(sender As Object, e As EventArgs) Handles ButtonChatHistory.Click
        With My.Settings
            If TextBoxChatHistoryVal.TextLength > 0 Then
                .wa_el_contact = TextBoxChatHistoryVal.Text
            End If
            .Save()
        End With
    End Sub

    Private Sub ButtonNewChat1_Click(sender As Object, e As EventArgs) Handles ButtonNewChat1.Click
        With My.Settings
            If TextBoxNewChat.TextLength > 0 Then
                .wa_el_new = TextBoxNewChat.Text
            End If
            .Save()
        End With
    End Sub

    Private Sub ButtonSend1_Click(sender As Object, e As EventArgs) Handles ButtonSend1.Click
        With My.Settings
            ' This is the same empty-box guard. sms_el_send2 on ButtonSend2 has no guard, so the
            ' two send settings behave differently when cleared.
            If TextBoxSMSSend1.TextLength > 0 Then
                .sms_el_send = TextBoxSMSSend1.Text
            End If
            .Save()
        End With
    End Sub

    Private Sub ButtonInputNum_Click(sender As Object, e As EventArgs) Handles ButtonInputNum.Click
        With My.Settings
            If TextBoxSMSInputNumVal.TextLength > 0 Then
                .sms_el_input_num = TextBoxSMSInputNumVal.Text
            End If
            .Save()
        End With
    End Sub

    Private Sub ButtonInputChat_Click(sender As Object, e As EventArgs) Handles ButtonInputChat.Click
        With My.Settings
            If TextBoxSMSInputChatVal.TextLength > 0 Then
                .sms_el_input_chat = TextBoxSMSInputChatVal.Text
            End If
            .Save()
        End With
    End Sub

    Private Sub ButtonExportElement_Click(sender As Object, e As EventArgs) Handles ButtonExportElement.Click
        ' Export is handled entirely by ModuleAPI.ExportElement, and this form only triggers it.
        ModuleAPI.ExportElement()
    End Sub

    Private Sub ButtonSync_Click(sender As Object, e As EventArgs) Handles ButtonSync.Click
        Synchrone_elemen()
    End Sub
    ''' <summary>
    ''' With mode True the sync shows success message boxes; with mode False it is silent unless an
    ''' error occurs. The download and the apply steps have separate Try blocks, so a download
    ''' failure stops before any setting is touched.
    ''' </summary>
    Sub Synchrone_elemen(Optional mode As Boolean = True)
        Dim hasil As String = ""
        Dim url As String
        Dim WC As System.Net.WebClient
        Dim Reader As System.IO.StreamReader
        Try
            ' The address is db_server followed by /assets/api/ and elemenExports, so both values
            ' must be set before a sync.
            url = db_server + "/assets/api/" + elemenExports
            WC = New System.Net.WebClient()
            Reader = New System.IO.StreamReader(WC.OpenRead(url))
            hasil = Reader.ReadToEnd()
            Reader.Close()
            WC.Dispose()
            ' This message appears once the download finishes but before parsing. With mode True,
            ' a bad reply shows this success message followed by a parse error.
            If mode = True Then
                MsgBox("Synchrone Success!", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            ' Exit Sub skips the apply phase, so hasil is never parsed after a failed download.
            Exit Sub
        End Try
        Try
            ' Parse requires a JSON object at the top level. An array, empty text or invalid text
            ' throws, and the catch below reports it.
            Dim json As Newtonsoft.Json.Linq.JObject = Newtonsoft.Json.Linq.JObject.Parse(hasil)
            Dim list As List(Of Newtonsoft.Json.Linq.JToken) = json.Children().ToList
            ' Each child of a JObject is a JProperty, so the implicit cast in the loop holds.
            Dim item As Newtonsoft.Json.Linq.JProperty
            For Each item In list
                ' Each JSON property is compared with every setting name. Properties with no
                ' matching setting are ignored, and settings missing from the JSON keep their
                ' current values.
                For Each setting As Configuration.SettingsPropertyValue In My.Settings.PropertyValues
                    If setting.Name = item.Name Then
                        setting.PropertyValue = item.Value
                    End If
                Next
            Next
            ' Settings are persisted only after every property has been applied. An exception
            ' during the loop skips this Save.
            My.Settings.Save()
            If (mode = True) Then
                MsgBox("Synchronize Success!", MsgBoxStyle.Information)
            End If
            ' Tampil reloads the boxes, so synced values replace anything typed but not saved.
            Tampil()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click

    End Sub

    Private Sub TextBoxButtonSend_TextChanged(sender As Object, e As EventArgs) Handles TextBoxButtonSend.TextChanged

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        With My.Settings
            ' Like the other handlers without a length check, this stores the box even when it is
            ' empty.
            .wa_el_noContact = TextBoxNoContact.Text
            .Save()
        End With
    End Sub

    Private Sub ButtonMenu_Click(sender As Object, e As EventArgs) Handles ButtonMenu.Click
        With My.Settings
            .wa_el_menu = TextBoxMenu.Text
            .Save()
        End With
    End Sub

    Private Sub ButtonLogout_Click(sender As Object, e As EventArgs) Handles ButtonLogout.Click
        With My.Settings
            .wa_el_logout = TextBoxLogout.Text
            .Save()
        End With
    End Sub

    Private Sub ButtonBarcode_Click(sender As Object, e As EventArgs) Handles ButtonBarcode.Click
        With My.Settings
            .wa_el_qrcode = TextBoxBarcode.Text
            .Save()
        End With
    End Sub

    Private Sub GroupBox2_Enter(sender As Object, e As EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub ButtonStart_Click(sender As Object, e As EventArgs) Handles ButtonStart.Click
        With My.Settings
            .sms_el_new = TextBoxSMSStartChat.Text
            .Save()
        End With
    End Sub

    Private Sub ButtonSend2_Click(sender As Object, e As EventArgs) Handles ButtonSend2.Click
        With My.Settings
            .sms_el_send2 = TextBoxSMSSend2.Text
            .Save()
        End With
    End Sub

    Private Sub ButtonSkip1_Click(sender As Object, e As EventArgs) Handles ButtonSkip1.Click
        With My.Settings
            .wa_el_skip1 = TextBoxSkip1.Text
            .Save()
        End With
    End Sub
End Class
