<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FormResetCauseDecoder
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CheckMCUSR3 = New System.Windows.Forms.CheckBox()
        Me.CheckMCUSR2 = New System.Windows.Forms.CheckBox()
        Me.CheckMCUSR1 = New System.Windows.Forms.CheckBox()
        Me.CheckMCUSR0 = New System.Windows.Forms.CheckBox()
        Me.TextMCUSR = New System.Windows.Forms.TextBox()
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DirectoryEntry1 = New System.DirectoryServices.DirectoryEntry()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.LinkLabel3)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CheckMCUSR3)
        Me.GroupBox1.Controls.Add(Me.LinkLabel1)
        Me.GroupBox1.Controls.Add(Me.LinkLabel2)
        Me.GroupBox1.Controls.Add(Me.CheckMCUSR2)
        Me.GroupBox1.Controls.Add(Me.CheckMCUSR1)
        Me.GroupBox1.Controls.Add(Me.CheckMCUSR0)
        Me.GroupBox1.Controls.Add(Me.TextMCUSR)
        Me.GroupBox1.Location = New System.Drawing.Point(9, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox1.Size = New System.Drawing.Size(365, 374)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "MCU: AVR micro ATmega328P"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(122, 111)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(102, 13)
        Me.Label14.TabIndex = 57
        Me.Label14.Text = "MCUSR value (dec)"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(268, 13)
        Me.Label1.TabIndex = 56
        Me.Label1.Text = "MCU Status Register (MCUSR) - ATmega328P"
        '
        'CheckMCUSR3
        '
        Me.CheckMCUSR3.AutoSize = True
        Me.CheckMCUSR3.Location = New System.Drawing.Point(22, 212)
        Me.CheckMCUSR3.Name = "CheckMCUSR3"
        Me.CheckMCUSR3.Size = New System.Drawing.Size(239, 17)
        Me.CheckMCUSR3.TabIndex = 55
        Me.CheckMCUSR3.Text = "Bit 3 = WDRF: Watchdog System Reset Flag"
        Me.CheckMCUSR3.UseVisualStyleBackColor = True
        '
        'CheckMCUSR2
        '
        Me.CheckMCUSR2.AutoSize = True
        Me.CheckMCUSR2.Location = New System.Drawing.Point(22, 189)
        Me.CheckMCUSR2.Name = "CheckMCUSR2"
        Me.CheckMCUSR2.Size = New System.Drawing.Size(196, 17)
        Me.CheckMCUSR2.TabIndex = 54
        Me.CheckMCUSR2.Text = "Bit 2 = BORF: Brown-out Reset Flag"
        Me.CheckMCUSR2.UseVisualStyleBackColor = True
        '
        'CheckMCUSR1
        '
        Me.CheckMCUSR1.AutoSize = True
        Me.CheckMCUSR1.Location = New System.Drawing.Point(22, 165)
        Me.CheckMCUSR1.Name = "CheckMCUSR1"
        Me.CheckMCUSR1.Size = New System.Drawing.Size(192, 17)
        Me.CheckMCUSR1.TabIndex = 53
        Me.CheckMCUSR1.Text = "Bit 1 = EXTRF: External Reset Flag"
        Me.CheckMCUSR1.UseVisualStyleBackColor = True
        '
        'CheckMCUSR0
        '
        Me.CheckMCUSR0.AutoSize = True
        Me.CheckMCUSR0.Location = New System.Drawing.Point(22, 142)
        Me.CheckMCUSR0.Name = "CheckMCUSR0"
        Me.CheckMCUSR0.Size = New System.Drawing.Size(193, 17)
        Me.CheckMCUSR0.TabIndex = 52
        Me.CheckMCUSR0.Text = "Bit 0 = PORF: Power-on Reset Flag"
        Me.CheckMCUSR0.UseVisualStyleBackColor = True
        '
        'TextMCUSR
        '
        Me.TextMCUSR.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.TextMCUSR.Location = New System.Drawing.Point(20, 108)
        Me.TextMCUSR.Name = "TextMCUSR"
        Me.TextMCUSR.Size = New System.Drawing.Size(80, 20)
        Me.TextMCUSR.TabIndex = 51
        Me.TextMCUSR.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(650, 399)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(100, 30)
        Me.ButtonClose.TabIndex = 12
        Me.ButtonClose.Text = "Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(225, 13)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "MCUSR tells the last reset reason of AVR mcu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(21, 344)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(183, 13)
        Me.LinkLabel1.TabIndex = 14
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "https://github.com/Optiboot/optiboot"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Location = New System.Drawing.Point(21, 308)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(194, 13)
        Me.LinkLabel2.TabIndex = 15
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "https://github.com/MCUdude/MiniCore"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 305)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(96, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "option 1 (preferred)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(21, 341)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "option 2"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Location = New System.Drawing.Point(385, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.GroupBox2.Size = New System.Drawing.Size(365, 374)
        Me.GroupBox2.TabIndex = 57
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "MCU: Espressif ESP8266"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 269)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(146, 13)
        Me.Label13.TabIndex = 64
        Me.Label13.Text = "**: GPIO status won’t change"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 226)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(265, 13)
        Me.Label12.TabIndex = 63
        Me.Label12.Text = "06 = REASON_EXT_SYS_RST - external system reset"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 200)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(321, 13)
        Me.Label11.TabIndex = 62
        Me.Label11.Text = "05 =REASON_DEEP_SLEEP_AWAKE - wake up from deep-sleep"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 174)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(329, 13)
        Me.Label10.TabIndex = 61
        Me.Label10.Text = "04 = REASON_SOFT_RESTART - software restart, system restart **"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 148)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(309, 13)
        Me.Label9.TabIndex = 60
        Me.Label9.Text = "03 = REASON_SOFT_WDT_RST - software watch dog reset **"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 122)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(263, 13)
        Me.Label8.TabIndex = 59
        Me.Label8.Text = "02 = REASON_EXCEPTION_RST - exception reset **"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 96)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(268, 13)
        Me.Label7.TabIndex = 58
        Me.Label7.Text = "01 = REASON_WDT_RST - hardware watch dog reset"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 70)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(295, 13)
        Me.Label6.TabIndex = 57
        Me.Label6.Text = "00 = REASON_DEFAULT_RST - normal startup by power on"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(12, 31)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(186, 13)
        Me.Label5.TabIndex = 56
        Me.Label5.Text = "Enum Reset Reason - ESP8266"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Location = New System.Drawing.Point(21, 70)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(225, 13)
        Me.LinkLabel3.TabIndex = 58
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "https://microchipdeveloper.com/8avr:avrreset"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 259)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(259, 26)
        Me.Label15.TabIndex = 58
        Me.Label15.Text = "For UNO R3 using Atmega328P is mandatory to burn " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "a bootloader that pr" &
    "eserves MCUSR information"
        '
        'FormResetCauseDecoder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(760, 441)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormResetCauseDecoder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reset Cause Decoder"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents CheckMCUSR3 As CheckBox
    Friend WithEvents CheckMCUSR2 As CheckBox
    Friend WithEvents CheckMCUSR1 As CheckBox
    Friend WithEvents CheckMCUSR0 As CheckBox
    Friend WithEvents TextMCUSR As TextBox
    Friend WithEvents ButtonClose As Button
    Friend WithEvents Label2 As Label
    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents LinkLabel2 As LinkLabel
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents DirectoryEntry1 As DirectoryServices.DirectoryEntry
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents LinkLabel3 As LinkLabel
End Class
