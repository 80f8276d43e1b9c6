' Paints two status panels, a blinking list of decoding errors on Panel2 and per-type element
' counts on Panel3, and also opens and closes the serial port, handles the toolbar buttons and
' filters keys typed into the force-value edit boxes. Both drawing methods read shared state
' (ArduinoErrors flags, ElementsStat counts, ErrorScanDetected, LIBS.StdClocks.clock2s), draw into
' an off-screen bitmap and then copy it onto the panel in one step. When SerialPort is closed they
' blank their bitmap, so both panels show only background while disconnected. Opening the port
' depends on the port name being present on the system and on the SerialPortClosed1s flag. Each
' force box's KeyPress handler passes its own length and sign rules to Sub_EditForceKeyPress, and
' the KeyDown handlers share one paste filter.
Imports System.ComponentModel
Imports System.IO.Ports
Partial Public Class FormSerialWatchDecoder
    Inherits System.Windows.Forms.Form


    '---------------------------------------------------------------------------
    'LOCAL CONSTANTS & VARIABLES
    '===========================================================================
    Const MAX_EDIT_ACHAR As Integer = 18
    '---------------------------------------------------------------------------
    'Sub _DrawErrors()
    'Purpose: Draw the errors found or license over-reached.
    '---------------------------------------------------------------------------
    Private Sub Sub_DrawErrors()

        ' Messages stack downward from Y 6 in steps of 16 pixels, and Y only moves when a message
        ' is drawn, so skipped checks leave no gap; the third message drawn lands at 6 + 2*16 =
        ' 38.
        Dim X_ERROR As Integer = 0
        Dim Y_ERROR As Integer = 6
        Dim H_ERROR As Integer = 16
        Dim wPen As New Pen(Color.Black, 1)
        Dim wPen2 As New Pen(Color.Black, 2)
        Dim wFont As New Font("Calibri", 10, System.Drawing.FontStyle.Bold)
        Dim wSolidbrush As New SolidBrush(Color.Black)
        Dim wSolidbrush1 As New SolidBrush(Color.LightGray)
        Dim wSolidbrush2 As New SolidBrush(Color.FromArgb(0, 192, 0))
        Dim wSolidbrushRed As New SolidBrush(Color.Red)
        ' The bitmap takes Panel2's size at the moment of the call, so a resized panel gets a
        ' matching frame on the next call, and the finished image reaches the panel in a single
        ' DrawImage.
        Dim myBitmap As New Bitmap(Panel2.Width, Panel2.Height)
        Dim myGraphic As Graphics = Graphics.FromImage(myBitmap)

        ' Clearing to 240,240,240 gives the same gray used for the blank disconnected state, so
        ' old text never shows through.
        myGraphic.Clear(Color.FromArgb(240, 240, 240))
        'TESTED
        If ElementsStat.nTotal > 0 And ArduinoErrors.IsAnyErrorPresent = False Then
            ' The all-clear line is drawn at the first row but does not advance Y_ERROR; it needs
            ' at least one counted element and no error flag, and both sides of And are evaluated
            ' every time.
            myGraphic.DrawString("There are no IDE Errors", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
        End If

        'TESTED
        If ErrorScanDetected = False And ArduinoErrors._Bool.InvalidName = True Then
            ' Each error line blinks: clock2s chooses black while True and red while False, so the
            ' text alternates colour as that flag toggles. Every error check also requires
            ' ErrorScanDetected to be False, so while it is True none of the error lines are
            ' drawn.
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map BOOL: Invalid name", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map BOOL: Invalid name", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            ' The advance happens after the draw and inside the If, so only messages actually
            ' shown take up a row.
            Y_ERROR += H_ERROR
        End If
        'TESTED
        If ErrorScanDetected = False And ArduinoErrors._Bool.Exceeded = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map BOOL: Limit exceeded", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map BOOL: Limit exceeded", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If

        'TESTED
        If ErrorScanDetected = False And ArduinoErrors._Byte.InvalidName = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map BYTE: Invalid name", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map BYTE: Invalid name", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If
        'TESTED
        If ErrorScanDetected = False And ArduinoErrors._Byte.InvalidValueVBDecoder Then
            ' Lines beginning "Decoded" come from the InvalidValueVBDecoder flag, while those
            ' beginning "IDE Map" come from the name, limit and IDE-value flags of the same type.
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("Decoded BYTE: NaN", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("Decoded BYTE: NaN", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If
        'TESTED
        If ErrorScanDetected = False And ArduinoErrors._Byte.Exceeded = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map BYTE: Limit exceeded", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map BYTE: Limit exceeded", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If


        'INT
        If ErrorScanDetected = False And ArduinoErrors._Int.InvalidName = True Then
            ' The order of these blocks fixes the top-to-bottom order on screen: Bool, Byte, Int,
            ' UInt, Long, ULong, Float, Char, AChar, FlashString, Text, then the demo-limit line.
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map INT: Invalid name", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map INT: Invalid name", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If
        If ErrorScanDetected = False And ArduinoErrors._Int.InvalidValueVBDecoder Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("Decoded INT: NaN", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("Decoded INT: NaN", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If
        If ErrorScanDetected = False And ArduinoErrors._Int.Exceeded = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map INT: Limit exceeded", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map INT: Limit exceeded", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If

        'UINT
        If ErrorScanDetected = False And ArduinoErrors._UnsignedInt.InvalidName = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map UNSIGNED INT: Invalid name", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map UNSIGNED INT: Invalid name", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If
        If ErrorScanDetected = False And ArduinoErrors._UnsignedInt.InvalidValueVBDecoder Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("Decoded UNSIGNED INT: NaN", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("Decoded UNSIGNED INT: NaN", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If

        If ErrorScanDetected = False And ArduinoErrors._UnsignedInt.Exceeded = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map UNSIGNED INT: Limit exceeded", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map UNSIGNED INT: Limit exceeded", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If

        'LONG ERRORS
        If ErrorScanDetected = False And ArduinoErrors._Long.InvalidName = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map LONG: Invalid name", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map LONG: Invalid name", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If
        If ErrorScanDetected = False And ArduinoErrors._Long.InvalidValueVBDecoder Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("Decoded LONG: NaN", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("Decoded LONG: NaN", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If
        If ErrorScanDetected = False And ArduinoErrors._Long.Exceeded = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map LONG: Limit exceeded", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map LONG: Limit exceeded", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If

        'ULONG ERRORS
        If ErrorScanDetected = False And ArduinoErrors._UnsignedLong.InvalidName = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map UNSIGNED LONG: Invalid name", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map UNSIGNED LONG: Invalid name", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If
        If ErrorScanDetected = False And ArduinoErrors._UnsignedLong.InvalidValueVBDecoder Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("Decoded UNSIGNED LONG: NaN", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("Decoded UNSIGNED LONG: NaN", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If
        If ErrorScanDetected = False And ArduinoErrors._UnsignedLong.Exceeded = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map UNSIGNED LONG: Limit exceeded", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map UNSIGNED LONG: Limit exceeded", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If

        'FLOAT ERRORS
        'TESTED
        If ErrorScanDetected = False And ArduinoErrors._Float.InvalidName = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map FLOAT: Invalid name", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map FLOAT: Invalid name", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If
        'TESTED
        If ErrorScanDetected = False And ArduinoErrors._Float.InvalidValueVBDecoder Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("Decoded FLOAT: NaN", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("Decoded FLOAT: NaN", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If
        If ErrorScanDetected = False And ArduinoErrors._Float.Exceeded = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map-FLOAT: Limit exceeded", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map-FLOAT: Limit exceeded", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If

        'ERRORS CHAR
        If ErrorScanDetected = False And ArduinoErrors._Char.InvalidName = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map-CHAR: Invalid name", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map-CHAR: Invalid name", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If
        If ErrorScanDetected = False And ArduinoErrors._Char.InvalidValueIDE = True Then
            ' Char, AChar and FlashString use InvalidValueIDE (an invalid character) rather than
            ' InvalidValueVBDecoder, so these types never show a "NaN" line.
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map-CHAR: Invalid character detected", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map-CHAR: Invalid character detected", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If
        'CHAR EXCEEDED
        If ErrorScanDetected = False And ArduinoErrors._Char.Exceeded = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map-CHAR: Limit exceeded", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map-CHAR: Limit exceeded", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If

        'AChar ERRORS
        If ErrorScanDetected = False And ArduinoErrors._AChar.InvalidName = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map-ACHAR: Invalid name", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map-ACHAR: Invalid name", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If
        If ErrorScanDetected = False And ArduinoErrors._AChar.InvalidValueIDE = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map-ACHAR: Invalid character detected", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map-ACHAR: Invalid character detected", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If
        'ACHAR EXCEEDED
        If ErrorScanDetected = False And ArduinoErrors._AChar.Exceeded = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map-ACHAR: Limit exceeded", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map-ACHAR: Limit exceeded", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If

        'FlashString ERRORS
        If ErrorScanDetected = False And ArduinoErrors._FlashString.InvalidName = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map-FLASHSTRING: Invalid name", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map-FLASHSTRING: Invalid name", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If
        If ErrorScanDetected = False And ArduinoErrors._FlashString.InvalidValueIDE = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map-FLASHSTRING: Invalid character detected", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map-FLASHSTRING: Invalid character detected", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If
        'FlashString EXCEEDED
        If ErrorScanDetected = False And ArduinoErrors._FlashString.Exceeded = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map-FLASHSTRING: Limit exceeded", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map-FLASHSTRING: Limit exceeded", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If

        'TEXT ERRORS
        If ErrorScanDetected = False And ArduinoErrors._Text.InvalidValueIDE = True Then
            ' Text has only two checks, invalid character and limit exceeded; there is no
            ' invalid-name line for it.
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map-TEXT: Invalid character detected", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map-TEXT: Invalid character detected", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If
        'TEXT EXCEEDED
        If ErrorScanDetected = False And ArduinoErrors._Text.Exceeded = True Then
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("IDE Map-TEXT: Limit exceeded", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("IDE Map-TEXT: Limit exceeded", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If

        'LICENSE LIMITS
        If ErrorScanDetected = False And ArduinoErrors._LicenseLimitOvercomed = True Then
            ' The demo-limit line is checked last, so it always appears below every type error
            ' that is also present.
            If LIBS.StdClocks.clock2s = True Then
                myGraphic.DrawString("App demo limit reached, please license!", wFont, wSolidbrush, New Point(X_ERROR, Y_ERROR))
            Else
                myGraphic.DrawString("App demo limit reached, please license!", wFont, wSolidbrushRed, New Point(X_ERROR, Y_ERROR))
            End If
            Y_ERROR += H_ERROR
        End If

        ' This clear runs after all drawing, so with the port closed every message is wiped and
        ' the panel is painted plain gray even though the flags were evaluated.
        If SerialPort.IsOpen = False Then
            myGraphic.Clear(Color.FromArgb(240, 240, 240))
        End If

        ' CreateGraphics draws straight onto the panel outside its Paint event; the panel does not
        ' keep the image, so anything Windows later repaints stays blank until this method runs
        ' again.
        Dim g As Graphics = Panel2.CreateGraphics()
        g.DrawImage(myBitmap, New Point(0, 0))
        ' Every GDI object created above is disposed, including the panel's Graphics; the bitmap
        ' can go because DrawImage has already copied its pixels onto the panel.
        For Each resource As IDisposable In New IDisposable() {g, myGraphic, myBitmap, wPen, wPen2, wFont, wSolidbrush, wSolidbrush1, wSolidbrush2, wSolidbrushRed}
            resource.Dispose()
        Next

    End Sub
    '---------------------------------------------------------------------------
    'SUB DRAW STAT
    '---------------------------------------------------------------------------
    Private Sub Sub_DrawStat()

        ' Rows start at Y 4 and step by MAX_EDIT_ACHAR (18) pixels, so Total sits at 4, Bool at 22
        ' and Text, the twelfth row, at 4 + 11*18 = 202; changing that constant changes this
        ' layout as well as the AChar edit length.
        Dim X_STAT As Integer = 0
        Dim Y_STAT As Integer = 4
        Dim H_STAT As Integer = MAX_EDIT_ACHAR
        Dim wPen As New Pen(Color.Black, 1)
        Dim wPen2 As New Pen(Color.Black, 2)
        Dim wFont As New Font("Calibri", 10, System.Drawing.FontStyle.Bold)
        Dim wSolidbrush As New SolidBrush(Color.Black)
        Dim wSolidbrush1 As New SolidBrush(Color.LightGray)
        Dim wSolidbrush2 As New SolidBrush(Color.FromArgb(0, 192, 0))
        Dim wSolidbrushRed As New SolidBrush(Color.Red)
        ' Same off-screen scheme as Sub_DrawErrors, sized to Panel3.
        Dim myBitmap As New Bitmap(Panel3.Width, Panel3.Height)
        Dim myGraphic As Graphics = Graphics.FromImage(myBitmap)

        myGraphic.Clear(Color.FromArgb(240, 240, 240))
        ' With no counted elements nothing but the background is drawn.
        If ElementsStat.nTotal > 0 Then 'TESTED
            ' The spaces after each label only roughly line up the numbers, because Calibri is
            ' proportional; editing a label means retuning its spacing by eye.
            myGraphic.DrawString("Total:    " & Convert.ToString(ElementsStat.nTotal), wFont, wSolidbrush, New Point(X_STAT, Y_STAT))
            Y_STAT += H_STAT
            myGraphic.DrawString(" Bool:     " & Convert.ToString(ElementsStat.nBool), wFont, wSolidbrush, New Point(X_STAT, Y_STAT))
            Y_STAT += H_STAT
            myGraphic.DrawString(" Byte:     " & Convert.ToString(ElementsStat.nByte), wFont, wSolidbrush, New Point(X_STAT, Y_STAT))
            Y_STAT += H_STAT
            myGraphic.DrawString(" Int:        " & Convert.ToString(ElementsStat.nInt), wFont, wSolidbrush, New Point(X_STAT, Y_STAT))
            Y_STAT += H_STAT
            myGraphic.DrawString(" UInt:      " & Convert.ToString(ElementsStat.nUInt), wFont, wSolidbrush, New Point(X_STAT, Y_STAT))
            Y_STAT += H_STAT
            myGraphic.DrawString(" Long:     " & Convert.ToString(ElementsStat.nLong), wFont, wSolidbrush, New Point(X_STAT, Y_STAT))
            Y_STAT += H_STAT
            myGraphic.DrawString(" ULong:   " & Convert.ToString(ElementsStat.nULong), wFont, wSolidbrush, New Point(X_STAT, Y_STAT))
            Y_STAT += H_STAT
            myGraphic.DrawString(" Float:     " & Convert.ToString(ElementsStat.nFloat), wFont, wSolidbrush, New Point(X_STAT, Y_STAT))
            Y_STAT += H_STAT
            myGraphic.DrawString(" Char:   " & Convert.ToString(ElementsStat.nChar), wFont, wSolidbrush, New Point(X_STAT, Y_STAT))
            Y_STAT += H_STAT
            myGraphic.DrawString(" AChar:   " & Convert.ToString(ElementsStat.nAChar), wFont, wSolidbrush, New Point(X_STAT, Y_STAT))
            Y_STAT += H_STAT
            myGraphic.DrawString(" FlashString:  " & Convert.ToString(ElementsStat.nFlashString), wFont, wSolidbrush, New Point(X_STAT, Y_STAT))
            Y_STAT += H_STAT
            myGraphic.DrawString(" Text:      " & Convert.ToString(ElementsStat.nText), wFont, wSolidbrush, New Point(X_STAT, Y_STAT))
            Y_STAT += H_STAT
        End If
        ' As with the error panel, a closed port blanks the finished frame.
        If SerialPort.IsOpen = False Then
            myGraphic.Clear(Color.FromArgb(240, 240, 240))
        End If

        ' The frame is copied to Panel3 and every drawing object created here is then released.
        Dim g As Graphics = Panel3.CreateGraphics()
        g.DrawImage(myBitmap, New Point(0, 0))
        For Each resource As IDisposable In New IDisposable() {g, myGraphic, myBitmap, wPen, wPen2, wFont, wSolidbrush, wSolidbrush1, wSolidbrush2, wSolidbrushRed}
            resource.Dispose()
        Next
    End Sub

    '---------------------------------------------------------------------------
    'SUB SERIAL PORT OPEN
    '---------------------------------------------------------------------------
    Private Function Sub_SerialPortOpen(SP As SerialPort, Optional DTR As Boolean = False, Optional RTS As Boolean = False) As Boolean
        'Checks that the given port name is actually one of the ports SerialPort.GetPortNames returns.
        'Sets the two handshake lines to the given states and opens the port.
        Dim ports As New Specialized.StringCollection
        ' The port list is read fresh on every call, so an adapter unplugged since the last scan
        ' is caught here. StringCollection.Contains matches exact, case-sensitive strings, and a
        ' name such as "DUMMY" that the system does not report makes the function return False.
        ports.AddRange(System.IO.Ports.SerialPort.GetPortNames())
        If ports.Contains(SP.PortName) Then

            ' A port that is already open skips configuration and falls through to return True, so
            ' its DTR and RTS states are left as they were.
            If Not SP.IsOpen Then
                ' An open is only attempted while SerialPortClosed1s is True; otherwise the status
                ' label is cleared and the call reports failure without touching the port.
                If SerialPortClosed1s Then
                    ' DTR and RTS are set before Open so the port comes up with those line states;
                    ' both default to False when the caller omits them.
                    SP.DtrEnable = DTR
                    SP.RtsEnable = RTS
                    Try
                        ' Open either returns with the port open or throws, and in the second case
                        ' the Catch below takes over.
                        SP.Open()
                        'Wait for port to open.
                        While (Not SP.IsOpen)
                        End While
                        ' A successful open clears any earlier "in use" message and empties
                        ' SerialData, so text held from a previous session is dropped.
                        Label6.Text = ""
                        SerialData = ""
                    Catch ex As Exception
                        ' Every exception from Open is reported as the port being in use, and the
                        ' port is not open.
                        Label6.Text = "COM Port already in use"
                        Return False
                    End Try
                Else
                    Label6.Text = ""
                    Return False
                End If
            End If
            ' True means the port is open now, whether it was opened by this call or was already
            ' open.
            Return True
        Else
            ' False when the name is not among the system ports; in this branch Label6 keeps
            ' whatever text it had.
            Return False
        End If
    End Function
    '---------------------------------------------------------------------------
    'SUB SERIAL PORT CLOSE
    '---------------------------------------------------------------------------
    Private Sub Sub_SerialPortClose(SP As SerialPort)
        ' SerialData is emptied even when the port was never opened, and the IsOpen check makes
        ' repeated calls harmless.
        SerialData = ""
        If SP.IsOpen = True Then
            SP.Close()
        End If
    End Sub

    '---------------------------------------------------------------------------
    'FUNCTION FORM FORM CLOSING
    '---------------------------------------------------------------------------
    Private Sub FormSerialWatchDecoder_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closing the window releases the port, and because Application.Exit raises FormClosing,
        ' the restart button's path also passes through here.
        Sub_SerialPortClose(SerialPort)
    End Sub


    '---------------------------------------------------------------------------
    'FUNCTION SETTINGS
    '---------------------------------------------------------------------------
    Private Sub ButtonSettings_Click(sender As Object, e As EventArgs) Handles ButtonSettings.Click
        ' ShowDialog is modal, so this form stops taking input until the settings dialog closes.
        Forms.FormSettings.ShowDialog()
    End Sub
    '---------------------------------------------------------------------------
    'FUNCTION ADVANCED MONITOR
    '---------------------------------------------------------------------------
    Private Sub ButtonAdvMonitor_Click(sender As Object, e As EventArgs) Handles ButtonAdvMonitor.Click
        Forms.FormAdvancedMonitor.ShowDialog()
    End Sub
    '---------------------------------------------------------------------------
    'FUNCTION PAUSE
    '---------------------------------------------------------------------------
    Private Sub ButtonPause_Click(sender As Object, e As EventArgs) Handles ButtonPause.Click
        ' Focus moves to the refresh button first, so a later Space or Enter press does not click
        ' Pause again.
        ButtonRefreshPorts.Select()
        ' The first click sets the pause flag; each further click while paused adds 5 to
        ' Timer.t2.TimeTargetSec, so Pause clicked three times gives pause, then +5, then +10.
        If FlagPauseApplicationInternal = True Then
            Timer.t2.TimeTargetSec += 5
        Else
            FlagPauseApplicationInternal = True
        End If
    End Sub
    '---------------------------------------------------------------------------
    'FUNCTION CONTINUE
    '---------------------------------------------------------------------------
    Private Sub ButtonContinue_Click(sender As Object, e As EventArgs) Handles ButtonContinue.Click
        ButtonRefreshPorts.Select()
        ' Continue clears the flag no matter how many times Pause was clicked, and it leaves
        ' TimeTargetSec unchanged.
        FlagPauseApplicationInternal = False
    End Sub
    '---------------------------------------------------------------------------
    'FUNTION ABOUT
    '---------------------------------------------------------------------------
    Private Sub ButtonAbout_Click(sender As Object, e As EventArgs) Handles ButtonAbout.Click
        Forms.AboutBox.ShowDialog()
    End Sub
    '---------------------------------------------------------------------------
    'FUNCTION APPLICATION RESTART
    '---------------------------------------------------------------------------
    Private Sub ButtonAPPrestart_Click(sender As Object, e As EventArgs) Handles ButtonAPPrestart.Click
        ' Restart closes the running instance and starts a new one, so form state and the open
        ' port are not carried over.
        System.Windows.Forms.Application.Restart()
    End Sub
    '---------------------------------------------------------------------------
    'SERIAL PORT _ ADVANCED TAB
    Private Sub ButtonRefreshPorts_Click(sender As Object, e As EventArgs) Handles ButtonRefreshPorts.Click
        Sub_ScanSerialPorts()
    End Sub
    '---------------------------------------------------------------------------
    Private Sub Sub_ScanSerialPorts()
        ' The list is rebuilt from scratch: an empty first entry for "no port", then "DUMMY" only
        ' when CREATE_DUMMY_SERIALPORT is set, then the system ports in the order GetPortNames
        ' returns them.
        ComboBoxPortNames.Items.Clear()
        ComboBoxPortNames.Items.Add("")
        If AppConfiguration.CREATE_DUMMY_SERIALPORT Then
            ComboBoxPortNames.Items.Add("DUMMY")
        End If
        ComboBoxPortNames.Items.AddRange(System.IO.Ports.SerialPort.GetPortNames())
        ' Visual Basic treats a String compared with Nothing as an empty string, so both tests
        ' here reject an empty selection. The earlier choice is restored only when it still
        ' appears in the new list; otherwise the combo box keeps whatever text it already had.
        If SelectedSerialPort <> Nothing Then
            If (SelectedSerialPort <> "" And ComboBoxPortNames.Items.Contains(SelectedSerialPort)) Then
                Me.ComboBoxPortNames.Text = SelectedSerialPort
            End If
        End If
    End Sub
    '----------------------------------------------------------------
    'FUNCTION KEY
    '----------------------------------------------------------------
    Private Sub EditForce_Byte_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Character code 8 is Backspace, which is let through without any other check.
        If Convert.ToInt32(e.KeyChar) = 8 Then
            e.Handled = False
            Return
        End If
        'sender is the textbox being edited
        If Char.IsDigit(e.KeyChar) Then
            ' sender is an Object, so Text, SelectionStart and SelectionLength are resolved at run
            ' time and a sender without them throws. A digit passes while the text is under 3
            ' characters, for example "25" plus "5" gives "255", but not in front of an existing
            ' minus sign.
            If sender.Text.Length < 3 Then 'maximum value 255, so a textbox should not exceed 3 chars
                If sender.Text.IndexOf("-") = -1 Then
                    e.Handled = False
                    Return
                End If
                If sender.SelectionStart <> 0 Then
                    e.Handled = False
                    Return
                End If
            End If
            ' Once the box is full, a digit still passes when it replaces selected text, so
            ' selecting all of "255" and typing "1" works.
            If sender.SelectionLength > 0 Then
                e.Handled = False
                Return
            End If
        End If
        ' Everything else is rejected here, including "-", ".", letters and a fourth digit.
        e.Handled = True
    End Sub

    Private Sub EditForce_Int_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Int allows six characters so that the sign fits: "-32768" is six long.
        Sub_EditForceKeyPress(sender, e, 6, True, False) 'minimum value -32768
    End Sub

    Private Sub EditForce_UnsignedInt_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Unsigned int has no sign and no decimal point, five digits in all.
        Sub_EditForceKeyPress(sender, e, 5, False, False) 'maximum value 65535
    End Sub

    Private Sub EditForce_Long_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Long allows eleven characters, ten digits plus the sign.
        Sub_EditForceKeyPress(sender, e, 11, True, False) 'minimum value -2147483648
    End Sub

    Private Sub EditForce_UnsignedLong_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Unsigned long allows ten digits with no sign.
        Sub_EditForceKeyPress(sender, e, 10, False, False) 'maximum value 4294967295
    End Sub

    Private Sub EditForce_Float_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Float is the only box that allows both a minus sign and a decimal point; its length
        ' comes from FLOATLENGHT.
        Sub_EditForceKeyPress(sender, e, FLOATLENGHT, True, True)
    End Sub

    Private Sub EditForce_Char_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Char takes exactly one character of any kind, or replaces a selection.
        Sub_EditForceKeyPress(sender, e, 1, False, False, True)
    End Sub

    Private Sub EditForce_AChar_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' AChar takes up to MAX_EDIT_ACHAR (18) characters of any kind.
        Sub_EditForceKeyPress(sender, e, MAX_EDIT_ACHAR, False, False, True)
    End Sub

    ''' <summary>
    ''' The rule of EditForce_Byte_KeyPress for every force box: backspace passes; a key passes while
    ''' the text is shorter than MaxLength, or when it replaces a selection; no digit goes in front
    ''' of a minus sign. Signed allows one minus sign at the start, DecimalPoint one ".", AnyChar
    ''' every character.
    ''' </summary>
    Private Sub Sub_EditForceKeyPress(sender As Object, e As KeyPressEventArgs, MaxLength As Integer, Signed As Boolean, DecimalPoint As Boolean, Optional AnyChar As Boolean = False)
        If Convert.ToInt32(e.KeyChar) = 8 Then
            e.Handled = False
            Return
        End If
        ' Fits compares the current length with MaxLength; with MaxLength 5, "6553" (4 characters)
        ' fits and "65535" does not.
        Dim Fits As Boolean = sender.Text.Length < MaxLength
        ' BehindMinus is True when the text has no minus or the caret is not at position 0, which
        ' stops anything from being typed in front of a leading minus. Or evaluates both sides
        ' every time.
        Dim BehindMinus As Boolean = sender.Text.IndexOf("-") = -1 Or sender.SelectionStart <> 0
        ' With a selection the typed key replaces the selected text, so it is allowed even when
        ' the box is full.
        Dim Selected As Boolean = sender.SelectionLength > 0
        If AnyChar Then
            ' AnyChar boxes check length only: any character passes while the text fits or a
            ' selection is being replaced.
            e.Handled = Not (Fits Or Selected)
        ElseIf Char.IsDigit(e.KeyChar) Then
            ' A digit needs room and must not sit in front of a minus, unless it replaces a
            ' selection; selecting "-5" and typing "7" is allowed.
            e.Handled = Not ((Fits And BehindMinus) Or Selected)
        ElseIf e.KeyChar = "-" Then
            ' A minus is allowed only in signed boxes, only at the caret position 0 and only when
            ' none is present yet, so typing "-" at the start of "123" gives "-123". Because the
            ' existing-minus test ignores the selection, a selected "-5" cannot be replaced by a
            ' new minus.
            e.Handled = Not (Signed And (Fits Or Selected) And sender.SelectionStart = 0 And sender.Text.IndexOf("-") = -1)
        ElseIf e.KeyChar = "." Then
            ' At most one decimal point is allowed, only in boxes with DecimalPoint set, and never
            ' in front of a leading minus.
            e.Handled = Not (DecimalPoint And (Fits Or Selected) And BehindMinus And sender.Text.IndexOf(".") = -1)
        Else
            ' Any other character, including control characters and letters in numeric boxes, is
            ' swallowed.
            e.Handled = True
        End If
    End Sub

    Private Sub EditForce_Byte_KeyDown(sender As Object, e As KeyEventArgs)
        ' All eight KeyDown handlers forward only the event data, because the paste filter depends
        ' on the keys and not on which box is being edited.
        Sub_EditForceKeyDown(e)
    End Sub

    Private Sub EditForce_Int_KeyDown(sender As Object, e As KeyEventArgs)
        Sub_EditForceKeyDown(e)
    End Sub

    Private Sub EditForce_UnsignedInt_KeyDown(sender As Object, e As KeyEventArgs)
        Sub_EditForceKeyDown(e)
    End Sub

    Private Sub EditForce_Long_KeyDown(sender As Object, e As KeyEventArgs)
        Sub_EditForceKeyDown(e)
    End Sub

    Private Sub EditForce_UnsignedLong_KeyDown(sender As Object, e As KeyEventArgs)
        Sub_EditForceKeyDown(e)
    End Sub

    Private Sub EditForce_Float_KeyDown(sender As Object, e As KeyEventArgs)
        Sub_EditForceKeyDown(e)
    End Sub

    Private Sub EditForce_Char_KeyDown(sender As Object, e As KeyEventArgs)
        Sub_EditForceKeyDown(e)
    End Sub

    Private Sub EditForce_AChar_KeyDown(sender As Object, e As KeyEventArgs)
        Sub_EditForceKeyDown(e)
    End Sub

    ''' <summary>
    ''' KeyPress never sees pasted text, so pasting (Ctrl+V, Shift+Insert) is stopped here.
    ''' </summary>
    Private Sub Sub_EditForceKeyDown(e As KeyEventArgs)
        ' In Visual Basic, = binds tighter than And, so each pair is read as modifier-held And
        ' key-matches; Ctrl+V and Shift+Insert are the two keyboard paste shortcuts checked.
        If (e.Control And e.KeyCode = Keys.V) Or (e.Shift And e.KeyCode = Keys.Insert) Then
            ' SuppressKeyPress also sets Handled, so the box performs no paste and no KeyPress
            ' event follows for this key.
            e.SuppressKeyPress = True
        End If
    End Sub

End Class
