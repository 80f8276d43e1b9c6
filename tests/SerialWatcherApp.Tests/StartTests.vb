''' <summary>
''' Checks the main form's start-up and exit. Each test first calls NewMainForm, which sets a fresh
''' working folder with no licence file and loads default settings. The start tests then run the
''' private Load handler by reflection inside Answering, which clicks OK on each message box and
''' returns their texts in order. The licence tests write license.swalic first to reach the
''' corrupted and wrong-pc statuses. The exit test opens the port on the pseudo-terminal before
''' clicking Exit.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub StartWithoutFilesRunsInDemoModeOnDefaultSettings()
        NewMainForm()
        ' Replaces the defaults that NewMainForm loaded with a bare cSettings, so the values
        ' asserted below must be set by the Load handler.
        Settings.Active = New cSettings()
        Using form As New FormSerialWatchDecoder()
            Dim shown = Answering(Sub() CallPrivate(form, "SerialWatchDecoder_Load", form, EventArgs.Empty))
            Assert.Equal({"License data file is missing", "Application runs in Demo mode!"}, shown)
            Assert.False(Release.license.IsLicensed())
            Assert.Equal(_cLicense.TypeLicenseStatus._no_license_file, Release.license.GetLicenseStatus())
            Assert.Equal(115200, Settings.Active.General.BaudRate)
            Assert.Equal("@#s*", Settings.Active.Decoder.CodeStreamStart)
            Assert.Equal("<"c, Settings.Active.Encoder.CodeStreamStart)
        End Using
    End Sub

End Class

Public Class LicenceFileTests

    Private Shared Function StartMessages() As List(Of String)
        Using form As New FormSerialWatchDecoder()
            Return Answering(Sub() CallPrivate(form, "SerialWatchDecoder_Load", form, EventArgs.Empty))
        End Using
    End Function

    <Fact>
    Public Sub CorruptedLicenceFileKeepsDemoMode()
        NewMainForm()
        ' Written into the fresh working folder as plain text that does not decrypt, so Load
        ' reports the file as corrupted.
        File.WriteAllText("license.swalic", "this is no licence")
        Assert.Equal({"License data file is corrupted", "Application runs in Demo mode!"}, StartMessages())
        Assert.False(Release.license.IsLicensed())
        Assert.Equal(_cLicense.TypeLicenseStatus._currupted_license_file, Release.license.GetLicenseStatus())
    End Sub

    <Fact>
    Public Sub LicenceFileOfAnotherPcKeepsDemoModeAndShowsBothCodes()
        NewMainForm()
        ' Encrypting with the program's own key makes the file readable. The last of its
        ' CRLF-joined lines is the encrypted licence code, here one that differs from this pc's.
        Dim key = Release.license.crypto_key_3des
        Dim data = String.Join(vbCrLf, {"Mario", "Rossi", "01/01/1980", "RSSMRA80", "mario@rossi.example", "bios", "maker", "os",
                                         LIBS.Crypthographer.EncryptTripleDES("OTHERPCCODE", key)})
        File.WriteAllText("license.swalic", LIBS.Crypthographer.EncryptTripleDES(data, key))
        Dim shown = StartMessages()
        ' The first message must hold the mismatch text with both codes, followed by one more
        ' message.
        Assert.Equal(2, shown.Count)
        Assert.StartsWith("License data file refers to another pc", shown(0))
        Assert.Contains("license code from file *.swalic: OTHERPCCODE", shown(0))
        Assert.Contains("license code from actual pc: " & Release.license.ActualPCLicenseCode, shown(0))
        Assert.False(Release.license.IsLicensed())
        Assert.Equal(_cLicense.TypeLicenseStatus._wrong_pc_license_file, Release.license.GetLicenseStatus())
    End Sub

End Class

Public Class ExitTests

    <Fact>
    Public Sub ExitClosesTheWindowAndThePort()
        Using form = NewMainForm()
            ' Show raises Load, and Answering dismisses its demo-mode message boxes.
            Answering(Sub() form.Show())
            OpenPort(form)
            CallPrivate(form, "ButtonExit_Click", form, EventArgs.Empty)
            Assert.False(form.SerialPort.IsOpen)
            Assert.False(form.Visible)
        End Using
    End Sub

End Class
