''' <summary>
''' Holds the program's settings in three nested groups (General, Decoder and Encoder), fills them
''' from built-in defaults or from a text file, and writes them back to a file. The
''' LoadDefaultSettings methods and LoadSettingsFromFile all write straight into the same General,
''' Decoder and Encoder instances. If defaults are loaded and then a file is loaded, the file's
''' values win for every field the read reaches. Saving and loading share one fixed order of 59
''' lines, each holding a label, the separator and a value, so a field added to one method must be
''' added to the other at the same position. Clone gives a copy whose groups can be edited without
''' touching this instance.
''' </summary>
Public Class cSettings

    ''' <summary>
    ''' The three groups are created with the object, so they are never Nothing. Until a LoadDefault
    ''' or load call runs, their fields hold only type defaults or the initializers shown below.
    ''' </summary>
    Public General As New cSettingsGeneral
    Public Decoder As New cSettingsDecoder
    Public Encoder As New cSettingsEncoder

    ''' <summary>
    ''' Values that are not part of the stream codes. Two fields have initializers.
    ''' LoadDefaultSettingsGeneral overrides them, and one of those values differs from its
    ''' initializer.
    ''' </summary>
    Public Class cSettingsGeneral
        Public BaudRate As Integer
        Public UpdateIntervalMs As Integer
        ''' <summary>
        ''' Starts at 8, but LoadDefaultSettingsGeneral sets 12. The value in effect therefore
        ''' depends on whether the defaults method has run.
        ''' </summary>
        Public TimeOutWatchTableStreamNotDetected As Double = 8
        ''' <summary>
        ''' Declared without a type, so it is an Object and stays Nothing until something assigns
        ''' it. Defaults and file loading store a Boolean here.
        ''' </summary>
        Public EnableAutomaticContinueAfterPause
        Public TimeUnpauseApplication As Double = 10
        ''' <summary>
        ''' A shallow MemberwiseClone is enough because every field is a value type, a String or
        ''' this Object holding a Boolean, so nothing mutable is shared with the copy.
        ''' </summary>
        Public Function Clone() As cSettingsGeneral
            Return DirectCast(MemberwiseClone(), cSettingsGeneral)
        End Function
    End Class
    ''' <summary>
    ''' Text markers that LoadDefaultSettingsDecoder fills with multi-character strings. They are
    ''' Strings, unlike the single Char fields of the encoder group.
    ''' </summary>
    Public Class cSettingsDecoder
        Public CodeStreamStart As String
        Public CodeStreamEnd As String
        Public CodeStreamFieldSeparator As String
        Public CodeStreamCodeSeparator As String
        Public CodeStreamGlobal As String
        Public CodeStreamEmptySpace As String
        Public CodeStreamBool As String
        Public CodeStreamByte As String
        Public CodeStreamInt As String
        Public CodeStreamUnsignedInt As String
        Public CodeStreamLong As String
        Public CodeStreamUnsignedLong As String
        Public CodeStreamFloat As String
        Public CodeStreamChar As String
        Public CodeStreamAChar As String
        Public CodeStreamFlashString As String
        Public CodeStreamText As String

        ''' <summary>
        ''' Error-name codes. They exist for the same ten types as the codes above, leaving out
        ''' Text.
        ''' </summary>
        Public CodeStreamErrorNameBool As String
        Public CodeStreamErrorNameByte As String
        Public CodeStreamErrorNameInt As String
        Public CodeStreamErrorNameUnsignedInt As String
        Public CodeStreamErrorNameLong As String
        Public CodeStreamErrorNameUnsignedLong As String
        Public CodeStreamErrorNameFloat As String
        Public CodeStreamErrorNameChar As String
        Public CodeStreamErrorNameAChar As String
        Public CodeStreamErrorNameFlashString As String

        ''' <summary>
        ''' Error-value codes exist only for the four character and text types.
        ''' </summary>
        Public CodeStreamErrorValueChar As String
        Public CodeStreamErrorValueAChar As String
        Public CodeStreamErrorValueFlashString As String
        Public CodeStreamErrorValueText As String

        ''' <summary>
        ''' Error-exceeded codes cover all eleven data types, Text included.
        ''' </summary>
        Public CodeStreamErrorExceededBool As String
        Public CodeStreamErrorExceededByte As String
        Public CodeStreamErrorExceededInt As String
        Public CodeStreamErrorExceededUnsignedInt As String
        Public CodeStreamErrorExceededLong As String
        Public CodeStreamErrorExceededUnsignedLong As String
        Public CodeStreamErrorExceededFloat As String
        Public CodeStreamErrorExceededChar As String
        Public CodeStreamErrorExceededAChar As String
        Public CodeStreamErrorExceededFlashString As String
        Public CodeStreamErrorExceededText As String

        ''' <summary>
        ''' Strings are immutable, so the shallow copy is independent of the original.
        ''' </summary>
        Public Function Clone() As cSettingsDecoder
            Return DirectCast(MemberwiseClone(), cSettingsDecoder)
        End Function
    End Class
    ''' <summary>
    ''' Every marker here is a single Char. Any String assigned to one of these fields keeps only
    ''' its first character.
    ''' </summary>
    Public Class cSettingsEncoder
        Public CodeStreamStart As Char
        Public CodeStreamEnd As Char
        Public CodeStreamFieldSeparator As Char
        Public CodeStreamBool As Char
        Public CodeStreamByte As Char
        Public CodeStreamInt As Char
        Public CodeStreamUnsignedInt As Char
        Public CodeStreamLong As Char
        Public CodeStreamUnsignedLong As Char
        Public CodeStreamFloat As Char
        Public CodeStreamChar As Char
        Public CodeStreamAChar As Char
        ''' <summary>
        ''' All fields are Chars, so MemberwiseClone already yields an independent copy.
        ''' </summary>
        Public Function Clone() As cSettingsEncoder
            Return DirectCast(MemberwiseClone(), cSettingsEncoder)
        End Function
    End Class
    ''' <summary>
    ''' Builds a copy whose groups are separate objects, so editing the copy's settings leaves this
    ''' instance untouched.
    ''' </summary>
    Public Function Clone() As cSettings
        Dim MySettings As cSettings
        ' MemberwiseClone copies the three group references as they are, so at this point the copy
        ' still shares General, Decoder and Encoder with the original.
        MySettings = DirectCast(MemberwiseClone(), cSettings)
        ' Each group is replaced with its own clone, which breaks that sharing. A new group field
        ' added to cSettings needs the same treatment here.
        MySettings.General = General.Clone
        MySettings.Decoder = Decoder.Clone
        MySettings.Encoder = Encoder.Clone
        Return MySettings
    End Function

    ''' <summary>
    ''' Sets EnableAutomaticContinueAfterPause to a Boolean. This gives the Object field a value
    ''' that saving and reloading can round-trip.
    ''' </summary>
    Public Sub LoadDefaultSettingsGeneral()
        General.BaudRate = 115200
        General.UpdateIntervalMs = 25
        General.EnableAutomaticContinueAfterPause = False
        General.TimeUnpauseApplication = 10
        ' 12 replaces the field initializer of 8.
        General.TimeOutWatchTableStreamNotDetected = 12

    End Sub

    ''' <summary>
    ''' The codes follow a two-letter pattern. The first letter is the category: a for the data
    ''' code, b for the error name, c for the error value, d for exceeded. The second letter is the
    ''' type, and it is the same across categories: a for Bool, b for Byte, through i for AChar,
    ''' then l for FlashString and m for Text. For example, Float is "ag", "bg" and "dg". The
    ''' pattern is only a convention of these defaults, since a loaded file may hold any strings.
    ''' </summary>
    Public Sub LoadDefaultSettingsDecoder()
        Decoder.CodeStreamStart = "@#s*"
        Decoder.CodeStreamEnd = "@#e*"
        Decoder.CodeStreamFieldSeparator = ";"
        Decoder.CodeStreamCodeSeparator = "'"
        Decoder.CodeStreamEmptySpace = "$"
        Decoder.CodeStreamGlobal = "gg"
        ' Each data-type code is two letters long and distinct from the others and from "gg".
        Decoder.CodeStreamBool = "aa"
        Decoder.CodeStreamByte = "ab"
        Decoder.CodeStreamInt = "ac"
        Decoder.CodeStreamUnsignedInt = "ad"
        Decoder.CodeStreamLong = "ae"
        Decoder.CodeStreamUnsignedLong = "af"
        Decoder.CodeStreamFloat = "ag"
        Decoder.CodeStreamChar = "ah"
        Decoder.CodeStreamAChar = "ai"
        Decoder.CodeStreamFlashString = "al"
        Decoder.CodeStreamText = "am"
        ' Same second letter as the matching data code ("aa" becomes "ba"), with b as the first
        ' letter.
        Decoder.CodeStreamErrorNameBool = "ba"
        Decoder.CodeStreamErrorNameByte = "bb"
        Decoder.CodeStreamErrorNameInt = "bc"
        Decoder.CodeStreamErrorNameUnsignedInt = "bd"
        Decoder.CodeStreamErrorNameLong = "be"
        Decoder.CodeStreamErrorNameUnsignedLong = "bf"
        Decoder.CodeStreamErrorNameFloat = "bg"
        Decoder.CodeStreamErrorNameChar = "bh"
        Decoder.CodeStreamErrorNameAChar = "bi"
        Decoder.CodeStreamErrorNameFlashString = "bl"

        ' Only four value-error codes, with c as the first letter.
        Decoder.CodeStreamErrorValueChar = "ch"
        Decoder.CodeStreamErrorValueAChar = "ci"
        Decoder.CodeStreamErrorValueFlashString = "cl"
        Decoder.CodeStreamErrorValueText = "cm"

        ' Exceeded codes use d as the first letter and the full type range through "dm".
        Decoder.CodeStreamErrorExceededBool = "da"
        Decoder.CodeStreamErrorExceededByte = "db"
        Decoder.CodeStreamErrorExceededInt = "dc"
        Decoder.CodeStreamErrorExceededUnsignedInt = "dd"
        Decoder.CodeStreamErrorExceededLong = "de"
        Decoder.CodeStreamErrorExceededUnsignedLong = "df"
        Decoder.CodeStreamErrorExceededFloat = "dg"
        Decoder.CodeStreamErrorExceededChar = "dh"
        Decoder.CodeStreamErrorExceededAChar = "di"
        Decoder.CodeStreamErrorExceededFlashString = "dl"
        Decoder.CodeStreamErrorExceededText = "dm"
    End Sub

    ''' <summary>
    ''' The encoder group has twelve single-character markers, and it has no Text, FlashString,
    ''' EmptySpace or CodeSeparator entries.
    ''' </summary>
    Public Sub LoadDefaultSettingsEncoder()
        ' A one-character String literal is stored as the Char.
        Encoder.CodeStreamStart = "<"
        Encoder.CodeStreamEnd = ">"
        Encoder.CodeStreamFieldSeparator = ":"
        Encoder.CodeStreamBool = "b"
        Encoder.CodeStreamByte = "d"
        Encoder.CodeStreamInt = "i"
        Encoder.CodeStreamUnsignedInt = "n"
        Encoder.CodeStreamLong = "l"
        Encoder.CodeStreamUnsignedLong = "u"
        Encoder.CodeStreamFloat = "f"
        Encoder.CodeStreamChar = "c"
        Encoder.CodeStreamAChar = "s"
    End Sub
    ''' <summary>
    ''' Returns True only after every field has been read. A missing file or one with fewer than 59
    ''' lines returns False without a message. Any exception shows a message box and returns False.
    ''' Fields are filled as they are read, so a failure part way leaves the earlier fields holding
    ''' file values and the later ones unchanged.
    ''' </summary>
    Public Function LoadSettingsFromFile(filename As String, Optional separatorstring As String = "|") As Boolean
        Dim linecount As Integer = 0
        Dim objReader As System.IO.StreamReader = Nothing
        ' When the file does not exist, the Try is skipped and the final Return False is reached.
        If IO.File.Exists(filename) Then
            Try
                ' The whole file is read once only to count its lines, and a second pass below
                ' reads the fields. 59 equals the ReadLine calls that follow: 5 General, 17
                ' Decoder codes, 10 error names, 4 error values, 11 exceeded codes and 12 Encoder
                ' markers. Lines past the 59th are ignored.
                linecount = IO.File.ReadAllLines(filename).Length
                If linecount < 59 Then
                    Return False
                Else
                    ' Reading restarts from the file's first line. Fields are matched purely by
                    ' position, and no label text is compared.
                    objReader = New System.IO.StreamReader(filename)
                    ' Convert.ToInt32 throws on text that is not a whole number, for example
                    ' "115200x". The throw leads to the Catch and its message.
                    General.BaudRate = Convert.ToInt32(LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True))
                    General.UpdateIntervalMs = Convert.ToInt32(LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True))
                    General.TimeOutWatchTableStreamNotDetected = Convert.ToDouble(LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True))
                    ' Convert.ToBoolean accepts "True" or "False" in any letter case, which
                    ' matches what saving writes for a Boolean.
                    General.EnableAutomaticContinueAfterPause = Convert.ToBoolean(LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True))
                    General.TimeUnpauseApplication = Convert.ToDouble(LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True))

                    ' Decoder strings are stored as returned, with no length or content check.
                    Decoder.CodeStreamStart = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamEnd = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamFieldSeparator = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamCodeSeparator = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamEmptySpace = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamGlobal = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamBool = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamByte = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamInt = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamUnsignedInt = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamLong = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamUnsignedLong = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamFloat = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamChar = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamAChar = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamFlashString = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamText = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)

                    Decoder.CodeStreamErrorNameBool = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorNameByte = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorNameInt = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorNameUnsignedInt = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorNameLong = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorNameUnsignedLong = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorNameFloat = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorNameChar = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorNameAChar = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorNameFlashString = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)

                    Decoder.CodeStreamErrorValueChar = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorValueAChar = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorValueFlashString = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorValueText = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)

                    Decoder.CodeStreamErrorExceededBool = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorExceededByte = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorExceededInt = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorExceededUnsignedInt = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorExceededLong = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorExceededUnsignedLong = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorExceededFloat = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorExceededChar = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorExceededAChar = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorExceededFlashString = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Decoder.CodeStreamErrorExceededText = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)

                    ' Each returned String is narrowed to a Char. A value such as "<<" keeps only
                    ' "<".
                    Encoder.CodeStreamStart = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Encoder.CodeStreamEnd = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Encoder.CodeStreamFieldSeparator = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Encoder.CodeStreamBool = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Encoder.CodeStreamByte = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Encoder.CodeStreamInt = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Encoder.CodeStreamUnsignedInt = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Encoder.CodeStreamLong = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Encoder.CodeStreamUnsignedLong = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Encoder.CodeStreamFloat = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Encoder.CodeStreamChar = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    Encoder.CodeStreamAChar = LIBS.Common.StringDeleteBefore(objReader.ReadLine, separatorstring, True)
                    ' The Finally block also closes the reader, so this Close is not the only
                    ' release on the success path.
                    objReader.Close()
                    Return True
                End If

            Catch
                ' Any exception ends the read here, including a bad number or Boolean and a file
                ' that cannot be opened.
                MsgBox("Load settings Failed!")
                Return False
            Finally
                ' A read that fails part way leaves the file open otherwise.
                If objReader IsNot Nothing Then objReader.Close()
            End Try
        End If

        ' Reached only when the file does not exist.
        Return False
    End Function

    ''' <summary>
    ''' Writes the 59 lines in the exact order LoadSettingsFromFile reads them. Each line is a
    ''' readable label, a space, the separator and the value. For example, with the defaults, the
    ''' first line is "General BaudRate |115200".
    ''' </summary>
    Public Sub SaveSettingsToFile(filename As String, Optional separatorstring As String = "|")
        Try
            ' Creates the file or empties an existing one before the writer opens it.
            IO.File.WriteAllText(filename, "")
            ' The writer opens in overwrite mode, so the output replaces any earlier content.
            Dim objWriter As New System.IO.StreamWriter(filename)
            ' The label is for readers of the file only, since loading goes by line position. The
            ' separator must not be changed between saving and loading, because both sides pass
            ' the same string.
            objWriter.WriteLine("General BaudRate " & separatorstring & Convert.ToString(General.BaudRate))
            objWriter.WriteLine("General UpdateIntervalMs " & separatorstring & Convert.ToString(General.UpdateIntervalMs))
            ' A Double is written with the current culture's decimal separator, so 12.5 may appear
            ' as "12,5".
            objWriter.WriteLine("General TimeOutWatchTableStreamNotDetected " & separatorstring & Convert.ToString(General.TimeOutWatchTableStreamNotDetected))
            ' The Object holds a Boolean after the defaults or a load, so this writes "True" or
            ' "False".
            objWriter.WriteLine("General EnableAutomaticContinueAfterPause " & separatorstring & Convert.ToString(General.EnableAutomaticContinueAfterPause))
            objWriter.WriteLine("General TimeUnpauseApplication " & separatorstring & Convert.ToString(General.TimeUnpauseApplication))


            ' The Decoder lines come next, in the same field order as the class declaration and as
            ' the loader.
            objWriter.WriteLine("Decoder CodeStreamStart " & separatorstring & Convert.ToString(Decoder.CodeStreamStart))
            objWriter.WriteLine("Decoder CodeStreamEnd " & separatorstring & Convert.ToString(Decoder.CodeStreamEnd))
            objWriter.WriteLine("Decoder CodeStreamFieldSeparator " & separatorstring & Convert.ToString(Decoder.CodeStreamFieldSeparator))
            objWriter.WriteLine("Decoder CodeStreamCodeSeparator " & separatorstring & Convert.ToString(Decoder.CodeStreamCodeSeparator))
            objWriter.WriteLine("Decoder CodeStreamEmptySpace " & separatorstring & Convert.ToString(Decoder.CodeStreamEmptySpace))
            objWriter.WriteLine("Decoder CodeStreamGlobal " & separatorstring & Convert.ToString(Decoder.CodeStreamGlobal))
            objWriter.WriteLine("Decoder CodeStreamBool " & separatorstring & Convert.ToString(Decoder.CodeStreamBool))
            objWriter.WriteLine("Decoder CodeStreamByte " & separatorstring & Convert.ToString(Decoder.CodeStreamByte))
            objWriter.WriteLine("Decoder CodeStreamInt " & separatorstring & Convert.ToString(Decoder.CodeStreamInt))
            objWriter.WriteLine("Decoder CodeStreamUnsignedInt " & separatorstring & Convert.ToString(Decoder.CodeStreamUnsignedInt))
            objWriter.WriteLine("Decoder CodeStreamLong " & separatorstring & Convert.ToString(Decoder.CodeStreamLong))
            objWriter.WriteLine("Decoder CodeStreamUnsignedLong " & separatorstring & Convert.ToString(Decoder.CodeStreamUnsignedLong))
            objWriter.WriteLine("Decoder CodeStreamFloat " & separatorstring & Convert.ToString(Decoder.CodeStreamFloat))
            objWriter.WriteLine("Decoder CodeStreamChar " & separatorstring & Convert.ToString(Decoder.CodeStreamChar))
            objWriter.WriteLine("Decoder CodeStreamAChar " & separatorstring & Convert.ToString(Decoder.CodeStreamAChar))
            objWriter.WriteLine("Decoder CodeStreamFlashString " & separatorstring & Convert.ToString(Decoder.CodeStreamFlashString))
            objWriter.WriteLine("Decoder CodeStreamText " & separatorstring & Convert.ToString(Decoder.CodeStreamText))

            objWriter.WriteLine("Decoder CodeStreamErrorNameBool " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorNameBool))
            objWriter.WriteLine("Decoder CodeStreamErrorNameByte " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorNameByte))
            objWriter.WriteLine("Decoder CodeStreamErrorNameInt " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorNameInt))
            objWriter.WriteLine("Decoder CodeStreamErrorNameUnsignedInt " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorNameUnsignedInt))
            objWriter.WriteLine("Decoder CodeStreamErrorNameLong " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorNameLong))
            objWriter.WriteLine("Decoder CodeStreamErrorNameUnsignedLong " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorNameUnsignedLong))
            objWriter.WriteLine("Decoder CodeStreamErrorNameFloat " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorNameFloat))
            objWriter.WriteLine("Decoder CodeStreamErrorNameChar " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorNameChar))
            objWriter.WriteLine("Decoder CodeStreamErrorNameAChar " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorNameAChar))
            objWriter.WriteLine("Decoder CodeStreamErrorNameFlashString " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorNameFlashString))

            objWriter.WriteLine("Decoder CodeStreamErrorValueChar " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorValueChar))
            objWriter.WriteLine("Decoder CodeStreamErrorValueAChar " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorValueAChar))
            objWriter.WriteLine("Decoder CodeStreamErrorValueFlashString " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorValueFlashString))
            objWriter.WriteLine("Decoder CodeStreamErrorValueText " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorValueText))


            objWriter.WriteLine("Decoder CodeStreamErrorExceededBool " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorExceededBool))
            objWriter.WriteLine("Decoder CodeStreamErrorExceededByte " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorExceededByte))
            objWriter.WriteLine("Decoder CodeStreamErrorExceededInt " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorExceededInt))
            objWriter.WriteLine("Decoder CodeStreamErrorExceededUnsignedInt " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorExceededUnsignedInt))
            objWriter.WriteLine("Decoder CodeStreamErrorExceededLong " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorExceededLong))
            objWriter.WriteLine("Decoder CodeStreamErrorExceededUnsignedLong " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorExceededUnsignedLong))
            objWriter.WriteLine("Decoder CodeStreamErrorExceededFloat " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorExceededFloat))
            objWriter.WriteLine("Decoder CodeStreamErrorExceededChar " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorExceededChar))
            objWriter.WriteLine("Decoder CodeStreamErrorExceededAChar " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorExceededAChar))
            objWriter.WriteLine("Decoder CodeStreamErrorExceededFlashString " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorExceededFlashString))
            objWriter.WriteLine("Decoder CodeStreamErrorExceededText " & separatorstring & Convert.ToString(Decoder.CodeStreamErrorExceededText))

            ' The twelve Encoder lines come last. Convert.ToString turns each Char into a
            ' one-character string.
            objWriter.WriteLine("Encoder CodeStreamStart " & separatorstring & Convert.ToString(Encoder.CodeStreamStart))
            objWriter.WriteLine("Encoder CodeStreamEnd " & separatorstring & Convert.ToString(Encoder.CodeStreamEnd))
            objWriter.WriteLine("Encoder CodeStreamFieldSeparator " & separatorstring & Convert.ToString(Encoder.CodeStreamFieldSeparator))
            objWriter.WriteLine("Encoder CodeStreamBool " & separatorstring & Convert.ToString(Encoder.CodeStreamBool))
            objWriter.WriteLine("Encoder CodeStreamByte " & separatorstring & Convert.ToString(Encoder.CodeStreamByte))
            objWriter.WriteLine("Encoder CodeStreamInt " & separatorstring & Convert.ToString(Encoder.CodeStreamInt))
            objWriter.WriteLine("Encoder CodeStreamUnsignedInt " & separatorstring & Convert.ToString(Encoder.CodeStreamUnsignedInt))
            objWriter.WriteLine("Encoder CodeStreamLong " & separatorstring & Convert.ToString(Encoder.CodeStreamLong))
            objWriter.WriteLine("Encoder CodeStreamUnsignedLong " & separatorstring & Convert.ToString(Encoder.CodeStreamUnsignedLong))
            objWriter.WriteLine("Encoder CodeStreamFloat " & separatorstring & Convert.ToString(Encoder.CodeStreamFloat))
            objWriter.WriteLine("Encoder CodeStreamChar " & separatorstring & Convert.ToString(Encoder.CodeStreamChar))
            objWriter.WriteLine("Encoder CodeStreamAChar " & separatorstring & Convert.ToString(Encoder.CodeStreamAChar))
            ' Close flushes the buffered lines to disk. Until it runs, the file may still be empty
            ' from the truncation above.
            objWriter.Close()
        Catch
            ' Any failure while creating, truncating or writing the file shows this message, and
            ' the failure is not reported to the caller.
            MsgBox("Save settings Failed!")
        Finally
        End Try

    End Sub
End Class
