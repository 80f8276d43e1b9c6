''' <summary>
''' Exercises the settings, reset-cause, licence and about dialogs by calling their Load and Click
''' handlers by reflection on forms that are never shown. NewMainForm runs first wherever
''' Settings.Active or the licence state is needed. Message boxes and child dialogs are answered
''' through Answering, whose returned texts the tests compare, and file dialogs are given a path.
''' Settings tests work on config.info in the current directory.
''' </summary>
Public Class SettingsTests

    ''' <summary>
    ''' The Load handler fills the controls from the active settings, since the form is never shown.
    ''' </summary>
    Private Shared Function OpenSettings() As FormSettings
        NewMainForm()
        Dim form As New FormSettings()
        CallPrivate(form, "FormSettings_Load", form, EventArgs.Empty)
        Return form
    End Function

    <Fact>
    Public Sub SaveRestoreDefaultsAndLoadFromFile()
        Using form = OpenSettings()
            form.ComboBoxBaudRate.Text = "9600"
            form.TextBoxRxIDStart.Text = "@#x*"
            Answering(Sub() CallPrivate(form, "ButtonSaveToFile_Click", form, EventArgs.Empty))
            ' Restoring defaults resets both edited controls to 115200 and @#s*. Loading then
            ' brings back 9600 and @#x*, which shows the save wrote the edited values.
            Assert.Equal({"Default settings restored"}, Answering(Sub() CallPrivate(form, "ButtonRestoreRxIDs_Click", form, EventArgs.Empty)))
            Assert.Equal({"115200", "@#s*"}, {form.ComboBoxBaudRate.Text, form.TextBoxRxIDStart.Text})
            Answering(Sub() CallPrivate(form, "ButtonLoadFromFile_Click", form, EventArgs.Empty))
            Assert.Equal({"9600", "@#x*"}, {form.ComboBoxBaudRate.Text, form.TextBoxRxIDStart.Text})

            ' A fresh cSettings that reads config.info and writes again.info must produce
            ' identical lines, so a save-load round trip loses nothing.
            Dim reloaded As New cSettings()
            Assert.True(reloaded.LoadSettingsFromFile("config.info", "|"))
            reloaded.SaveSettingsToFile("again.info", "|")
            Assert.Equal(File.ReadAllLines("config.info"), File.ReadAllLines("again.info"))
        End Using
    End Sub

    <Fact>
    Public Sub FileTooShortIsRefusedAndChangesNothing()
        NewMainForm()
        ' With only two setting lines the load reports False and applies none of them, not even
        ' the BaudRate it found.
        File.WriteAllLines("config.info", {"General BaudRate |9600", "General UpdateIntervalMs |50"})
        Assert.False(Settings.Active.LoadSettingsFromFile("config.info", "|"))
        Assert.Equal(115200, Settings.Active.General.BaudRate)
    End Sub

    <Fact>
    Public Sub OkAppliesTheEditedValuesWithinTheirLimitsAndCancelDiscards()
        Using form = OpenSettings()
            form.ComboBoxBaudRate.Text = "57600"
            CallPrivate(form, "ButtonCancel_Click", form, EventArgs.Empty)
            Assert.Equal(115200, Settings.Active.General.BaudRate)

            ' Cancel left Settings.Active unchanged, and the controls are refilled before editing
            ' again.
            CallPrivate(form, "FormSettings_Load", form, EventArgs.Empty)
            form.ComboBoxBaudRate.Text = "57600"
            form.TextBoxTimeContinue.Text = "100"
            form.TextBoxTimeoutStreamNotDetected.Text = "1"
            ' Ok clamps out-of-range entries: 100 for the continue time becomes 30, and a 1 s
            ' stream timeout becomes 4.
            CallPrivate(form, "ButtonOk_Click", form, EventArgs.Empty)
            Assert.Equal(57600, Settings.Active.General.BaudRate)
            Assert.Equal(30.0, Settings.Active.General.TimeUnpauseApplication)
            Assert.Equal(4.0, Settings.Active.General.TimeOutWatchTableStreamNotDetected)
        End Using
    End Sub

End Class

Public Class ResetCauseDecoderTests

    <Fact>
    Public Sub ValueTicksItsBitsAndTickingAddsTheWeight()
        Using form As New FormResetCauseDecoder()
            Dim boxes = {form.CheckMCUSR0, form.CheckMCUSR1, form.CheckMCUSR2, form.CheckMCUSR3}
            ' 5 is binary 0101, so bits 0 and 2 are ticked.
            form.TextMCUSR.Text = "5"
            Assert.Equal({True, False, True, False}, boxes.Select(Function(b) b.Checked))
            ' Calling the Click handler does not tick the box, so Checked is set first. The
            ' handler then adds bit 1's weight of 2, giving 5 + 2 = 7.
            form.CheckMCUSR1.Checked = True
            CallPrivate(form, "CheckMCUSR1_Click", form, EventArgs.Empty)
            Assert.Equal("7", form.TextMCUSR.Text)
            ' 16 needs a fifth bit and x is not a number, so either way every box ends unticked
            ' and disabled.
            For Each wrong In {"16", "x"}
                form.TextMCUSR.Text = wrong
                Assert.All(boxes, Sub(b) Assert.False(b.Enabled Or b.Checked))
            Next
        End Using
    End Sub

End Class

