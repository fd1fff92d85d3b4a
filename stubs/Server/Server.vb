' Stand-in server for NotifSender on this machine, where the real services can't be had: the
' notification server (queue, status reports, login and QR relay, element file), the Telegram Bot
' API's sendMessage, and the WhatsApp Web and Messages Web pages (wa.html, sms.html). Everything is
' kept in memory and can be read back at GET /api/state.
' Start: mono StandInServer.exe [port]   (listens on 127.0.0.1, port 8080 unless given)
Imports System.Collections.Specialized
Imports System.IO
Imports System.Net
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Public Module StandInServer
    Public Class Notif
        Public id_notif As String
        Public token As String
        Public insertTime As String
        Public phone As String
        Public text As String
        Public status As String = "0"
        Public mode As String
    End Class

    Public ReadOnly Notifs As New List(Of Notif)
    Public ReadOnly Logins As New Dictionary(Of String, Boolean)
    Public ReadOnly QRs As New Dictionary(Of String, String)
    Public ReadOnly Elements As New Dictionary(Of String, String)
    Public ReadOnly Telegram As New List(Of NameValueCollection)
    Public ReadOnly WhatsApp As New List(Of NameValueCollection)
    Public ReadOnly SMS As New List(Of NameValueCollection)
    Private ReadOnly Scanned As New HashSet(Of String)
    Private listener As HttpListener
    Private loopThread As Threading.Thread

    Sub Main(args As String())
        Start(If(args.Length > 0, CInt(args(0)), 8080))
        Console.WriteLine("Stand-in server on " & listener.Prefixes.First())
        Threading.Thread.Sleep(Threading.Timeout.Infinite)
    End Sub

    Private Function Dir() As String
        Return Path.GetDirectoryName(Reflection.Assembly.GetExecutingAssembly().Location)
    End Function

    Public Sub Start(port As Integer)
        Elements("element.json") = File.ReadAllText(Path.Combine(Dir(), "element.json"))
        listener = New HttpListener()
        listener.Prefixes.Add("http://127.0.0.1:" & port & "/")
        listener.Start()
        loopThread = New Threading.Thread(
            Sub()
                While listener.IsListening
                    Try
                        Dim ctx = listener.GetContext()
                        Threading.ThreadPool.QueueUserWorkItem(Sub() Handle(ctx))
                    Catch ex As Exception
                    End Try
                End While
            End Sub)
        loopThread.IsBackground = True
        loopThread.Start()
    End Sub

    Public Sub [Stop]()
        listener.Close()
        ' Mono's GetContext does not return once the listener is closed.
        loopThread.Abort()
        loopThread.Join()
    End Sub

    Private Sub Handle(ctx As HttpListenerContext)
        Dim req = ctx.Request
        Dim form As NameValueCollection = req.QueryString
        If req.HttpMethod = "POST" Then
            Using reader As New StreamReader(req.InputStream, Text.Encoding.UTF8)
                form = Web.HttpUtility.ParseQueryString(reader.ReadToEnd(), Text.Encoding.UTF8)
            End Using
        End If
        Dim status = 200, type = "text/plain", body As String
        Dim p = req.Url.AbsolutePath
        SyncLock Notifs
            body = Answer(p, form, status, type)
        End SyncLock
        Dim bytes = Text.Encoding.UTF8.GetBytes(body)
        ctx.Response.StatusCode = status
        ctx.Response.ContentType = type & "; charset=utf-8"
        ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
        ctx.Response.Close()
    End Sub

    Private Function Answer(p As String, form As NameValueCollection, ByRef status As Integer, ByRef type As String) As String
        Select Case p
            ' Notification server
            Case "/api/notif"
                type = "application/json"
                Return JsonConvert.SerializeObject(Notifs.Where(Function(n) n.token = form("token") And n.status = "0"))
            Case "/api/notif/update"
                Dim found = Notifs.FirstOrDefault(Function(n) n.id_notif = form("id"))
                If found Is Nothing Then Return "0"
                found.status = form("status")
                Return "1"
            Case "/api/login"
                Logins(form("token")) = True
                Return "1"
            Case "/api/qr"
                QRs(form("token")) = form("auth")
                Return "1"
            Case "/api/element"
                Elements(form("name")) = form("json")
                Return "1"
            ' For the tester: queue a notification, read everything back
            Case "/api/notif/add"
                Dim n As New Notif With {.id_notif = (Notifs.Count + 1).ToString, .token = form("token"),
                    .insertTime = DateTime.Now.ToString("HH:mm:ss"), .phone = form("phone"), .text = form("text"), .mode = form("mode")}
                Notifs.Add(n)
                Return n.id_notif
            Case "/api/state"
                type = "application/json"
                Return JsonConvert.SerializeObject(New With {Notifs, Logins, QRs, .Telegram = Telegram.Select(AddressOf ToDict),
                    .WhatsApp = WhatsApp.Select(AddressOf ToDict), .SMS = SMS.Select(AddressOf ToDict)}, Formatting.Indented)
            ' WhatsApp Web and Messages Web
            Case "/wa", "/wa/", "/wa/send"
                type = "text/html"
                Return File.ReadAllText(Path.Combine(Dir(), "wa.html")).Replace("{{REF}}", Guid.NewGuid().ToString("N"))
            Case "/wa/contacts.json"
                type = "application/json"
                Return File.ReadAllText(Path.Combine(Dir(), "contacts.json"))
            Case "/wa/scan"
                Scanned.Add(form("ref"))
                Return "1"
            Case "/wa/scanned"
                Return If(Scanned.Contains(form("ref")), "1", "0")
            Case "/wa/sent"
                WhatsApp.Add(form)
                Return "1"
            Case "/sms/sent"
                SMS.Add(form)
                Return "1"
        End Select
        If p.StartsWith("/sms/") Then
            type = "text/html"
            Return File.ReadAllText(Path.Combine(Dir(), "sms.html"))
        End If
        If p.StartsWith("/assets/api/") AndAlso Elements.ContainsKey(p.Substring(12)) Then
            type = "application/json"
            Return Elements(p.Substring(12))
        End If
        ' Telegram Bot API
        If p.StartsWith("/bot") And p.EndsWith("/sendMessage") Then
            ' Any bot token, chat_id and text are accepted here, unlike the Telegram Bot API,
            ' which rejects an unknown token with 401 and a bad chat or malformed HTML in
            ' parse_mode HTML with 400.
            Dim message As New NameValueCollection(form)
            message("bot") = p.Substring(4, p.Length - 16)
            Telegram.Add(message)
            type = "application/json"
            ' The result holds only message_id, chat.id (as the posted string) and text.
            ' Telegram's Message also carries date and from, and its chat has a numeric id and a
            ' type.
            Return New JObject From {{"ok", True}, {"result", New JObject From {{"message_id", Telegram.Count},
                {"chat", New JObject From {{"id", form("chat_id")}}}, {"text", form("text")}}}}.ToString()
        End If
        status = 404
        Return "not found"
    End Function

    Private Function ToDict(values As NameValueCollection) As Dictionary(Of String, String)
        Return values.AllKeys.ToDictionary(Function(k) k, Function(k) values(k))
    End Function
End Module
