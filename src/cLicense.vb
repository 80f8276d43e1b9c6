Imports System.IO
''' <summary>
''' Keeps the user's personal data and the machine's hardware identifiers, stores the personal data
''' in license.info in the working directory, and decides whether this PC is licensed.
''' </summary>
Public Class cLicense

    Public name As String
    Public surname As String
    Public dateofbirth As String
    Public fiscalcode As String
    Public emailaddr As String

    Public biosserialnumber As String
    Public biosmanufacturer As String
    Public windowsserialnumber As String

    Public license_special_pwd_temp As String
    Public license_special_pwd_permanent As String
    ''' <summary>
    ''' Fixed table of 51 accepted codes. InitLicensesDataBase sets the unused slots to empty
    ''' strings, so the ToUpper call in IsLicensed never meets Nothing.
    ''' </summary>
    Public array_licenses(50) As String
    Public license_element_limitation As Integer

    Public pwd_temp_aux As String

    ''' <summary>
    ''' The order matters here. A missing license.info is first created with five empty lines so the
    ''' load can open it. The hardware values are read only after loading, and they replace the
    ''' placeholder values.
    ''' </summary>
    Public Sub New()
        InitLicensesDataBase()
        pwd_temp_aux = ""

        name = ""
        surname = ""
        dateofbirth = ""
        fiscalcode = ""
        emailaddr = ""
        biosserialnumber = "qwe"
        biosmanufacturer = "asd"
        windowsserialnumber = "zxc"

        If Not System.IO.File.Exists("license.info") Then
            SaveDataToLicenseFile("", "", "", "", "")
        End If
        LoadDataFromLicenseFile()

        biosserialnumber = LIBS.Common.GetBiosSerialNumber
        biosmanufacturer = LIBS.Common.GetBiosManufacturer
        windowsserialnumber = LIBS.Common.GetWindowSerialNumber()
    End Sub
    Sub InitLicensesDataBase()
        For i = 0 To array_licenses.Length - 1
            array_licenses(i) = ""
        Next
        '################   LICENSES DATABASE INITIALIZATION   ################
        license_element_limitation = 3
        license_special_pwd_temp = "supercalifragilistichespiralitoso"
        license_special_pwd_permanent = "IHUDGRFEIYUHGF087Y354FUYG5RV3"

        array_licenses(0) = "O2O6V4SO20N49E0RL0BNLM8"
        array_licenses(1) = "SECONDCODE"
        array_licenses(2) = "THIRDCODE"
        array_licenses(3) = "FOURTHCODE"

    End Sub

    ''' <summary>
    ''' The first line is always read as the name. If it equals the permanent special password, the
    ''' other fields are blanked instead of read. If any exception occurs, a message box is shown
    ''' and the fields already assigned keep their values.
    ''' </summary>
    Sub LoadDataFromLicenseFile()
        ' Read license data from "license.info"
        Try
            Dim t As StreamReader
            t = New StreamReader("license.info")
            name = t.ReadLine()

            If name <> license_special_pwd_permanent Then
                surname = t.ReadLine()
                dateofbirth = t.ReadLine()
                fiscalcode = t.ReadLine()
                emailaddr = t.ReadLine()
            Else
                surname = ""
                dateofbirth = ""
                fiscalcode = ""
                emailaddr = ""
            End If

            ' ReadLine returns Nothing past the end of the file, so a short file leaves Nothing
            ' here. These lines turn it into an empty string, so the Length calls later do not
            ' fail.
            If name = Nothing Then name = ""
            If surname = Nothing Then surname = ""
            If dateofbirth = Nothing Then dateofbirth = ""
            If fiscalcode = Nothing Then fiscalcode = ""
            If emailaddr = Nothing Then emailaddr = ""
            t.Close()
        Catch
            MsgBox("Load license data Failed!")
        Finally
        End Try
    End Sub
    Sub SaveDataToLicenseFile(wname As String, wsurname As String, wdateofbirth As String, wfiscalcode As String, wemailaddr As String)
        ' Write license data to "license.info"
        Try
            'FORCE CLEAN FILE
            System.IO.File.WriteAllText("license.info", "")

            Dim t As StreamWriter
            '  license.info file creation and data writing
            t = New StreamWriter("license.info")
            t.WriteLine(wname)
            t.WriteLine(wsurname)
            t.WriteLine(wdateofbirth)
            t.WriteLine(wfiscalcode)
            t.WriteLine(wemailaddr)
            t.Close()
        Catch
            MsgBox("Save license data Failed!")
        Finally
        End Try

    End Sub

    ''' <summary>
    ''' Only name, surname, fiscal code and date of birth must be non-empty; the email address is
    ''' not tested. The And operator evaluates every operand.
    ''' </summary>
    Function IsLicenseDataComplete() As Boolean
        If name.Length > 0 And (surname.Length > 0 And fiscalcode.Length > 0 And dateofbirth.Length > 0) Then
            IsLicenseDataComplete = True
        Else
            IsLicenseDataComplete = False
        End If
    End Function

    ''' <summary>
    ''' Returns Nothing when the personal data is incomplete. N is 6, cut down to the length of the
    ''' shortest hardware string. Each hardware string's first N characters are read from index N-1
    ''' down to 0, and at each index the serial, manufacturer and Windows characters are appended in
    ''' that order, skipping spaces and hyphens. For example, N=2 with "A1", "B-" and "CD" gives
    ''' "1D" then "ABC", so "1DABC".
    ''' </summary>
    Public Function GetActualPCLicenseCode() As String
        Dim s As String
        If IsLicenseDataComplete() Then
            Dim char_numb As Integer = 6

            If biosserialnumber.Length < char_numb Then char_numb = biosserialnumber.Length
            If biosmanufacturer.Length < char_numb Then char_numb = biosmanufacturer.Length
            If windowsserialnumber.Length < char_numb Then char_numb = windowsserialnumber.Length

            Dim stringmachineserialnumbers As String = ""


            For i = char_numb - 1 To 0 Step -1
                If biosserialnumber(i) <> " " And biosserialnumber(i) <> "-" Then
                    stringmachineserialnumbers += biosserialnumber(i)
                End If

                If biosmanufacturer(i) <> " " And biosmanufacturer(i) <> "-" Then stringmachineserialnumbers += biosmanufacturer(i)

                If windowsserialnumber(i) <> " " And windowsserialnumber(i) <> "-" Then stringmachineserialnumbers += windowsserialnumber(i)
            Next

            ' The hardware part is wrapped with single characters from the personal data, then the
            ' whole code is uppercased, so stored codes are compared case-insensitively.
            s = name(name.Length - 1) & stringmachineserialnumbers & surname(0) & fiscalcode(fiscalcode.Length - 1) & emailaddr(0) & emailaddr(emailaddr.Length - 1) & dateofbirth(dateofbirth.Length - 1)
            GetActualPCLicenseCode = s.ToUpper

        Else
        End If
    End Function

    Function IsLicensed() As Boolean
        If IsLicenseDataComplete() Then
            For i = 0 To array_licenses.Length - 1
                ' The code is recomputed for each table entry. Empty slots can never match,
                ' because a computed code always has characters.
                If array_licenses(i).ToUpper = GetActualPCLicenseCode() Then Return True
            Next
        End If

        ' The temporary password is checked even when the personal data is incomplete, and the
        ' match ignores case.
        If pwd_temp_aux.ToUpper = license_special_pwd_temp.ToUpper Then
            Return True
        Else
            ' The permanent password must be saved as the name, matching case exactly. When it
            ' matches, the personal fields are cleared in memory only.
            If name = license_special_pwd_permanent Then
                surname = ""
                fiscalcode = ""
                dateofbirth = ""
                emailaddr = ""
                Return True
            Else
                Return False
            End If
        End If

    End Function
    ''' <summary>
    ''' Keeps the temporary password in memory for later IsLicensed calls. It is never written to
    ''' license.info.
    ''' </summary>
    Sub WriteLicensePwdTempAux(pwd As String)
        pwd_temp_aux = pwd
    End Sub

End Class
