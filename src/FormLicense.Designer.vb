<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormLicense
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
        Me.ButtonClose = New System.Windows.Forms.Button()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TextBoxLicenseData = New System.Windows.Forms.TextBox()
        Me.ButtonDeleteLicense = New System.Windows.Forms.Button()
        Me.ButtonActivateLicense = New System.Windows.Forms.Button()
        Me.ButtonRequestLicense = New System.Windows.Forms.Button()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonClose
        '
        Me.ButtonClose.Location = New System.Drawing.Point(323, 390)
        Me.ButtonClose.Name = "ButtonClose"
        Me.ButtonClose.Size = New System.Drawing.Size(112, 30)
        Me.ButtonClose.TabIndex = 30
        Me.ButtonClose.Text = "Close"
        Me.ButtonClose.UseVisualStyleBackColor = True
        '
        'LabelStatus
        '
        Me.LabelStatus.AutoSize = True
        Me.LabelStatus.Location = New System.Drawing.Point(28, 268)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(63, 13)
        Me.LabelStatus.TabIndex = 19
        Me.LabelStatus.Text = "LabelStatus"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TextBoxLicenseData)
        Me.GroupBox3.Location = New System.Drawing.Point(14, 20)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(437, 152)
        Me.GroupBox3.TabIndex = 32
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "License Data"
        '
        'TextBoxLicenseData
        '
        Me.TextBoxLicenseData.Enabled = False
        Me.TextBoxLicenseData.Location = New System.Drawing.Point(17, 24)
        Me.TextBoxLicenseData.Multiline = True
        Me.TextBoxLicenseData.Name = "TextBoxLicenseData"
        Me.TextBoxLicenseData.ReadOnly = True
        Me.TextBoxLicenseData.Size = New System.Drawing.Size(404, 109)
        Me.TextBoxLicenseData.TabIndex = 20
        '
        'ButtonDeleteLicense
        '
        Me.ButtonDeleteLicense.Location = New System.Drawing.Point(314, 208)
        Me.ButtonDeleteLicense.Name = "ButtonDeleteLicense"
        Me.ButtonDeleteLicense.Size = New System.Drawing.Size(112, 30)
        Me.ButtonDeleteLicense.TabIndex = 20
        Me.ButtonDeleteLicense.Text = "Delete License"
        Me.ButtonDeleteLicense.UseVisualStyleBackColor = True
        '
        'ButtonActivateLicense
        '
        Me.ButtonActivateLicense.Location = New System.Drawing.Point(31, 208)
        Me.ButtonActivateLicense.Name = "ButtonActivateLicense"
        Me.ButtonActivateLicense.Size = New System.Drawing.Size(112, 30)
        Me.ButtonActivateLicense.TabIndex = 19
        Me.ButtonActivateLicense.Text = "Activate a License"
        Me.ButtonActivateLicense.UseVisualStyleBackColor = True
        '
        'ButtonRequestLicense
        '
        Me.ButtonRequestLicense.Location = New System.Drawing.Point(169, 208)
        Me.ButtonRequestLicense.Name = "ButtonRequestLicense"
        Me.ButtonRequestLicense.Size = New System.Drawing.Size(112, 30)
        Me.ButtonRequestLicense.TabIndex = 33
        Me.ButtonRequestLicense.Text = "Request a License"
        Me.ButtonRequestLicense.UseVisualStyleBackColor = True
        '
        'FormLicense
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(464, 441)
        Me.Controls.Add(Me.ButtonRequestLicense)
        Me.Controls.Add(Me.ButtonDeleteLicense)
        Me.Controls.Add(Me.ButtonActivateLicense)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.LabelStatus)
        Me.Controls.Add(Me.ButtonClose)
        Me.Name = "FormLicense"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "License"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents ButtonClose As Button
    Friend WithEvents LabelStatus As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents ButtonDeleteLicense As Button
    Friend WithEvents TextBoxLicenseData As TextBox
    Friend WithEvents ButtonActivateLicense As Button
    Friend WithEvents ButtonRequestLicense As Button
End Class
