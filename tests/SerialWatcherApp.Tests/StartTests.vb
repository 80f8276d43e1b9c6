Public Class StartTests

    <Fact>
    Public Sub J1_StartWithoutFilesRunsInDemoModeOnDefaultSettings()
        NewMainForm()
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
