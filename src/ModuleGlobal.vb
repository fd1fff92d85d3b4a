''' <summary>
''' State shared by FormDashboard's timers and ModuleChrome, and the resets that put each part back
''' to idle.
''' </summary>
Module ModuleGlobal
    Public lastProces As String = ""
    Public notifRunning As Boolean = False
    Public delayCount As Integer = 0

    ' The row being sent. lastNotifProvider is the page left open: 0 none, 1 WhatsApp, 2 SMS.
    Public notifMode As Integer = 0
    Public notifID As String = ""
    Public dstNotif As String = ""
    Public notifMsg As String = ""
    Public lastNotifProvider As Integer = 0

    ' WhatsApp login and QR code
    Public wa_log_in As Boolean = False
    Public log_check As Integer = 0
    Public getQR As Boolean = False
    Public authQR As String = ""
    Public getQR_check As Integer = 0

    ' WhatsApp send
    Public prosesPersonalWA As Boolean = False
    Public prosesGroupWA As Boolean = False
    Public prosesValidWA As Boolean = False
    Public fillChat As Boolean = False
    Public clickNewChat As Boolean = False
    Public typeSearch As Boolean = False
    Public getTarget As Boolean = False
    Public waitContactCount As Integer = 0
    Public validErrorCheck As Integer = 0

    ' SMS send
    Public prosesSMS As Boolean = False
    Public startSMS As Boolean = False
    Public fillNumSMS As Boolean = False
    Public fillChatSMS As Boolean = False

    ' Status report waiting for the server
    Public synchrone_id As String = ""
    Public synchrone_status As Integer = 0
    Public synchrone_run As Boolean = False

    Public teleMsg As String = ""

    Public Sub ResetWA()
        prosesPersonalWA = False
        prosesGroupWA = False
        prosesValidWA = False
        fillChat = False
        clickNewChat = False
        typeSearch = False
        getTarget = False
        waitContactCount = 0
    End Sub

    Public Sub ResetSMS()
        prosesSMS = False
        startSMS = False
        fillNumSMS = False
        fillChatSMS = False
    End Sub

    Public Sub ResetNotif()
        notifMode = 0
        notifID = ""
        dstNotif = ""
        notifMsg = ""
        lastNotifProvider = 0
        wa_log_in = False
        log_check = 0
        getQR = False
        authQR = ""
        getQR_check = 0
        validErrorCheck = 0
    End Sub

    Public Sub ResetSynchrone()
        synchrone_id = ""
        synchrone_status = 0
        synchrone_run = False
    End Sub
End Module
