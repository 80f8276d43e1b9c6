''' <summary>
''' Decides whether the program is licensed on this machine. The constructor caches three machine
''' identifiers through LIBS.Common. LoadDataFromLicenseFile decrypts the license file into
''' license_data_from_swalic_file. IsLicensed then rebuilds a code from that data and the cached
''' identifiers, compares it with the stored code, and falls back to two special passwords. The load
''' must run before IsLicensed for the file to count, and LicenseStatus keeps the outcome of
''' whichever ran last.
''' </summary>
Public Class _cLicense

    ''' <summary>
    ''' One decoded license record. Every field starts as an empty string, which the load treats as
    ''' missing.
    ''' </summary>
    Public Class cUserData
        Public name As String = ""
        Public surname As String = ""
        Public dateofbirth As String = ""
        Public fiscalcode As String = ""
        Public emailaddr As String = ""

        Public biosserialnumber As String = ""
        Public biosmanufacturer As String = ""
        Public windowsserialnumber As String = ""

        Public PCLicenseCode As String = ""
    End Class

    ''' <summary>
    ''' LoadDataFromLicenseFile sets the no-file and corrupted values and IsLicensed sets the
    ''' others; _unknown stays until one of them assigns a status.
    ''' </summary>
    Public Enum TypeLicenseStatus
        _unknown = 0
        _no_license_file = 1
        _currupted_license_file = 2
        _wrong_pc_license_file = 3
        _licensed_by_special_pwd_temp = 4
        _licensed_by_special_pwd_permanent = 5
        _licensed_by_license_file_ok = 6
    End Enum
    Private LicenseStatus As TypeLicenseStatus

    Public ActualPCLicenseCode As String

    Public license_data_from_swalic_file As New cUserData
    Private BiosSerialNumber As String
    Private BiosManufacturer As String
    Private WindowSerialNumber As String


    Public licensefilename As String
    Public no_license_element_limitation As Integer
    Public license_special_pwd_temp As String
    Public license_special_pwd_permanent As String
    Public crypto_key_3des As String
    ''' <summary>
    ''' Filled by the caller before IsLicensed and empty at construction. The load sets the
    ''' permanent one itself when the file holds that password verbatim.
    ''' </summary>
    Public aux_special_pwd_temp As String
    Public aux_special_pwd_permanent As String
    Private license_data_file_loaded_correctly


    Public Sub New()
        Me.no_license_element_limitation = 2
        Me.licensefilename = "license.swalic"

        Me.crypto_key_3des = "YOGURT"
        Me.license_special_pwd_temp = "supercalifragilistichespiralitoso"
        Me.license_special_pwd_permanent = "IHUSD@GRF!EIYUH&GF087Y354FUY!G5RV3UURT3U8U0"
        Me.aux_special_pwd_temp = ""
        Me.aux_special_pwd_permanent = ""
        Me.license_data_file_loaded_correctly = False
        Me.LicenseStatus = TypeLicenseStatus._unknown

        ' Read once here. GenActualPCLicenseCode uses these cached values, so machine changes
        ' after construction are not seen.
        Me.BiosSerialNumber = LIBS.Common.GetBiosSerialNumber()
        Me.BiosManufacturer = LIBS.Common.GetBiosManufacturer()
        Me.WindowSerialNumber = LIBS.Common.GetWindowSerialNumber()
    End Sub

    Public Function IsLicenseFileDataLoadedCorrect() As Boolean
        Return Me.license_data_file_loaded_correctly
    End Function

    Public Function GenActualPCLicenseCode(ByVal name As String, ByVal surname As String, ByVal dateofbirth As String, ByVal fiscalcode As String, ByVal emailaddr As String) As String
        ' All five fields must be non-empty, because the code below indexes their first or last
        ' characters; otherwise an error text is returned in place of a code.
        If (name.Length > 0 And surname.Length > 0 And dateofbirth.Length > 0 And fiscalcode.Length > 0 And emailaddr.Length > 0) Then
            Dim lengthlimit As Integer = 6
            ' Uses min(6, shortest identifier length) characters from each identifier; an empty
            ' identifier leaves the middle part empty.
            If Me.BiosSerialNumber.Length < lengthlimit Then lengthlimit = Me.BiosSerialNumber.Length
            If Me.BiosManufacturer.Length < lengthlimit Then lengthlimit = Me.BiosManufacturer.Length
            If Me.WindowSerialNumber.Length < lengthlimit Then lengthlimit = Me.WindowSerialNumber.Length

            Dim auxstr As String = ""
            ' Walks positions backwards, taking one character from each identifier per step and
            ' skipping spaces and hyphens. With "AB-12", "XYZ" and "QWERTY" the limit is 3, and
            ' the steps give "ZE", "BYW" and "AXQ", so "ZEBYWAXQ".
            For ii = lengthlimit - 1 To 0 Step -1
                If Me.BiosSerialNumber(ii) <> " " And Me.BiosSerialNumber(ii) <> "-" Then auxstr = auxstr & Me.BiosSerialNumber(ii)
                If Me.BiosManufacturer(ii) <> " " And Me.BiosManufacturer(ii) <> "-" Then auxstr = auxstr & Me.BiosManufacturer(ii)
                If Me.WindowSerialNumber(ii) <> " " And Me.WindowSerialNumber(ii) <> "-" Then auxstr = auxstr & Me.WindowSerialNumber(ii)
            Next

            ' With name "ab", surname "cd", fiscal code "ef", email "g@h" and date "12", this
            ' gives "bZEBYWAXQcfgh2", which is uppercased to "BZEBYWAXQCFGH2".
            Dim getpclicencecode As String = name(name.Length - 1) & auxstr & surname(0) & fiscalcode(fiscalcode.Length - 1) & emailaddr(0) & emailaddr(emailaddr.Length - 1) & dateofbirth(dateofbirth.Length - 1)
            Return getpclicencecode.ToUpper

        Else
            Return "Error, missing license data"
        End If



    End Function

    Public Function IsLicensed() As Boolean
        If Me.IsLicenseFileDataLoadedCorrect Then
            ' license data file was read correctly, so check license data
            Me.ActualPCLicenseCode = Me.GenActualPCLicenseCode(Me.license_data_from_swalic_file.name, Me.license_data_from_swalic_file.surname, Me.license_data_from_swalic_file.dateofbirth, Me.license_data_from_swalic_file.fiscalcode, Me.license_data_from_swalic_file.emailaddr)

            ' The match is exact and case-sensitive. A mismatch records _wrong_pc_license_file but
            ' still lets the passwords below grant a license.
            If Me.ActualPCLicenseCode = Me.license_data_from_swalic_file.PCLicenseCode Then
                Me.LicenseStatus = TypeLicenseStatus._licensed_by_license_file_ok
                Return True
            Else

                Me.LicenseStatus = TypeLicenseStatus._wrong_pc_license_file
            End If
        End If

        ' The temporary password is compared ignoring case and the permanent one exactly. Either
        ' success replaces the record with a fixed placeholder identity and an empty code.
        If Me.aux_special_pwd_temp.ToUpper = Me.license_special_pwd_temp.ToUpper Then
            Me.license_data_from_swalic_file.name = "Kenshiro"
            Me.license_data_from_swalic_file.surname = ""
            Me.license_data_from_swalic_file.dateofbirth = "197X"
            Me.license_data_from_swalic_file.fiscalcode = ""
            Me.license_data_from_swalic_file.emailaddr = ""
            Me.license_data_from_swalic_file.PCLicenseCode = ""
            Me.LicenseStatus = TypeLicenseStatus._licensed_by_special_pwd_temp
            Return True
        Else
            If Me.aux_special_pwd_permanent = Me.license_special_pwd_permanent Then
                Me.license_data_from_swalic_file.name = "Kenshiro"
                Me.license_data_from_swalic_file.surname = ""
                Me.license_data_from_swalic_file.dateofbirth = "197X"
                Me.license_data_from_swalic_file.fiscalcode = ""
                Me.license_data_from_swalic_file.emailaddr = ""
                Me.license_data_from_swalic_file.PCLicenseCode = ""
                Me.LicenseStatus = TypeLicenseStatus._licensed_by_special_pwd_permanent
                Return True
            Else

                ' Nothing matched, so LicenseStatus keeps whatever the load or the file check set,
                ' such as _no_license_file or _wrong_pc_license_file.
                Return False
            End If
        End If


    End Function

    Public Function GetLicenseStatus() As TypeLicenseStatus
        Return Me.LicenseStatus
    End Function
    ''' <summary>
    ''' Any failure, from encryption or either write, is reported only by a message box; the caller
    ''' gets nothing back.
    ''' </summary>
    Public Sub SaveDataToLicenseRequestFile(ByVal UserData As String, ByVal fpath As String)
        Try
            ' WriteAllText creates or empties the file, and the StreamWriter constructor below
            ' also overwrites rather than appends.
            System.IO.File.WriteAllText(fpath, "") 'first empty the file
            Dim objWriter As New System.IO.StreamWriter(fpath)
            Dim EncUserData As String = LIBS.Crypthographer.EncryptTripleDES(UserData, Me.crypto_key_3des)
            objWriter.Write(EncUserData)
            objWriter.Close()

            MsgBox("Save license data Succesfull!")
        Catch
            MsgBox("Save license data Failed!")
        Finally
        End Try
    End Sub
    Public Sub LoadDataFromLicenseFile()
        ' Cleared first, so a failed load never leaves an earlier success in place.
        Me.license_data_file_loaded_correctly = False
        If System.IO.File.Exists(Me.licensefilename) Then
            Try

                Dim objReader As New System.IO.StreamReader(Me.licensefilename)
                Dim UserDataEncrypted As String = objReader.ReadToEnd()
                objReader.Close()


                ' A file whose whole text is the permanent password is taken as that password, not
                ' as encrypted data. Copying it into aux_special_pwd_permanent lets IsLicensed's
                ' permanent branch succeed.
                If UserDataEncrypted <> Me.license_special_pwd_permanent Then  'special password not given in input


                    ' The plaintext holds newline-separated fields in this order: name, surname,
                    ' date of birth, fiscal code, email, BIOS serial, BIOS manufacturer and
                    ' Windows serial. The remainder is the PC license code, still encrypted, and
                    ' is decrypted again below.
                    Dim userdataenc As String = LIBS.Crypthographer.DecryptTripleDES(UserDataEncrypted, Me.crypto_key_3des)

                    'extract userdata
                    Me.license_data_from_swalic_file.name = LIBS.Common.StringDeleteAfter(userdataenc, vbNewLine, True)
                    ' Each pair of calls takes the text before the first vbNewLine as the field,
                    ' then drops everything through that newline. If a newline is missing, every
                    ' later field gets the whole remainder.
                    userdataenc = LIBS.Common.StringDeleteBefore(userdataenc, vbNewLine, True)
                    Me.license_data_from_swalic_file.surname = LIBS.Common.StringDeleteAfter(userdataenc, vbNewLine, True)
                    userdataenc = LIBS.Common.StringDeleteBefore(userdataenc, vbNewLine, True)
                    Me.license_data_from_swalic_file.dateofbirth = LIBS.Common.StringDeleteAfter(userdataenc, vbNewLine, True)
                    userdataenc = LIBS.Common.StringDeleteBefore(userdataenc, vbNewLine, True)
                    Me.license_data_from_swalic_file.fiscalcode = LIBS.Common.StringDeleteAfter(userdataenc, vbNewLine, True)
                    userdataenc = LIBS.Common.StringDeleteBefore(userdataenc, vbNewLine, True)
                    Me.license_data_from_swalic_file.emailaddr = LIBS.Common.StringDeleteAfter(userdataenc, vbNewLine, True)
                    userdataenc = LIBS.Common.StringDeleteBefore(userdataenc, vbNewLine, True)

                    Me.license_data_from_swalic_file.biosserialnumber = LIBS.Common.StringDeleteAfter(userdataenc, vbNewLine, True)
                    userdataenc = LIBS.Common.StringDeleteBefore(userdataenc, vbNewLine, True)
                    Me.license_data_from_swalic_file.biosmanufacturer = LIBS.Common.StringDeleteAfter(userdataenc, vbNewLine, True)
                    userdataenc = LIBS.Common.StringDeleteBefore(userdataenc, vbNewLine, True)
                    Me.license_data_from_swalic_file.windowsserialnumber = LIBS.Common.StringDeleteAfter(userdataenc, vbNewLine, True)
                    userdataenc = LIBS.Common.StringDeleteBefore(userdataenc, vbNewLine, True)

                    Me.license_data_from_swalic_file.PCLicenseCode = LIBS.Crypthographer.DecryptTripleDES(userdataenc, Me.crypto_key_3des)

                    Me.license_data_file_loaded_correctly = True

                Else
                    Me.aux_special_pwd_permanent = Me.license_special_pwd_permanent
                    Me.license_data_file_loaded_correctly = False
                End If

                ' In Visual Basic an empty string equals Nothing, so any empty identity field
                ' marks the load as failed. In the password branch the fields keep their earlier
                ' values and go through the same checks.
                If Me.license_data_from_swalic_file.name = Nothing Then Me.license_data_from_swalic_file.name = "" : Me.license_data_file_loaded_correctly = False
                If Me.license_data_from_swalic_file.surname = Nothing Then Me.license_data_from_swalic_file.surname = "" : Me.license_data_file_loaded_correctly = False
                If Me.license_data_from_swalic_file.dateofbirth = Nothing Then Me.license_data_from_swalic_file.dateofbirth = "" : Me.license_data_file_loaded_correctly = False
                If Me.license_data_from_swalic_file.fiscalcode = Nothing Then Me.license_data_from_swalic_file.fiscalcode = "" : Me.license_data_file_loaded_correctly = False
                If Me.license_data_from_swalic_file.emailaddr = Nothing Then Me.license_data_from_swalic_file.emailaddr = "" : Me.license_data_file_loaded_correctly = False

            Catch
                Me.license_data_file_loaded_correctly = False
                Me.LicenseStatus = TypeLicenseStatus._currupted_license_file
            Finally

            End Try
        Else

            Me.LicenseStatus = TypeLicenseStatus._no_license_file
        End If

    End Sub

End Class
