''' <summary>
''' Shows the active decoder and encoder stream identifier settings as captioned labels, and gives
''' buttons to close the form, pause or lengthen a pause, resume, and clear buffered serial text.
''' The load handler reads Settings.Active once, so the labels show the values as they were when the
''' form opened and do not follow later setting changes. The pause and continue handlers share the
''' FlagPauseApplicationInternal flag with code outside this form, and the pause handler also
''' advances t2.TimeTargetSec. The clear handler empties the shared SerialData string together with
''' the text box that displays it.
''' </summary>
Public Class FormAdvancedMonitor

    ''' <summary>
    ''' Closing affects only this form; the pause flag and SerialData keep whatever values they
    ''' hold.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each label text is a fixed caption joined to a setting with the &amp; operator, which treats
    ''' Nothing as an empty string, so a setting with no value shows its caption alone instead of
    ''' raising an error.
    ''' </summary>
    Private Sub FormAdvancedMonitor_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Label2 and Label3 start blank; no other handler here writes to them.
        Label2.Text = ""
        Label3.Text = ""

        'decoder
        Label_RxIdStart.Text = "id stream start: " & Settings.Active.Decoder.CodeStreamStart
        Label_RxIdEnd.Text = "id stream end: " & Settings.Active.Decoder.CodeStreamEnd
        Label_RxIdFieldSeparator.Text = "id stream field separator: " & Settings.Active.Decoder.CodeStreamFieldSeparator
        Label_RxIdCodeSeparator.Text = "id stream code separator: " & Settings.Active.Decoder.CodeStreamCodeSeparator
        Label_RxIdGlobal.Text = "id stream global: " & Settings.Active.Decoder.CodeStreamGlobal
        Label_RxIdEmptySpace.Text = "id stream empty space: " & Settings.Active.Decoder.CodeStreamEmptySpace
        Label_RxIdBool.Text = "id stream bool: " & Settings.Active.Decoder.CodeStreamBool
        Label_RxIdByte.Text = "id stream byte: " & Settings.Active.Decoder.CodeStreamByte
        Label_RxIdInt.Text = "id stream int: " & Settings.Active.Decoder.CodeStreamInt
        Label_RxIdUnsignedInt.Text = "id stream unsigned int: " & Settings.Active.Decoder.CodeStreamUnsignedInt
        Label_RxIdLong.Text = "id stream long: " & Settings.Active.Decoder.CodeStreamLong
        Label_RxIdUnsignedLong.Text = "id stream unsigned long: " & Settings.Active.Decoder.CodeStreamUnsignedLong
        Label_RxIdFloat.Text = "id stream float: " & Settings.Active.Decoder.CodeStreamFloat
        Label_RxIdChar.Text = "id stream char: " & Settings.Active.Decoder.CodeStreamChar
        Label_RxIdAChar.Text = "id stream achar: " & Settings.Active.Decoder.CodeStreamAChar
        Label_RxIdFlashString.Text = "id stream flashstring: " & Settings.Active.Decoder.CodeStreamFlashString
        Label_RxIdText.Text = "id stream text: " & Settings.Active.Decoder.CodeStreamText
        ' Error-name identifiers cover bool through flashstring but not text.
        Label_RxIdErrorNameBool.Text = "id stream error name bool: " & Settings.Active.Decoder.CodeStreamErrorNameBool
        Label_RxIdErrorNameByte.Text = "id stream error name byte: " & Settings.Active.Decoder.CodeStreamErrorNameByte
        Label_RxIdErrorNameInt.Text = "id stream error name int: " & Settings.Active.Decoder.CodeStreamErrorNameInt
        Label_RxIdErrorNameUnsignedInt.Text = "id stream error name unsigned int: " & Settings.Active.Decoder.CodeStreamErrorNameUnsignedInt
        Label_RxIdErrorNameLong.Text = "id stream error name long: " & Settings.Active.Decoder.CodeStreamErrorNameLong
        Label_RxIdErrorNameUnsignedLong.Text = "id stream error name unsigned long: " & Settings.Active.Decoder.CodeStreamErrorNameUnsignedLong
        Label_RxIdErrorNameFloat.Text = "id stream error name float: " & Settings.Active.Decoder.CodeStreamErrorNameFloat
        Label_RxIdErrorNameChar.Text = "id stream error name char: " & Settings.Active.Decoder.CodeStreamErrorNameChar
        Label_RxIdErrorNameAChar.Text = "id stream error name achar: " & Settings.Active.Decoder.CodeStreamErrorNameAChar
        Label_RxIdErrorNameFlashString.Text = "id stream error name flashstring: " & Settings.Active.Decoder.CodeStreamErrorNameFlashString
        ' Error-value identifiers are listed only for char, achar, flashstring and text, with none
        ' for the numeric or bool kinds.
        Label_RxIdErrorValueChar.Text = "id stream error value char: " & Settings.Active.Decoder.CodeStreamErrorValueChar
        Label_RxIdErrorValueAChar.Text = "id stream error value achar: " & Settings.Active.Decoder.CodeStreamErrorValueAChar
        Label_RxIdErrorValueFlashString.Text = "id stream error value flashstring: " & Settings.Active.Decoder.CodeStreamErrorValueFlashString
        Label_RxIdErrorValueText.Text = "id stream error value text: " & Settings.Active.Decoder.CodeStreamErrorValueText
        ' These captions leave out the word "error" even though the setting names contain it, so
        ' caption and property name differ here.
        Label_RxIdErrorExceededBool.Text = "id stream exceeded bool: " & Settings.Active.Decoder.CodeStreamErrorExceededBool
        Label_RxIdErrorExceededByte.Text = "id stream exceeded byte: " & Settings.Active.Decoder.CodeStreamErrorExceededByte
        Label_RxIdErrorExceededInt.Text = "id stream exceeded int: " & Settings.Active.Decoder.CodeStreamErrorExceededInt
        Label_RxIdErrorExceededUnsignedInt.Text = "id stream exceeded unsigned int: " & Settings.Active.Decoder.CodeStreamErrorExceededUnsignedInt
        Label_RxIdErrorExceededLong.Text = "id stream exceeded long: " & Settings.Active.Decoder.CodeStreamErrorExceededLong
        Label_RxIdErrorExceededUnsignedLong.Text = "id stream exceeded unsigned long: " & Settings.Active.Decoder.CodeStreamErrorExceededUnsignedLong
        Label_RxIdErrorExceededFloat.Text = "id stream exceeded float: " & Settings.Active.Decoder.CodeStreamErrorExceededFloat
        Label_RxIdErrorExceededChar.Text = "id stream exceeded char: " & Settings.Active.Decoder.CodeStreamErrorExceededChar
        Label_RxIdErrorExceededAChar.Text = "id stream exceeded achar: " & Settings.Active.Decoder.CodeStreamErrorExceededAChar
        Label_RxIdErrorExceededFlashString.Text = "id stream exceeded flashstring: " & Settings.Active.Decoder.CodeStreamErrorExceededFlashString
        Label_RxIdErrorExceededText.Text = "id stream exceeded text: " & Settings.Active.Decoder.CodeStreamErrorExceededText

        'encoder
        Label_TxIdStart.Text = "id stream start: " & Settings.Active.Encoder.CodeStreamStart
        Label_TxIdEnd.Text = "id stream end: " & Settings.Active.Encoder.CodeStreamEnd
        Label_TxIdFieldSeparator.Text = "id stream field separator: " & Settings.Active.Encoder.CodeStreamFieldSeparator
        Label_TxIdBool.Text = "id stream bool: " & Settings.Active.Encoder.CodeStreamBool
        Label_TxIdByte.Text = "id stream byte: " & Settings.Active.Encoder.CodeStreamByte
        Label_TxIdInt.Text = "id stream int: " & Settings.Active.Encoder.CodeStreamInt
        Label_TxIdUnsignedInt.Text = "id stream unsigned int: " & Settings.Active.Encoder.CodeStreamUnsignedInt
        Label_TxIdLong.Text = "id stream long: " & Settings.Active.Encoder.CodeStreamLong
        Label_TxIdUnsignedLong.Text = "id stream unsigned long: " & Settings.Active.Encoder.CodeStreamUnsignedLong
        Label_TxIdFloat.Text = "id stream float: " & Settings.Active.Encoder.CodeStreamFloat
        Label_TxIdChar.Text = "id stream char: " & Settings.Active.Encoder.CodeStreamChar
        Label_TxIdAChar.Text = "id stream achar: " & Settings.Active.Encoder.CodeStreamAChar


    End Sub

    Private Sub ButtonPause_Click(sender As Object, e As EventArgs) Handles ButtonPause.Click
        ' The first click sets the flag. Any click while the flag is already set adds 5 to
        ' t2.TimeTargetSec instead. For example, three clicks in a row pause once and then add 5
        ' and 5, so the target rises by 10 in total.
        If (FlagPauseApplicationInternal = True) Then
            t2.TimeTargetSec += 5
        Else
            FlagPauseApplicationInternal = True
        End If
    End Sub

    Private Sub ButtonContinue_Click(sender As Object, e As EventArgs) Handles ButtonContinue.Click
        ' Clears the flag whatever its state, but leaves any seconds already added to
        ' t2.TimeTargetSec in place.
        FlagPauseApplicationInternal = False
    End Sub

    Private Sub ButtonForceToCleanSerialData_Click(sender As Object, e As EventArgs) Handles ButtonForceToCleanSerialData.Click
        ' Both the shared SerialData string and its on-screen copy in TextBox1 are emptied, so the
        ' display and the buffer start from the same blank state.
        SerialData = ""
        TextBox1.Text = ""
    End Sub
End Class
