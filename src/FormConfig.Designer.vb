<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormConfig
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.LabelToken = New System.Windows.Forms.Label()
        Me.TextBoxToken = New System.Windows.Forms.TextBox()
        Me.LabelCookie = New System.Windows.Forms.Label()
        Me.TextBoxCookie = New System.Windows.Forms.TextBox()
        Me.LabelServer = New System.Windows.Forms.Label()
        Me.TextBoxServer = New System.Windows.Forms.TextBox()
        Me.LabelWhatsApp = New System.Windows.Forms.Label()
        Me.TextBoxWhatsApp = New System.Windows.Forms.TextBox()
        Me.LabelSMS = New System.Windows.Forms.Label()
        Me.TextBoxSMS = New System.Windows.Forms.TextBox()
        Me.LabelTeleApi = New System.Windows.Forms.Label()
        Me.TextBoxTeleApi = New System.Windows.Forms.TextBox()
        Me.LabelTeleToken = New System.Windows.Forms.Label()
        Me.TextBoxTeleToken = New System.Windows.Forms.TextBox()
        Me.LabelTeleChat = New System.Windows.Forms.Label()
        Me.TextBoxTeleChat = New System.Windows.Forms.TextBox()
        Me.ButtonSave = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'LabelToken
        '
        Me.LabelToken.AutoSize = True
        Me.LabelToken.Location = New System.Drawing.Point(9, 15)
        Me.LabelToken.Name = "LabelToken"
        Me.LabelToken.TabIndex = 0
        Me.LabelToken.Text = "Token"
        '
        'TextBoxToken
        '
        Me.TextBoxToken.Location = New System.Drawing.Point(95, 12)
        Me.TextBoxToken.Name = "TextBoxToken"
        Me.TextBoxToken.Size = New System.Drawing.Size(330, 22)
        Me.TextBoxToken.TabIndex = 1
        '
        'LabelCookie
        '
        Me.LabelCookie.AutoSize = True
        Me.LabelCookie.Location = New System.Drawing.Point(9, 43)
        Me.LabelCookie.Name = "LabelCookie"
        Me.LabelCookie.TabIndex = 2
        Me.LabelCookie.Text = "Cookie"
        '
        'TextBoxCookie
        '
        Me.TextBoxCookie.Location = New System.Drawing.Point(95, 40)
        Me.TextBoxCookie.Name = "TextBoxCookie"
        Me.TextBoxCookie.Size = New System.Drawing.Size(330, 22)
        Me.TextBoxCookie.TabIndex = 3
        '
        'LabelServer
        '
        Me.LabelServer.AutoSize = True
        Me.LabelServer.Location = New System.Drawing.Point(9, 71)
        Me.LabelServer.Name = "LabelServer"
        Me.LabelServer.TabIndex = 4
        Me.LabelServer.Text = "Server"
        '
        'TextBoxServer
        '
        Me.TextBoxServer.Location = New System.Drawing.Point(95, 68)
        Me.TextBoxServer.Name = "TextBoxServer"
        Me.TextBoxServer.Size = New System.Drawing.Size(330, 22)
        Me.TextBoxServer.TabIndex = 5
        '
        'LabelWhatsApp
        '
        Me.LabelWhatsApp.AutoSize = True
        Me.LabelWhatsApp.Location = New System.Drawing.Point(9, 99)
        Me.LabelWhatsApp.Name = "LabelWhatsApp"
        Me.LabelWhatsApp.TabIndex = 6
        Me.LabelWhatsApp.Text = "WhatsApp URL"
        '
        'TextBoxWhatsApp
        '
        Me.TextBoxWhatsApp.Location = New System.Drawing.Point(95, 96)
        Me.TextBoxWhatsApp.Name = "TextBoxWhatsApp"
        Me.TextBoxWhatsApp.Size = New System.Drawing.Size(330, 22)
        Me.TextBoxWhatsApp.TabIndex = 7
        '
        'LabelSMS
        '
        Me.LabelSMS.AutoSize = True
        Me.LabelSMS.Location = New System.Drawing.Point(9, 127)
        Me.LabelSMS.Name = "LabelSMS"
        Me.LabelSMS.TabIndex = 8
        Me.LabelSMS.Text = "SMS URL"
        '
        'TextBoxSMS
        '
        Me.TextBoxSMS.Location = New System.Drawing.Point(95, 124)
        Me.TextBoxSMS.Name = "TextBoxSMS"
        Me.TextBoxSMS.Size = New System.Drawing.Size(330, 22)
        Me.TextBoxSMS.TabIndex = 9
        '
        'LabelTeleApi
        '
        Me.LabelTeleApi.AutoSize = True
        Me.LabelTeleApi.Location = New System.Drawing.Point(9, 155)
        Me.LabelTeleApi.Name = "LabelTeleApi"
        Me.LabelTeleApi.TabIndex = 10
        Me.LabelTeleApi.Text = "Telegram API"
        '
        'TextBoxTeleApi
        '
        Me.TextBoxTeleApi.Location = New System.Drawing.Point(95, 152)
        Me.TextBoxTeleApi.Name = "TextBoxTeleApi"
        Me.TextBoxTeleApi.Size = New System.Drawing.Size(330, 22)
        Me.TextBoxTeleApi.TabIndex = 11
        '
        'LabelTeleToken
        '
        Me.LabelTeleToken.AutoSize = True
        Me.LabelTeleToken.Location = New System.Drawing.Point(9, 183)
        Me.LabelTeleToken.Name = "LabelTeleToken"
        Me.LabelTeleToken.TabIndex = 12
        Me.LabelTeleToken.Text = "Bot Token"
        '
        'TextBoxTeleToken
        '
        Me.TextBoxTeleToken.Location = New System.Drawing.Point(95, 180)
        Me.TextBoxTeleToken.Name = "TextBoxTeleToken"
        Me.TextBoxTeleToken.Size = New System.Drawing.Size(330, 22)
        Me.TextBoxTeleToken.TabIndex = 13
        '
        'LabelTeleChat
        '
        Me.LabelTeleChat.AutoSize = True
        Me.LabelTeleChat.Location = New System.Drawing.Point(9, 211)
        Me.LabelTeleChat.Name = "LabelTeleChat"
        Me.LabelTeleChat.TabIndex = 14
        Me.LabelTeleChat.Text = "Chat ID"
        '
        'TextBoxTeleChat
        '
        Me.TextBoxTeleChat.Location = New System.Drawing.Point(95, 208)
        Me.TextBoxTeleChat.Name = "TextBoxTeleChat"
        Me.TextBoxTeleChat.Size = New System.Drawing.Size(330, 22)
        Me.TextBoxTeleChat.TabIndex = 15
        '
        'ButtonSave
        '
        Me.ButtonSave.BackColor = System.Drawing.Color.DarkCyan
        Me.ButtonSave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSave.ForeColor = System.Drawing.Color.Cornsilk
        Me.ButtonSave.Location = New System.Drawing.Point(95, 236)
        Me.ButtonSave.Name = "ButtonSave"
        Me.ButtonSave.Size = New System.Drawing.Size(330, 26)
        Me.ButtonSave.TabIndex = 16
        Me.ButtonSave.Text = "Save"
        Me.ButtonSave.UseVisualStyleBackColor = False
        '
        'FormConfig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 274)
        Me.Controls.Add(Me.LabelToken)
        Me.Controls.Add(Me.TextBoxToken)
        Me.Controls.Add(Me.LabelCookie)
        Me.Controls.Add(Me.TextBoxCookie)
        Me.Controls.Add(Me.LabelServer)
        Me.Controls.Add(Me.TextBoxServer)
        Me.Controls.Add(Me.LabelWhatsApp)
        Me.Controls.Add(Me.TextBoxWhatsApp)
        Me.Controls.Add(Me.LabelSMS)
        Me.Controls.Add(Me.TextBoxSMS)
        Me.Controls.Add(Me.LabelTeleApi)
        Me.Controls.Add(Me.TextBoxTeleApi)
        Me.Controls.Add(Me.LabelTeleToken)
        Me.Controls.Add(Me.TextBoxTeleToken)
        Me.Controls.Add(Me.LabelTeleChat)
        Me.Controls.Add(Me.TextBoxTeleChat)
        Me.Controls.Add(Me.ButtonSave)
        Me.Font = New System.Drawing.Font("Malgun Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormConfig"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Config"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelToken As Label
    Friend WithEvents TextBoxToken As TextBox
    Friend WithEvents LabelCookie As Label
    Friend WithEvents TextBoxCookie As TextBox
    Friend WithEvents LabelServer As Label
    Friend WithEvents TextBoxServer As TextBox
    Friend WithEvents LabelWhatsApp As Label
    Friend WithEvents TextBoxWhatsApp As TextBox
    Friend WithEvents LabelSMS As Label
    Friend WithEvents TextBoxSMS As TextBox
    Friend WithEvents LabelTeleApi As Label
    Friend WithEvents TextBoxTeleApi As TextBox
    Friend WithEvents LabelTeleToken As Label
    Friend WithEvents TextBoxTeleToken As TextBox
    Friend WithEvents LabelTeleChat As Label
    Friend WithEvents TextBoxTeleChat As TextBox
    Friend WithEvents ButtonSave As Button
End Class
