Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property notif_token() As String
            Get
                Return CType(Me("notif_token"), String)
            End Get
            Set
                Me("notif_token") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property notif_cookie() As String
            Get
                Return CType(Me("notif_cookie"), String)
            End Get
            Set
                Me("notif_cookie") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("https://elements.example")>
        Public Property notif_server() As String
            Get
                Return CType(Me("notif_server"), String)
            End Get
            Set
                Me("notif_server") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("https://web.whatsapp.com")>
        Public Property wa_url() As String
            Get
                Return CType(Me("wa_url"), String)
            End Get
            Set
                Me("wa_url") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("https://messages.google.com/web/conversations/new")>
        Public Property sms_url() As String
            Get
                Return CType(Me("sms_url"), String)
            End Get
            Set
                Me("sms_url") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("https://api.telegram.org")>
        Public Property tele_api() As String
            Get
                Return CType(Me("tele_api"), String)
            End Get
            Set
                Me("tele_api") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property tele_token() As String
            Get
                Return CType(Me("tele_token"), String)
            End Get
            Set
                Me("tele_token") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property tele_chat_id() As String
            Get
                Return CType(Me("tele_chat_id"), String)
            End Get
            Set
                Me("tele_chat_id") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property wa_el_send() As String
            Get
                Return CType(Me("wa_el_send"), String)
            End Get
            Set
                Me("wa_el_send") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property wa_el_invalid() As String
            Get
                Return CType(Me("wa_el_invalid"), String)
            End Get
            Set
                Me("wa_el_invalid") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property wa_el_chat() As String
            Get
                Return CType(Me("wa_el_chat"), String)
            End Get
            Set
                Me("wa_el_chat") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property wa_el_search() As String
            Get
                Return CType(Me("wa_el_search"), String)
            End Get
            Set
                Me("wa_el_search") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property wa_el_contact() As String
            Get
                Return CType(Me("wa_el_contact"), String)
            End Get
            Set
                Me("wa_el_contact") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property wa_el_new() As String
            Get
                Return CType(Me("wa_el_new"), String)
            End Get
            Set
                Me("wa_el_new") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property wa_el_noContact() As String
            Get
                Return CType(Me("wa_el_noContact"), String)
            End Get
            Set
                Me("wa_el_noContact") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property wa_el_menu() As String
            Get
                Return CType(Me("wa_el_menu"), String)
            End Get
            Set
                Me("wa_el_menu") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property wa_el_logout() As String
            Get
                Return CType(Me("wa_el_logout"), String)
            End Get
            Set
                Me("wa_el_logout") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property wa_el_qrcode() As String
            Get
                Return CType(Me("wa_el_qrcode"), String)
            End Get
            Set
                Me("wa_el_qrcode") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property wa_el_skip1() As String
            Get
                Return CType(Me("wa_el_skip1"), String)
            End Get
            Set
                Me("wa_el_skip1") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property sms_el_new() As String
            Get
                Return CType(Me("sms_el_new"), String)
            End Get
            Set
                Me("sms_el_new") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property sms_el_send() As String
            Get
                Return CType(Me("sms_el_send"), String)
            End Get
            Set
                Me("sms_el_send") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property sms_el_send2() As String
            Get
                Return CType(Me("sms_el_send2"), String)
            End Get
            Set
                Me("sms_el_send2") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property sms_el_input_num() As String
            Get
                Return CType(Me("sms_el_input_num"), String)
            End Get
            Set
                Me("sms_el_input_num") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property sms_el_input_chat() As String
            Get
                Return CType(Me("sms_el_input_chat"), String)
            End Get
            Set
                Me("sms_el_input_chat") = Value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Notif_Sender.My.MySettings
            Get
                Return Global.Notif_Sender.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
