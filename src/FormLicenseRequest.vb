Imports SerialWatcherApp.LIBS

''' <summary>
''' Collects the user's personal details, checks them, and saves a license request file whose
''' suggested name is a code derived from those details.
''' </summary>
Public Class FormLicenseRequest

    ''' <summary>
    ''' Kept as a field so the filter set on Load is still in place when the generate button opens
    ''' the dialog.
    ''' </summary>
    Private mySaveFileDialog As New SaveFileDialog

    Private Sub FormLicenseRequest_Load( _
    ByVal sender As System.Object, _
    ByVal e As System.EventArgs) _
    Handles MyBase.Load

        mySaveFileDialog.Filter = "swa request files (*.swareq)|*.swareq"
    End Sub

    ''' <summary>
    ''' VB's And evaluates every operand, so the email's last character is indexed only inside the
    ''' nested If, where the outer test has already guaranteed a length above 6.
    ''' </summary>
    Private Function IsTypedDataComplete() As Boolean
        If TextBoxName.Text.Length > 2 And _
        TextBoxSurname.Text.Length > 2 And _
        TextBoxDateOfBirth.Text.Length > 5 And _
        TextBoxFiscalCode.Text.Length > 4 And _
        TextBoxEmailAddr.Text.Length > 6 Then

            If TextBoxEmailAddr.Text.Contains("@") And _
            TextBoxEmailAddr.Text.Contains(".") And _
            TextBoxEmailAddr.Text(TextBoxEmailAddr.Text.Length - 1) <> "@" And _
            TextBoxEmailAddr.Text(TextBoxEmailAddr.Text.Length - 1) <> "." Then

                Return True
            Else
                Return False
            End If

        Else
            Return False
        End If
    End Function

    Private Sub ButtonGenerateLicenseRequest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGenerateLicenseRequest.Click
        If IsTypedDataComplete() = True Then
            ' This message appears before the save dialog, so it is shown even if the user then
            ' cancels.
            MsgBox("License request file has been generated, please save locally and send it via email to the following destination address" & vbCrLf & Release.email)
            Dim PCPwd As String = Release.license.GenActualPCLicenseCode(TextBoxName.Text, TextBoxSurname.Text, TextBoxDateOfBirth.Text, TextBoxFiscalCode.Text, TextBoxEmailAddr.Text)
            ' The generated code is offered as the default file name and is also stored as the
            ' last line of the file's contents.
            mySaveFileDialog.FileName = PCPwd
            ' Cancelling writes nothing and leaves the form open with its fields intact.
            If mySaveFileDialog.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Else
                ' Nine lines joined with CRLF: five typed fields, then the BIOS serial, the BIOS
                ' manufacturer, the Windows serial and the generated code.
                Dim licenseRequestData As String = TextBoxName.Text & vbCrLf & TextBoxSurname.Text & vbCrLf & TextBoxDateOfBirth.Text & vbCrLf & TextBoxFiscalCode.Text & vbCrLf & TextBoxEmailAddr.Text & vbCrLf & Common.GetBiosSerialNumber() & vbCrLf & Common.GetBiosManufacturer() & vbCrLf & Common.GetWindowSerialNumber() & vbCrLf & PCPwd
                Release.license.SaveDataToLicenseRequestFile(licenseRequestData, mySaveFileDialog.FileName)
                Me.Close()
            End If
        Else
            MsgBox("Error, license data invalid or not complete")
        End If
    End Sub

    Private Sub ButtonClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClose.Click
        Me.Close()
    End Sub
End Class

''' <summary>
''' Turns strings into Base64 TripleDES ciphertext and back, deriving the cipher key from a text
''' key.
''' </summary>
Public Class _cCryphographer

    Public Function EncryptTripleDES(ByVal strInput As String, _
    ByVal Key As String) As String

        Dim TripleDES As System.Security.Cryptography.TripleDES = System.Security.Cryptography.TripleDES.Create()
        Dim HashMD5 As System.Security.Cryptography.MD5 = _
        System.Security.Cryptography.MD5.Create()
        Dim InBuffer() As Byte = System.Text.Encoding.UTF8.GetBytes(strInput)

        ' The MD5 hash of the UTF-8 key is 16 bytes, which TripleDES accepts as its key.
        TripleDES.Key = HashMD5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(Key))
        ' ECB uses no IV, so the same text key alone is enough to reproduce the cipher.
        TripleDES.Mode = System.Security.Cryptography.CipherMode.ECB

        Return Convert.ToBase64String( _
        TripleDES.CreateEncryptor().TransformFinalBlock( _
        InBuffer, 0, InBuffer.Length))
    End Function

    Public Function DecryptTripleDES(ByVal strInput As String, _
    ByVal Key As String) As String

        Dim TripleDES As System.Security.Cryptography.TripleDES = System.Security.Cryptography.TripleDES.Create()
        Dim HashMD5 As System.Security.Cryptography.MD5 = _
        System.Security.Cryptography.MD5.Create()
        ' The input must be valid Base64, as produced by EncryptTripleDES, or FromBase64String
        ' throws.
        Dim InBuffer() As Byte = Convert.FromBase64String(strInput)

        TripleDES.Key = HashMD5.ComputeHash(System.Text.Encoding.UTF8.GetBytes(Key))
        TripleDES.Mode = System.Security.Cryptography.CipherMode.ECB

        Return System.Text.Encoding.UTF8.GetString( _
        TripleDES.CreateDecryptor().TransformFinalBlock( _
        InBuffer, 0, InBuffer.Length))
    End Function
End Class