Public Class LicenceDialogTests

    <Fact>
    Public Sub LicenceStatusShowsDemoModeTheMissingFileAndTheLimit()
        ' With no license.swalic the click reports demo mode. The dialog shows the reason, a limit
        ' of 2 variables and a disabled delete button.
        Using form = NewMainForm()
            Dim status = ""
            Dim deletable = True
            Dim shown = Answering(Sub() CallPrivate(form, "ButtonLicense_Click", form, EventArgs.Empty),
                                  dialog:=Sub(dialog)
                                              Dim licence = DirectCast(dialog, FormLicense)
                                              status = licence.LabelStatus.Text
                                              deletable = licence.ButtonDeleteLicense.Enabled
                                              licence.Close()
                                          End Sub)
            Assert.Equal({"Application runs in Demo mode"}, shown)
            Assert.Contains("Demo mode", status)
            Assert.Contains("Reason: License data file is missing", status)
            Assert.EndsWith("maximum number of mappable variables is: 2", status)
            Assert.False(deletable)
        End Using
    End Sub

    ''' <summary>
    ''' Runs the Load handler, then fills every field; tests vary only the name and the email.
    ''' </summary>
    Private Shared Function NewRequest(name As String, email As String) As FormLicenseRequest
        Dim form As New FormLicenseRequest()
        CallPrivate(form, "FormLicenseRequest_Load", form, EventArgs.Empty)
        form.TextBoxName.Text = name
        form.TextBoxSurname.Text = "Rossi"
        form.TextBoxDateOfBirth.Text = "01/01/1980"
        form.TextBoxFiscalCode.Text = "RSSMRA80"
        form.TextBoxEmailAddr.Text = email
        Return form
    End Function

    <Fact>
    Public Sub IncompleteDataIsRefused()
        NewMainForm()
        ' A two-letter name and an address ending in a dot are each refused with the same message.
        For Each form In {NewRequest("Al", "mario@rossi.example"), NewRequest("Mario", "mario@rossi.")}
            Dim shown = Answering(Sub() CallPrivate(form, "ButtonGenerateLicenseRequest_Click", form, EventArgs.Empty))
            Assert.Equal({"Error, license data invalid or not complete"}, shown)
        Next
    End Sub

    <Fact>
    Public Sub RequestFileHoldsTheTypedDataAndThisPcCode()
        NewMainForm()
        Dim request = Path.GetFullPath("request.swareq")
        Using form = NewRequest("Mario", "mario@rossi.example")
            ' Mono's dialog starts in ~/Desktop, missing on a new machine, and refuses to save there.
            DirectCast(GetField(form, "mySaveFileDialog"), SaveFileDialog).InitialDirectory = Path.GetDirectoryName(request)
            Dim shown = Answering(Sub() CallPrivate(form, "ButtonGenerateLicenseRequest_Click", form, EventArgs.Empty), file:=request)
            Assert.StartsWith("License request file has been generated", shown(0))
            Assert.Equal("Save license data Succesfull!", shown(1))
        End Using
        Dim code = Release.license.GenActualPCLicenseCode("Mario", "Rossi", "01/01/1980", "RSSMRA80", "mario@rossi.example")
        ' The file is Triple DES text under the licence key. Decrypted, it holds nine
        ' CRLF-separated fields in this order: the five typed fields, the BIOS serial, the BIOS
        ' maker, the Windows serial and the PC code made from the typed fields.
        Dim data = LIBS.Crypthographer.DecryptTripleDES(File.ReadAllText(request), Release.license.crypto_key_3des)
        Assert.Equal({"Mario", "Rossi", "01/01/1980", "RSSMRA80", "mario@rossi.example",
                      LIBS.Common.GetBiosSerialNumber(), LIBS.Common.GetBiosManufacturer(), LIBS.Common.GetWindowSerialNumber(), code},
                     data.Split({vbCrLf}, StringSplitOptions.None))
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheLicenceFile()
        NewMainForm()
        ' Any content gives the licence load a file to find, so the dialog has one to delete.
        File.WriteAllText("license.swalic", "this is no licence")
        Release.license.LoadDataFromLicenseFile()
        ' The restart that follows the delete needs an entry assembly, which the test host lacks.
        Using form As New FormLicense()
            ' Answering Yes lets the delete and then the restart run. The reflection call wraps
            ' the restart's NotSupportedException, and by then the form is disposed and the file
            ' is gone.
            Dim restart = Assert.Throws(Of Reflection.TargetInvocationException)(
                Sub() Answering(Sub() CallPrivate(form, "ButtonDeleteLicense_Click", form, EventArgs.Empty), DialogResult.Yes))
            Assert.IsType(Of NotSupportedException)(restart.InnerException)
            Assert.True(form.IsDisposed)
        End Using
        Assert.False(File.Exists("license.swalic"))
    End Sub

End Class

Public Class AboutTests

    <Fact>
    Public Sub AboutShowsTheReleaseData()
        Using form = NewMainForm()
            Dim about = ""
            Answering(Sub() CallPrivate(form, "ButtonAbout_Click", form, EventArgs.Empty),
                      dialog:=Sub(dialog)
                                  about = DirectCast(dialog, AboutBox).LabelAbout.Text
                                  DirectCast(dialog, AboutBox).ButtonClose.PerformClick()
                              End Sub)
            ' Each release field must appear somewhere in the about text.
            For Each part In {Release.title, Release.version, Release.data, Release.author, Release.email}
                Assert.Contains(part, about)
            Next
        End Using
    End Sub

End Class
