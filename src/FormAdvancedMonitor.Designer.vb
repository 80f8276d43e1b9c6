<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormAdvancedMonitor
    Inherits System.Windows.Forms.Form

    'Form sostituisce Dispose per pulire l'elenco dei componenti.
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

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ButtonPause = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.ButtonContinue = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label_RxIdErrorExceededChar = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorValueChar = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorNameChar = New System.Windows.Forms.Label()
        Me.Label_RxIdChar = New System.Windows.Forms.Label()
        Me.Label_RxIdCodeSeparator = New System.Windows.Forms.Label()
        Me.Label_RxIdFieldSeparator = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorValueText = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorValueFlashString = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorValueAChar = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorExceededText = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorExceededFlashString = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorNameFlashString = New System.Windows.Forms.Label()
        Me.Label_RxIdText = New System.Windows.Forms.Label()
        Me.Label_RxIdFlashString = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorExceededUnsignedLong = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorExceededUnsignedInt = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorExceededLong = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorNameUnsignedLong = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorNameLong = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorNameUnsignedInt = New System.Windows.Forms.Label()
        Me.Label_RxIdUnsignedLong = New System.Windows.Forms.Label()
        Me.Label_RxIdLong = New System.Windows.Forms.Label()
        Me.Label_RxIdUnsignedInt = New System.Windows.Forms.Label()
        Me.Label_RxIdGlobal = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorExceededByte = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorExceededAChar = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorNameAChar = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorNameByte = New System.Windows.Forms.Label()
        Me.Label_RxIdAChar = New System.Windows.Forms.Label()
        Me.Label_RxIdByte = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorExceededFloat = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorExceededInt = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorExceededBool = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorNameFloat = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorNameInt = New System.Windows.Forms.Label()
        Me.Label_RxIdErrorNameBool = New System.Windows.Forms.Label()
        Me.Label_RxIdFloat = New System.Windows.Forms.Label()
        Me.Label_RxIdStart = New System.Windows.Forms.Label()
        Me.Label_RxIdEnd = New System.Windows.Forms.Label()
        Me.Label_RxIdInt = New System.Windows.Forms.Label()
        Me.Label_RxIdBool = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.ButtonForceToCleanSerialData = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label_RxIdEmptySpace = New System.Windows.Forms.Label()
        Me.Label_TxIdFieldSeparator = New System.Windows.Forms.Label()
        Me.Label_TxIdStart = New System.Windows.Forms.Label()
        Me.Label_TxIdEnd = New System.Windows.Forms.Label()
        Me.Label_TxIdChar = New System.Windows.Forms.Label()
        Me.Label_TxIdUnsignedLong = New System.Windows.Forms.Label()
        Me.Label_TxIdLong = New System.Windows.Forms.Label()
        Me.Label_TxIdUnsignedInt = New System.Windows.Forms.Label()
        Me.Label_TxIdAChar = New System.Windows.Forms.Label()
        Me.Label_TxIdByte = New System.Windows.Forms.Label()
        Me.Label_TxIdFloat = New System.Windows.Forms.Label()
        Me.Label_TxIdInt = New System.Windows.Forms.Label()
        Me.Label_TxIdBool = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(18, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "Status"
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(18, 34)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(143, 23)
        Me.ProgressBar1.TabIndex = 9
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox1)
        Me.GroupBox1.Location = New System.Drawing.Point(456, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(288, 663)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Serial Rx - Total Stream"
        '
        'TextBox1
        '
        Me.TextBox1.Enabled = False
        Me.TextBox1.Location = New System.Drawing.Point(11, 15)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(270, 640)
        Me.TextBox1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(21, 232)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 45)
        Me.Button1.TabIndex = 13
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(18, 322)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Label3"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(18, 300)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "Label2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(18, 344)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 13)
        Me.Label4.TabIndex = 18
        Me.Label4.Text = "Label4"
        '
        'ButtonPause
        '
        Me.ButtonPause.Location = New System.Drawing.Point(21, 76)
        Me.ButtonPause.Name = "ButtonPause"
        Me.ButtonPause.Size = New System.Drawing.Size(130, 45)
        Me.ButtonPause.TabIndex = 17
        Me.ButtonPause.Text = "Pause"
        Me.ButtonPause.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox3)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Location = New System.Drawing.Point(750, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(507, 663)
        Me.GroupBox2.TabIndex = 19
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Serial Rx - Filtered WatchTable Stream"
        '
        'TextBox3
        '
        Me.TextBox3.Enabled = False
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox3.Location = New System.Drawing.Point(259, 15)
        Me.TextBox3.Multiline = True
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(240, 640)
        Me.TextBox3.TabIndex = 2
        '
        'TextBox2
        '
        Me.TextBox2.Enabled = False
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.TextBox2.Location = New System.Drawing.Point(11, 15)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(240, 640)
        Me.TextBox2.TabIndex = 1
        '
        'ButtonContinue
        '
        Me.ButtonContinue.Enabled = False
        Me.ButtonContinue.ForeColor = System.Drawing.Color.Gray
        Me.ButtonContinue.Location = New System.Drawing.Point(21, 128)
        Me.ButtonContinue.Name = "ButtonContinue"
        Me.ButtonContinue.Size = New System.Drawing.Size(130, 45)
        Me.ButtonContinue.TabIndex = 20
        Me.ButtonContinue.Text = "Continue"
        Me.ButtonContinue.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label_RxIdEmptySpace)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorExceededChar)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorValueChar)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorNameChar)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdChar)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdFieldSeparator)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorValueText)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdCodeSeparator)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorValueFlashString)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorValueAChar)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorExceededText)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorExceededFlashString)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorNameFlashString)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdText)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdFlashString)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorExceededUnsignedLong)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorExceededUnsignedInt)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorExceededLong)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorNameUnsignedLong)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorNameLong)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorNameUnsignedInt)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdUnsignedLong)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdLong)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdUnsignedInt)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdGlobal)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorExceededByte)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorExceededAChar)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorNameAChar)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorNameByte)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdAChar)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdByte)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorExceededFloat)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorExceededInt)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorExceededBool)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorNameFloat)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorNameInt)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdErrorNameBool)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdFloat)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdStart)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdEnd)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdInt)
        Me.GroupBox3.Controls.Add(Me.Label_RxIdBool)
        Me.GroupBox3.Location = New System.Drawing.Point(233, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(213, 663)
        Me.GroupBox3.TabIndex = 21
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Stream Rx Legend"
        '
        'Label_RxIdErrorExceededChar
        '
        Me.Label_RxIdErrorExceededChar.AutoSize = True
        Me.Label_RxIdErrorExceededChar.Location = New System.Drawing.Point(10, 599)
        Me.Label_RxIdErrorExceededChar.Name = "Label_RxIdErrorExceededChar"
        Me.Label_RxIdErrorExceededChar.Size = New System.Drawing.Size(153, 13)
        Me.Label_RxIdErrorExceededChar.TabIndex = 64
        Me.Label_RxIdErrorExceededChar.Text = "Label_RxIdErrorExceededChar"
        '
        'Label_RxIdErrorValueChar
        '
        Me.Label_RxIdErrorValueChar.AutoSize = True
        Me.Label_RxIdErrorValueChar.Location = New System.Drawing.Point(10, 431)
        Me.Label_RxIdErrorValueChar.Name = "Label_RxIdErrorValueChar"
        Me.Label_RxIdErrorValueChar.Size = New System.Drawing.Size(132, 13)
        Me.Label_RxIdErrorValueChar.TabIndex = 63
        Me.Label_RxIdErrorValueChar.Text = "Label_RxIdErrorValueChar"
        '
        'Label_RxIdErrorNameChar
        '
        Me.Label_RxIdErrorNameChar.AutoSize = True
        Me.Label_RxIdErrorNameChar.Location = New System.Drawing.Point(10, 383)
        Me.Label_RxIdErrorNameChar.Name = "Label_RxIdErrorNameChar"
        Me.Label_RxIdErrorNameChar.Size = New System.Drawing.Size(133, 13)
        Me.Label_RxIdErrorNameChar.TabIndex = 62
        Me.Label_RxIdErrorNameChar.Text = "Label_RxIdErrorNameChar"
        '
        'Label_RxIdChar
        '
        Me.Label_RxIdChar.AutoSize = True
        Me.Label_RxIdChar.Location = New System.Drawing.Point(10, 215)
        Me.Label_RxIdChar.Name = "Label_RxIdChar"
        Me.Label_RxIdChar.Size = New System.Drawing.Size(83, 13)
        Me.Label_RxIdChar.TabIndex = 61
        Me.Label_RxIdChar.Text = "Label_RxIdChar"
        '
        'Label_RxIdCodeSeparator
        '
        Me.Label_RxIdCodeSeparator.AutoSize = True
        Me.Label_RxIdCodeSeparator.Location = New System.Drawing.Point(10, 62)
        Me.Label_RxIdCodeSeparator.Name = "Label_RxIdCodeSeparator"
        Me.Label_RxIdCodeSeparator.Size = New System.Drawing.Size(132, 13)
        Me.Label_RxIdCodeSeparator.TabIndex = 60
        Me.Label_RxIdCodeSeparator.Text = "Label_RxIdCodeSeparator"
        '
        'Label_RxIdFieldSeparator
        '
        Me.Label_RxIdFieldSeparator.AutoSize = True
        Me.Label_RxIdFieldSeparator.Location = New System.Drawing.Point(10, 47)
        Me.Label_RxIdFieldSeparator.Name = "Label_RxIdFieldSeparator"
        Me.Label_RxIdFieldSeparator.Size = New System.Drawing.Size(129, 13)
        Me.Label_RxIdFieldSeparator.TabIndex = 59
        Me.Label_RxIdFieldSeparator.Text = "Label_RxIdFieldSeparator"
        '
        'Label_RxIdErrorValueText
        '
        Me.Label_RxIdErrorValueText.AutoSize = True
        Me.Label_RxIdErrorValueText.Location = New System.Drawing.Point(10, 461)
        Me.Label_RxIdErrorValueText.Name = "Label_RxIdErrorValueText"
        Me.Label_RxIdErrorValueText.Size = New System.Drawing.Size(131, 13)
        Me.Label_RxIdErrorValueText.TabIndex = 58
        Me.Label_RxIdErrorValueText.Text = "Label_RxIdErrorValueText"
        '
        'Label_RxIdErrorValueFlashString
        '
        Me.Label_RxIdErrorValueFlashString.AutoSize = True
        Me.Label_RxIdErrorValueFlashString.Location = New System.Drawing.Point(10, 476)
        Me.Label_RxIdErrorValueFlashString.Name = "Label_RxIdErrorValueFlashString"
        Me.Label_RxIdErrorValueFlashString.Size = New System.Drawing.Size(162, 13)
        Me.Label_RxIdErrorValueFlashString.TabIndex = 57
        Me.Label_RxIdErrorValueFlashString.Text = "Label_RxIdErrorValueFlashString"
        '
        'Label_RxIdErrorValueAChar
        '
        Me.Label_RxIdErrorValueAChar.AutoSize = True
        Me.Label_RxIdErrorValueAChar.Location = New System.Drawing.Point(10, 446)
        Me.Label_RxIdErrorValueAChar.Name = "Label_RxIdErrorValueAChar"
        Me.Label_RxIdErrorValueAChar.Size = New System.Drawing.Size(139, 13)
        Me.Label_RxIdErrorValueAChar.TabIndex = 56
        Me.Label_RxIdErrorValueAChar.Text = "Label_RxIdErrorValueAChar"
        '
        'Label_RxIdErrorExceededText
        '
        Me.Label_RxIdErrorExceededText.AutoSize = True
        Me.Label_RxIdErrorExceededText.Location = New System.Drawing.Point(10, 644)
        Me.Label_RxIdErrorExceededText.Name = "Label_RxIdErrorExceededText"
        Me.Label_RxIdErrorExceededText.Size = New System.Drawing.Size(140, 13)
        Me.Label_RxIdErrorExceededText.TabIndex = 55
        Me.Label_RxIdErrorExceededText.Text = "Label_RxIdErrorExceedText"
        '
        'Label_RxIdErrorExceededFlashString
        '
        Me.Label_RxIdErrorExceededFlashString.AutoSize = True
        Me.Label_RxIdErrorExceededFlashString.Location = New System.Drawing.Point(10, 629)
        Me.Label_RxIdErrorExceededFlashString.Name = "Label_RxIdErrorExceededFlashString"
        Me.Label_RxIdErrorExceededFlashString.Size = New System.Drawing.Size(171, 13)
        Me.Label_RxIdErrorExceededFlashString.TabIndex = 54
        Me.Label_RxIdErrorExceededFlashString.Text = "Label_RxIdErrorExceedFlashString"
        '
        'Label_RxIdErrorNameFlashString
        '
        Me.Label_RxIdErrorNameFlashString.AutoSize = True
        Me.Label_RxIdErrorNameFlashString.Location = New System.Drawing.Point(10, 413)
        Me.Label_RxIdErrorNameFlashString.Name = "Label_RxIdErrorNameFlashString"
        Me.Label_RxIdErrorNameFlashString.Size = New System.Drawing.Size(163, 13)
        Me.Label_RxIdErrorNameFlashString.TabIndex = 53
        Me.Label_RxIdErrorNameFlashString.Text = "Label_RxIdErrorNameFlashString"
        '
        'Label_RxIdText
        '
        Me.Label_RxIdText.AutoSize = True
        Me.Label_RxIdText.Location = New System.Drawing.Point(10, 260)
        Me.Label_RxIdText.Name = "Label_RxIdText"
        Me.Label_RxIdText.Size = New System.Drawing.Size(82, 13)
        Me.Label_RxIdText.TabIndex = 52
        Me.Label_RxIdText.Text = "Label_RxIdText"
        '
        'Label_RxIdFlashString
        '
        Me.Label_RxIdFlashString.AutoSize = True
        Me.Label_RxIdFlashString.Location = New System.Drawing.Point(10, 245)
        Me.Label_RxIdFlashString.Name = "Label_RxIdFlashString"
        Me.Label_RxIdFlashString.Size = New System.Drawing.Size(113, 13)
        Me.Label_RxIdFlashString.TabIndex = 51
        Me.Label_RxIdFlashString.Text = "Label_RxIdFlashString"
        '
        'Label_RxIdErrorExceededUnsignedLong
        '
        Me.Label_RxIdErrorExceededUnsignedLong.AutoSize = True
        Me.Label_RxIdErrorExceededUnsignedLong.Location = New System.Drawing.Point(10, 554)
        Me.Label_RxIdErrorExceededUnsignedLong.Name = "Label_RxIdErrorExceededUnsignedLong"
        Me.Label_RxIdErrorExceededUnsignedLong.Size = New System.Drawing.Size(151, 13)
        Me.Label_RxIdErrorExceededUnsignedLong.TabIndex = 50
        Me.Label_RxIdErrorExceededUnsignedLong.Text = "Label_RxIdErrorExceedULong"
        '
        'Label_RxIdErrorExceededUnsignedInt
        '
        Me.Label_RxIdErrorExceededUnsignedInt.AutoSize = True
        Me.Label_RxIdErrorExceededUnsignedInt.Location = New System.Drawing.Point(10, 584)
        Me.Label_RxIdErrorExceededUnsignedInt.Name = "Label_RxIdErrorExceededUnsignedInt"
        Me.Label_RxIdErrorExceededUnsignedInt.Size = New System.Drawing.Size(139, 13)
        Me.Label_RxIdErrorExceededUnsignedInt.TabIndex = 49
        Me.Label_RxIdErrorExceededUnsignedInt.Text = "Label_RxIdErrorExceedUInt"
        '
        'Label_RxIdErrorExceededLong
        '
        Me.Label_RxIdErrorExceededLong.AutoSize = True
        Me.Label_RxIdErrorExceededLong.Location = New System.Drawing.Point(10, 509)
        Me.Label_RxIdErrorExceededLong.Name = "Label_RxIdErrorExceededLong"
        Me.Label_RxIdErrorExceededLong.Size = New System.Drawing.Size(143, 13)
        Me.Label_RxIdErrorExceededLong.TabIndex = 48
        Me.Label_RxIdErrorExceededLong.Text = "Label_RxIdErrorExceedLong"
        '
        'Label_RxIdErrorNameUnsignedLong
        '
        Me.Label_RxIdErrorNameUnsignedLong.AutoSize = True
        Me.Label_RxIdErrorNameUnsignedLong.Location = New System.Drawing.Point(10, 353)
        Me.Label_RxIdErrorNameUnsignedLong.Name = "Label_RxIdErrorNameUnsignedLong"
        Me.Label_RxIdErrorNameUnsignedLong.Size = New System.Drawing.Size(143, 13)
        Me.Label_RxIdErrorNameUnsignedLong.TabIndex = 47
        Me.Label_RxIdErrorNameUnsignedLong.Text = "Label_RxIdErrorNameULong"
        '
        'Label_RxIdErrorNameLong
        '
        Me.Label_RxIdErrorNameLong.AutoSize = True
        Me.Label_RxIdErrorNameLong.Location = New System.Drawing.Point(10, 338)
        Me.Label_RxIdErrorNameLong.Name = "Label_RxIdErrorNameLong"
        Me.Label_RxIdErrorNameLong.Size = New System.Drawing.Size(135, 13)
        Me.Label_RxIdErrorNameLong.TabIndex = 46
        Me.Label_RxIdErrorNameLong.Text = "Label_RxIdErrorNameLong"
        '
        'Label_RxIdErrorNameUnsignedInt
        '
        Me.Label_RxIdErrorNameUnsignedInt.AutoSize = True
        Me.Label_RxIdErrorNameUnsignedInt.Location = New System.Drawing.Point(10, 323)
        Me.Label_RxIdErrorNameUnsignedInt.Name = "Label_RxIdErrorNameUnsignedInt"
        Me.Label_RxIdErrorNameUnsignedInt.Size = New System.Drawing.Size(131, 13)
        Me.Label_RxIdErrorNameUnsignedInt.TabIndex = 45
        Me.Label_RxIdErrorNameUnsignedInt.Text = "Label_RxIdErrorNameUInt"
        '
        'Label_RxIdUnsignedLong
        '
        Me.Label_RxIdUnsignedLong.AutoSize = True
        Me.Label_RxIdUnsignedLong.Location = New System.Drawing.Point(10, 185)
        Me.Label_RxIdUnsignedLong.Name = "Label_RxIdUnsignedLong"
        Me.Label_RxIdUnsignedLong.Size = New System.Drawing.Size(130, 13)
        Me.Label_RxIdUnsignedLong.TabIndex = 44
        Me.Label_RxIdUnsignedLong.Text = "Label_RxIdUnsignedLong"
        '
        'Label_RxIdLong
        '
        Me.Label_RxIdLong.AutoSize = True
        Me.Label_RxIdLong.Location = New System.Drawing.Point(10, 170)
        Me.Label_RxIdLong.Name = "Label_RxIdLong"
        Me.Label_RxIdLong.Size = New System.Drawing.Size(85, 13)
        Me.Label_RxIdLong.TabIndex = 43
        Me.Label_RxIdLong.Text = "Label_RxIdLong"
        '
        'Label_RxIdUnsignedInt
        '
        Me.Label_RxIdUnsignedInt.AutoSize = True
        Me.Label_RxIdUnsignedInt.Location = New System.Drawing.Point(10, 155)
        Me.Label_RxIdUnsignedInt.Name = "Label_RxIdUnsignedInt"
        Me.Label_RxIdUnsignedInt.Size = New System.Drawing.Size(118, 13)
        Me.Label_RxIdUnsignedInt.TabIndex = 42
        Me.Label_RxIdUnsignedInt.Text = "Label_RxIdUnsignedInt"
        '
        'Label_RxIdGlobal
        '
        Me.Label_RxIdGlobal.AutoSize = True
        Me.Label_RxIdGlobal.Location = New System.Drawing.Point(10, 77)
        Me.Label_RxIdGlobal.Name = "Label_RxIdGlobal"
        Me.Label_RxIdGlobal.Size = New System.Drawing.Size(91, 13)
        Me.Label_RxIdGlobal.TabIndex = 41
        Me.Label_RxIdGlobal.Text = "Label_RxIdGlobal"
        '
        'Label_RxIdErrorExceededByte
        '
        Me.Label_RxIdErrorExceededByte.AutoSize = True
        Me.Label_RxIdErrorExceededByte.Location = New System.Drawing.Point(10, 524)
        Me.Label_RxIdErrorExceededByte.Name = "Label_RxIdErrorExceededByte"
        Me.Label_RxIdErrorExceededByte.Size = New System.Drawing.Size(140, 13)
        Me.Label_RxIdErrorExceededByte.TabIndex = 40
        Me.Label_RxIdErrorExceededByte.Text = "Label_RxIdErrorExceedByte"
        '
        'Label_RxIdErrorExceededAChar
        '
        Me.Label_RxIdErrorExceededAChar.AutoSize = True
        Me.Label_RxIdErrorExceededAChar.Location = New System.Drawing.Point(10, 614)
        Me.Label_RxIdErrorExceededAChar.Name = "Label_RxIdErrorExceededAChar"
        Me.Label_RxIdErrorExceededAChar.Size = New System.Drawing.Size(160, 13)
        Me.Label_RxIdErrorExceededAChar.TabIndex = 39
        Me.Label_RxIdErrorExceededAChar.Text = "Label_RxIdErrorExceededAChar"
        '
        'Label_RxIdErrorNameAChar
        '
        Me.Label_RxIdErrorNameAChar.AutoSize = True
        Me.Label_RxIdErrorNameAChar.Location = New System.Drawing.Point(10, 398)
        Me.Label_RxIdErrorNameAChar.Name = "Label_RxIdErrorNameAChar"
        Me.Label_RxIdErrorNameAChar.Size = New System.Drawing.Size(140, 13)
        Me.Label_RxIdErrorNameAChar.TabIndex = 38
        Me.Label_RxIdErrorNameAChar.Text = "Label_RxIdErrorNameAChar"
        '
        'Label_RxIdErrorNameByte
        '
        Me.Label_RxIdErrorNameByte.AutoSize = True
        Me.Label_RxIdErrorNameByte.Location = New System.Drawing.Point(10, 293)
        Me.Label_RxIdErrorNameByte.Name = "Label_RxIdErrorNameByte"
        Me.Label_RxIdErrorNameByte.Size = New System.Drawing.Size(132, 13)
        Me.Label_RxIdErrorNameByte.TabIndex = 37
        Me.Label_RxIdErrorNameByte.Text = "Label_RxIdErrorNameByte"
        '
        'Label_RxIdAChar
        '
        Me.Label_RxIdAChar.AutoSize = True
        Me.Label_RxIdAChar.Location = New System.Drawing.Point(10, 230)
        Me.Label_RxIdAChar.Name = "Label_RxIdAChar"
        Me.Label_RxIdAChar.Size = New System.Drawing.Size(90, 13)
        Me.Label_RxIdAChar.TabIndex = 36
        Me.Label_RxIdAChar.Text = "Label_RxIdAChar"
        '
        'Label_RxIdByte
        '
        Me.Label_RxIdByte.AutoSize = True
        Me.Label_RxIdByte.Location = New System.Drawing.Point(10, 125)
        Me.Label_RxIdByte.Name = "Label_RxIdByte"
        Me.Label_RxIdByte.Size = New System.Drawing.Size(82, 13)
        Me.Label_RxIdByte.TabIndex = 35
        Me.Label_RxIdByte.Text = "Label_RxIdByte"
        '
        'Label_RxIdErrorExceededFloat
        '
        Me.Label_RxIdErrorExceededFloat.AutoSize = True
        Me.Label_RxIdErrorExceededFloat.Location = New System.Drawing.Point(10, 569)
        Me.Label_RxIdErrorExceededFloat.Name = "Label_RxIdErrorExceededFloat"
        Me.Label_RxIdErrorExceededFloat.Size = New System.Drawing.Size(142, 13)
        Me.Label_RxIdErrorExceededFloat.TabIndex = 34
        Me.Label_RxIdErrorExceededFloat.Text = "Label_RxIdErrorExceedFloat"
        '
        'Label_RxIdErrorExceededInt
        '
        Me.Label_RxIdErrorExceededInt.AutoSize = True
        Me.Label_RxIdErrorExceededInt.Location = New System.Drawing.Point(10, 539)
        Me.Label_RxIdErrorExceededInt.Name = "Label_RxIdErrorExceededInt"
        Me.Label_RxIdErrorExceededInt.Size = New System.Drawing.Size(143, 13)
        Me.Label_RxIdErrorExceededInt.TabIndex = 33
        Me.Label_RxIdErrorExceededInt.Text = "Label_RxIdErrorExceededInt"
        '
        'Label_RxIdErrorExceededBool
        '
        Me.Label_RxIdErrorExceededBool.AutoSize = True
        Me.Label_RxIdErrorExceededBool.Location = New System.Drawing.Point(10, 494)
        Me.Label_RxIdErrorExceededBool.Name = "Label_RxIdErrorExceededBool"
        Me.Label_RxIdErrorExceededBool.Size = New System.Drawing.Size(140, 13)
        Me.Label_RxIdErrorExceededBool.TabIndex = 32
        Me.Label_RxIdErrorExceededBool.Text = "Label_RxIdErrorExceedBool" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label_RxIdErrorNameFloat
        '
        Me.Label_RxIdErrorNameFloat.AutoSize = True
        Me.Label_RxIdErrorNameFloat.Location = New System.Drawing.Point(10, 368)
        Me.Label_RxIdErrorNameFloat.Name = "Label_RxIdErrorNameFloat"
        Me.Label_RxIdErrorNameFloat.Size = New System.Drawing.Size(134, 13)
        Me.Label_RxIdErrorNameFloat.TabIndex = 31
        Me.Label_RxIdErrorNameFloat.Text = "Label_RxIdErrorNameFloat"
        '
        'Label_RxIdErrorNameInt
        '
        Me.Label_RxIdErrorNameInt.AutoSize = True
        Me.Label_RxIdErrorNameInt.Location = New System.Drawing.Point(10, 308)
        Me.Label_RxIdErrorNameInt.Name = "Label_RxIdErrorNameInt"
        Me.Label_RxIdErrorNameInt.Size = New System.Drawing.Size(123, 13)
        Me.Label_RxIdErrorNameInt.TabIndex = 30
        Me.Label_RxIdErrorNameInt.Text = "Label_RxIdErrorNameInt"
        '
        'Label_RxIdErrorNameBool
        '
        Me.Label_RxIdErrorNameBool.AutoSize = True
        Me.Label_RxIdErrorNameBool.Location = New System.Drawing.Point(10, 278)
        Me.Label_RxIdErrorNameBool.Name = "Label_RxIdErrorNameBool"
        Me.Label_RxIdErrorNameBool.Size = New System.Drawing.Size(132, 13)
        Me.Label_RxIdErrorNameBool.TabIndex = 29
        Me.Label_RxIdErrorNameBool.Text = "Label_RxIdErrorNameBool"
        '
        'Label_RxIdFloat
        '
        Me.Label_RxIdFloat.AutoSize = True
        Me.Label_RxIdFloat.Location = New System.Drawing.Point(10, 200)
        Me.Label_RxIdFloat.Name = "Label_RxIdFloat"
        Me.Label_RxIdFloat.Size = New System.Drawing.Size(84, 13)
        Me.Label_RxIdFloat.TabIndex = 26
        Me.Label_RxIdFloat.Text = "Label_RxIdFloat"
        '
        'Label_RxIdStart
        '
        Me.Label_RxIdStart.AutoSize = True
        Me.Label_RxIdStart.Location = New System.Drawing.Point(10, 17)
        Me.Label_RxIdStart.Name = "Label_RxIdStart"
        Me.Label_RxIdStart.Size = New System.Drawing.Size(83, 13)
        Me.Label_RxIdStart.TabIndex = 18
        Me.Label_RxIdStart.Text = "Label_RxIdStart"
        '
        'Label_RxIdEnd
        '
        Me.Label_RxIdEnd.AutoSize = True
        Me.Label_RxIdEnd.Location = New System.Drawing.Point(10, 32)
        Me.Label_RxIdEnd.Name = "Label_RxIdEnd"
        Me.Label_RxIdEnd.Size = New System.Drawing.Size(80, 13)
        Me.Label_RxIdEnd.TabIndex = 19
        Me.Label_RxIdEnd.Text = "Label_RxIdEnd"
        '
        'Label_RxIdInt
        '
        Me.Label_RxIdInt.AutoSize = True
        Me.Label_RxIdInt.Location = New System.Drawing.Point(10, 140)
        Me.Label_RxIdInt.Name = "Label_RxIdInt"
        Me.Label_RxIdInt.Size = New System.Drawing.Size(73, 13)
        Me.Label_RxIdInt.TabIndex = 21
        Me.Label_RxIdInt.Text = "Label_RxIdInt"
        '
        'Label_RxIdBool
        '
        Me.Label_RxIdBool.AutoSize = True
        Me.Label_RxIdBool.Location = New System.Drawing.Point(10, 110)
        Me.Label_RxIdBool.Name = "Label_RxIdBool"
        Me.Label_RxIdBool.Size = New System.Drawing.Size(82, 13)
        Me.Label_RxIdBool.TabIndex = 20
        Me.Label_RxIdBool.Text = "Label_RxIdBool"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(18, 366)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 22
        Me.Label5.Text = "Label5"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(18, 388)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 13)
        Me.Label6.TabIndex = 23
        Me.Label6.Text = "Label6"
        '
        'ButtonForceToCleanSerialData
        '
        Me.ButtonForceToCleanSerialData.Location = New System.Drawing.Point(21, 180)
        Me.ButtonForceToCleanSerialData.Name = "ButtonForceToCleanSerialData"
        Me.ButtonForceToCleanSerialData.Size = New System.Drawing.Size(130, 45)
        Me.ButtonForceToCleanSerialData.TabIndex = 24
        Me.ButtonForceToCleanSerialData.Text = "Force to Clean " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Serial Data"
        Me.ButtonForceToCleanSerialData.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label_TxIdChar)
        Me.GroupBox4.Controls.Add(Me.Label_TxIdFieldSeparator)
        Me.GroupBox4.Controls.Add(Me.Label_TxIdUnsignedLong)
        Me.GroupBox4.Controls.Add(Me.Label_TxIdStart)
        Me.GroupBox4.Controls.Add(Me.Label_TxIdLong)
        Me.GroupBox4.Controls.Add(Me.Label_TxIdEnd)
        Me.GroupBox4.Controls.Add(Me.Label_TxIdUnsignedInt)
        Me.GroupBox4.Controls.Add(Me.Label_TxIdBool)
        Me.GroupBox4.Controls.Add(Me.Label_TxIdAChar)
        Me.GroupBox4.Controls.Add(Me.Label_TxIdInt)
        Me.GroupBox4.Controls.Add(Me.Label_TxIdByte)
        Me.GroupBox4.Controls.Add(Me.Label_TxIdFloat)
        Me.GroupBox4.Location = New System.Drawing.Point(18, 449)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(200, 217)
        Me.GroupBox4.TabIndex = 25
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Stream Tx Legend"
        '
        'Label_RxIdEmptySpace
        '
        Me.Label_RxIdEmptySpace.AutoSize = True
        Me.Label_RxIdEmptySpace.Location = New System.Drawing.Point(10, 92)
        Me.Label_RxIdEmptySpace.Name = "Label_RxIdEmptySpace"
        Me.Label_RxIdEmptySpace.Size = New System.Drawing.Size(121, 13)
        Me.Label_RxIdEmptySpace.TabIndex = 65
        Me.Label_RxIdEmptySpace.Text = "Label_RxIdEmptySpace"
        '
        'Label_TxIdFieldSeparator
        '
        Me.Label_TxIdFieldSeparator.AutoSize = True
        Me.Label_TxIdFieldSeparator.Location = New System.Drawing.Point(6, 51)
        Me.Label_TxIdFieldSeparator.Name = "Label_TxIdFieldSeparator"
        Me.Label_TxIdFieldSeparator.Size = New System.Drawing.Size(128, 13)
        Me.Label_TxIdFieldSeparator.TabIndex = 68
        Me.Label_TxIdFieldSeparator.Text = "Label_TxIdFieldSeparator"
        '
        'Label_TxIdStart
        '
        Me.Label_TxIdStart.AutoSize = True
        Me.Label_TxIdStart.Location = New System.Drawing.Point(6, 21)
        Me.Label_TxIdStart.Name = "Label_TxIdStart"
        Me.Label_TxIdStart.Size = New System.Drawing.Size(82, 13)
        Me.Label_TxIdStart.TabIndex = 66
        Me.Label_TxIdStart.Text = "Label_TxIdStart"
        '
        'Label_TxIdEnd
        '
        Me.Label_TxIdEnd.AutoSize = True
        Me.Label_TxIdEnd.Location = New System.Drawing.Point(6, 36)
        Me.Label_TxIdEnd.Name = "Label_TxIdEnd"
        Me.Label_TxIdEnd.Size = New System.Drawing.Size(79, 13)
        Me.Label_TxIdEnd.TabIndex = 67
        Me.Label_TxIdEnd.Text = "Label_TxIdEnd"
        '
        'Label_TxIdChar
        '
        Me.Label_TxIdChar.AutoSize = True
        Me.Label_TxIdChar.Location = New System.Drawing.Point(6, 171)
        Me.Label_TxIdChar.Name = "Label_TxIdChar"
        Me.Label_TxIdChar.Size = New System.Drawing.Size(82, 13)
        Me.Label_TxIdChar.TabIndex = 74
        Me.Label_TxIdChar.Text = "Label_TxIdChar"
        '
        'Label_TxIdUnsignedLong
        '
        Me.Label_TxIdUnsignedLong.AutoSize = True
        Me.Label_TxIdUnsignedLong.Location = New System.Drawing.Point(6, 141)
        Me.Label_TxIdUnsignedLong.Name = "Label_TxIdUnsignedLong"
        Me.Label_TxIdUnsignedLong.Size = New System.Drawing.Size(129, 13)
        Me.Label_TxIdUnsignedLong.TabIndex = 73
        Me.Label_TxIdUnsignedLong.Text = "Label_TxIdUnsignedLong"
        '
        'Label_TxIdLong
        '
        Me.Label_TxIdLong.AutoSize = True
        Me.Label_TxIdLong.Location = New System.Drawing.Point(6, 126)
        Me.Label_TxIdLong.Name = "Label_TxIdLong"
        Me.Label_TxIdLong.Size = New System.Drawing.Size(84, 13)
        Me.Label_TxIdLong.TabIndex = 72
        Me.Label_TxIdLong.Text = "Label_TxIdLong"
        '
        'Label_TxIdUnsignedInt
        '
        Me.Label_TxIdUnsignedInt.AutoSize = True
        Me.Label_TxIdUnsignedInt.Location = New System.Drawing.Point(6, 111)
        Me.Label_TxIdUnsignedInt.Name = "Label_TxIdUnsignedInt"
        Me.Label_TxIdUnsignedInt.Size = New System.Drawing.Size(117, 13)
        Me.Label_TxIdUnsignedInt.TabIndex = 71
        Me.Label_TxIdUnsignedInt.Text = "Label_TxIdUnsignedInt"
        '
        'Label_TxIdAChar
        '
        Me.Label_TxIdAChar.AutoSize = True
        Me.Label_TxIdAChar.Location = New System.Drawing.Point(6, 186)
        Me.Label_TxIdAChar.Name = "Label_TxIdAChar"
        Me.Label_TxIdAChar.Size = New System.Drawing.Size(89, 13)
        Me.Label_TxIdAChar.TabIndex = 70
        Me.Label_TxIdAChar.Text = "Label_TxIdAChar"
        '
        'Label_TxIdByte
        '
        Me.Label_TxIdByte.AutoSize = True
        Me.Label_TxIdByte.Location = New System.Drawing.Point(6, 81)
        Me.Label_TxIdByte.Name = "Label_TxIdByte"
        Me.Label_TxIdByte.Size = New System.Drawing.Size(81, 13)
        Me.Label_TxIdByte.TabIndex = 69
        Me.Label_TxIdByte.Text = "Label_TxIdByte"
        '
        'Label_TxIdFloat
        '
        Me.Label_TxIdFloat.AutoSize = True
        Me.Label_TxIdFloat.Location = New System.Drawing.Point(6, 156)
        Me.Label_TxIdFloat.Name = "Label_TxIdFloat"
        Me.Label_TxIdFloat.Size = New System.Drawing.Size(83, 13)
        Me.Label_TxIdFloat.TabIndex = 68
        Me.Label_TxIdFloat.Text = "Label_TxIdFloat"
        '
        'Label_TxIdInt
        '
        Me.Label_TxIdInt.AutoSize = True
        Me.Label_TxIdInt.Location = New System.Drawing.Point(6, 96)
        Me.Label_TxIdInt.Name = "Label_TxIdInt"
        Me.Label_TxIdInt.Size = New System.Drawing.Size(72, 13)
        Me.Label_TxIdInt.TabIndex = 67
        Me.Label_TxIdInt.Text = "Label_TxIdInt"
        '
        'Label_TxIdBool
        '
        Me.Label_TxIdBool.AutoSize = True
        Me.Label_TxIdBool.Location = New System.Drawing.Point(6, 66)
        Me.Label_TxIdBool.Name = "Label_TxIdBool"
        Me.Label_TxIdBool.Size = New System.Drawing.Size(81, 13)
        Me.Label_TxIdBool.TabIndex = 66
        Me.Label_TxIdBool.Text = "Label_TxIdBool"
        '
        'FormAdvancedMonitor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1264, 671)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.ButtonForceToCleanSerialData)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.ButtonContinue)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.ButtonPause)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormAdvancedMonitor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Advanced Monitor"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Public WithEvents ProgressBar1 As ProgressBar
    Public WithEvents GroupBox1 As GroupBox
    Public WithEvents TextBox1 As TextBox
    Friend WithEvents Button1 As Button
    Public WithEvents Label3 As Label
    Public WithEvents Label2 As Label
    Public WithEvents Label4 As Label
    Public WithEvents ButtonPause As Button
    Friend WithEvents GroupBox2 As GroupBox
    Public WithEvents TextBox2 As TextBox
    Public WithEvents ButtonContinue As Button
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label_RxIdErrorExceededFloat As Label
    Friend WithEvents Label_RxIdErrorExceededInt As Label
    Friend WithEvents Label_RxIdErrorExceededBool As Label
    Friend WithEvents Label_RxIdErrorNameFloat As Label
    Friend WithEvents Label_RxIdErrorNameInt As Label
    Friend WithEvents Label_RxIdErrorNameBool As Label
    Friend WithEvents Label_RxIdFloat As Label
    Friend WithEvents Label_RxIdStart As Label
    Friend WithEvents Label_RxIdEnd As Label
    Friend WithEvents Label_RxIdInt As Label
    Friend WithEvents Label_RxIdBool As Label
    Public WithEvents Label5 As Label
    Public WithEvents Label6 As Label
    Friend WithEvents Label_RxIdByte As Label
    Friend WithEvents Label_RxIdErrorExceededByte As Label
    Friend WithEvents Label_RxIdErrorExceededAChar As Label
    Friend WithEvents Label_RxIdErrorNameAChar As Label
    Friend WithEvents Label_RxIdErrorNameByte As Label
    Friend WithEvents Label_RxIdAChar As Label
    Friend WithEvents Label_RxIdUnsignedLong As Label
    Friend WithEvents Label_RxIdLong As Label
    Friend WithEvents Label_RxIdUnsignedInt As Label
    Friend WithEvents Label_RxIdGlobal As Label
    Friend WithEvents Label_RxIdErrorExceededUnsignedLong As Label
    Friend WithEvents Label_RxIdErrorExceededUnsignedInt As Label
    Friend WithEvents Label_RxIdErrorExceededLong As Label
    Friend WithEvents Label_RxIdErrorNameUnsignedLong As Label
    Friend WithEvents Label_RxIdErrorNameLong As Label
    Friend WithEvents Label_RxIdErrorNameUnsignedInt As Label
    Friend WithEvents Label_RxIdErrorExceededText As Label
    Friend WithEvents Label_RxIdErrorExceededFlashString As Label
    Friend WithEvents Label_RxIdErrorNameFlashString As Label
    Friend WithEvents Label_RxIdText As Label
    Friend WithEvents Label_RxIdFlashString As Label
    Friend WithEvents Label_RxIdErrorValueText As Label
    Friend WithEvents Label_RxIdErrorValueFlashString As Label
    Friend WithEvents Label_RxIdErrorValueAChar As Label
    Friend WithEvents Label_RxIdCodeSeparator As Label
    Friend WithEvents Label_RxIdFieldSeparator As Label
    Public WithEvents TextBox3 As TextBox
    Friend WithEvents ButtonForceToCleanSerialData As Button
    Friend WithEvents Label_RxIdErrorExceededChar As Label
    Friend WithEvents Label_RxIdErrorValueChar As Label
    Friend WithEvents Label_RxIdErrorNameChar As Label
    Friend WithEvents Label_RxIdChar As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label_RxIdEmptySpace As Label
    Friend WithEvents Label_TxIdFieldSeparator As Label
    Friend WithEvents Label_TxIdStart As Label
    Friend WithEvents Label_TxIdEnd As Label
    Friend WithEvents Label_TxIdChar As Label
    Friend WithEvents Label_TxIdUnsignedLong As Label
    Friend WithEvents Label_TxIdLong As Label
    Friend WithEvents Label_TxIdUnsignedInt As Label
    Friend WithEvents Label_TxIdBool As Label
    Friend WithEvents Label_TxIdAChar As Label
    Friend WithEvents Label_TxIdInt As Label
    Friend WithEvents Label_TxIdByte As Label
    Friend WithEvents Label_TxIdFloat As Label
End Class
