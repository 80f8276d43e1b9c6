<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormSettings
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ComboBoxBaudRate = New System.Windows.Forms.ComboBox()
        Me.ButtonOk = New System.Windows.Forms.Button()
        Me.ButtonCancel = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.TextBoxTimeContinue = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ComboBoxUpdateInterval = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxTimeoutStreamNotDetected = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonRestoreRxIDs = New System.Windows.Forms.Button()
        Me.TextBoxRxIDFloat = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDInt = New System.Windows.Forms.TextBox()
        Me.TextBoxRxIDBool = New System.Windows.Forms.TextBox()
        Me.TextBoxRxIDEnd = New System.Windows.Forms.TextBox()
        Me.TextBoxRxIDStart = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBoxRxIDCharErrValue = New System.Windows.Forms.TextBox()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDCharErrExceed = New System.Windows.Forms.TextBox()
        Me.TextBoxRxIDCharErrName = New System.Windows.Forms.TextBox()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDChar = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDEmptySpace = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDFieldSeparator = New System.Windows.Forms.TextBox()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDCodeSeparator = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDTextErrValue = New System.Windows.Forms.TextBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDTextErrExceed = New System.Windows.Forms.TextBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDText = New System.Windows.Forms.TextBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDFlashStringErrValue = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDFlashStringErrExceed = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDFlashStringErrName = New System.Windows.Forms.TextBox()
        Me.TextBoxRxIDFlashString = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDACharErrValue = New System.Windows.Forms.TextBox()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDUnsignedLongErrExceed = New System.Windows.Forms.TextBox()
        Me.TextBoxRxIDUnsignedLongErrName = New System.Windows.Forms.TextBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDUnsignedLong = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDLongErrExceed = New System.Windows.Forms.TextBox()
        Me.TextBoxRxIDLongErrName = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDLong = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDUnsignedIntErrExceed = New System.Windows.Forms.TextBox()
        Me.TextBoxRxIDUnsignedIntErrName = New System.Windows.Forms.TextBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDUnsignedInt = New System.Windows.Forms.TextBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDGlobal = New System.Windows.Forms.TextBox()
        Me.TextBoxRxIDACharErrExceed = New System.Windows.Forms.TextBox()
        Me.TextBoxRxIDByteErrExceed = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDACharErrName = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDAChar = New System.Windows.Forms.TextBox()
        Me.TextBoxRxIDByteErrName = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDByte = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TextBoxRxIDFloatErrExceed = New System.Windows.Forms.TextBox()
        Me.TextBoxRxIDIntErrExceed = New System.Windows.Forms.TextBox()
        Me.TextBoxRxIDBoolErrExceed = New System.Windows.Forms.TextBox()
        Me.TextBoxRxIDFloatErrName = New System.Windows.Forms.TextBox()
        Me.TextBoxRxIDIntErrName = New System.Windows.Forms.TextBox()
        Me.TextBoxRxIDBoolErrName = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TextBoxTxIDFieldSeparator = New System.Windows.Forms.TextBox()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.TextBoxTxIDChar = New System.Windows.Forms.TextBox()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.TextBoxTxIDUnsignedLong = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.TextBoxTxIDLong = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TextBoxTxIDUnsignedInt = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.TextBoxTxIDAChar = New System.Windows.Forms.TextBox()
        Me.TextBoxTxIDFloat = New System.Windows.Forms.TextBox()
        Me.TextBoxTxIDInt = New System.Windows.Forms.TextBox()
        Me.TextBoxTxIDByte = New System.Windows.Forms.TextBox()
        Me.TextBoxTxIDBool = New System.Windows.Forms.TextBox()
        Me.TextBoxTxIDEnd = New System.Windows.Forms.TextBox()
        Me.TextBoxTxIDStart = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ButtonSaveToFile = New System.Windows.Forms.Button()
        Me.ButtonLoadFromFile = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Baud Rate"
        '
        'ComboBoxBaudRate
        '
        Me.ComboBoxBaudRate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxBaudRate.FormattingEnabled = True
        Me.ComboBoxBaudRate.Location = New System.Drawing.Point(174, 19)
        Me.ComboBoxBaudRate.Name = "ComboBoxBaudRate"
        Me.ComboBoxBaudRate.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxBaudRate.TabIndex = 1
        '
        'ButtonOk
        '
        Me.ButtonOk.Location = New System.Drawing.Point(213, 629)
        Me.ButtonOk.Name = "ButtonOk"
        Me.ButtonOk.Size = New System.Drawing.Size(110, 35)
        Me.ButtonOk.TabIndex = 80
        Me.ButtonOk.Text = "OK"
        Me.ButtonOk.UseVisualStyleBackColor = True
        '
        'ButtonCancel
        '
        Me.ButtonCancel.Location = New System.Drawing.Point(909, 631)
        Me.ButtonCancel.Name = "ButtonCancel"
        Me.ButtonCancel.Size = New System.Drawing.Size(110, 35)
        Me.ButtonCancel.TabIndex = 84
        Me.ButtonCancel.Text = "Cancel"
        Me.ButtonCancel.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(18, 21)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(173, 17)
        Me.CheckBox1.TabIndex = 4
        Me.CheckBox1.Text = "Automatic continue after pause"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'TextBoxTimeContinue
        '
        Me.TextBoxTimeContinue.Location = New System.Drawing.Point(213, 42)
        Me.TextBoxTimeContinue.Name = "TextBoxTimeContinue"
        Me.TextBoxTimeContinue.Size = New System.Drawing.Size(85, 20)
        Me.TextBoxTimeContinue.TabIndex = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.TextBoxTimeContinue)
        Me.GroupBox1.Controls.Add(Me.CheckBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(643, 7)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(610, 75)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Automatic unpause options"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 46)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(166, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Time to continue application [sec]"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.ComboBoxUpdateInterval)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.TextBoxTimeoutStreamNotDetected)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.ComboBoxBaudRate)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 7)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(610, 75)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Stream decoder options"
        '
        'ComboBoxUpdateInterval
        '
        Me.ComboBoxUpdateInterval.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxUpdateInterval.FormattingEnabled = True
        Me.ComboBoxUpdateInterval.Location = New System.Drawing.Point(174, 42)
        Me.ComboBoxUpdateInterval.Name = "ComboBoxUpdateInterval"
        Me.ComboBoxUpdateInterval.Size = New System.Drawing.Size(121, 21)
        Me.ComboBoxUpdateInterval.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 46)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(102, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Update Interval [ms]"
        '
        'TextBoxTimeoutStreamNotDetected
        '
        Me.TextBoxTimeoutStreamNotDetected.Location = New System.Drawing.Point(516, 19)
        Me.TextBoxTimeoutStreamNotDetected.Name = "TextBoxTimeoutStreamNotDetected"
        Me.TextBoxTimeoutStreamNotDetected.Size = New System.Drawing.Size(85, 20)
        Me.TextBoxTimeoutStreamNotDetected.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(318, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Timeout stream not detected [sec]"
        '
        'ButtonRestoreRxIDs
        '
        Me.ButtonRestoreRxIDs.Location = New System.Drawing.Point(735, 629)
        Me.ButtonRestoreRxIDs.Name = "ButtonRestoreRxIDs"
        Me.ButtonRestoreRxIDs.Size = New System.Drawing.Size(110, 35)
        Me.ButtonRestoreRxIDs.TabIndex = 83
        Me.ButtonRestoreRxIDs.Text = "Restore Default"
        Me.ButtonRestoreRxIDs.UseVisualStyleBackColor = True
        '
        'TextBoxRxIDFloat
        '
        Me.TextBoxRxIDFloat.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDFloat.Location = New System.Drawing.Point(803, 21)
        Me.TextBoxRxIDFloat.MaxLength = 3
        Me.TextBoxRxIDFloat.Name = "TextBoxRxIDFloat"
        Me.TextBoxRxIDFloat.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDFloat.TabIndex = 34
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(627, 25)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "ID FLOAT"
        '
        'TextBoxRxIDInt
        '
        Me.TextBoxRxIDInt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDInt.Location = New System.Drawing.Point(499, 21)
        Me.TextBoxRxIDInt.MaxLength = 3
        Me.TextBoxRxIDInt.Name = "TextBoxRxIDInt"
        Me.TextBoxRxIDInt.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDInt.TabIndex = 22
        '
        'TextBoxRxIDBool
        '
        Me.TextBoxRxIDBool.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDBool.Location = New System.Drawing.Point(171, 204)
        Me.TextBoxRxIDBool.MaxLength = 3
        Me.TextBoxRxIDBool.Name = "TextBoxRxIDBool"
        Me.TextBoxRxIDBool.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDBool.TabIndex = 16
        '
        'TextBoxRxIDEnd
        '
        Me.TextBoxRxIDEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDEnd.Location = New System.Drawing.Point(171, 43)
        Me.TextBoxRxIDEnd.MaxLength = 5
        Me.TextBoxRxIDEnd.Name = "TextBoxRxIDEnd"
        Me.TextBoxRxIDEnd.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDEnd.TabIndex = 11
        '
        'TextBoxRxIDStart
        '
        Me.TextBoxRxIDStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDStart.Location = New System.Drawing.Point(171, 22)
        Me.TextBoxRxIDStart.MaxLength = 5
        Me.TextBoxRxIDStart.Name = "TextBoxRxIDStart"
        Me.TextBoxRxIDStart.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDStart.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(301, 25)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "ID INT"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(15, 208)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "ID BOOL"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 47)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 19
        Me.Label6.Text = "ID END"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(15, 26)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(57, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "ID START"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDCharErrValue)
        Me.GroupBox3.Controls.Add(Me.Label58)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDCharErrExceed)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDCharErrName)
        Me.GroupBox3.Controls.Add(Me.Label53)
        Me.GroupBox3.Controls.Add(Me.Label54)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDChar)
        Me.GroupBox3.Controls.Add(Me.Label55)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDEmptySpace)
        Me.GroupBox3.Controls.Add(Me.Label50)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDFieldSeparator)
        Me.GroupBox3.Controls.Add(Me.Label51)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDCodeSeparator)
        Me.GroupBox3.Controls.Add(Me.Label52)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDTextErrValue)
        Me.GroupBox3.Controls.Add(Me.Label47)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDTextErrExceed)
        Me.GroupBox3.Controls.Add(Me.Label48)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDText)
        Me.GroupBox3.Controls.Add(Me.Label49)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDFlashStringErrValue)
        Me.GroupBox3.Controls.Add(Me.Label43)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDFlashStringErrExceed)
        Me.GroupBox3.Controls.Add(Me.Label44)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDFlashStringErrName)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDFlashString)
        Me.GroupBox3.Controls.Add(Me.Label45)
        Me.GroupBox3.Controls.Add(Me.Label46)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDACharErrValue)
        Me.GroupBox3.Controls.Add(Me.Label42)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDUnsignedLongErrExceed)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDUnsignedLongErrName)
        Me.GroupBox3.Controls.Add(Me.Label39)
        Me.GroupBox3.Controls.Add(Me.Label40)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDUnsignedLong)
        Me.GroupBox3.Controls.Add(Me.Label41)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDLongErrExceed)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDLongErrName)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.Label37)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDLong)
        Me.GroupBox3.Controls.Add(Me.Label38)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDUnsignedIntErrExceed)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDUnsignedIntErrName)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDUnsignedInt)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDGlobal)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDACharErrExceed)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDByteErrExceed)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDACharErrName)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDAChar)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDByteErrName)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDByte)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDFloatErrExceed)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDIntErrExceed)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDBoolErrExceed)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDFloatErrName)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDIntErrName)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDBoolErrName)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDFloat)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDInt)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDStart)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDBool)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.TextBoxRxIDEnd)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 91)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1240, 398)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Stream Rx identifiers (IDE -> PC)"
        '
        'TextBoxRxIDCharErrValue
        '
        Me.TextBoxRxIDCharErrValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDCharErrValue.Location = New System.Drawing.Point(803, 176)
        Me.TextBoxRxIDCharErrValue.MaxLength = 3
        Me.TextBoxRxIDCharErrValue.Name = "TextBoxRxIDCharErrValue"
        Me.TextBoxRxIDCharErrValue.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDCharErrValue.TabIndex = 40
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(630, 179)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(131, 13)
        Me.Label58.TabIndex = 103
        Me.Label58.Text = "ID CHAR ERROR VALUE"
        '
        'TextBoxRxIDCharErrExceed
        '
        Me.TextBoxRxIDCharErrExceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDCharErrExceed.Location = New System.Drawing.Point(803, 155)
        Me.TextBoxRxIDCharErrExceed.MaxLength = 3
        Me.TextBoxRxIDCharErrExceed.Name = "TextBoxRxIDCharErrExceed"
        Me.TextBoxRxIDCharErrExceed.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDCharErrExceed.TabIndex = 39
        '
        'TextBoxRxIDCharErrName
        '
        Me.TextBoxRxIDCharErrName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDCharErrName.Location = New System.Drawing.Point(803, 134)
        Me.TextBoxRxIDCharErrName.MaxLength = 3
        Me.TextBoxRxIDCharErrName.Name = "TextBoxRxIDCharErrName"
        Me.TextBoxRxIDCharErrName.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDCharErrName.TabIndex = 38
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(630, 159)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(112, 13)
        Me.Label53.TabIndex = 100
        Me.Label53.Text = "ID CHAR EXCEEDED"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(630, 138)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(127, 13)
        Me.Label54.TabIndex = 99
        Me.Label54.Text = "ID CHAR ERROR NAME"
        '
        'TextBoxRxIDChar
        '
        Me.TextBoxRxIDChar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDChar.Location = New System.Drawing.Point(803, 113)
        Me.TextBoxRxIDChar.MaxLength = 3
        Me.TextBoxRxIDChar.Name = "TextBoxRxIDChar"
        Me.TextBoxRxIDChar.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDChar.TabIndex = 37
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(630, 117)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(51, 13)
        Me.Label55.TabIndex = 97
        Me.Label55.Text = "ID CHAR"
        '
        'TextBoxRxIDEmptySpace
        '
        Me.TextBoxRxIDEmptySpace.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDEmptySpace.Location = New System.Drawing.Point(171, 134)
        Me.TextBoxRxIDEmptySpace.MaxLength = 1
        Me.TextBoxRxIDEmptySpace.Name = "TextBoxRxIDEmptySpace"
        Me.TextBoxRxIDEmptySpace.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDEmptySpace.TabIndex = 15
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(15, 68)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(120, 13)
        Me.Label50.TabIndex = 91
        Me.Label50.Text = "ID FIELD SEPARATOR"
        '
        'TextBoxRxIDFieldSeparator
        '
        Me.TextBoxRxIDFieldSeparator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDFieldSeparator.Location = New System.Drawing.Point(171, 64)
        Me.TextBoxRxIDFieldSeparator.MaxLength = 1
        Me.TextBoxRxIDFieldSeparator.Name = "TextBoxRxIDFieldSeparator"
        Me.TextBoxRxIDFieldSeparator.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDFieldSeparator.TabIndex = 12
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(15, 89)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(120, 13)
        Me.Label51.TabIndex = 92
        Me.Label51.Text = "ID CODE SEPARATOR"
        '
        'TextBoxRxIDCodeSeparator
        '
        Me.TextBoxRxIDCodeSeparator.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDCodeSeparator.Location = New System.Drawing.Point(171, 85)
        Me.TextBoxRxIDCodeSeparator.MaxLength = 1
        Me.TextBoxRxIDCodeSeparator.Name = "TextBoxRxIDCodeSeparator"
        Me.TextBoxRxIDCodeSeparator.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDCodeSeparator.TabIndex = 13
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(15, 138)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(96, 13)
        Me.Label52.TabIndex = 95
        Me.Label52.Text = "ID EMPTY SPACE"
        '
        'TextBoxRxIDTextErrValue
        '
        Me.TextBoxRxIDTextErrValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDTextErrValue.Location = New System.Drawing.Point(1156, 155)
        Me.TextBoxRxIDTextErrValue.MaxLength = 3
        Me.TextBoxRxIDTextErrValue.Name = "TextBoxRxIDTextErrValue"
        Me.TextBoxRxIDTextErrValue.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDTextErrValue.TabIndex = 51
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(932, 159)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(129, 13)
        Me.Label47.TabIndex = 89
        Me.Label47.Text = "ID TEXT ERROR VALUE"
        '
        'TextBoxRxIDTextErrExceed
        '
        Me.TextBoxRxIDTextErrExceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDTextErrExceed.Location = New System.Drawing.Point(1156, 134)
        Me.TextBoxRxIDTextErrExceed.MaxLength = 3
        Me.TextBoxRxIDTextErrExceed.Name = "TextBoxRxIDTextErrExceed"
        Me.TextBoxRxIDTextErrExceed.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDTextErrExceed.TabIndex = 50
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(932, 117)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(49, 13)
        Me.Label48.TabIndex = 83
        Me.Label48.Text = "ID TEXT"
        '
        'TextBoxRxIDText
        '
        Me.TextBoxRxIDText.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDText.Location = New System.Drawing.Point(1156, 113)
        Me.TextBoxRxIDText.MaxLength = 3
        Me.TextBoxRxIDText.Name = "TextBoxRxIDText"
        Me.TextBoxRxIDText.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDText.TabIndex = 49
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(932, 138)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(110, 13)
        Me.Label49.TabIndex = 86
        Me.Label49.Text = "ID TEXT EXCEEDED"
        '
        'TextBoxRxIDFlashStringErrValue
        '
        Me.TextBoxRxIDFlashStringErrValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDFlashStringErrValue.Location = New System.Drawing.Point(1156, 84)
        Me.TextBoxRxIDFlashStringErrValue.MaxLength = 3
        Me.TextBoxRxIDFlashStringErrValue.Name = "TextBoxRxIDFlashStringErrValue"
        Me.TextBoxRxIDFlashStringErrValue.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDFlashStringErrValue.TabIndex = 48
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(932, 88)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(176, 13)
        Me.Label43.TabIndex = 81
        Me.Label43.Text = "ID FLASHSTRING ERROR VALUE"
        '
        'TextBoxRxIDFlashStringErrExceed
        '
        Me.TextBoxRxIDFlashStringErrExceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDFlashStringErrExceed.Location = New System.Drawing.Point(1156, 63)
        Me.TextBoxRxIDFlashStringErrExceed.MaxLength = 3
        Me.TextBoxRxIDFlashStringErrExceed.Name = "TextBoxRxIDFlashStringErrExceed"
        Me.TextBoxRxIDFlashStringErrExceed.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDFlashStringErrExceed.TabIndex = 47
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(932, 25)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(96, 13)
        Me.Label44.TabIndex = 75
        Me.Label44.Text = "ID FLASHSTRING"
        '
        'TextBoxRxIDFlashStringErrName
        '
        Me.TextBoxRxIDFlashStringErrName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDFlashStringErrName.Location = New System.Drawing.Point(1156, 42)
        Me.TextBoxRxIDFlashStringErrName.MaxLength = 3
        Me.TextBoxRxIDFlashStringErrName.Name = "TextBoxRxIDFlashStringErrName"
        Me.TextBoxRxIDFlashStringErrName.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDFlashStringErrName.TabIndex = 46
        '
        'TextBoxRxIDFlashString
        '
        Me.TextBoxRxIDFlashString.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDFlashString.Location = New System.Drawing.Point(1156, 21)
        Me.TextBoxRxIDFlashString.MaxLength = 3
        Me.TextBoxRxIDFlashString.Name = "TextBoxRxIDFlashString"
        Me.TextBoxRxIDFlashString.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDFlashString.TabIndex = 45
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(932, 67)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(157, 13)
        Me.Label45.TabIndex = 78
        Me.Label45.Text = "ID FLASHSTRING EXCEEDED"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(932, 46)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(172, 13)
        Me.Label46.TabIndex = 77
        Me.Label46.Text = "ID FLASHSTRING ERROR NAME"
        '
        'TextBoxRxIDACharErrValue
        '
        Me.TextBoxRxIDACharErrValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDACharErrValue.Location = New System.Drawing.Point(803, 267)
        Me.TextBoxRxIDACharErrValue.MaxLength = 3
        Me.TextBoxRxIDACharErrValue.Name = "TextBoxRxIDACharErrValue"
        Me.TextBoxRxIDACharErrValue.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDACharErrValue.TabIndex = 44
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(630, 270)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(138, 13)
        Me.Label42.TabIndex = 73
        Me.Label42.Text = "ID ACHAR ERROR VALUE"
        '
        'TextBoxRxIDUnsignedLongErrExceed
        '
        Me.TextBoxRxIDUnsignedLongErrExceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDUnsignedLongErrExceed.Location = New System.Drawing.Point(499, 333)
        Me.TextBoxRxIDUnsignedLongErrExceed.MaxLength = 3
        Me.TextBoxRxIDUnsignedLongErrExceed.Name = "TextBoxRxIDUnsignedLongErrExceed"
        Me.TextBoxRxIDUnsignedLongErrExceed.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDUnsignedLongErrExceed.TabIndex = 33
        '
        'TextBoxRxIDUnsignedLongErrName
        '
        Me.TextBoxRxIDUnsignedLongErrName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDUnsignedLongErrName.Location = New System.Drawing.Point(499, 312)
        Me.TextBoxRxIDUnsignedLongErrName.MaxLength = 3
        Me.TextBoxRxIDUnsignedLongErrName.Name = "TextBoxRxIDUnsignedLongErrName"
        Me.TextBoxRxIDUnsignedLongErrName.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDUnsignedLongErrName.TabIndex = 32
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(301, 337)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(172, 13)
        Me.Label39.TabIndex = 70
        Me.Label39.Text = "ID UNSIGNED LONG EXCEEDED"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(301, 316)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(190, 13)
        Me.Label40.TabIndex = 69
        Me.Label40.Text = "ID UNSIGNED LONG ERROR NAME "
        '
        'TextBoxRxIDUnsignedLong
        '
        Me.TextBoxRxIDUnsignedLong.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDUnsignedLong.Location = New System.Drawing.Point(499, 291)
        Me.TextBoxRxIDUnsignedLong.MaxLength = 3
        Me.TextBoxRxIDUnsignedLong.Name = "TextBoxRxIDUnsignedLong"
        Me.TextBoxRxIDUnsignedLong.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDUnsignedLong.TabIndex = 31
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(301, 295)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(111, 13)
        Me.Label41.TabIndex = 67
        Me.Label41.Text = "ID UNSIGNED LONG"
        '
        'TextBoxRxIDLongErrExceed
        '
        Me.TextBoxRxIDLongErrExceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDLongErrExceed.Location = New System.Drawing.Point(499, 246)
        Me.TextBoxRxIDLongErrExceed.MaxLength = 3
        Me.TextBoxRxIDLongErrExceed.Name = "TextBoxRxIDLongErrExceed"
        Me.TextBoxRxIDLongErrExceed.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDLongErrExceed.TabIndex = 30
        '
        'TextBoxRxIDLongErrName
        '
        Me.TextBoxRxIDLongErrName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDLongErrName.Location = New System.Drawing.Point(499, 225)
        Me.TextBoxRxIDLongErrName.MaxLength = 3
        Me.TextBoxRxIDLongErrName.Name = "TextBoxRxIDLongErrName"
        Me.TextBoxRxIDLongErrName.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDLongErrName.TabIndex = 29
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(301, 250)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(112, 13)
        Me.Label36.TabIndex = 64
        Me.Label36.Text = "ID LONG EXCEEDED"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(301, 229)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(130, 13)
        Me.Label37.TabIndex = 63
        Me.Label37.Text = "ID LONG ERROR NAME "
        '
        'TextBoxRxIDLong
        '
        Me.TextBoxRxIDLong.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDLong.Location = New System.Drawing.Point(499, 204)
        Me.TextBoxRxIDLong.MaxLength = 3
        Me.TextBoxRxIDLong.Name = "TextBoxRxIDLong"
        Me.TextBoxRxIDLong.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDLong.TabIndex = 28
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(301, 208)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(51, 13)
        Me.Label38.TabIndex = 61
        Me.Label38.Text = "ID LONG"
        '
        'TextBoxRxIDUnsignedIntErrExceed
        '
        Me.TextBoxRxIDUnsignedIntErrExceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDUnsignedIntErrExceed.Location = New System.Drawing.Point(499, 155)
        Me.TextBoxRxIDUnsignedIntErrExceed.MaxLength = 3
        Me.TextBoxRxIDUnsignedIntErrExceed.Name = "TextBoxRxIDUnsignedIntErrExceed"
        Me.TextBoxRxIDUnsignedIntErrExceed.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDUnsignedIntErrExceed.TabIndex = 27
        '
        'TextBoxRxIDUnsignedIntErrName
        '
        Me.TextBoxRxIDUnsignedIntErrName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDUnsignedIntErrName.Location = New System.Drawing.Point(499, 134)
        Me.TextBoxRxIDUnsignedIntErrName.MaxLength = 3
        Me.TextBoxRxIDUnsignedIntErrName.Name = "TextBoxRxIDUnsignedIntErrName"
        Me.TextBoxRxIDUnsignedIntErrName.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDUnsignedIntErrName.TabIndex = 26
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(301, 159)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(160, 13)
        Me.Label33.TabIndex = 58
        Me.Label33.Text = "ID UNSIGNED INT EXCEEDED"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(301, 138)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(178, 13)
        Me.Label34.TabIndex = 57
        Me.Label34.Text = "ID UNSIGNED INT ERROR NAME "
        '
        'TextBoxRxIDUnsignedInt
        '
        Me.TextBoxRxIDUnsignedInt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDUnsignedInt.Location = New System.Drawing.Point(499, 113)
        Me.TextBoxRxIDUnsignedInt.MaxLength = 3
        Me.TextBoxRxIDUnsignedInt.Name = "TextBoxRxIDUnsignedInt"
        Me.TextBoxRxIDUnsignedInt.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDUnsignedInt.TabIndex = 25
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(301, 117)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(99, 13)
        Me.Label35.TabIndex = 55
        Me.Label35.Text = "ID UNSIGNED INT"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(15, 117)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(63, 13)
        Me.Label32.TabIndex = 53
        Me.Label32.Text = "ID GLOBAL"
        '
        'TextBoxRxIDGlobal
        '
        Me.TextBoxRxIDGlobal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDGlobal.Location = New System.Drawing.Point(171, 113)
        Me.TextBoxRxIDGlobal.MaxLength = 3
        Me.TextBoxRxIDGlobal.Name = "TextBoxRxIDGlobal"
        Me.TextBoxRxIDGlobal.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDGlobal.TabIndex = 14
        '
        'TextBoxRxIDACharErrExceed
        '
        Me.TextBoxRxIDACharErrExceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDACharErrExceed.Location = New System.Drawing.Point(803, 246)
        Me.TextBoxRxIDACharErrExceed.MaxLength = 3
        Me.TextBoxRxIDACharErrExceed.Name = "TextBoxRxIDACharErrExceed"
        Me.TextBoxRxIDACharErrExceed.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDACharErrExceed.TabIndex = 43
        '
        'TextBoxRxIDByteErrExceed
        '
        Me.TextBoxRxIDByteErrExceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDByteErrExceed.Location = New System.Drawing.Point(171, 333)
        Me.TextBoxRxIDByteErrExceed.MaxLength = 3
        Me.TextBoxRxIDByteErrExceed.Name = "TextBoxRxIDByteErrExceed"
        Me.TextBoxRxIDByteErrExceed.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDByteErrExceed.TabIndex = 21
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(630, 208)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(58, 13)
        Me.Label21.TabIndex = 47
        Me.Label21.Text = "ID ACHAR"
        '
        'TextBoxRxIDACharErrName
        '
        Me.TextBoxRxIDACharErrName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDACharErrName.Location = New System.Drawing.Point(803, 225)
        Me.TextBoxRxIDACharErrName.MaxLength = 3
        Me.TextBoxRxIDACharErrName.Name = "TextBoxRxIDACharErrName"
        Me.TextBoxRxIDACharErrName.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDACharErrName.TabIndex = 42
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(15, 337)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(110, 13)
        Me.Label18.TabIndex = 45
        Me.Label18.Text = "ID BYTE EXCEEDED"
        '
        'TextBoxRxIDAChar
        '
        Me.TextBoxRxIDAChar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDAChar.Location = New System.Drawing.Point(803, 204)
        Me.TextBoxRxIDAChar.MaxLength = 3
        Me.TextBoxRxIDAChar.Name = "TextBoxRxIDAChar"
        Me.TextBoxRxIDAChar.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDAChar.TabIndex = 41
        '
        'TextBoxRxIDByteErrName
        '
        Me.TextBoxRxIDByteErrName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDByteErrName.Location = New System.Drawing.Point(171, 312)
        Me.TextBoxRxIDByteErrName.MaxLength = 3
        Me.TextBoxRxIDByteErrName.Name = "TextBoxRxIDByteErrName"
        Me.TextBoxRxIDByteErrName.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDByteErrName.TabIndex = 20
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(630, 250)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(119, 13)
        Me.Label19.TabIndex = 50
        Me.Label19.Text = "ID ACHAR EXCEEDED"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(15, 316)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(125, 13)
        Me.Label17.TabIndex = 43
        Me.Label17.Text = "ID BYTE ERROR NAME"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(630, 229)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(134, 13)
        Me.Label20.TabIndex = 49
        Me.Label20.Text = "ID ACHAR ERROR NAME"
        '
        'TextBoxRxIDByte
        '
        Me.TextBoxRxIDByte.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDByte.Location = New System.Drawing.Point(171, 291)
        Me.TextBoxRxIDByte.MaxLength = 3
        Me.TextBoxRxIDByte.Name = "TextBoxRxIDByte"
        Me.TextBoxRxIDByte.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDByte.TabIndex = 19
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(15, 295)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(49, 13)
        Me.Label16.TabIndex = 41
        Me.Label16.Text = "ID BYTE"
        '
        'TextBoxRxIDFloatErrExceed
        '
        Me.TextBoxRxIDFloatErrExceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDFloatErrExceed.Location = New System.Drawing.Point(803, 63)
        Me.TextBoxRxIDFloatErrExceed.MaxLength = 3
        Me.TextBoxRxIDFloatErrExceed.Name = "TextBoxRxIDFloatErrExceed"
        Me.TextBoxRxIDFloatErrExceed.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDFloatErrExceed.TabIndex = 36
        '
        'TextBoxRxIDIntErrExceed
        '
        Me.TextBoxRxIDIntErrExceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDIntErrExceed.Location = New System.Drawing.Point(499, 63)
        Me.TextBoxRxIDIntErrExceed.MaxLength = 3
        Me.TextBoxRxIDIntErrExceed.Name = "TextBoxRxIDIntErrExceed"
        Me.TextBoxRxIDIntErrExceed.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDIntErrExceed.TabIndex = 24
        '
        'TextBoxRxIDBoolErrExceed
        '
        Me.TextBoxRxIDBoolErrExceed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDBoolErrExceed.Location = New System.Drawing.Point(171, 246)
        Me.TextBoxRxIDBoolErrExceed.MaxLength = 3
        Me.TextBoxRxIDBoolErrExceed.Name = "TextBoxRxIDBoolErrExceed"
        Me.TextBoxRxIDBoolErrExceed.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDBoolErrExceed.TabIndex = 18
        '
        'TextBoxRxIDFloatErrName
        '
        Me.TextBoxRxIDFloatErrName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDFloatErrName.Location = New System.Drawing.Point(803, 42)
        Me.TextBoxRxIDFloatErrName.MaxLength = 3
        Me.TextBoxRxIDFloatErrName.Name = "TextBoxRxIDFloatErrName"
        Me.TextBoxRxIDFloatErrName.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDFloatErrName.TabIndex = 35
        '
        'TextBoxRxIDIntErrName
        '
        Me.TextBoxRxIDIntErrName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDIntErrName.Location = New System.Drawing.Point(499, 42)
        Me.TextBoxRxIDIntErrName.MaxLength = 3
        Me.TextBoxRxIDIntErrName.Name = "TextBoxRxIDIntErrName"
        Me.TextBoxRxIDIntErrName.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDIntErrName.TabIndex = 23
        '
        'TextBoxRxIDBoolErrName
        '
        Me.TextBoxRxIDBoolErrName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRxIDBoolErrName.Location = New System.Drawing.Point(171, 225)
        Me.TextBoxRxIDBoolErrName.MaxLength = 3
        Me.TextBoxRxIDBoolErrName.Name = "TextBoxRxIDBoolErrName"
        Me.TextBoxRxIDBoolErrName.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxRxIDBoolErrName.TabIndex = 17
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(627, 67)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(116, 13)
        Me.Label15.TabIndex = 34
        Me.Label15.Text = "ID FLOAT EXCEEDED"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(301, 67)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(100, 13)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "ID INT EXCEEDED"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(15, 250)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(111, 13)
        Me.Label13.TabIndex = 32
        Me.Label13.Text = "ID BOOL EXCEEDED"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(627, 46)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(131, 13)
        Me.Label12.TabIndex = 31
        Me.Label12.Text = "ID FLOAT ERROR NAME"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(301, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(118, 13)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "ID INT ERROR NAME "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(15, 229)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(126, 13)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "ID BOOL ERROR NAME"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TextBoxTxIDFieldSeparator)
        Me.GroupBox4.Controls.Add(Me.Label57)
        Me.GroupBox4.Controls.Add(Me.TextBoxTxIDChar)
        Me.GroupBox4.Controls.Add(Me.Label56)
        Me.GroupBox4.Controls.Add(Me.TextBoxTxIDUnsignedLong)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.TextBoxTxIDLong)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.TextBoxTxIDUnsignedInt)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.TextBoxTxIDAChar)
        Me.GroupBox4.Controls.Add(Me.TextBoxTxIDFloat)
        Me.GroupBox4.Controls.Add(Me.TextBoxTxIDInt)
        Me.GroupBox4.Controls.Add(Me.TextBoxTxIDByte)
        Me.GroupBox4.Controls.Add(Me.TextBoxTxIDBool)
        Me.GroupBox4.Controls.Add(Me.TextBoxTxIDEnd)
        Me.GroupBox4.Controls.Add(Me.TextBoxTxIDStart)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label22)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Location = New System.Drawing.Point(13, 503)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1239, 120)
        Me.GroupBox4.TabIndex = 17
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Stream Tx identifiers (PC -> IDE)"
        '
        'TextBoxTxIDFieldSeparator
        '
        Me.TextBoxTxIDFieldSeparator.Location = New System.Drawing.Point(179, 59)
        Me.TextBoxTxIDFieldSeparator.MaxLength = 1
        Me.TextBoxTxIDFieldSeparator.Name = "TextBoxTxIDFieldSeparator"
        Me.TextBoxTxIDFieldSeparator.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxTxIDFieldSeparator.TabIndex = 62
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(15, 63)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(120, 13)
        Me.Label57.TabIndex = 72
        Me.Label57.Text = "ID FIELD SEPARATOR"
        '
        'TextBoxTxIDChar
        '
        Me.TextBoxTxIDChar.Location = New System.Drawing.Point(1155, 38)
        Me.TextBoxTxIDChar.MaxLength = 1
        Me.TextBoxTxIDChar.Name = "TextBoxTxIDChar"
        Me.TextBoxTxIDChar.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxTxIDChar.TabIndex = 70
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(980, 42)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(51, 13)
        Me.Label56.TabIndex = 70
        Me.Label56.Text = "ID CHAR"
        '
        'TextBoxTxIDUnsignedLong
        '
        Me.TextBoxTxIDUnsignedLong.Location = New System.Drawing.Point(862, 59)
        Me.TextBoxTxIDUnsignedLong.MaxLength = 1
        Me.TextBoxTxIDUnsignedLong.Name = "TextBoxTxIDUnsignedLong"
        Me.TextBoxTxIDUnsignedLong.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxTxIDUnsignedLong.TabIndex = 68
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(673, 63)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(111, 13)
        Me.Label31.TabIndex = 68
        Me.Label31.Text = "ID UNSIGNED LONG"
        '
        'TextBoxTxIDLong
        '
        Me.TextBoxTxIDLong.Location = New System.Drawing.Point(862, 38)
        Me.TextBoxTxIDLong.MaxLength = 1
        Me.TextBoxTxIDLong.Name = "TextBoxTxIDLong"
        Me.TextBoxTxIDLong.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxTxIDLong.TabIndex = 67
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(673, 42)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(51, 13)
        Me.Label30.TabIndex = 66
        Me.Label30.Text = "ID LONG"
        '
        'TextBoxTxIDUnsignedInt
        '
        Me.TextBoxTxIDUnsignedInt.Location = New System.Drawing.Point(862, 17)
        Me.TextBoxTxIDUnsignedInt.MaxLength = 1
        Me.TextBoxTxIDUnsignedInt.Name = "TextBoxTxIDUnsignedInt"
        Me.TextBoxTxIDUnsignedInt.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxTxIDUnsignedInt.TabIndex = 66
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(673, 21)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(99, 13)
        Me.Label29.TabIndex = 64
        Me.Label29.Text = "ID UNSIGNED INT"
        '
        'TextBoxTxIDAChar
        '
        Me.TextBoxTxIDAChar.Location = New System.Drawing.Point(1155, 59)
        Me.TextBoxTxIDAChar.MaxLength = 1
        Me.TextBoxTxIDAChar.Name = "TextBoxTxIDAChar"
        Me.TextBoxTxIDAChar.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxTxIDAChar.TabIndex = 71
        '
        'TextBoxTxIDFloat
        '
        Me.TextBoxTxIDFloat.Location = New System.Drawing.Point(1155, 17)
        Me.TextBoxTxIDFloat.MaxLength = 1
        Me.TextBoxTxIDFloat.Name = "TextBoxTxIDFloat"
        Me.TextBoxTxIDFloat.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxTxIDFloat.TabIndex = 69
        '
        'TextBoxTxIDInt
        '
        Me.TextBoxTxIDInt.Location = New System.Drawing.Point(502, 59)
        Me.TextBoxTxIDInt.MaxLength = 1
        Me.TextBoxTxIDInt.Name = "TextBoxTxIDInt"
        Me.TextBoxTxIDInt.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxTxIDInt.TabIndex = 65
        '
        'TextBoxTxIDByte
        '
        Me.TextBoxTxIDByte.Location = New System.Drawing.Point(502, 38)
        Me.TextBoxTxIDByte.MaxLength = 1
        Me.TextBoxTxIDByte.Name = "TextBoxTxIDByte"
        Me.TextBoxTxIDByte.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxTxIDByte.TabIndex = 64
        '
        'TextBoxTxIDBool
        '
        Me.TextBoxTxIDBool.Location = New System.Drawing.Point(502, 17)
        Me.TextBoxTxIDBool.MaxLength = 1
        Me.TextBoxTxIDBool.Name = "TextBoxTxIDBool"
        Me.TextBoxTxIDBool.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxTxIDBool.TabIndex = 63
        '
        'TextBoxTxIDEnd
        '
        Me.TextBoxTxIDEnd.Location = New System.Drawing.Point(179, 38)
        Me.TextBoxTxIDEnd.MaxLength = 1
        Me.TextBoxTxIDEnd.Name = "TextBoxTxIDEnd"
        Me.TextBoxTxIDEnd.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxTxIDEnd.TabIndex = 61
        '
        'TextBoxTxIDStart
        '
        Me.TextBoxTxIDStart.Location = New System.Drawing.Point(179, 17)
        Me.TextBoxTxIDStart.MaxLength = 1
        Me.TextBoxTxIDStart.Name = "TextBoxTxIDStart"
        Me.TextBoxTxIDStart.Size = New System.Drawing.Size(70, 20)
        Me.TextBoxTxIDStart.TabIndex = 60
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(980, 63)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(58, 13)
        Me.Label24.TabIndex = 57
        Me.Label24.Text = "ID ACHAR"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(15, 42)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(44, 13)
        Me.Label23.TabIndex = 53
        Me.Label23.Text = "ID END"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(338, 42)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(49, 13)
        Me.Label25.TabIndex = 56
        Me.Label25.Text = "ID BYTE"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(15, 21)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(57, 13)
        Me.Label22.TabIndex = 53
        Me.Label22.Text = "ID START"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(980, 21)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(55, 13)
        Me.Label26.TabIndex = 55
        Me.Label26.Text = "ID FLOAT"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(338, 21)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(50, 13)
        Me.Label28.TabIndex = 53
        Me.Label28.Text = "ID BOOL"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(338, 63)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(39, 13)
        Me.Label27.TabIndex = 54
        Me.Label27.Text = "ID INT"
        '
        'ButtonSaveToFile
        '
        Me.ButtonSaveToFile.Location = New System.Drawing.Point(387, 629)
        Me.ButtonSaveToFile.Name = "ButtonSaveToFile"
        Me.ButtonSaveToFile.Size = New System.Drawing.Size(110, 35)
        Me.ButtonSaveToFile.TabIndex = 81
        Me.ButtonSaveToFile.Text = "Save to file"
        Me.ButtonSaveToFile.UseVisualStyleBackColor = True
        '
        'ButtonLoadFromFile
        '
        Me.ButtonLoadFromFile.Location = New System.Drawing.Point(561, 629)
        Me.ButtonLoadFromFile.Name = "ButtonLoadFromFile"
        Me.ButtonLoadFromFile.Size = New System.Drawing.Size(110, 35)
        Me.ButtonLoadFromFile.TabIndex = 82
        Me.ButtonLoadFromFile.Text = "Load from file"
        Me.ButtonLoadFromFile.UseVisualStyleBackColor = True
        '
        'FormSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 671)
        Me.Controls.Add(Me.ButtonLoadFromFile)
        Me.Controls.Add(Me.ButtonSaveToFile)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ButtonCancel)
        Me.Controls.Add(Me.ButtonOk)
        Me.Controls.Add(Me.ButtonRestoreRxIDs)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Label2 As Label
    Friend WithEvents ButtonOk As Button
    Friend WithEvents ButtonCancel As Button
    Public WithEvents ComboBoxBaudRate As ComboBox
    Friend WithEvents CheckBox1 As CheckBox
    Friend WithEvents TextBoxTimeContinue As TextBox
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBoxTimeoutStreamNotDetected As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents TextBoxRxIDInt As TextBox
    Friend WithEvents TextBoxRxIDBool As TextBox
    Friend WithEvents TextBoxRxIDEnd As TextBox
    Friend WithEvents TextBoxRxIDStart As TextBox
    Friend WithEvents TextBoxRxIDFloat As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents ButtonRestoreRxIDs As Button
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label10 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label14 As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents TextBoxRxIDFloatErrExceed As TextBox
    Friend WithEvents TextBoxRxIDIntErrExceed As TextBox
    Friend WithEvents TextBoxRxIDBoolErrExceed As TextBox
    Friend WithEvents TextBoxRxIDFloatErrName As TextBox
    Friend WithEvents TextBoxRxIDIntErrName As TextBox
    Friend WithEvents TextBoxRxIDBoolErrName As TextBox
    Public WithEvents ComboBoxUpdateInterval As ComboBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBoxRxIDByteErrExceed As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents TextBoxRxIDByteErrName As TextBox
    Friend WithEvents Label17 As Label
    Friend WithEvents TextBoxRxIDByte As TextBox
    Friend WithEvents Label16 As Label
    Friend WithEvents TextBoxRxIDACharErrExceed As TextBox
    Friend WithEvents TextBoxRxIDACharErrName As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents TextBoxRxIDAChar As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents Label25 As Label
    Friend WithEvents Label26 As Label
    Friend WithEvents Label28 As Label
    Friend WithEvents Label27 As Label
    Friend WithEvents TextBoxTxIDAChar As TextBox
    Friend WithEvents TextBoxTxIDFloat As TextBox
    Friend WithEvents TextBoxTxIDInt As TextBox
    Friend WithEvents TextBoxTxIDByte As TextBox
    Friend WithEvents TextBoxTxIDBool As TextBox
    Friend WithEvents TextBoxTxIDEnd As TextBox
    Friend WithEvents TextBoxTxIDStart As TextBox
    Friend WithEvents TextBoxTxIDUnsignedLong As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents TextBoxTxIDLong As TextBox
    Friend WithEvents Label30 As Label
    Friend WithEvents TextBoxTxIDUnsignedInt As TextBox
    Friend WithEvents Label29 As Label
    Friend WithEvents TextBoxRxIDUnsignedIntErrExceed As TextBox
    Friend WithEvents TextBoxRxIDUnsignedIntErrName As TextBox
    Friend WithEvents Label33 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents TextBoxRxIDUnsignedInt As TextBox
    Friend WithEvents Label35 As Label
    Friend WithEvents Label32 As Label
    Friend WithEvents TextBoxRxIDGlobal As TextBox
    Friend WithEvents TextBoxRxIDUnsignedLongErrExceed As TextBox
    Friend WithEvents TextBoxRxIDUnsignedLongErrName As TextBox
    Friend WithEvents Label39 As Label
    Friend WithEvents Label40 As Label
    Friend WithEvents TextBoxRxIDUnsignedLong As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents TextBoxRxIDLongErrExceed As TextBox
    Friend WithEvents TextBoxRxIDLongErrName As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents Label37 As Label
    Friend WithEvents TextBoxRxIDLong As TextBox
    Friend WithEvents Label38 As Label
    Friend WithEvents TextBoxRxIDACharErrValue As TextBox
    Friend WithEvents Label42 As Label
    Friend WithEvents TextBoxRxIDTextErrValue As TextBox
    Friend WithEvents Label47 As Label
    Friend WithEvents TextBoxRxIDTextErrExceed As TextBox
    Friend WithEvents Label48 As Label
    Friend WithEvents TextBoxRxIDText As TextBox
    Friend WithEvents Label49 As Label
    Friend WithEvents TextBoxRxIDFlashStringErrValue As TextBox
    Friend WithEvents Label43 As Label
    Friend WithEvents TextBoxRxIDFlashStringErrExceed As TextBox
    Friend WithEvents Label44 As Label
    Friend WithEvents TextBoxRxIDFlashStringErrName As TextBox
    Friend WithEvents TextBoxRxIDFlashString As TextBox
    Friend WithEvents Label45 As Label
    Friend WithEvents Label46 As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents TextBoxRxIDFieldSeparator As TextBox
    Friend WithEvents Label51 As Label
    Friend WithEvents TextBoxRxIDCodeSeparator As TextBox
    Friend WithEvents TextBoxRxIDEmptySpace As TextBox
    Friend WithEvents Label52 As Label
    Friend WithEvents TextBoxRxIDCharErrExceed As TextBox
    Friend WithEvents TextBoxRxIDCharErrName As TextBox
    Friend WithEvents Label53 As Label
    Friend WithEvents Label54 As Label
    Friend WithEvents TextBoxRxIDChar As TextBox
    Friend WithEvents Label55 As Label
    Friend WithEvents ButtonSaveToFile As Button
    Friend WithEvents ButtonLoadFromFile As Button
    Friend WithEvents TextBoxTxIDChar As TextBox
    Friend WithEvents Label56 As Label
    Friend WithEvents TextBoxTxIDFieldSeparator As TextBox
    Friend WithEvents Label57 As Label
    Friend WithEvents TextBoxRxIDCharErrValue As TextBox
    Friend WithEvents Label58 As Label
End Class
