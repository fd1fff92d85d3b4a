<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormElemen
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ButtonSend = New System.Windows.Forms.Button()
        Me.TextBoxButtonSend = New System.Windows.Forms.TextBox()
        Me.ButtonFail = New System.Windows.Forms.Button()
        Me.TextBoxInvalidNumber = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ButtonTextarea = New System.Windows.Forms.Button()
        Me.TextBoxTextAreaChat = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonNewChat1 = New System.Windows.Forms.Button()
        Me.ButtonChatHistory = New System.Windows.Forms.Button()
        Me.ButtonTextAreaSearch = New System.Windows.Forms.Button()
        Me.TextBoxNewChat = New System.Windows.Forms.TextBox()
        Me.TextBoxChatHistoryVal = New System.Windows.Forms.TextBox()
        Me.TextBoxTextAreaSearch = New System.Windows.Forms.TextBox()
        Me.ButtonSkip1 = New System.Windows.Forms.Button()
        Me.ButtonBarcode = New System.Windows.Forms.Button()
        Me.ButtonLogout = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ButtonMenu = New System.Windows.Forms.Button()
        Me.TextBoxSkip1 = New System.Windows.Forms.TextBox()
        Me.TextBoxBarcode = New System.Windows.Forms.TextBox()
        Me.TextBoxLogout = New System.Windows.Forms.TextBox()
        Me.TextBoxMenu = New System.Windows.Forms.TextBox()
        Me.TextBoxNoContact = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.ButtonSend2 = New System.Windows.Forms.Button()
        Me.TextBoxSMSSend2 = New System.Windows.Forms.TextBox()
        Me.ButtonInputChat = New System.Windows.Forms.Button()
        Me.ButtonStart = New System.Windows.Forms.Button()
        Me.TextBoxSMSInputChatVal = New System.Windows.Forms.TextBox()
        Me.TextBoxSMSStartChat = New System.Windows.Forms.TextBox()
        Me.ButtonInputNum = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.TextBoxSMSInputNumVal = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.ButtonSend1 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.TextBoxSMSSend1 = New System.Windows.Forms.TextBox()
        Me.ButtonExportElement = New System.Windows.Forms.Button()
        Me.ButtonSync = New System.Windows.Forms.Button()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonSend
        '
        Me.ButtonSend.BackColor = System.Drawing.Color.DarkCyan
        Me.ButtonSend.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSend.ForeColor = System.Drawing.Color.Cornsilk
        Me.ButtonSend.Location = New System.Drawing.Point(698, 133)
        Me.ButtonSend.Name = "ButtonSend"
        Me.ButtonSend.Size = New System.Drawing.Size(54, 20)
        Me.ButtonSend.TabIndex = 9
        Me.ButtonSend.Text = "Save"
        Me.ButtonSend.UseVisualStyleBackColor = False
        '
        'TextBoxButtonSend
        '
        Me.TextBoxButtonSend.Location = New System.Drawing.Point(115, 133)
        Me.TextBoxButtonSend.Name = "TextBoxButtonSend"
        Me.TextBoxButtonSend.Size = New System.Drawing.Size(577, 22)
        Me.TextBoxButtonSend.TabIndex = 8
        '
        'ButtonFail
        '
        Me.ButtonFail.BackColor = System.Drawing.Color.DarkCyan
        Me.ButtonFail.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonFail.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFail.ForeColor = System.Drawing.Color.Cornsilk
        Me.ButtonFail.Location = New System.Drawing.Point(699, 187)
        Me.ButtonFail.Name = "ButtonFail"
        Me.ButtonFail.Size = New System.Drawing.Size(54, 22)
        Me.ButtonFail.TabIndex = 11
        Me.ButtonFail.Text = "Save"
        Me.ButtonFail.UseVisualStyleBackColor = False
        '
        'TextBoxInvalidNumber
        '
        Me.TextBoxInvalidNumber.Location = New System.Drawing.Point(116, 187)
        Me.TextBoxInvalidNumber.Name = "TextBoxInvalidNumber"
        Me.TextBoxInvalidNumber.Size = New System.Drawing.Size(577, 22)
        Me.TextBoxInvalidNumber.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 361)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 13)
        Me.Label1.TabIndex = 2
        '
        'ButtonTextarea
        '
        Me.ButtonTextarea.BackColor = System.Drawing.Color.DarkCyan
        Me.ButtonTextarea.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTextarea.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTextarea.ForeColor = System.Drawing.Color.Cornsilk
        Me.ButtonTextarea.Location = New System.Drawing.Point(698, 105)
        Me.ButtonTextarea.Name = "ButtonTextarea"
        Me.ButtonTextarea.Size = New System.Drawing.Size(54, 22)
        Me.ButtonTextarea.TabIndex = 7
        Me.ButtonTextarea.Text = "Save"
        Me.ButtonTextarea.UseVisualStyleBackColor = False
        '
        'TextBoxTextAreaChat
        '
        Me.TextBoxTextAreaChat.Location = New System.Drawing.Point(115, 105)
        Me.TextBoxTextAreaChat.Name = "TextBoxTextAreaChat"
        Me.TextBoxTextAreaChat.Size = New System.Drawing.Size(577, 22)
        Me.TextBoxTextAreaChat.TabIndex = 6
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ButtonNewChat1)
        Me.GroupBox2.Controls.Add(Me.ButtonChatHistory)
        Me.GroupBox2.Controls.Add(Me.ButtonTextAreaSearch)
        Me.GroupBox2.Controls.Add(Me.ButtonTextarea)
        Me.GroupBox2.Controls.Add(Me.TextBoxNewChat)
        Me.GroupBox2.Controls.Add(Me.TextBoxChatHistoryVal)
        Me.GroupBox2.Controls.Add(Me.TextBoxTextAreaSearch)
        Me.GroupBox2.Controls.Add(Me.TextBoxTextAreaChat)
        Me.GroupBox2.Controls.Add(Me.ButtonSkip1)
        Me.GroupBox2.Controls.Add(Me.ButtonBarcode)
        Me.GroupBox2.Controls.Add(Me.ButtonLogout)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.ButtonMenu)
        Me.GroupBox2.Controls.Add(Me.ButtonFail)
        Me.GroupBox2.Controls.Add(Me.TextBoxSkip1)
        Me.GroupBox2.Controls.Add(Me.TextBoxBarcode)
        Me.GroupBox2.Controls.Add(Me.TextBoxLogout)
        Me.GroupBox2.Controls.Add(Me.TextBoxMenu)
        Me.GroupBox2.Controls.Add(Me.TextBoxNoContact)
        Me.GroupBox2.Controls.Add(Me.TextBoxInvalidNumber)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.ButtonSend)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.TextBoxButtonSend)
        Me.GroupBox2.Location = New System.Drawing.Point(11, 14)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(758, 370)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Whatsapp Xpath Element"
        '
        'ButtonNewChat1
        '
        Me.ButtonNewChat1.BackColor = System.Drawing.Color.DarkCyan
        Me.ButtonNewChat1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonNewChat1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonNewChat1.ForeColor = System.Drawing.Color.Cornsilk
        Me.ButtonNewChat1.Location = New System.Drawing.Point(698, 21)
        Me.ButtonNewChat1.Name = "ButtonNewChat1"
        Me.ButtonNewChat1.Size = New System.Drawing.Size(54, 22)
        Me.ButtonNewChat1.TabIndex = 1
        Me.ButtonNewChat1.Text = "Save"
        Me.ButtonNewChat1.UseVisualStyleBackColor = False
        '
        'ButtonChatHistory
        '
        Me.ButtonChatHistory.BackColor = System.Drawing.Color.DarkCyan
        Me.ButtonChatHistory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonChatHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonChatHistory.ForeColor = System.Drawing.Color.Cornsilk
        Me.ButtonChatHistory.Location = New System.Drawing.Point(698, 77)
        Me.ButtonChatHistory.Name = "ButtonChatHistory"
        Me.ButtonChatHistory.Size = New System.Drawing.Size(54, 22)
        Me.ButtonChatHistory.TabIndex = 5
        Me.ButtonChatHistory.Text = "Save"
        Me.ButtonChatHistory.UseVisualStyleBackColor = False
        '
        'ButtonTextAreaSearch
        '
        Me.ButtonTextAreaSearch.BackColor = System.Drawing.Color.DarkCyan
        Me.ButtonTextAreaSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonTextAreaSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonTextAreaSearch.ForeColor = System.Drawing.Color.Cornsilk
        Me.ButtonTextAreaSearch.Location = New System.Drawing.Point(698, 49)
        Me.ButtonTextAreaSearch.Name = "ButtonTextAreaSearch"
        Me.ButtonTextAreaSearch.Size = New System.Drawing.Size(54, 22)
        Me.ButtonTextAreaSearch.TabIndex = 3
        Me.ButtonTextAreaSearch.Text = "Save"
        Me.ButtonTextAreaSearch.UseVisualStyleBackColor = False
        '
        'TextBoxNewChat
        '
        Me.TextBoxNewChat.Location = New System.Drawing.Point(115, 21)
        Me.TextBoxNewChat.Name = "TextBoxNewChat"
        Me.TextBoxNewChat.Size = New System.Drawing.Size(577, 22)
        Me.TextBoxNewChat.TabIndex = 0
        '
        'TextBoxChatHistoryVal
        '
        Me.TextBoxChatHistoryVal.Location = New System.Drawing.Point(115, 77)
        Me.TextBoxChatHistoryVal.Name = "TextBoxChatHistoryVal"
        Me.TextBoxChatHistoryVal.Size = New System.Drawing.Size(577, 22)
        Me.TextBoxChatHistoryVal.TabIndex = 4
        '
        'TextBoxTextAreaSearch
        '
        Me.TextBoxTextAreaSearch.Location = New System.Drawing.Point(115, 49)
        Me.TextBoxTextAreaSearch.Name = "TextBoxTextAreaSearch"
        Me.TextBoxTextAreaSearch.Size = New System.Drawing.Size(577, 22)
        Me.TextBoxTextAreaSearch.TabIndex = 2
        '
        'ButtonSkip1
        '
        Me.ButtonSkip1.BackColor = System.Drawing.Color.DarkCyan
        Me.ButtonSkip1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSkip1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSkip1.ForeColor = System.Drawing.Color.Cornsilk
        Me.ButtonSkip1.Location = New System.Drawing.Point(699, 337)
        Me.ButtonSkip1.Name = "ButtonSkip1"
        Me.ButtonSkip1.Size = New System.Drawing.Size(54, 22)
        Me.ButtonSkip1.TabIndex = 19
        Me.ButtonSkip1.Text = "Save"
        Me.ButtonSkip1.UseVisualStyleBackColor = False
        '
        'ButtonBarcode
        '
        Me.ButtonBarcode.BackColor = System.Drawing.Color.DarkCyan
        Me.ButtonBarcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonBarcode.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonBarcode.ForeColor = System.Drawing.Color.Cornsilk
        Me.ButtonBarcode.Location = New System.Drawing.Point(699, 309)
        Me.ButtonBarcode.Name = "ButtonBarcode"
        Me.ButtonBarcode.Size = New System.Drawing.Size(54, 22)
        Me.ButtonBarcode.TabIndex = 19
        Me.ButtonBarcode.Text = "Save"
        Me.ButtonBarcode.UseVisualStyleBackColor = False
        '
        'ButtonLogout
        '
        Me.ButtonLogout.BackColor = System.Drawing.Color.DarkCyan
        Me.ButtonLogout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonLogout.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonLogout.ForeColor = System.Drawing.Color.Cornsilk
        Me.ButtonLogout.Location = New System.Drawing.Point(699, 281)
        Me.ButtonLogout.Name = "ButtonLogout"
        Me.ButtonLogout.Size = New System.Drawing.Size(54, 22)
        Me.ButtonLogout.TabIndex = 17
        Me.ButtonLogout.Text = "Save"
        Me.ButtonLogout.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.DarkCyan
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Cornsilk
        Me.Button1.Location = New System.Drawing.Point(699, 215)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(54, 22)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Save"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'ButtonMenu
        '
        Me.ButtonMenu.BackColor = System.Drawing.Color.DarkCyan
        Me.ButtonMenu.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonMenu.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonMenu.ForeColor = System.Drawing.Color.Cornsilk
        Me.ButtonMenu.Location = New System.Drawing.Point(699, 253)
        Me.ButtonMenu.Name = "ButtonMenu"
        Me.ButtonMenu.Size = New System.Drawing.Size(54, 22)
        Me.ButtonMenu.TabIndex = 15
        Me.ButtonMenu.Text = "Save"
        Me.ButtonMenu.UseVisualStyleBackColor = False
        '
        'TextBoxSkip1
        '
        Me.TextBoxSkip1.Location = New System.Drawing.Point(116, 337)
        Me.TextBoxSkip1.Name = "TextBoxSkip1"
        Me.TextBoxSkip1.Size = New System.Drawing.Size(577, 22)
        Me.TextBoxSkip1.TabIndex = 18
        '
        'TextBoxBarcode
        '
        Me.TextBoxBarcode.Location = New System.Drawing.Point(116, 309)
        Me.TextBoxBarcode.Name = "TextBoxBarcode"
        Me.TextBoxBarcode.Size = New System.Drawing.Size(577, 22)
        Me.TextBoxBarcode.TabIndex = 18
        '
        'TextBoxLogout
        '
        Me.TextBoxLogout.Location = New System.Drawing.Point(116, 281)
        Me.TextBoxLogout.Name = "TextBoxLogout"
        Me.TextBoxLogout.Size = New System.Drawing.Size(577, 22)
        Me.TextBoxLogout.TabIndex = 16
        '
        'TextBoxMenu
        '
        Me.TextBoxMenu.Location = New System.Drawing.Point(116, 253)
        Me.TextBoxMenu.Name = "TextBoxMenu"
        Me.TextBoxMenu.Size = New System.Drawing.Size(577, 22)
        Me.TextBoxMenu.TabIndex = 14
        '
        'TextBoxNoContact
        '
        Me.TextBoxNoContact.Location = New System.Drawing.Point(116, 215)
        Me.TextBoxNoContact.Name = "TextBoxNoContact"
        Me.TextBoxNoContact.Size = New System.Drawing.Size(577, 22)
        Me.TextBoxNoContact.TabIndex = 12
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(7, 26)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "1. New"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(9, 341)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(39, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Skip 1"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(7, 82)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "3. Contact"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 313)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 13)
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "QR Code"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 285)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Logout"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(7, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "2. Search"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 219)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "No Contact"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(9, 257)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Menu"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(42, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "4. Chat"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(9, 191)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(40, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Invalid"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(7, 136)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(44, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "5. Send"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonSend2)
        Me.GroupBox1.Controls.Add(Me.TextBoxSMSSend2)
        Me.GroupBox1.Controls.Add(Me.ButtonInputChat)
        Me.GroupBox1.Controls.Add(Me.ButtonStart)
        Me.GroupBox1.Controls.Add(Me.TextBoxSMSInputChatVal)
        Me.GroupBox1.Controls.Add(Me.TextBoxSMSStartChat)
        Me.GroupBox1.Controls.Add(Me.ButtonInputNum)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.TextBoxSMSInputNumVal)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.ButtonSend1)
        Me.GroupBox1.Controls.Add(Me.Label24)
        Me.GroupBox1.Controls.Add(Me.Label25)
        Me.GroupBox1.Controls.Add(Me.TextBoxSMSSend1)
        Me.GroupBox1.Location = New System.Drawing.Point(11, 390)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(758, 167)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SMS Xpath Element"
        '
        'ButtonSend2
        '
        Me.ButtonSend2.BackColor = System.Drawing.Color.DarkCyan
        Me.ButtonSend2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSend2.Font = New System.Drawing.Font("Malgun Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSend2.ForeColor = System.Drawing.Color.Cornsilk
        Me.ButtonSend2.Location = New System.Drawing.Point(698, 133)
        Me.ButtonSend2.Name = "ButtonSend2"
        Me.ButtonSend2.Size = New System.Drawing.Size(54, 22)
        Me.ButtonSend2.TabIndex = 9
        Me.ButtonSend2.Text = "Save"
        Me.ButtonSend2.UseVisualStyleBackColor = False
        '
        'TextBoxSMSSend2
        '
        Me.TextBoxSMSSend2.Location = New System.Drawing.Point(115, 133)
        Me.TextBoxSMSSend2.Name = "TextBoxSMSSend2"
        Me.TextBoxSMSSend2.Size = New System.Drawing.Size(577, 22)
        Me.TextBoxSMSSend2.TabIndex = 8
        '
        'ButtonInputChat
        '
        Me.ButtonInputChat.BackColor = System.Drawing.Color.DarkCyan
        Me.ButtonInputChat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonInputChat.Font = New System.Drawing.Font("Malgun Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInputChat.ForeColor = System.Drawing.Color.Cornsilk
        Me.ButtonInputChat.Location = New System.Drawing.Point(698, 77)
        Me.ButtonInputChat.Name = "ButtonInputChat"
        Me.ButtonInputChat.Size = New System.Drawing.Size(54, 22)
        Me.ButtonInputChat.TabIndex = 5
        Me.ButtonInputChat.Text = "Save"
        Me.ButtonInputChat.UseVisualStyleBackColor = False
        '
        'ButtonStart
        '
        Me.ButtonStart.BackColor = System.Drawing.Color.DarkCyan
        Me.ButtonStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonStart.Font = New System.Drawing.Font("Malgun Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonStart.ForeColor = System.Drawing.Color.Cornsilk
        Me.ButtonStart.Location = New System.Drawing.Point(698, 21)
        Me.ButtonStart.Name = "ButtonStart"
        Me.ButtonStart.Size = New System.Drawing.Size(54, 22)
        Me.ButtonStart.TabIndex = 1
        Me.ButtonStart.Text = "Save"
        Me.ButtonStart.UseVisualStyleBackColor = False
        '
        'TextBoxSMSInputChatVal
        '
        Me.TextBoxSMSInputChatVal.Location = New System.Drawing.Point(115, 77)
        Me.TextBoxSMSInputChatVal.Name = "TextBoxSMSInputChatVal"
        Me.TextBoxSMSInputChatVal.Size = New System.Drawing.Size(577, 22)
        Me.TextBoxSMSInputChatVal.TabIndex = 4
        '
        'TextBoxSMSStartChat
        '
        Me.TextBoxSMSStartChat.Location = New System.Drawing.Point(115, 21)
        Me.TextBoxSMSStartChat.Name = "TextBoxSMSStartChat"
        Me.TextBoxSMSStartChat.Size = New System.Drawing.Size(577, 22)
        Me.TextBoxSMSStartChat.TabIndex = 0
        '
        'ButtonInputNum
        '
        Me.ButtonInputNum.BackColor = System.Drawing.Color.DarkCyan
        Me.ButtonInputNum.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonInputNum.Font = New System.Drawing.Font("Malgun Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonInputNum.ForeColor = System.Drawing.Color.Cornsilk
        Me.ButtonInputNum.Location = New System.Drawing.Point(698, 49)
        Me.ButtonInputNum.Name = "ButtonInputNum"
        Me.ButtonInputNum.Size = New System.Drawing.Size(54, 22)
        Me.ButtonInputNum.TabIndex = 3
        Me.ButtonInputNum.Text = "Save"
        Me.ButtonInputNum.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(9, 137)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(79, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Send Button 2"
        '
        'TextBoxSMSInputNumVal
        '
        Me.TextBoxSMSInputNumVal.Location = New System.Drawing.Point(115, 49)
        Me.TextBoxSMSInputNumVal.Name = "TextBoxSMSInputNumVal"
        Me.TextBoxSMSInputNumVal.Size = New System.Drawing.Size(577, 22)
        Me.TextBoxSMSInputNumVal.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(9, 81)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Input Chat"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 25)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(58, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Start Chat"
        '
        'ButtonSend1
        '
        Me.ButtonSend1.BackColor = System.Drawing.Color.DarkCyan
        Me.ButtonSend1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSend1.Font = New System.Drawing.Font("Malgun Gothic", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonSend1.ForeColor = System.Drawing.Color.Cornsilk
        Me.ButtonSend1.Location = New System.Drawing.Point(698, 105)
        Me.ButtonSend1.Name = "ButtonSend1"
        Me.ButtonSend1.Size = New System.Drawing.Size(54, 20)
        Me.ButtonSend1.TabIndex = 7
        Me.ButtonSend1.Text = "Save"
        Me.ButtonSend1.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(9, 53)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(78, 13)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "Input Number"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(9, 112)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(69, 13)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "Send Button"
        '
        'TextBoxSMSSend1
        '
        Me.TextBoxSMSSend1.Location = New System.Drawing.Point(115, 105)
        Me.TextBoxSMSSend1.Name = "TextBoxSMSSend1"
        Me.TextBoxSMSSend1.Size = New System.Drawing.Size(577, 22)
        Me.TextBoxSMSSend1.TabIndex = 6
        '
        'ButtonExportElement
        '
        Me.ButtonExportElement.BackColor = System.Drawing.Color.DarkMagenta
        Me.ButtonExportElement.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonExportElement.ForeColor = System.Drawing.Color.Cornsilk
        Me.ButtonExportElement.Location = New System.Drawing.Point(615, 563)
        Me.ButtonExportElement.Name = "ButtonExportElement"
        Me.ButtonExportElement.Size = New System.Drawing.Size(154, 32)
        Me.ButtonExportElement.TabIndex = 3
        Me.ButtonExportElement.Text = "Export Elemens to JSON"
        Me.ButtonExportElement.UseVisualStyleBackColor = False
        '
        'ButtonSync
        '
        Me.ButtonSync.BackColor = System.Drawing.Color.DarkGreen
        Me.ButtonSync.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonSync.ForeColor = System.Drawing.Color.Cornsilk
        Me.ButtonSync.Location = New System.Drawing.Point(10, 563)
        Me.ButtonSync.Name = "ButtonSync"
        Me.ButtonSync.Size = New System.Drawing.Size(126, 32)
        Me.ButtonSync.TabIndex = 2
        Me.ButtonSync.Text = "Sync from the Server"
        Me.ButtonSync.UseVisualStyleBackColor = False
        '
        'FormElemen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(778, 603)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonSync)
        Me.Controls.Add(Me.ButtonExportElement)
        Me.Font = New System.Drawing.Font("Malgun Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormElemen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Element Setting"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ButtonSend As Button
    Friend WithEvents TextBoxButtonSend As TextBox
    Friend WithEvents ButtonFail As Button
    Friend WithEvents TextBoxInvalidNumber As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents ButtonTextarea As Button
    Friend WithEvents TextBoxTextAreaChat As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents ButtonTextAreaSearch As Button
    Friend WithEvents TextBoxTextAreaSearch As TextBox
    Friend WithEvents ButtonChatHistory As Button
    Friend WithEvents TextBoxChatHistoryVal As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents ButtonNewChat1 As Button
    Friend WithEvents TextBoxNewChat As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ButtonInputNum As Button
    Friend WithEvents TextBoxSMSInputNumVal As TextBox
    Friend WithEvents ButtonSend1 As Button
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents TextBoxSMSSend1 As TextBox
    Friend WithEvents ButtonInputChat As Button
    Friend WithEvents TextBoxSMSInputChatVal As TextBox
    Friend WithEvents Label15 As Label
    Friend WithEvents ButtonExportElement As Button
    Friend WithEvents ButtonSync As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents TextBoxNoContact As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents ButtonBarcode As Button
    Friend WithEvents ButtonLogout As Button
    Friend WithEvents ButtonMenu As Button
    Friend WithEvents TextBoxBarcode As TextBox
    Friend WithEvents TextBoxLogout As TextBox
    Friend WithEvents TextBoxMenu As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents ButtonSend2 As Button
    Friend WithEvents TextBoxSMSSend2 As TextBox
    Friend WithEvents ButtonStart As Button
    Friend WithEvents TextBoxSMSStartChat As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents ButtonSkip1 As Button
    Friend WithEvents TextBoxSkip1 As TextBox
    Friend WithEvents Label13 As Label
End Class
