' Shows the application's license state and lets the user install, request or remove a license
' file. On load it asks the shared license object whether the application is licensed. It then
' either lists the owner data read from the .swalic file or explains why it runs in Demo mode, and
' enables the buttons that fit that state. Activating copies a chosen .swalic file to
' license.licensefilename and deleting removes that file. Both then close this dialog and restart
' the application, so only the relaunched instance reads the new state.
Imports System.IO

Public Class FormLicense

    Dim myOpenFileDialog As New OpenFileDialog()

    Private Sub FormLicense_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Only files ending in .swalic are listed in the picker used by
        ' ButtonActivateLicense_Click.
        myOpenFileDialog.Filter = "swa license files (*.swalic)|*.swalic"

        ' Check license
        If (license.IsLicensed) Then
            MsgBox("Application is Licensed")

            ' A licensed install cannot activate or request another license, so only deletion
            ' stays available; the gray text marks the disabled buttons.
            ButtonActivateLicense.Enabled = False
            ButtonActivateLicense.ForeColor = Color.Gray

            ButtonRequestLicense.Enabled = False
            ButtonRequestLicense.ForeColor = Color.Gray

            ButtonDeleteLicense.Enabled = True
            ButtonDeleteLicense.ForeColor = Color.Black


            ' Show license data

            ' avoid to show restricted data
            If (license.license_data_from_swalic_file.name = license.license_special_pwd_permanent) Then
                ' avoid to show restricted data
            Else
                ' Runs only when the name field differs from license_special_pwd_permanent. Each
                ' field ends with Chr(13) + Chr(10), a CR LF pair, so the text box shows one field
                ' per line.
                TextBoxLicenseData.Text =
                "Name: " + license.license_data_from_swalic_file.name + Chr(13) + Chr(10) +
                "Surname: " + license.license_data_from_swalic_file.surname + Chr(13) + Chr(10) +
                "Date of birth: " + license.license_data_from_swalic_file.dateofbirth + Chr(13) + Chr(10) +
                "Fiscal code: " + license.license_data_from_swalic_file.fiscalcode + Chr(13) + Chr(10) +
                "Email address: " + license.license_data_from_swalic_file.emailaddr + Chr(13) + Chr(10) +
                "PCLicenseCode: " + license.license_data_from_swalic_file.PCLicenseCode
            End If
                LabelStatus.Text = "Status: application is licensed"
            Else
            MsgBox("Application runs in Demo mode")

            ' Stays empty when GetLicenseStatus returns a value not handled below, so the status
            ' label then shows an empty Reason line.
            Dim strreason As String = ""

                Select Case (license.GetLicenseStatus)
                    Case license.TypeLicenseStatus._no_license_file
                        strreason = "License data file is missing"
                    ' With no file there is nothing to delete; the other cases leave the delete
                    ' button's state unchanged.
                    ButtonDeleteLicense.Enabled = False
                    ButtonDeleteLicense.ForeColor = Color.Gray
                Case license.TypeLicenseStatus._currupted_license_file
                        strreason = "License data file is corrupted, please load another license file"
                        ' A corrupted file can be replaced, so activation is enabled.
                        ButtonActivateLicense.Enabled = True
                        ButtonActivateLicense.ForeColor = Color.Black
                    Case license.TypeLicenseStatus._wrong_pc_license_file
                    ' Both codes are shown so the user can compare this PC's code with the one
                    ' stored in the file.
                    strreason = "License data file refers to another pc, please load another license file" + Chr(13) + Chr(10) +
                        "license code from actual pc: " + license.ActualPCLicenseCode + Chr(13) + Chr(10) +
                        "license code from file *.swalic: " + license.license_data_from_swalic_file.PCLicenseCode
                        ButtonActivateLicense.Enabled = True
                        ButtonActivateLicense.ForeColor = Color.Black
                End Select


                ' The demo limit comes from license.no_license_element_limitation and is converted
                ' to text.
                LabelStatus.Text =
                "Status: application runs in Demo mode!" + Chr(13) + Chr(10) + Chr(13) + Chr(10) +
                "Reason: " + strreason + Chr(13) + Chr(10) + Chr(13) + Chr(10) +
                "In Demo mode the maximum number of mappable variables is: " + Convert.ToString(license.no_license_element_limitation)
        End If

    End Sub

    Private Sub ButtonActivateLicense_Click(sender As Object, e As EventArgs) Handles ButtonActivateLicense.Click
        Dim MyDialogResult As DialogResult

        MyDialogResult = myOpenFileDialog.ShowDialog()

        ' Only Cancel stops here; any other dialog result goes on to the confirmation.
        If (MyDialogResult = Windows.Forms.DialogResult.Cancel) Then
            ' unused actions
        Else
            If (MsgBox("Load license and restart application?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then

                ' delete existing license file, if onboard
                If (File.Exists(license.licensefilename)) Then
                    ' File.Copy without the overwrite flag fails when the target exists, so the
                    ' old file is removed first. If the chosen file is then missing, no license
                    ' file remains.
                    File.Delete(license.licensefilename)
                End If

                ' copy new license file
                If (File.Exists(myOpenFileDialog.FileName)) Then
                    System.IO.File.Copy(myOpenFileDialog.FileName, license.licensefilename)

                    ' Restart relaunches the application with the copied file in place. This
                    ' dialog is closed first: under Mono the Exit inside Restart would end only its
                    ' modal loop and leave this instance running.
                    Me.Close()
                    System.Windows.Forms.Application.Restart()
                Else
                    MsgBox("error in loading license, try again")
                End If
            End If
        End If
    End Sub

    Private Sub ButtonRequestLicense_Click(sender As Object, e As EventArgs) Handles ButtonRequestLicense.Click
        ' Opens the request form modally, so this dialog waits until it is closed.
        Forms.FormLicenseRequest.ShowDialog()
    End Sub

    Private Sub ButtonDeleteLicense_Click(sender As Object, e As EventArgs) Handles ButtonDeleteLicense.Click
        If (MsgBox("Delete license and restart application?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes) Then
            ' delete existing license file, if onboard
            If (File.Exists(license.licensefilename)) Then
                File.Delete(license.licensefilename)
            End If
            ' The restart runs even when no license file was found. This dialog is closed
            ' first, as in ButtonActivateLicense_Click, so that this instance ends.
            Me.Close()
            System.Windows.Forms.Application.Restart()
        End If
    End Sub

    Private Sub ButtonClose_Click(sender As Object, e As EventArgs) Handles ButtonClose.Click
        Close()
    End Sub

End Class
