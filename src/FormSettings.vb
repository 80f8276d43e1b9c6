''' <summary>
''' Lets the user edit the application's settings on a working copy: on load it fills the combo box
''' choices, sets Settings.Edit to a clone of Settings.Active and shows Edit in the General, Decoder
''' and Encoder controls. Each Visualize method has a matching Write method over the same controls,
''' which copies control text back into a cSettings, so a field added to one must be added to the
''' other. In this form Settings.Active is replaced only by OK, after the Write methods have filled
''' Edit. Restore and load-from-file refill Edit and redisplay it, and save-to-file writes the
''' controls into Edit before saving it.
''' </summary>
Public Class FormSettings
    Private Sub FormSettings_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ComboBoxBaudRate.Items.Clear()
        ' The choices are strings; whatever ends up in Text is parsed back with Convert.ToInt32 in
        ' Sub_WriteSettingsGeneral.
        ComboBoxBaudRate.Items.AddRange(New String() {"9600", "14400", "19200", "28800", "31250", "38400", "57600", "115200"})

        ComboBoxUpdateInterval.Items.Clear()
        ComboBoxUpdateInterval.Items.AddRange(New String() {"25", "50", "100", "200", "500", "1000"})

        ' All editing goes through Settings.Edit, so Active keeps its values until OK assigns a
        ' clone of Edit back to it.
        Settings.Edit = Settings.Active.Clone()

        ' Each of the three calls sets a separate group of controls, so their order does not
        ' matter.
        Call Sub_VisualizeSettingsGeneral(Settings.Edit)
        Call Sub_VisualizeSettingsDecoder(Settings.Edit)
        Call Sub_VisualizeSettingsEncoder(Settings.Edit)

    End Sub
    ''' <summary>
    ''' Numeric settings are assigned straight to Text, so they rely on implicit conversion to
    ''' string; the Write side converts them back.
    ''' </summary>
    Private Sub Sub_VisualizeSettingsGeneral(x As cSettings)
        ComboBoxBaudRate.Text = x.General.BaudRate
        ComboBoxUpdateInterval.Text = x.General.UpdateIntervalMs
        TextBoxTimeContinue.Text = x.General.TimeUnpauseApplication
        ' CheckBox1 is the control for automatic continue after a pause, written back in
        ' Sub_WriteSettingsGeneral.
        CheckBox1.Checked = x.General.EnableAutomaticContinueAfterPause
        TextBoxTimeoutStreamNotDetected.Text = x.General.TimeOutWatchTableStreamNotDetected
    End Sub
    ''' <summary>
    ''' The Decoder groups are not uniform: error values exist only for Char, AChar, FlashString and
    ''' Text, Text has an exceeded code but no error name, and Sub_WriteSettingsDecoder must mirror
    ''' these exact sets.
    ''' </summary>
    Private Sub Sub_VisualizeSettingsDecoder(x As cSettings)

        TextBoxRxIDStart.Text = x.Decoder.CodeStreamStart
        TextBoxRxIDEnd.Text = x.Decoder.CodeStreamEnd
        TextBoxRxIDFieldSeparator.Text = x.Decoder.CodeStreamFieldSeparator
        TextBoxRxIDCodeSeparator.Text = x.Decoder.CodeStreamCodeSeparator
        TextBoxRxIDGlobal.Text = x.Decoder.CodeStreamGlobal
        TextBoxRxIDEmptySpace.Text = x.Decoder.CodeStreamEmptySpace
        TextBoxRxIDBool.Text = x.Decoder.CodeStreamBool
        TextBoxRxIDByte.Text = x.Decoder.CodeStreamByte
        TextBoxRxIDInt.Text = x.Decoder.CodeStreamInt
        TextBoxRxIDUnsignedInt.Text = x.Decoder.CodeStreamUnsignedInt
        TextBoxRxIDLong.Text = x.Decoder.CodeStreamLong
        TextBoxRxIDUnsignedLong.Text = x.Decoder.CodeStreamUnsignedLong
        TextBoxRxIDFloat.Text = x.Decoder.CodeStreamFloat
        TextBoxRxIDChar.Text = x.Decoder.CodeStreamChar
        TextBoxRxIDAChar.Text = x.Decoder.CodeStreamAChar
        TextBoxRxIDFlashString.Text = x.Decoder.CodeStreamFlashString
        TextBoxRxIDText.Text = x.Decoder.CodeStreamText

        TextBoxRxIDBoolErrName.Text = x.Decoder.CodeStreamErrorNameBool
        TextBoxRxIDByteErrName.Text = x.Decoder.CodeStreamErrorNameByte
        TextBoxRxIDIntErrName.Text = x.Decoder.CodeStreamErrorNameInt
        TextBoxRxIDUnsignedIntErrName.Text = x.Decoder.CodeStreamErrorNameUnsignedInt
        TextBoxRxIDLongErrName.Text = x.Decoder.CodeStreamErrorNameLong
        TextBoxRxIDUnsignedLongErrName.Text = x.Decoder.CodeStreamErrorNameUnsignedLong
        TextBoxRxIDFloatErrName.Text = x.Decoder.CodeStreamErrorNameFloat
        TextBoxRxIDCharErrName.Text = x.Decoder.CodeStreamErrorNameChar
        TextBoxRxIDACharErrName.Text = x.Decoder.CodeStreamErrorNameAChar
        TextBoxRxIDFlashStringErrName.Text = x.Decoder.CodeStreamErrorNameFlashString

        TextBoxRxIDCharErrValue.Text = x.Decoder.CodeStreamErrorValueChar
        TextBoxRxIDACharErrValue.Text = x.Decoder.CodeStreamErrorValueAChar
        TextBoxRxIDFlashStringErrValue.Text = x.Decoder.CodeStreamErrorValueFlashString
        TextBoxRxIDTextErrValue.Text = x.Decoder.CodeStreamErrorValueText

        TextBoxRxIDBoolErrExceed.Text = x.Decoder.CodeStreamErrorExceededBool
        TextBoxRxIDByteErrExceed.Text = x.Decoder.CodeStreamErrorExceededByte
        TextBoxRxIDIntErrExceed.Text = x.Decoder.CodeStreamErrorExceededInt
        TextBoxRxIDUnsignedIntErrExceed.Text = x.Decoder.CodeStreamErrorExceededUnsignedInt
        TextBoxRxIDLongErrExceed.Text = x.Decoder.CodeStreamErrorExceededLong
        TextBoxRxIDUnsignedLongErrExceed.Text = x.Decoder.CodeStreamErrorExceededUnsignedLong
        TextBoxRxIDFloatErrExceed.Text = x.Decoder.CodeStreamErrorExceededFloat
        TextBoxRxIDCharErrExceed.Text = x.Decoder.CodeStreamErrorExceededChar
        TextBoxRxIDACharErrExceed.Text = x.Decoder.CodeStreamErrorExceededAChar
        TextBoxRxIDFlashStringErrExceed.Text = x.Decoder.CodeStreamErrorExceededFlashString
        TextBoxRxIDTextErrExceed.Text = x.Decoder.CodeStreamErrorExceededText

    End Sub

    ''' <summary>
    ''' The Encoder has a smaller set than the Decoder, with no code separator, global, empty space,
    ''' FlashString, Text or error fields.
    ''' </summary>
    Private Sub Sub_VisualizeSettingsEncoder(x As cSettings)
        TextBoxTxIDStart.Text = x.Encoder.CodeStreamStart
        TextBoxTxIDEnd.Text = x.Encoder.CodeStreamEnd
        TextBoxTxIDFieldSeparator.Text = x.Encoder.CodeStreamFieldSeparator
        TextBoxTxIDBool.Text = x.Encoder.CodeStreamBool
        TextBoxTxIDByte.Text = x.Encoder.CodeStreamByte
        TextBoxTxIDInt.Text = x.Encoder.CodeStreamInt
        TextBoxTxIDUnsignedInt.Text = x.Encoder.CodeStreamUnsignedInt
        TextBoxTxIDLong.Text = x.Encoder.CodeStreamLong
        TextBoxTxIDUnsignedLong.Text = x.Encoder.CodeStreamUnsignedLong
        TextBoxTxIDFloat.Text = x.Encoder.CodeStreamFloat
        TextBoxTxIDChar.Text = x.Encoder.CodeStreamChar
        TextBoxTxIDAChar.Text = x.Encoder.CodeStreamAChar
    End Sub

    ''' <summary>
    ''' Fields whose control is blank or not numeric are skipped, so they keep the value Edit
    ''' already held.
    ''' </summary>
    Sub Sub_WriteSettingsGeneral(x As cSettings)
        ' Only an empty box is skipped here; any other text goes to Convert.ToInt32 as it stands.
        If (ComboBoxBaudRate.Text <> "") Then x.General.BaudRate = Convert.ToInt32(ComboBoxBaudRate.Text)
        If (ComboBoxUpdateInterval.Text <> "") Then x.General.UpdateIntervalMs = Convert.ToInt32(ComboBoxUpdateInterval.Text)
        ' The value is rounded to two decimals before the limit call, so typing 3.456 stores 3.46.
        If IsNumeric(TextBoxTimeContinue.Text) Then
            x.General.TimeUnpauseApplication = Math.Round(Convert.ToDouble(TextBoxTimeContinue.Text), 2)
            Call LIBS.Common.Limits(x.General.TimeUnpauseApplication, 2, 30)
        End If
        ' The checkbox state is always written, unlike the numeric fields above, which have
        ' guards.
        x.General.EnableAutomaticContinueAfterPause = CheckBox1.Checked
        ' Same pattern as the unpause time, with the bounds 4 and 15 passed to Limits instead of 2
        ' and 30.
        If IsNumeric(TextBoxTimeoutStreamNotDetected.Text) Then
            x.General.TimeOutWatchTableStreamNotDetected = Math.Round(Convert.ToDouble(TextBoxTimeoutStreamNotDetected.Text), 2)
            Call LIBS.Common.Limits(x.General.TimeOutWatchTableStreamNotDetected, 4, 15)
        End If
    End Sub

    ''' <summary>
    ''' Every Decoder field is copied from its text box without checks, so an empty box stores an
    ''' empty string.
    ''' </summary>
    Sub Sub_WriteSettingsDecoder(x As cSettings)
        x.Decoder.CodeStreamStart = TextBoxRxIDStart.Text
        x.Decoder.CodeStreamEnd = TextBoxRxIDEnd.Text
        x.Decoder.CodeStreamFieldSeparator = TextBoxRxIDFieldSeparator.Text
        x.Decoder.CodeStreamCodeSeparator = TextBoxRxIDCodeSeparator.Text
        x.Decoder.CodeStreamGlobal = TextBoxRxIDGlobal.Text
        x.Decoder.CodeStreamEmptySpace = TextBoxRxIDEmptySpace.Text
        x.Decoder.CodeStreamBool = TextBoxRxIDBool.Text
        x.Decoder.CodeStreamByte = TextBoxRxIDByte.Text
        x.Decoder.CodeStreamInt = TextBoxRxIDInt.Text
        x.Decoder.CodeStreamUnsignedInt = TextBoxRxIDUnsignedInt.Text
        x.Decoder.CodeStreamLong = TextBoxRxIDLong.Text
        x.Decoder.CodeStreamUnsignedLong = TextBoxRxIDUnsignedLong.Text
        x.Decoder.CodeStreamFloat = TextBoxRxIDFloat.Text
        x.Decoder.CodeStreamChar = TextBoxRxIDChar.Text
        x.Decoder.CodeStreamAChar = TextBoxRxIDAChar.Text
        x.Decoder.CodeStreamFlashString = TextBoxRxIDFlashString.Text
        x.Decoder.CodeStreamText = TextBoxRxIDText.Text

        x.Decoder.CodeStreamErrorNameBool = TextBoxRxIDBoolErrName.Text
        x.Decoder.CodeStreamErrorNameByte = TextBoxRxIDByteErrName.Text
        x.Decoder.CodeStreamErrorNameInt = TextBoxRxIDIntErrName.Text
        x.Decoder.CodeStreamErrorNameUnsignedInt = TextBoxRxIDUnsignedIntErrName.Text
        x.Decoder.CodeStreamErrorNameLong = TextBoxRxIDLongErrName.Text
        x.Decoder.CodeStreamErrorNameUnsignedLong = TextBoxRxIDUnsignedLongErrName.Text
        x.Decoder.CodeStreamErrorNameFloat = TextBoxRxIDFloatErrName.Text
        x.Decoder.CodeStreamErrorNameChar = TextBoxRxIDCharErrName.Text
        x.Decoder.CodeStreamErrorNameAChar = TextBoxRxIDACharErrName.Text
        x.Decoder.CodeStreamErrorNameFlashString = TextBoxRxIDFlashStringErrName.Text

        x.Decoder.CodeStreamErrorValueChar = TextBoxRxIDCharErrValue.Text
        x.Decoder.CodeStreamErrorValueAChar = TextBoxRxIDACharErrValue.Text
        x.Decoder.CodeStreamErrorValueFlashString = TextBoxRxIDFlashStringErrValue.Text
        x.Decoder.CodeStreamErrorValueText = TextBoxRxIDTextErrValue.Text

        x.Decoder.CodeStreamErrorExceededBool = TextBoxRxIDBoolErrExceed.Text
        x.Decoder.CodeStreamErrorExceededByte = TextBoxRxIDByteErrExceed.Text
        x.Decoder.CodeStreamErrorExceededInt = TextBoxRxIDIntErrExceed.Text
        x.Decoder.CodeStreamErrorExceededUnsignedInt = TextBoxRxIDUnsignedIntErrExceed.Text
        x.Decoder.CodeStreamErrorExceededLong = TextBoxRxIDLongErrExceed.Text
        x.Decoder.CodeStreamErrorExceededUnsignedLong = TextBoxRxIDUnsignedLongErrExceed.Text
        x.Decoder.CodeStreamErrorExceededFloat = TextBoxRxIDFloatErrExceed.Text
        x.Decoder.CodeStreamErrorExceededChar = TextBoxRxIDCharErrExceed.Text
        x.Decoder.CodeStreamErrorExceededAChar = TextBoxRxIDACharErrExceed.Text
        x.Decoder.CodeStreamErrorExceededFlashString = TextBoxRxIDFlashStringErrExceed.Text
        x.Decoder.CodeStreamErrorExceededText = TextBoxRxIDTextErrExceed.Text
    End Sub

    ''' <summary>
    ''' As with the Decoder, every Encoder text box is copied as it stands, including empty text.
    ''' </summary>
    Sub Sub_WriteSettingsEncoder(x As cSettings)
        x.Encoder.CodeStreamStart = TextBoxTxIDStart.Text
        x.Encoder.CodeStreamEnd = TextBoxTxIDEnd.Text
        x.Encoder.CodeStreamFieldSeparator = TextBoxTxIDFieldSeparator.Text
        x.Encoder.CodeStreamBool = TextBoxTxIDBool.Text
        x.Encoder.CodeStreamByte = TextBoxTxIDByte.Text
        x.Encoder.CodeStreamInt = TextBoxTxIDInt.Text
        x.Encoder.CodeStreamUnsignedInt = TextBoxTxIDUnsignedInt.Text
        x.Encoder.CodeStreamLong = TextBoxTxIDLong.Text
        x.Encoder.CodeStreamUnsignedLong = TextBoxTxIDUnsignedLong.Text
        x.Encoder.CodeStreamFloat = TextBoxTxIDFloat.Text
        x.Encoder.CodeStreamChar = TextBoxTxIDChar.Text
        x.Encoder.CodeStreamAChar = TextBoxTxIDAChar.Text
    End Sub

    ''' <summary>
    ''' The order matters: the controls are written into Edit first, then Active is given a clone of
    ''' Edit rather than Edit itself, and only then is the form closed.
    ''' </summary>
    Private Sub ButtonOk_Click(sender As Object, e As EventArgs) Handles ButtonOk.Click
        Call Sub_WriteSettingsGeneral(Settings.Edit)
        Call Sub_WriteSettingsDecoder(Settings.Edit)
        Call Sub_WriteSettingsEncoder(Settings.Edit)
        Settings.Active = Settings.Edit.Clone()
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without writing the controls and without touching Active, so on-screen changes,
    ''' restored defaults and a loaded file are all left unapplied.
    ''' </summary>
    Private Sub ButtonCancel_Click(sender As Object, e As EventArgs) Handles ButtonCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Despite its name, this resets the General, Decoder and Encoder sections of Edit. Any control
    ''' edits not yet written are overwritten, and Active stays as it was until OK.
    ''' </summary>
    Private Sub ButtonRestoreRxIDs_Click(sender As Object, e As EventArgs) Handles ButtonRestoreRxIDs.Click

        Settings.Edit.LoadDefaultSettingsGeneral()
        Settings.Edit.LoadDefaultSettingsDecoder()
        Settings.Edit.LoadDefaultSettingsEncoder()

        Call Sub_VisualizeSettingsGeneral(Settings.Edit)
        Call Sub_VisualizeSettingsDecoder(Settings.Edit)
        Call Sub_VisualizeSettingsEncoder(Settings.Edit)

        MsgBox("Default settings restored")
    End Sub
    ''' <summary>
    ''' Unlike the Rx restore, this resets and redisplays only the Encoder section of Edit.
    ''' </summary>
    Private Sub ButtonRestoreTxIDs_Click(sender As Object, e As EventArgs)

        Settings.Edit.LoadDefaultSettingsEncoder()
        Call Sub_VisualizeSettingsEncoder(Settings.Edit)

    End Sub


    ''' <summary>
    ''' The controls are written into Edit first so that the file holds what is on screen. The name
    ''' "config.info" is relative, so it resolves against the current working directory. Active is
    ''' not changed by saving.
    ''' </summary>
    Private Sub ButtonSaveToFile_Click(sender As Object, e As EventArgs) Handles ButtonSaveToFile.Click
        Call Sub_WriteSettingsGeneral(Settings.Edit)
        Call Sub_WriteSettingsDecoder(Settings.Edit)
        Call Sub_WriteSettingsEncoder(Settings.Edit)

        Settings.Edit.SaveSettingsToFile("config.info", "|")
        MsgBox("Settings saved to file")
    End Sub

    ''' <summary>
    ''' Loading replaces the values in Edit, so control edits not yet written are lost, and the
    ''' loaded values reach Active only if OK is pressed afterwards.
    ''' </summary>
    Private Sub ButtonLoadFromFile_Click(sender As Object, e As EventArgs) Handles ButtonLoadFromFile.Click
        ' The same file name and "|" separator as the save handler are used, so a file saved here
        ' can be read back here.
        Settings.Edit.LoadSettingsFromFile("config.info", "|")
        Call Sub_VisualizeSettingsGeneral(Settings.Edit)
        Call Sub_VisualizeSettingsDecoder(Settings.Edit)
        Call Sub_VisualizeSettingsEncoder(Settings.Edit)
        MsgBox("Settings loaded from file")
    End Sub

End Class
