Imports System.Reflection

<CollectionDefinition("app")>
Public Class AppCollection
    Implements ICollectionFixture(Of StandIn)
End Class

''' <summary>
''' Starts the stand-in server once, points the settings at it, syncs the element file and opens
''' the browser, as a user would before pressing START.
''' </summary>
Public Class StandIn
    Implements IDisposable

    ''' <summary>
    ''' Port 0 lets the OS choose a free port, and the probe listener is stopped again so
    ''' StandInServer can bind that port. Base has no trailing slash, and paths are appended with
    ''' their own.
    ''' </summary>
    Public Shared ReadOnly Port As Integer = FreePort()
    Public Shared ReadOnly Base As String = "http://127.0.0.1:" & Port

    Public Sub New()
        StandInServer.Start(Port)
        With Notif_Sender.My.MySettings.Default
            .notif_server = Base
            .wa_url = Base & "/wa"
            .sms_url = Base & "/sms/web/conversations/new"
            .tele_api = Base
            .tele_token = "BOT1"
            .tele_chat_id = "777"
            .notif_token = "T"
            .notif_cookie = "tests"
        End With
        ' The default FormElemen used for the sync is dropped right away, so each test that needs
        ' one gets a new form.
        Notif_Sender.My.MyProject.Forms.FormElemen.Synchrone_elemen(False)
        Notif_Sender.My.MyProject.Forms.FormElemen = Nothing
        OpenBrowser()
    End Sub

    Private Shared Function FreePort() As Integer
        Dim l As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        l.Start()
        FreePort = CType(l.LocalEndpoint, Net.IPEndPoint).Port
        l.Stop()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The browser is closed before the server stops, while its pages can still be reached.
        CloseDriver()
        StandInServer.Stop()
    End Sub
End Class

''' <summary>
''' Each test starts from idle state with an empty stand-in, and answers every message box,
''' keeping its text in Messages.
''' </summary>
<Collection("app")>
Public MustInherit Class UITest
    Implements IDisposable

    Protected ReadOnly Messages As New List(Of String)
    ''' <summary>
    ''' The closer runs on the UI thread and fires only while the message loop runs, for example
    ''' inside Pump or a modal box.
    ''' </summary>
    Private ReadOnly closer As New Timer With {.Interval = 100}

    Protected Sub New()
        ' Every group of ModuleGlobal is reset, because the module's state outlives each test.
        ResetWA() : ResetSMS() : ResetNotif() : ResetSynchrone()
        notifRunning = False
        SyncLock StandInServer.Notifs
            StandInServer.Notifs.Clear() : StandInServer.Telegram.Clear()
            StandInServer.WhatsApp.Clear() : StandInServer.SMS.Clear()
            StandInServer.Logins.Clear() : StandInServer.QRs.Clear()
        End SyncLock
        AddHandler closer.Tick, AddressOf CloseMessageBoxes
        closer.Start()
        Try
            driver.Navigate.GoToUrl("about:blank")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub CloseMessageBoxes(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            ' A form that carries a non-public instance field msgbox_text is taken for a message
            ' box; its text is kept and the form is closed, so the MsgBox call returns.
            Dim text = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then
                Messages.Add(CStr(text.GetValue(f)))
                f.Close()
            End If
        Next
    End Sub

    Friend ReadOnly Property Settings As Notif_Sender.My.MySettings
        Get
            Return Notif_Sender.My.MySettings.Default
        End Get
    End Property

    Protected ReadOnly Property Dashboard As FormDashboard
        Get
            Return Notif_Sender.My.MyProject.Forms.FormDashboard
        End Get
    End Property

    ''' <summary>Runs the message loop until done() holds; False after the time is up.</summary>
    Protected Function Pump(done As Func(Of Boolean), Optional seconds As Integer = 30) As Boolean
        ' done is checked once more after the deadline, so a condition that became true during the
        ' last sleep still counts.
        Dim until = DateTime.Now.AddSeconds(seconds)
        While DateTime.Now < until
            Application.DoEvents()
            If done() Then Return True
            Threading.Thread.Sleep(20)
        End While
        Return done()
    End Function

    Protected Function Queue(phone As String, text As String, mode As Integer) As StandInServer.Notif
        ' The id is "N" plus the count before the add, so on the emptied list the rows are N0, N1
        ' and so on. Status is left at its default of "0", so /api/notif returns the row as
        ' pending for token "T".
        Dim n As New StandInServer.Notif With {.id_notif = "N" & StandInServer.Notifs.Count, .token = "T",
            .phone = phone, .text = text, .mode = mode.ToString}
        SyncLock StandInServer.Notifs
            StandInServer.Notifs.Add(n)
        End SyncLock
        Return n
    End Function

    Protected Sub WhatsAppLogin(loggedIn As Boolean)
        ' Cookies apply to the page's own host, so the WhatsApp page is opened before they are
        ' changed and refreshed afterwards to read them.
        driver.Navigate.GoToUrl(Settings.wa_url)
        driver.Manage.Cookies.DeleteAllCookies()
        If loggedIn Then driver.Manage.Cookies.AddCookie(New OpenQA.Selenium.Cookie("wa_login", "1", "/"))
        driver.Navigate.Refresh()
    End Sub

    ''' <summary>
    ''' Overridable so SettingTests can restore its data first. Setting the default instances to
    ''' Nothing makes the next test get new forms.
    ''' </summary>
    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        closer.Stop()
        notifRunning = False
        With Notif_Sender.My.MyProject.Forms
            .FormDashboard = Nothing
            .FormConfig = Nothing
            .FormElemen = Nothing
            .FormTest = Nothing
            .FormTesElemen = Nothing
        End With
    End Sub
End Class
