<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormDashboard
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormDashboard))
        Me.DataGridViewNotif = New System.Windows.Forms.DataGridView()
        Me.TimerNotifTampil = New System.Windows.Forms.Timer(Me.components)
        Me.TimerNotifProses = New System.Windows.Forms.Timer(Me.components)
        Me.TimerNotifEksekusi = New System.Windows.Forms.Timer(Me.components)
        Me.Label4 = New System.Windows.Forms.Label()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.SettingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReminderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ElementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TestElementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.WindowToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TimerResetNotif = New System.Windows.Forms.Timer(Me.components)
        Me.LabelStatusRunNotif = New System.Windows.Forms.Label()
        Me.StopToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TimerIndikator = New System.Windows.Forms.Timer(Me.components)
        Me.ButtonStartPrivate = New System.Windows.Forms.Button()
        Me.ButtonMinimize = New System.Windows.Forms.Button()
        Me.ButtonStopPrivate = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LabelWAlog = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxError = New System.Windows.Forms.TextBox()
        Me.LabelRows = New System.Windows.Forms.Label()
        Me.LabelHP = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TimerSynchrone = New System.Windows.Forms.Timer(Me.components)
        Me.TimerGetQR = New System.Windows.Forms.Timer(Me.components)
        CType(Me.DataGridViewNotif, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'DataGridViewNotif
        '
        Me.DataGridViewNotif.AllowUserToAddRows = False
        Me.DataGridViewNotif.AllowUserToResizeColumns = False
        Me.DataGridViewNotif.AllowUserToResizeRows = False
        Me.DataGridViewNotif.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridViewNotif.ColumnHeadersVisible = False
        resources.ApplyResources(Me.DataGridViewNotif, "DataGridViewNotif")
        Me.DataGridViewNotif.Name = "DataGridViewNotif"
        Me.DataGridViewNotif.RowHeadersVisible = False
        '
        'TimerNotifTampil
        '
        Me.TimerNotifTampil.Interval = 30000
        '
        'TimerNotifProses
        '
        Me.TimerNotifProses.Interval = 1000
        '
        'TimerNotifEksekusi
        '
        Me.TimerNotifEksekusi.Interval = 1000
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.Label4.Name = "Label4"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Azure
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingToolStripMenuItem, Me.WindowToolStripMenuItem})
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'SettingToolStripMenuItem
        '
        Me.SettingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReminderToolStripMenuItem, Me.TestToolStripMenuItem, Me.ElementToolStripMenuItem, Me.TestElementToolStripMenuItem})
        Me.SettingToolStripMenuItem.Name = "SettingToolStripMenuItem"
        resources.ApplyResources(Me.SettingToolStripMenuItem, "SettingToolStripMenuItem")
        '
        'ReminderToolStripMenuItem
        '
        Me.ReminderToolStripMenuItem.Name = "ReminderToolStripMenuItem"
        resources.ApplyResources(Me.ReminderToolStripMenuItem, "ReminderToolStripMenuItem")
        '
        'TestToolStripMenuItem
        '
        Me.TestToolStripMenuItem.Name = "TestToolStripMenuItem"
        resources.ApplyResources(Me.TestToolStripMenuItem, "TestToolStripMenuItem")
        '
        'ElementToolStripMenuItem
        '
        Me.ElementToolStripMenuItem.Name = "ElementToolStripMenuItem"
        resources.ApplyResources(Me.ElementToolStripMenuItem, "ElementToolStripMenuItem")
        '
        'TestElementToolStripMenuItem
        '
        Me.TestElementToolStripMenuItem.Name = "TestElementToolStripMenuItem"
        resources.ApplyResources(Me.TestElementToolStripMenuItem, "TestElementToolStripMenuItem")
        '
        'WindowToolStripMenuItem
        '
        Me.WindowToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HideToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.WindowToolStripMenuItem.Name = "WindowToolStripMenuItem"
        resources.ApplyResources(Me.WindowToolStripMenuItem, "WindowToolStripMenuItem")
        '
        'HideToolStripMenuItem
        '
        Me.HideToolStripMenuItem.Name = "HideToolStripMenuItem"
        resources.ApplyResources(Me.HideToolStripMenuItem, "HideToolStripMenuItem")
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        resources.ApplyResources(Me.ExitToolStripMenuItem, "ExitToolStripMenuItem")
        '
        'TimerResetNotif
        '
        Me.TimerResetNotif.Interval = 5000
        '
        'LabelStatusRunNotif
        '
        resources.ApplyResources(Me.LabelStatusRunNotif, "LabelStatusRunNotif")
        Me.LabelStatusRunNotif.ForeColor = System.Drawing.Color.Red
        Me.LabelStatusRunNotif.Name = "LabelStatusRunNotif"
        '
        'StopToolStripMenuItem
        '
        Me.StopToolStripMenuItem.Name = "StopToolStripMenuItem"
        resources.ApplyResources(Me.StopToolStripMenuItem, "StopToolStripMenuItem")
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.Green
        Me.Label6.Name = "Label6"
        '
        'TimerIndikator
        '
        Me.TimerIndikator.Interval = 1000
        '
        'ButtonStartPrivate
        '
        Me.ButtonStartPrivate.BackColor = System.Drawing.Color.Honeydew
        resources.ApplyResources(Me.ButtonStartPrivate, "ButtonStartPrivate")
        Me.ButtonStartPrivate.Name = "ButtonStartPrivate"
        Me.ButtonStartPrivate.UseVisualStyleBackColor = False
        '
        'ButtonMinimize
        '
        Me.ButtonMinimize.BackColor = System.Drawing.Color.WhiteSmoke
        resources.ApplyResources(Me.ButtonMinimize, "ButtonMinimize")
        Me.ButtonMinimize.Name = "ButtonMinimize"
        Me.ButtonMinimize.UseVisualStyleBackColor = False
        '
        'ButtonStopPrivate
        '
        Me.ButtonStopPrivate.BackColor = System.Drawing.Color.MistyRose
        resources.ApplyResources(Me.ButtonStopPrivate, "ButtonStopPrivate")
        Me.ButtonStopPrivate.Name = "ButtonStopPrivate"
        Me.ButtonStopPrivate.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FloralWhite
        Me.Panel2.Controls.Add(Me.LabelWAlog)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.TextBoxError)
        Me.Panel2.Controls.Add(Me.LabelRows)
        Me.Panel2.Controls.Add(Me.LabelHP)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.DataGridViewNotif)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.LabelStatusRunNotif)
        Me.Panel2.Controls.Add(Me.ButtonStartPrivate)
        Me.Panel2.Controls.Add(Me.ButtonStopPrivate)
        Me.Panel2.Controls.Add(Me.Button1)
        Me.Panel2.Controls.Add(Me.ButtonMinimize)
        resources.ApplyResources(Me.Panel2, "Panel2")
        Me.Panel2.ForeColor = System.Drawing.Color.Black
        Me.Panel2.Name = "Panel2"
        '
        'LabelWAlog
        '
        resources.ApplyResources(Me.LabelWAlog, "LabelWAlog")
        Me.LabelWAlog.ForeColor = System.Drawing.Color.BlueViolet
        Me.LabelWAlog.Name = "LabelWAlog"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'TextBoxError
        '
        resources.ApplyResources(Me.TextBoxError, "TextBoxError")
        Me.TextBoxError.Name = "TextBoxError"
        Me.TextBoxError.ReadOnly = True
        '
        'LabelRows
        '
        Me.LabelRows.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        resources.ApplyResources(Me.LabelRows, "LabelRows")
        Me.LabelRows.Name = "LabelRows"
        '
        'LabelHP
        '
        Me.LabelHP.ForeColor = System.Drawing.Color.Green
        resources.ApplyResources(Me.LabelHP, "LabelHP")
        Me.LabelHP.Name = "LabelHP"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Name = "Label2"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label5.Name = "Label5"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Name = "Label1"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Name = "Label7"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Name = "Label3"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.BackColor = System.Drawing.Color.LightSkyBlue
        Me.Label10.ForeColor = System.Drawing.Color.MintCream
        Me.Label10.Name = "Label10"
        '
        'TimerSynchrone
        '
        Me.TimerSynchrone.Interval = 1000
        '
        'TimerGetQR
        '
        Me.TimerGetQR.Interval = 1000
        '
        'FormDashboard
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ControlBox = False
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "FormDashboard"
        CType(Me.DataGridViewNotif, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents DataGridViewNotif As DataGridView
    Friend WithEvents TimerNotifTampil As Timer
    Friend WithEvents TimerNotifProses As Timer
    Friend WithEvents TimerNotifEksekusi As Timer
    Friend WithEvents Label4 As Label
    Friend WithEvents MenuStrip1 As MenuStrip
    Friend WithEvents SettingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TimerResetNotif As Timer
    Friend WithEvents WindowToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HideToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LabelStatusRunNotif As Label
    Friend WithEvents StopToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label6 As Label
    Friend WithEvents ElementToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReminderToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TimerIndikator As Timer
    Friend WithEvents Panel2 As Panel
    Friend WithEvents ButtonStopPrivate As Button
    Friend WithEvents ButtonStartPrivate As Button
    Friend WithEvents ButtonMinimize As Button
    Friend WithEvents Label10 As Label
    Friend WithEvents LabelHP As Label
    Friend WithEvents TimerSynchrone As Timer
    Friend WithEvents Label1 As Label
    Friend WithEvents LabelRows As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents TestToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents Label3 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents TextBoxError As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TestElementToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents TimerGetQR As Timer
    Friend WithEvents LabelWAlog As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Button1 As Button
End Class
