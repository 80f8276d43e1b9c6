Partial Class FormSerialWatchDecoder
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ComboBoxPortNames = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SerialPort = New System.IO.Ports.SerialPort(Me.components)
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.VScrollBar1 = New System.Windows.Forms.VScrollBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonAPPrestart = New System.Windows.Forms.Button()
        Me.ButtonContinue = New System.Windows.Forms.Button()
        Me.ButtonAbout = New System.Windows.Forms.Button()
        Me.Label_Exception_Message = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonPause = New System.Windows.Forms.Button()
        Me.ButtonAdvMonitor = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ButtonSettings = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ButtonMCUSRdecoder = New System.Windows.Forms.Button()
        Me.ButtonMCUrestart = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ButtonExit = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LabelLicese = New System.Windows.Forms.Label()
        Me.ButtonLicense = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SettingsStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdvancedMonitorStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LicenseStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ButtonRefreshPorts = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ComboBoxPortNames
        '
        Me.ComboBoxPortNames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPortNames.FormattingEnabled = True
        Me.ComboBoxPortNames.Location = New System.Drawing.Point(25, 59)
        Me.ComboBoxPortNames.Name = "ComboBoxPortNames"
        Me.ComboBoxPortNames.Size = New System.Drawing.Size(91, 21)
        Me.ComboBoxPortNames.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(23, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(57, 13)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "Port Name"
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(13, 20)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(572, 610)
        Me.Panel1.TabIndex = 9
        '
        'VScrollBar1
        '
        Me.VScrollBar1.Location = New System.Drawing.Point(596, 21)
        Me.VScrollBar1.Name = "VScrollBar1"
        Me.VScrollBar1.Size = New System.Drawing.Size(29, 597)
        Me.VScrollBar1.TabIndex = 27
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(23, 557)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Label4"
        '
        'ButtonAPPrestart
        '
        Me.ButtonAPPrestart.Location = New System.Drawing.Point(24, 421)
        Me.ButtonAPPrestart.Name = "ButtonAPPrestart"
        Me.ButtonAPPrestart.Size = New System.Drawing.Size(140, 60)
        Me.ButtonAPPrestart.TabIndex = 20
        Me.ButtonAPPrestart.Text = "Restart Application"
        Me.ButtonAPPrestart.UseVisualStyleBackColor = True
        '
        'ButtonContinue
        '
        Me.ButtonContinue.Enabled = False
        Me.ButtonContinue.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ButtonContinue.Location = New System.Drawing.Point(26, 193)
        Me.ButtonContinue.Name = "ButtonContinue"
        Me.ButtonContinue.Size = New System.Drawing.Size(140, 60)
        Me.ButtonContinue.TabIndex = 19
        Me.ButtonContinue.Text = "Continue"
        Me.ButtonContinue.UseVisualStyleBackColor = True
        '
        'ButtonAbout
        '
        Me.ButtonAbout.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonAbout.Location = New System.Drawing.Point(182, 345)
        Me.ButtonAbout.Name = "ButtonAbout"
        Me.ButtonAbout.Size = New System.Drawing.Size(140, 60)
        Me.ButtonAbout.TabIndex = 22
        Me.ButtonAbout.Text = "About"
        Me.ButtonAbout.UseVisualStyleBackColor = True
        '
        'Label_Exception_Message
        '
        Me.Label_Exception_Message.AutoSize = True
        Me.Label_Exception_Message.Location = New System.Drawing.Point(23, 523)
        Me.Label_Exception_Message.Name = "Label_Exception_Message"
        Me.Label_Exception_Message.Size = New System.Drawing.Size(83, 13)
        Me.Label_Exception_Message.TabIndex = 23
        Me.Label_Exception_Message.Text = "Label_Exp_Msg"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(23, 540)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Label3"
        '
        'ButtonPause
        '
        Me.ButtonPause.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonPause.Location = New System.Drawing.Point(24, 117)
        Me.ButtonPause.Name = "ButtonPause"
        Me.ButtonPause.Size = New System.Drawing.Size(140, 60)
        Me.ButtonPause.TabIndex = 13
        Me.ButtonPause.Text = "Pause"
        Me.ButtonPause.UseVisualStyleBackColor = True
        '
        'ButtonAdvMonitor
        '
        Me.ButtonAdvMonitor.Location = New System.Drawing.Point(182, 117)
        Me.ButtonAdvMonitor.Name = "ButtonAdvMonitor"
        Me.ButtonAdvMonitor.Size = New System.Drawing.Size(140, 60)
        Me.ButtonAdvMonitor.TabIndex = 16
        Me.ButtonAdvMonitor.Text = "Advanced Monitor"
        Me.ButtonAdvMonitor.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 506)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Label2"
        '
        'ButtonSettings
        '
        Me.ButtonSettings.Location = New System.Drawing.Point(182, 193)
        Me.ButtonSettings.Name = "ButtonSettings"
        Me.ButtonSettings.Size = New System.Drawing.Size(140, 60)
        Me.ButtonSettings.TabIndex = 15
        Me.ButtonSettings.Text = "Settings"
        Me.ButtonSettings.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ProgressBar1.Location = New System.Drawing.Point(192, 58)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(101, 23)
        Me.ProgressBar1.TabIndex = 17
        '
        'Panel2
        '
        Me.Panel2.Location = New System.Drawing.Point(9, 20)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(238, 354)
        Me.Panel2.TabIndex = 25
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Location = New System.Drawing.Point(351, 28)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(256, 380)
        Me.GroupBox2.TabIndex = 26
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Errors"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.VScrollBar1)
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Location = New System.Drawing.Point(621, 28)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(635, 634)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Data"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(189, 41)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Label5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(23, 574)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Label6"
        '
        'ButtonMCUSRdecoder
        '
        Me.ButtonMCUSRdecoder.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonMCUSRdecoder.Location = New System.Drawing.Point(24, 269)
        Me.ButtonMCUSRdecoder.Name = "ButtonMCUSRdecoder"
        Me.ButtonMCUSRdecoder.Size = New System.Drawing.Size(140, 60)
        Me.ButtonMCUSRdecoder.TabIndex = 30
        Me.ButtonMCUSRdecoder.Text = "MCU Reset Decoder"
        Me.ButtonMCUSRdecoder.UseVisualStyleBackColor = True
        '
        'ButtonMCUrestart
        '
        Me.ButtonMCUrestart.Enabled = False
        Me.ButtonMCUrestart.ForeColor = System.Drawing.SystemColors.GrayText
        Me.ButtonMCUrestart.Location = New System.Drawing.Point(24, 345)
        Me.ButtonMCUrestart.Name = "ButtonMCUrestart"
        Me.ButtonMCUrestart.Size = New System.Drawing.Size(140, 60)
        Me.ButtonMCUrestart.TabIndex = 31
        Me.ButtonMCUrestart.Text = "Restart MCU"
        Me.ButtonMCUrestart.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(23, 591)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "Label7"
        '
        'ButtonExit
        '
        Me.ButtonExit.Location = New System.Drawing.Point(182, 421)
        Me.ButtonExit.Name = "ButtonExit"
        Me.ButtonExit.Size = New System.Drawing.Size(140, 60)
        Me.ButtonExit.TabIndex = 33
        Me.ButtonExit.Text = "Exit"
        Me.ButtonExit.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Panel3)
        Me.GroupBox3.Location = New System.Drawing.Point(351, 418)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(256, 244)
        Me.GroupBox3.TabIndex = 27
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Variables"
        '
        'Panel3
        '
        Me.Panel3.Location = New System.Drawing.Point(9, 20)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(238, 220)
        Me.Panel3.TabIndex = 25
        '
        'LabelLicese
        '
        Me.LabelLicese.AutoSize = True
        Me.LabelLicese.Location = New System.Drawing.Point(12, 649)
        Me.LabelLicese.Name = "LabelLicese"
        Me.LabelLicese.Size = New System.Drawing.Size(64, 13)
        Me.LabelLicese.TabIndex = 34
        Me.LabelLicese.Text = "LabelLicese"
        '
        'ButtonLicense
        '
        Me.ButtonLicense.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ButtonLicense.Location = New System.Drawing.Point(182, 269)
        Me.ButtonLicense.Name = "ButtonLicense"
        Me.ButtonLicense.Size = New System.Drawing.Size(140, 60)
        Me.ButtonLicense.TabIndex = 35
        Me.ButtonLicense.Text = "License"
        Me.ButtonLicense.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1264, 24)
        Me.MenuStrip1.TabIndex = 36
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SettingsStripMenuItem, Me.AdvancedMonitorStripMenuItem, Me.LicenseStripMenuItem, Me.AboutStripMenuItem, Me.ExitStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "File"
        '
        'SettingsStripMenuItem
        '
        Me.SettingsStripMenuItem.Name = "SettingsStripMenuItem"
        Me.SettingsStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.SettingsStripMenuItem.Text = "Settings"
        '
        'AdvancedMonitorStripMenuItem
        '
        Me.AdvancedMonitorStripMenuItem.Name = "AdvancedMonitorStripMenuItem"
        Me.AdvancedMonitorStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.AdvancedMonitorStripMenuItem.Text = "Advanced Monitor"
        '
        'LicenseStripMenuItem
        '
        Me.LicenseStripMenuItem.Name = "LicenseStripMenuItem"
        Me.LicenseStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.LicenseStripMenuItem.Text = "License"
        '
        'AboutStripMenuItem
        '
        Me.AboutStripMenuItem.Name = "AboutStripMenuItem"
        Me.AboutStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.AboutStripMenuItem.Text = "About"
        '
        'ExitStripMenuItem
        '
        Me.ExitStripMenuItem.Name = "ExitStripMenuItem"
        Me.ExitStripMenuItem.Size = New System.Drawing.Size(173, 22)
        Me.ExitStripMenuItem.Text = "Exit"
        '
        'ButtonRefreshPorts
        '
        Me.ButtonRefreshPorts.Image = My.Resources.Resources.refresh_16
        Me.ButtonRefreshPorts.Location = New System.Drawing.Point(127, 56)
        Me.ButtonRefreshPorts.Name = "ButtonRefreshPorts"
        Me.ButtonRefreshPorts.Size = New System.Drawing.Size(26, 26)
        Me.ButtonRefreshPorts.TabIndex = 21
        Me.ButtonRefreshPorts.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(23, 489)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 37
        Me.Label8.Text = "Label8"
        '
        'FormSerialWatchDecoder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 671)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ButtonContinue)
        Me.Controls.Add(Me.ButtonSettings)
        Me.Controls.Add(Me.ButtonLicense)
        Me.Controls.Add(Me.LabelLicese)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ButtonExit)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ButtonMCUrestart)
        Me.Controls.Add(Me.ButtonMCUSRdecoder)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ButtonRefreshPorts)
        Me.Controls.Add(Me.ButtonAPPrestart)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ButtonAbout)
        Me.Controls.Add(Me.ComboBoxPortNames)
        Me.Controls.Add(Me.Label_Exception_Message)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.ButtonPause)
        Me.Controls.Add(Me.ButtonAdvMonitor)
        Me.Controls.Add(Me.MenuStrip1)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FormSerialWatchDecoder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Serial Watch Decoder"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ComboBoxPortNames As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents SerialPort As System.IO.Ports.SerialPort
    Friend WithEvents Panel1 As Panel
    Friend WithEvents ButtonPause As Button
    Friend WithEvents ButtonSettings As Button
    Friend WithEvents ButtonAdvMonitor As Button
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents ButtonAPPrestart As Button
    Friend WithEvents ButtonContinue As Button
    Friend WithEvents ButtonRefreshPorts As Button
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label_Exception_Message As Label
    Friend WithEvents ButtonAbout As Button
    Friend WithEvents Label4 As Label
    Friend WithEvents VScrollBar1 As VScrollBar
    Friend WithEvents Panel2 As Panel
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents ButtonMCUSRdecoder As Button
    Friend WithEvents ButtonMCUrestart As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents ButtonExit As Button
End Class
