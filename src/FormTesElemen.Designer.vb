<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormTesElemen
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
        Me.TextBoxKeys = New System.Windows.Forms.TextBox()
        Me.TextBoxVal = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ButtonEnter = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ButtonKeys = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.ButtonClick = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxAtt = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'TextBoxKeys
        '
        Me.TextBoxKeys.Location = New System.Drawing.Point(212, 86)
        Me.TextBoxKeys.Name = "TextBoxKeys"
        Me.TextBoxKeys.Size = New System.Drawing.Size(137, 22)
        Me.TextBoxKeys.TabIndex = 19
        '
        'TextBoxVal
        '
        Me.TextBoxVal.Location = New System.Drawing.Point(12, 28)
        Me.TextBoxVal.Name = "TextBoxVal"
        Me.TextBoxVal.Size = New System.Drawing.Size(414, 22)
        Me.TextBoxVal.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(209, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Keys"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "XPath"
        '
        'ButtonEnter
        '
        Me.ButtonEnter.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonEnter.Location = New System.Drawing.Point(68, 85)
        Me.ButtonEnter.Name = "ButtonEnter"
        Me.ButtonEnter.Size = New System.Drawing.Size(91, 23)
        Me.ButtonEnter.TabIndex = 16
        Me.ButtonEnter.Text = "SendEnter"
        Me.ButtonEnter.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(101, 114)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(58, 23)
        Me.Button2.TabIndex = 18
        Me.Button2.Text = "Delete"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(14, 114)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(81, 23)
        Me.Button1.TabIndex = 17
        Me.Button1.Text = "Control + A"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'ButtonKeys
        '
        Me.ButtonKeys.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonKeys.Location = New System.Drawing.Point(355, 85)
        Me.ButtonKeys.Name = "ButtonKeys"
        Me.ButtonKeys.Size = New System.Drawing.Size(71, 23)
        Me.ButtonKeys.TabIndex = 20
        Me.ButtonKeys.Text = "SendKeys"
        Me.ButtonKeys.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(13, 56)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(49, 23)
        Me.Button3.TabIndex = 14
        Me.Button3.Text = "Find"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'ButtonClick
        '
        Me.ButtonClick.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonClick.Location = New System.Drawing.Point(13, 85)
        Me.ButtonClick.Name = "ButtonClick"
        Me.ButtonClick.Size = New System.Drawing.Size(49, 23)
        Me.ButtonClick.TabIndex = 15
        Me.ButtonClick.Text = "Click"
        Me.ButtonClick.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(355, 140)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(71, 23)
        Me.Button4.TabIndex = 20
        Me.Button4.Text = "GetValue"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(209, 125)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Attribute"
        '
        'TextBoxAtt
        '
        Me.TextBoxAtt.Location = New System.Drawing.Point(212, 141)
        Me.TextBoxAtt.Name = "TextBoxAtt"
        Me.TextBoxAtt.Size = New System.Drawing.Size(137, 22)
        Me.TextBoxAtt.TabIndex = 19
        '
        'FormTesElemen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(437, 180)
        Me.Controls.Add(Me.TextBoxAtt)
        Me.Controls.Add(Me.TextBoxKeys)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TextBoxVal)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.ButtonEnter)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ButtonKeys)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.ButtonClick)
        Me.Font = New System.Drawing.Font("Malgun Gothic", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "FormTesElemen"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Test Element"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TextBoxKeys As TextBox
    Friend WithEvents TextBoxVal As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents ButtonEnter As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents ButtonKeys As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents ButtonClick As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBoxAtt As TextBox
End Class
