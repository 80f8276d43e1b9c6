<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLicenseRequest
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ButtonGenerateLicenseRequest = New System.Windows.Forms.Button
        Me.TextBoxEmailAddr = New System.Windows.Forms.TextBox
        Me.TextBoxFiscalCode = New System.Windows.Forms.TextBox
        Me.TextBoxDateOfBirth = New System.Windows.Forms.TextBox
        Me.TextBoxSurname = New System.Windows.Forms.TextBox
        Me.TextBoxName = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.ButtonClose = New System.Windows.Forms.Button
        Me.LabelInfo = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ButtonGenerateLicenseRequest)
        Me.GroupBox1.Controls.Add(Me.TextBoxEmailAddr)
        Me.GroupBox1.Controls.Add(Me.TextBoxFiscalCode)
        Me.GroupBox1.Controls.Add(Me.TextBoxDateOfBirth)
        Me.GroupBox1.Controls.Add(Me.TextBoxSurname)
        Me.GroupBox1.Controls.Add(Me.TextBoxName)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 82)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(438, 242)
        Me.GroupBox1.TabIndex = 32
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "License Request"
        '
        'ButtonGenerateLicenseRequest
        '
        Me.ButtonGenerateLicenseRequest.Location = New System.Drawing.Point(19, 189)
        Me.ButtonGenerateLicenseRequest.Name = "ButtonGenerateLicenseRequest"
        Me.ButtonGenerateLicenseRequest.Size = New System.Drawing.Size(175, 29)
        Me.ButtonGenerateLicenseRequest.TabIndex = 22
        Me.ButtonGenerateLicenseRequest.Text = "Generate License Request File"
        Me.ButtonGenerateLicenseRequest.UseVisualStyleBackColor = True
        '
        'TextBoxEmailAddr
        '
        Me.TextBoxEmailAddr.Location = New System.Drawing.Point(165, 141)
        Me.TextBoxEmailAddr.Name = "TextBoxEmailAddr"
        Me.TextBoxEmailAddr.Size = New System.Drawing.Size(227, 20)
        Me.TextBoxEmailAddr.TabIndex = 5
        '
        'TextBoxFiscalCode
        '
        Me.TextBoxFiscalCode.Location = New System.Drawing.Point(165, 112)
        Me.TextBoxFiscalCode.Name = "TextBoxFiscalCode"
        Me.TextBoxFiscalCode.Size = New System.Drawing.Size(227, 20)
        Me.TextBoxFiscalCode.TabIndex = 4
        '
        'TextBoxDateOfBirth
        '
        Me.TextBoxDateOfBirth.Location = New System.Drawing.Point(165, 83)
        Me.TextBoxDateOfBirth.Name = "TextBoxDateOfBirth"
        Me.TextBoxDateOfBirth.Size = New System.Drawing.Size(90, 20)
        Me.TextBoxDateOfBirth.TabIndex = 3
        '
        'TextBoxSurname
        '
        Me.TextBoxSurname.Location = New System.Drawing.Point(165, 54)
        Me.TextBoxSurname.Name = "TextBoxSurname"
        Me.TextBoxSurname.Size = New System.Drawing.Size(142, 20)
        Me.TextBoxSurname.TabIndex = 2
        '
        'TextBoxName
        '
        Me.TextBoxName.Location = New System.Drawing.Point(165, 25)
        Me.TextBoxName.Name = "TextBoxName"
        Me.TextBoxName.Size = New System.Drawing.Size(142, 20)
        Me.TextBoxName.TabIndex = 1
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(21, 90)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(132, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Date of birth (dd/mm/yyyy)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(21, 148)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Email address"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 119)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 16
        Me.Label3.Text = "Fiscal code"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(35, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(21, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(49, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Surname"
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(338, 349)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(112, 30)
        Me.ButtonClose.TabIndex = 33
        Me.ButtonClose.Text = "Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'LabelInfo
        '
        Me.LabelInfo.AutoSize = True
        Me.LabelInfo.Location = New System.Drawing.Point(17, 21)
        Me.LabelInfo.Name = "LabelInfo"
        Me.LabelInfo.Size = New System.Drawing.Size(402, 26)
        Me.LabelInfo.TabIndex = 34
        Me.LabelInfo.Text = "To get the full version of the program compile license request data and press but" & _
            "ton " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "'Generate License Request File'"
        '
        'FormLicenseRequest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(475, 393)
        Me.Controls.Add(Me.LabelInfo)
        Me.Controls.Add(Me.ButtonClose)
        Me.Controls.Add(Me.GroupBox1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FormLicenseRequest"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FormLicenseRequest"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxEmailAddr As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxFiscalCode As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxDateOfBirth As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSurname As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxName As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ButtonClose As System.Windows.Forms.Button
    Friend WithEvents ButtonGenerateLicenseRequest As System.Windows.Forms.Button
    Friend WithEvents LabelInfo As System.Windows.Forms.Label
End Class
