' Decodes one received serial text into the shared ArrayElements table, the ElementsStat counters
' and the ArduinoErrors flags, then shows the decoded lines in the advanced monitor form. For each
' index j it looks for a segment marked with CodeStreamGlobal, the index and the field separator.
' It cuts that segment out of the buffer, picks the element type from the type field, and fills
' name, value and read-only flag, rewiring the force edit box's key handlers to suit that type.
' Indexes with no segment, or with an unrecognised type code, are cleared. After the loop it scans
' the leftover buffer for error markers, clears every element from the license limit upward when
' unlicensed, and writes the collected lines to one or two text boxes depending on how many there
' are. The counters and every flag this method sets are reset earlier in the same call, so they
' describe only the latest stream.
Partial Public Class FormSerialWatchDecoder
    Inherits System.Windows.Forms.Form

    '---------------------------------------------------------------------------
    '--- DECODER IMPLEMENTATION
    '---------------------------------------------------------------------------

    Private Sub Sub_DecoderWatchStream(ByVal DataRx As String)

        ' i is used only by the loop that clears elements when unlicensed. j has two roles: it is
        ' the element index in the main loop, and later it is reused as a character position when
        ' the monitor text is split.
        Dim i As Integer
        Dim j As Integer
        ' Builds up one line for each decoded element segment and one for each error marker found.
        ' The finished text goes to the advanced monitor, and its line count decides whether that
        ' text is split across two boxes.
        Dim sTempDataRx As String 'temporary string for text lines processing
        ' Holds the part of the current element's text that has not been read yet. Each field read
        ' first moves sTempLine past one more field separator, so the fields must be read in their
        ' stream order: type, name, value, read-only flag.
        Dim sTempLine As String
        ' Holds several things in turn within one iteration: first the element's whole extracted
        ' text, then just its type field, then the part of the type field after the type code,
        ' which goes into the control names.
        Dim ElementCode As String
        ' Holds the raw text of the value or read-only field before it is turned into the stored
        ' form, such as "True"/"False", the NaN text or a Boolean.
        Dim sTempValue As String

        'initializations
        sTempDataRx = ""
        ' Counters are zeroed on every call, so the statistics describe only this stream. The
        ' per-type counters grow by one in each matching branch. nTotal is not counted: it is
        ' overwritten with the index of each found segment plus one.
        ElementsStat.nTotal = 0
        ElementsStat.nBool = 0
        ElementsStat.nByte = 0
        ElementsStat.nInt = 0
        ElementsStat.nUInt = 0
        ElementsStat.nLong = 0
        ElementsStat.nULong = 0
        ElementsStat.nFloat = 0
        ElementsStat.nChar = 0
        ElementsStat.nAChar = 0
        ElementsStat.nFlashString = 0
        ElementsStat.nText = 0

        ' These decoder value flags can only become True inside the numeric branches below, when a
        ' value fails IsNumeric. Resetting them before the loop means one bad value marks its type
        ' for this call only. Bool, Char, AChar, FlashString and Text have no such flag here.
        ArduinoErrors._Byte.InvalidValueVBDecoder = False
        ArduinoErrors._Int.InvalidValueVBDecoder = False
        ArduinoErrors._UnsignedInt.InvalidValueVBDecoder = False
        ArduinoErrors._Long.InvalidValueVBDecoder = False
        ArduinoErrors._UnsignedLong.InvalidValueVBDecoder = False
        ArduinoErrors._Float.InvalidValueVBDecoder = False

        'search for all code-values stream into the serial stream
        For j = 0 To ArrayElements.Length - 1
            ' The index is framed by CodeStreamGlobal before it and the field separator after it.
            ' As long as the separator is not a digit, the marker for j = 1 cannot match inside
            ' the segment for j = 10, because there the "1" is followed by "0". Every index up to
            ' ArrayElements.Length - 1 is tested and there is no early exit, so gaps in the
            ' numbering are allowed.
            If DataRx.Contains(Settings.Active.Decoder.CodeStreamGlobal & CStr(j) & Settings.Active.Decoder.CodeStreamFieldSeparator) Then

                'increment the total counter of elements discovered
                ElementsStat.nTotal = j + 1


                'extract the next code-values stream
                ElementCode = LIBS.Common.StringKeepBetween(DataRx,
                                                Settings.Active.Decoder.CodeStreamGlobal & CStr(j) & Settings.Active.Decoder.CodeStreamFieldSeparator,
                                                Settings.Active.Decoder.CodeStreamCodeSeparator, False)
                'cancel the extracted code-values stream from the buffer
                DataRx = LIBS.Common.StringDeleteBetween(DataRx,
                                             Settings.Active.Decoder.CodeStreamGlobal & CStr(j) & Settings.Active.Decoder.CodeStreamFieldSeparator,
                                             Settings.Active.Decoder.CodeStreamCodeSeparator, True)
                ' The segment has just been removed from DataRx, so the error-marker checks after
                ' the loop only search text that no element segment claimed. Each extracted
                ' segment is appended with its own line break, which makes the line count equal
                ' the number of collected entries.
                sTempDataRx = sTempDataRx & ElementCode & vbNewLine

                'analyze the code-values stream
                'extract the element code
                sTempLine = LIBS.Common.StringDeleteBefore(ElementCode, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                'analyze type
                ElementCode = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                ' The type field is tested with Contains in a fixed order: Bool, Byte, Int,
                ' UnsignedInt, Long, UnsignedLong, Float, Char, AChar, FlashString, Text. The
                ' first code contained in the field wins. If one configured code is contained in
                ' another, the branch order decides the type, so reordering these branches can
                ' change how existing streams decode.
                If ElementCode.Contains(Settings.Active.Decoder.CodeStreamBool) Then
                    ElementsStat.nBool += 1
                    ArrayElements(j).Type = cRxElement.TypeRxElement._Bool
                    '*** change 20/03/2019 begin ***
                    ElementCode = LIBS.Common.StringDeleteBefore(ElementCode, Settings.Active.Decoder.CodeStreamBool, True)
                    ' The button name is a fixed type prefix joined to whatever follows the Bool
                    ' code in the type field. The name therefore carries both the type and that
                    ' remaining code. In this branch only the button is named; the edit box name
                    ' and its key handlers are not touched.
                    ArrayElements(j).ForceButton.Name = "BOOL_" & ElementCode
                    '*** change 20/03/2019 end ***
                    'update display name
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    ' Mid from position 1 keeps at most MAX_VARNAME_LENGTH characters and leaves
                    ' shorter names whole. With a limit of 8, for example, "temperature" is stored
                    ' as "temperat" and "speed" stays "speed". The same truncation is used for
                    ' every displayed type except Text.
                    ArrayElements(j).Name = Mid(LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True), 1, MAX_VARNAME_LENGTH)
                    'update value
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    sTempValue = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    ' Only the exact text "0" gives False. Every other value, including an empty
                    ' one or "00", gives True. Value holds the string "True" or "False", and
                    ' _ReadOnly a Boolean.
                    If (sTempValue = "0") Then
                        ArrayElements(j).Value = "False"
                    Else
                        ArrayElements(j).Value = "True"
                    End If
                    'update readonly flag
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    sTempValue = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    ' Only the exact text "0" marks the element as writable. An empty field, "00",
                    ' " 0" or a missing field all give read-only. Every branch except Text applies
                    ' this same rule to the field that follows the value.
                    If (sTempValue = "0") Then
                        ArrayElements(j)._ReadOnly = False
                    Else
                        ArrayElements(j)._ReadOnly = True
                    End If

                ElseIf (ElementCode.Contains(Settings.Active.Decoder.CodeStreamByte)) Then
                    ' The Byte branch sets the pattern that all numeric branches copy: count and
                    ' type, name both force controls, reset key handlers, then read name, checked
                    ' value and read-only flag, in that order.
                    ElementsStat.nByte += 1
                    ArrayElements(j).Type = cRxElement.TypeRxElement._Byte
                    '*** change 20/03/2019 begin ***
                    ElementCode = LIBS.Common.StringDeleteBefore(ElementCode, Settings.Active.Decoder.CodeStreamByte, True)
                    ' Unlike Bool, numeric types name both the force button and the force edit box
                    ' with the same prefixed text, so both controls carry the same type prefix and
                    ' code.
                    ArrayElements(j).ForceButton.Name = "BYTE_" & ElementCode
                    ArrayElements(j).ForceEditTextBox.Name = "BYTE_" & ElementCode
                    '*** change 20/03/2019 end ***
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Byte_KeyPress
                    ' All eight KeyPress and all eight KeyDown filters are detached before this
                    ' type's pair is attached. Detaching a handler that is not attached does
                    ' nothing, so this is harmless on a fresh box. Because the method runs again
                    ' for every stream, attaching without first detaching would stack one more
                    ' copy of the filter on each call. Detaching every type also drops the old
                    ' filter when an index changes type between streams.
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Int_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedInt_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Long_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedLong_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Float_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Char_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_AChar_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Byte_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Int_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedInt_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Long_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedLong_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Float_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Char_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_AChar_KeyDown
                    ' After the reset, the edit box has exactly one KeyPress and one KeyDown
                    ' filter, both for Byte, however many streams have been decoded before.
                    AddHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Byte_KeyPress
                    AddHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Byte_KeyDown
                    'update display name
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    ArrayElements(j).Name = Mid(LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True), 1, MAX_VARNAME_LENGTH)
                    'update value
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    ' The value field comes right after the name field, so the name must be read
                    ' before this call moves sTempLine past it.
                    sTempValue = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    '*** change 02/02/2019 begin ***
                    If (IsNumeric(sTempValue)) Then
                        ' IsNumeric accepts any text Visual Basic can convert to a number, so
                        ' "300", "-4" or "1.5" are stored unchanged even for a Byte. No range or
                        ' integer check is made here, and the text itself is stored, not a
                        ' converted number.
                        ArrayElements(j).Value = sTempValue
                    Else
                        ' A non-numeric value, including an empty field, is replaced by the text
                        ' form of Double.NaN. The Byte flag is also set, and it stays True for the
                        ' rest of the call even if later Byte elements decode correctly.
                        ArrayElements(j).Value = CStr(Double.NaN)
                        ArduinoErrors._Byte.InvalidValueVBDecoder = True
                    End If
                    '*** change 02/02/2019 end ***
                    'update readonly flag
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    sTempValue = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    If (sTempValue = "0") Then
                        ArrayElements(j)._ReadOnly = False
                    Else
                        ArrayElements(j)._ReadOnly = True
                    End If

                ElseIf (ElementCode.Contains(Settings.Active.Decoder.CodeStreamInt)) Then
                    ' Int is tested after Byte and before UnsignedInt. If the configured Int code
                    ' also appeared inside the UnsignedInt type field, such elements would land
                    ' here.
                    ElementsStat.nInt += 1
                    ArrayElements(j).Type = cRxElement.TypeRxElement._Int
                    '*** change 20/03/2019 begin ***
                    ElementCode = LIBS.Common.StringDeleteBefore(ElementCode, Settings.Active.Decoder.CodeStreamInt, True)
                    ArrayElements(j).ForceButton.Name = "INT_" & ElementCode
                    ArrayElements(j).ForceEditTextBox.Name = "INT_" & ElementCode
                    '*** change 20/03/2019 end ***
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Byte_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Int_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedInt_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Long_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedLong_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Float_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Char_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_AChar_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Byte_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Int_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedInt_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Long_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedLong_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Float_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Char_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_AChar_KeyDown
                    ' Attaches the Int filters as the only key handlers on this edit box, matching
                    ' the type just assigned.
                    AddHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Int_KeyPress
                    AddHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Int_KeyDown
                    'update display name
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    ArrayElements(j).Name = Mid(LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True), 1, MAX_VARNAME_LENGTH)
                    'update value
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    sTempValue = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    '*** change 02/02/2019 begin ***
                    If (IsNumeric(sTempValue)) Then
                        ArrayElements(j).Value = sTempValue
                    Else
                        ' The same NaN substitution as Byte, but it sets the Int flag, so a bad
                        ' value is reported against the type it was declared as.
                        ArrayElements(j).Value = CStr(Double.NaN)
                        ArduinoErrors._Int.InvalidValueVBDecoder = True
                    End If
                    '*** change 02/02/2019 end ***
                    'update readonly flag
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    sTempValue = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    If (sTempValue = "0") Then
                        ArrayElements(j)._ReadOnly = False
                    Else
                        ArrayElements(j)._ReadOnly = True
                    End If

                ElseIf (ElementCode.Contains(Settings.Active.Decoder.CodeStreamUnsignedInt)) Then
                    ' UnsignedInt follows the Byte layout exactly. Only the counter, the type, the
                    ' name prefix, the attached filter pair and the error flag differ.
                    ElementsStat.nUInt += 1
                    ArrayElements(j).Type = cRxElement.TypeRxElement._UnsignedInt
                    '*** change 20/03/2019 begin ***
                    ElementCode = LIBS.Common.StringDeleteBefore(ElementCode, Settings.Active.Decoder.CodeStreamUnsignedInt, True)
                    ArrayElements(j).ForceButton.Name = "UNSIGNEDINT_" & ElementCode
                    ArrayElements(j).ForceEditTextBox.Name = "UNSIGNEDINT_" & ElementCode
                    '*** change 20/03/2019 end ***
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Byte_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Int_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedInt_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Long_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedLong_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Float_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Char_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_AChar_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Byte_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Int_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedInt_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Long_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedLong_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Float_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Char_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_AChar_KeyDown
                    ' Attaches the UnsignedInt filter pair to the edit box after all sixteen
                    ' possible handlers have been detached.
                    AddHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedInt_KeyPress
                    AddHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedInt_KeyDown
                    'update display name
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    ArrayElements(j).Name = Mid(LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True), 1, MAX_VARNAME_LENGTH)
                    'update value
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    sTempValue = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    '*** change 02/02/2019 begin ***
                    If (IsNumeric(sTempValue)) Then
                        ArrayElements(j).Value = sTempValue
                    Else
                        ' A non-numeric UnsignedInt value is replaced by the text form of
                        ' Double.NaN, and the UnsignedInt decoder flag is set.
                        ArrayElements(j).Value = CStr(Double.NaN)
                        ArduinoErrors._UnsignedInt.InvalidValueVBDecoder = True
                    End If
                    '*** change 02/02/2019 end ***
                    'update readonly flag
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    sTempValue = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    If (sTempValue = "0") Then
                        ArrayElements(j)._ReadOnly = False
                    Else
                        ArrayElements(j)._ReadOnly = True
                    End If

                ElseIf (ElementCode.Contains(Settings.Active.Decoder.CodeStreamLong)) Then
                    ' Long follows the same layout as the other numeric types, with its own
                    ' counter, prefix, filters and error flag.
                    ElementsStat.nLong += 1
                    ArrayElements(j).Type = cRxElement.TypeRxElement._Long
                    '*** change 20/03/2019 begin ***
                    ElementCode = LIBS.Common.StringDeleteBefore(ElementCode, Settings.Active.Decoder.CodeStreamLong, True)
                    ArrayElements(j).ForceButton.Name = "LONG_" & ElementCode
                    ArrayElements(j).ForceEditTextBox.Name = "LONG_" & ElementCode
                    '*** change 20/03/2019 end ***
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Byte_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Int_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedInt_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Long_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedLong_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Float_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Char_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_AChar_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Byte_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Int_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedInt_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Long_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedLong_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Float_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Char_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_AChar_KeyDown
                    ' Attaches the Long filter pair, so keys typed into this element's force box
                    ' are handled by the Long filters only.
                    AddHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Long_KeyPress
                    AddHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Long_KeyDown
                    'update display name
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    ArrayElements(j).Name = Mid(LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True), 1, MAX_VARNAME_LENGTH)
                    'update value
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    sTempValue = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    '*** change 02/02/2019 begin ***
                    If (IsNumeric(sTempValue)) Then
                        ArrayElements(j).Value = sTempValue
                    Else
                        ' A non-numeric Long value is stored as the NaN text, and the Long decoder
                        ' flag is raised for this call.
                        ArrayElements(j).Value = CStr(Double.NaN)
                        ArduinoErrors._Long.InvalidValueVBDecoder = True
                    End If
                    '*** change 02/02/2019 end ***
                    'update readonly flag
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    sTempValue = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    If (sTempValue = "0") Then
                        ArrayElements(j)._ReadOnly = False
                    Else
                        ArrayElements(j)._ReadOnly = True
                    End If

                ElseIf (ElementCode.Contains(Settings.Active.Decoder.CodeStreamUnsignedLong)) Then
                    ' UnsignedLong follows the same numeric layout. Its IsNumeric check accepts
                    ' negative text too, since no sign or range test is made.
                    ElementsStat.nULong += 1
                    ArrayElements(j).Type = cRxElement.TypeRxElement._UnsignedLong
                    '*** change 20/03/2019 begin ***
                    ElementCode = LIBS.Common.StringDeleteBefore(ElementCode, Settings.Active.Decoder.CodeStreamUnsignedLong, True)
                    ArrayElements(j).ForceButton.Name = "UNSIGNEDLONG_" & ElementCode
                    ArrayElements(j).ForceEditTextBox.Name = "UNSIGNEDLONG_" & ElementCode
                    '*** change 20/03/2019 end ***
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Byte_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Int_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedInt_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Long_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedLong_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Float_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Char_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_AChar_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Byte_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Int_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedInt_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Long_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedLong_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Float_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Char_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_AChar_KeyDown
                    ' Attaches the UnsignedLong filter pair as the edit box's only key handlers.
                    AddHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedLong_KeyPress
                    AddHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedLong_KeyDown
                    'update display name
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    ArrayElements(j).Name = Mid(LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True), 1, MAX_VARNAME_LENGTH)
                    'update value
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    sTempValue = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    '*** change 02/02/2019 begin ***
                    If (IsNumeric(sTempValue)) Then
                        ArrayElements(j).Value = sTempValue
                    Else
                        ' A non-numeric UnsignedLong value becomes the NaN text, and the
                        ' UnsignedLong decoder flag is set.
                        ArrayElements(j).Value = CStr(Double.NaN)
                        ArduinoErrors._UnsignedLong.InvalidValueVBDecoder = True
                    End If
                    '*** change 02/02/2019 end ***
                    'update readonly flag
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    sTempValue = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    If (sTempValue = "0") Then
                        ArrayElements(j)._ReadOnly = False
                    Else
                        ArrayElements(j)._ReadOnly = True
                    End If

                ElseIf (ElementCode.Contains(Settings.Active.Decoder.CodeStreamFloat)) Then
                    ' Float uses the same numeric layout. IsNumeric follows the current culture,
                    ' so whether "1.5" or "1,5" counts as numeric depends on the culture the
                    ' program runs under.
                    ElementsStat.nFloat += 1
                    ArrayElements(j).Type = cRxElement.TypeRxElement._Float
                    '*** change 20/03/2019 begin ***
                    ElementCode = LIBS.Common.StringDeleteBefore(ElementCode, Settings.Active.Decoder.CodeStreamFloat, True)
                    ArrayElements(j).ForceButton.Name = "FLOAT_" & ElementCode
                    ArrayElements(j).ForceEditTextBox.Name = "FLOAT_" & ElementCode
                    '*** change 20/03/2019 end ***
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Byte_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Int_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedInt_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Long_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedLong_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Float_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Char_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_AChar_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Byte_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Int_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedInt_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Long_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedLong_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Float_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Char_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_AChar_KeyDown
                    ' Attaches the Float filter pair after clearing every other type's filters
                    ' from this edit box.
                    AddHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Float_KeyPress
                    AddHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Float_KeyDown
                    'update display name
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    ArrayElements(j).Name = Mid(LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True), 1, MAX_VARNAME_LENGTH)
                    'update value
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    sTempValue = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    '*** change 02/02/2019 begin ***
                    If (IsNumeric(sTempValue)) Then
                        ArrayElements(j).Value = sTempValue
                    Else
                        ' A non-numeric Float value becomes the NaN text, and the Float decoder
                        ' flag is set.
                        ArrayElements(j).Value = CStr(Double.NaN)
                        ArduinoErrors._Float.InvalidValueVBDecoder = True
                    End If
                    '*** change 02/02/2019 end ***
                    'update readonly flag
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    sTempValue = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    If (sTempValue = "0") Then
                        ArrayElements(j)._ReadOnly = False
                    Else
                        ArrayElements(j)._ReadOnly = True
                    End If

                ElseIf (ElementCode.Contains(Settings.Active.Decoder.CodeStreamChar)) Then
                    ' Char elements get both force controls named and their own filters, but their
                    ' value is not checked. Whatever text sits in the value field is stored as is,
                    ' and no decoder value flag exists for this type.
                    ElementsStat.nChar += 1
                    ArrayElements(j).Type = cRxElement.TypeRxElement._Char
                    '*** change 20/03/2019 begin ***
                    ElementCode = LIBS.Common.StringDeleteBefore(ElementCode, Settings.Active.Decoder.CodeStreamChar, True)
                    ArrayElements(j).ForceButton.Name = "CHAR_" & ElementCode
                    ArrayElements(j).ForceEditTextBox.Name = "CHAR_" & ElementCode
                    '*** change 20/03/2019 end ***
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Byte_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Int_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedInt_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Long_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedLong_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Float_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Char_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_AChar_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Byte_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Int_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedInt_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Long_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedLong_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Float_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Char_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_AChar_KeyDown
                    ' Attaches the Char filter pair, so editing this element's force box uses the
                    ' Char filters only.
                    AddHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Char_KeyPress
                    AddHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Char_KeyDown
                    'update display name
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    ArrayElements(j).Name = Mid(LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True), 1, MAX_VARNAME_LENGTH)
                    'update value
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    ' The value field is stored unchanged, so an empty field gives an empty value
                    ' rather than the NaN text used by the numeric types.
                    ArrayElements(j).Value = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    'update readonly flag
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    sTempValue = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    If (sTempValue = "0") Then
                        ArrayElements(j)._ReadOnly = False
                    Else
                        ArrayElements(j)._ReadOnly = True
                    End If

                ElseIf (ElementCode.Contains(Settings.Active.Decoder.CodeStreamAChar)) Then
                    ' AChar follows the Char layout: both controls named, AChar filters attached,
                    ' and the value stored without a check.
                    ElementsStat.nAChar += 1
                    ArrayElements(j).Type = cRxElement.TypeRxElement._AChar
                    '*** change 20/03/2019 begin ***
                    ElementCode = LIBS.Common.StringDeleteBefore(ElementCode, Settings.Active.Decoder.CodeStreamAChar, True)
                    ArrayElements(j).ForceButton.Name = "ACHAR_" & ElementCode
                    ArrayElements(j).ForceEditTextBox.Name = "ACHAR_" & ElementCode
                    '*** change 20/03/2019 end ***
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Byte_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Int_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedInt_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Long_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedLong_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Float_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Char_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_AChar_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Byte_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Int_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedInt_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Long_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedLong_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Float_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Char_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_AChar_KeyDown
                    ' Attaches the AChar filter pair as the edit box's only key handlers.
                    AddHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_AChar_KeyPress
                    AddHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_AChar_KeyDown
                    'update display name
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    ArrayElements(j).Name = Mid(LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True), 1, MAX_VARNAME_LENGTH)
                    'update value
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    ' The raw value text is kept unchanged. It may be empty and is not
                    ' length-checked here.
                    ArrayElements(j).Value = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    'update readonly flag
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    sTempValue = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    If (sTempValue = "0") Then
                        ArrayElements(j)._ReadOnly = False
                    Else
                        ArrayElements(j)._ReadOnly = True
                    End If

                ElseIf (ElementCode.Contains(Settings.Active.Decoder.CodeStreamFlashString)) Then
                    ' FlashString elements are displayed but not forced. The button name is
                    ' emptied, the edit box name is left as it was, and all key filters are
                    ' removed with none added back.
                    ElementsStat.nFlashString += 1
                    ArrayElements(j).Type = cRxElement.TypeRxElement._FlashString
                    '*** change 20/03/2019 begin ***
                    ElementCode = LIBS.Common.StringDeleteBefore(ElementCode, Settings.Active.Decoder.CodeStreamFlashString, True)
                    ' An empty button name marks this element as not forcible. Because a control
                    ' is reused for whatever type arrives at this index, the name set by an
                    ' earlier type must be cleared here.
                    ArrayElements(j).ForceButton.Name = "" 'not forcable element
                    '*** change 20/03/2019 end ***
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Byte_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Int_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedInt_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Long_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedLong_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Float_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Char_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_AChar_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Byte_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Int_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedInt_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Long_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedLong_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Float_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Char_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_AChar_KeyDown
                    'update display name
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    ' The display name still comes from the stream and is truncated like the other
                    ' types.
                    ArrayElements(j).Name = Mid(LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True), 1, MAX_VARNAME_LENGTH)
                    'update value
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    ' The value is stored as received, without any numeric check or NaN
                    ' substitution.
                    ArrayElements(j).Value = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    'update readonly flag
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    sTempValue = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    If (sTempValue = "0") Then
                        ArrayElements(j)._ReadOnly = False
                    Else
                        ArrayElements(j)._ReadOnly = True
                    End If

                ElseIf (ElementCode.Contains(Settings.Active.Decoder.CodeStreamText)) Then
                    ' Text elements only carry a value. The name is forced empty, no read-only
                    ' field is read, so _ReadOnly keeps whatever an earlier stream left at this
                    ' index, and all key filters are removed.
                    ElementsStat.nText += 1
                    ArrayElements(j).Type = cRxElement.TypeRxElement._Text
                    '*** change 20/03/2019 begin ***
                    ElementCode = LIBS.Common.StringDeleteBefore(ElementCode, Settings.Active.Decoder.CodeStreamText, True)
                    ArrayElements(j).ForceButton.Name = "" 'not forcable element
                    '*** change 20/03/2019 end ***
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Byte_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Int_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedInt_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Long_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_UnsignedLong_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Float_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_Char_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyPress, AddressOf EditForce_AChar_KeyPress
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Byte_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Int_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedInt_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Long_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_UnsignedLong_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Float_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_Char_KeyDown
                    RemoveHandler ArrayElements(j).ForceEditTextBox.KeyDown, AddressOf EditForce_AChar_KeyDown
                    'update display name
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    ' The name field is skipped by moving sTempLine past it without reading it, so
                    ' the value read next still comes from the correct field.
                    ArrayElements(j).Name = "" 'not displayed element
                    'update value
                    sTempLine = LIBS.Common.StringDeleteBefore(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)
                    ' The value is the last field read for Text, and it is stored as received.
                    ArrayElements(j).Value = LIBS.Common.StringDeleteAfter(sTempLine, Settings.Active.Decoder.CodeStreamFieldSeparator, True)

                Else
                    ' The segment was found but no known type code matched. nTotal already counts
                    ' this index, but no per-type counter grows, and the element is blanked like a
                    ' missing one. Its control names, handlers and _ReadOnly are left as they
                    ' were.
                    ArrayElements(j).Type = cRxElement.TypeRxElement._none
                    ArrayElements(j).Name = ""
                    ArrayElements(j).Value = ""
                End If

            Else
                ' No segment with this index is present in this stream. The element is blanked,
                ' but its controls keep the names and key handlers from the last time this index
                ' was decoded.
                ArrayElements(j).Type = cRxElement.TypeRxElement._none
                ArrayElements(j).Name = ""
                ArrayElements(j).Value = ""
            End If

        Next j

        'reset variables-names and variables-values errors
        ArduinoErrors._Bool.InvalidName = False
        ' The name error flags are reset after the loop because they are set only from the
        ' leftover buffer. Only markers outside every extracted element segment can raise them.
        ArduinoErrors._Byte.InvalidName = False
        ArduinoErrors._Int.InvalidName = False
        ArduinoErrors._UnsignedInt.InvalidName = False
        ArduinoErrors._Long.InvalidName = False
        ArduinoErrors._UnsignedLong.InvalidName = False
        ArduinoErrors._Float.InvalidName = False
        ArduinoErrors._Char.InvalidName = False
        ArduinoErrors._AChar.InvalidName = False
        ArduinoErrors._FlashString.InvalidName = False

        '*** change 02/02/2019 begin ***
        ArduinoErrors._Char.InvalidValueIDE = False
        ' Value errors for the text-like types are reset here and set only from markers in the
        ' leftover buffer. The numeric types use the decoder flags reset at the start of the call
        ' instead.
        ArduinoErrors._AChar.InvalidValueIDE = False
        ArduinoErrors._FlashString.InvalidValueIDE = False
        ArduinoErrors._Text.InvalidValueIDE = False
        '*** change 02/02/2019 end ***

        'reset variables-Exceeded
        ArduinoErrors._Bool.Exceeded = False
        ' Every type has an exceeded flag, and each is cleared before the leftover buffer is
        ' scanned for the exceeded markers.
        ArduinoErrors._Byte.Exceeded = False
        ArduinoErrors._Int.Exceeded = False
        ArduinoErrors._UnsignedInt.Exceeded = False
        ArduinoErrors._Long.Exceeded = False
        ArduinoErrors._UnsignedLong.Exceeded = False
        ArduinoErrors._Float.Exceeded = False
        ArduinoErrors._Char.Exceeded = False
        ArduinoErrors._AChar.Exceeded = False
        ArduinoErrors._FlashString.Exceeded = False
        ArduinoErrors._Text.Exceeded = False

        ' The license flag is cleared on every call and can be set again only in the unlicensed
        ' branch further down.
        ArduinoErrors._LicenseLimitOvercomed = False

        '*** change 02/01/2018 ***
        If DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorNameBool) Then
            ' Each error check is a plain Contains on the leftover buffer, so a marker counts once
            ' however often it appears. Each found marker is added to the monitor text as its own
            ' line, ending with CodeStreamCodeSeparator and a line break, so it adds one to the
            ' line count used for the split.
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorNameBool &
                          Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._Bool.InvalidName = True
        End If

        ' The remaining name checks repeat the Bool pattern: add the marker line to the monitor
        ' text, then set that type's InvalidName flag.
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorNameByte)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorNameByte &
                          Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._Byte.InvalidName = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorNameInt)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorNameInt &
                          Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._Int.InvalidName = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorNameUnsignedInt)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorNameUnsignedInt &
                          Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._UnsignedInt.InvalidName = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorNameLong)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorNameLong &
                          Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._Long.InvalidName = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorNameUnsignedLong)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorNameUnsignedLong &
                          Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._UnsignedLong.InvalidName = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorNameFloat)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorNameFloat &
                          Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._Float.InvalidName = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorNameChar)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorNameChar &
                          Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._Char.InvalidName = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorNameAChar)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorNameAChar &
                          Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._AChar.InvalidName = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorNameFlashString)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorNameFlashString &
                          Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._FlashString.InvalidName = True
        End If
        '*** change 02/02/2019 begin ***
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorValueChar)) Then
            ' Value-error markers are recorded in the monitor text the same way, and they set the
            ' InvalidValueIDE flags, not the decoder flags set during parsing.
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorValueChar &
                          Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._Char.InvalidValueIDE = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorValueAChar)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorValueAChar &
                          Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._AChar.InvalidValueIDE = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorValueFlashString)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorValueFlashString &
                          Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._FlashString.InvalidValueIDE = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorValueText)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorValueText &
                          Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._Text.InvalidValueIDE = True
        End If
        '*** change 02/02/2019 end ***

        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorExceededBool)) Then
            ' Exceeded markers are checked for all eleven types, including Bool and Text. Each
            ' found marker adds one monitor line and sets one flag.
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorExceededBool &
                       Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._Bool.Exceeded = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorExceededByte)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorExceededByte &
                       Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._Byte.Exceeded = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorExceededInt)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorExceededInt &
                       Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._Int.Exceeded = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorExceededUnsignedInt)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorExceededUnsignedInt &
                       Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._UnsignedInt.Exceeded = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorExceededLong)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorExceededLong &
                       Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._Long.Exceeded = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorExceededUnsignedLong)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorExceededUnsignedLong &
                       Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._UnsignedLong.Exceeded = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorExceededFloat)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorExceededFloat &
                       Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._Float.Exceeded = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorExceededChar)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorExceededChar &
                       Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._Char.Exceeded = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorExceededAChar)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorExceededAChar &
                       Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._AChar.Exceeded = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorExceededFlashString)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorExceededFlashString &
                       Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._FlashString.Exceeded = True
        End If
        If (DataRx.Contains(Settings.Active.Decoder.CodeStreamErrorExceededText)) Then
            sTempDataRx = sTempDataRx & Settings.Active.Decoder.CodeStreamErrorExceededText &
                       Settings.Active.Decoder.CodeStreamCodeSeparator & vbNewLine
            ArduinoErrors._Text.Exceeded = True
        End If

        ' The license check runs after decoding, so unlicensed elements are parsed, counted in
        ' ElementsStat and have their controls rewired before being blanked here.
        If (Not Release.license.IsLicensed()) Then
            ' Blanks every element from index no_license_element_limitation to the end. With a
            ' limit of 5 and ten elements, indexes 5 to 9 are cleared. If the limit is at or past
            ' the array length, the loop body never runs.
            For i = Release.license.no_license_element_limitation To ArrayElements.Length - 1
                ArrayElements(i).Type = cRxElement.TypeRxElement._none
                ArrayElements(i).Name = ""
                ArrayElements(i).Value = ""
            Next i
            '*** change 02/01/2018 ***
            If (ElementsStat.nTotal > Release.license.no_license_element_limitation) Then
                ' nTotal is the highest found index plus one, not a count. A stream with segments
                ' 0, 1 and 7 gives 8, which raises this flag under a limit of 5 even though only
                ' three segments arrived.
                ArduinoErrors._LicenseLimitOvercomed = True
            End If
        End If

        '*** change 28/08/2019 begin ***
        'check if the AdvanceVisu is not more bigger than the limit
        If (LIBS.Common.StringCountSubstringOccurrences(sTempDataRx,
                                            vbNewLine) <= ADV_VISU_SPLT_THRESHOLD) Then
            ' Each collected entry ends with one line break, so the count equals the number of
            ' entries. Up to ADV_VISU_SPLT_THRESHOLD entries, the whole text goes to TextBox2 in
            ' one piece.
            Forms.FormAdvancedMonitor.TextBox2.Text = sTempDataRx
        Else
            'load in textbox2 the first block of data and the rest in textbox3
            'find for the block beginning
            j = LIBS.Common.StringIndexSubstringOccurrence(sTempDataRx,
                                               vbNewLine,
                                               ADV_VISU_SPLT_THRESHOLD)
            ' j is reused here as a character position, not an element index. The text holds more
            ' line breaks than the threshold, so that occurrence exists. TextBox2 gets everything
            ' before position j, and TextBox3 gets everything from j on. Occurrences count from
            ' zero: with a threshold of 3, five entries, and j at the start of the fourth line
            ' break, four lines go to TextBox2. TextBox3 then starts with that line break, followed
            ' by the last line.
            Forms.FormAdvancedMonitor.TextBox2.Text = sTempDataRx.Substring(0, j)
            ' TextBox3 is written only on this path, so it receives text only when the entry count
            ' exceeds the threshold.
            Forms.FormAdvancedMonitor.TextBox3.Text = sTempDataRx.Substring(j)
        End If
        '*** change 28/08/2019 end ***

    End Sub

End Class
