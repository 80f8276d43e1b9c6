' Sends forced values to the connected board over SerialPort, and handles the form's mouse wheel,
' restart and menu actions. A force click reads the type word and element id from the clicked
' button's name, finds the ArrayElements entry that owns that button, and checks and clamps the
' typed value to that type's range. It writes the tidied value back into the edit box and sends
' one frame built from the Settings.Active.Encoder delimiters and type code. The wheel handler
' moves VScrollBar1 one unit at a time, the restart button pulses DTR and then RTS, and the menu
' handlers open shared dialogs from the Forms module or close the form.
Imports System.IO.Ports

Partial Public Class FormSerialWatchDecoder
    Inherits System.Windows.Forms.Form

    ' *********************************************************************************
    ' ************************	SUB: "ButtonForce_Clicked"	 *************************
    ' *********************************************************************************
    Private Sub ButtonForce_Clicked(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        Dim TypeLabel As String

        ' Nothing is sent while the port is closed; the error stays in Label8 until a later click
        ' finds the port open and hides it again.
        If SerialPort.IsOpen = False Then
            Label8.Visible = True
            Label8.Text = "Error, serial port is closed"
            Return
        End If

        Label8.Visible = False
        ' sender is read late bound, so it must have a Name property. The Case labels expect names
        ' of the form type_id, such as BOOL_ followed by the id. A name whose type word matches no
        ' Case sends nothing, because there is no Case Else.
        TypeLabel = Common.StringDeleteAfter(sender.Name, "_", True)
        Select Case TypeLabel

        Case "BOOL"
            ' ElementId goes into the frame as text, between the two field separators.
            Dim ElementId = Common.StringDeleteBefore(sender.Name, "BOOL_", True)
            ' The scan does not stop at the first match, so if two elements share a button name,
            ' each of them sends its own frame.
            For i = 0 To ArrayElements.Length - 1
                If ArrayElements(i).ForceButton.Name = sender.Name Then
                    If ArrayElements(i).ForceEditCheckBox.Checked = True Then
                        ' Frame layout: CodeStreamStart, type code, separator, id, separator,
                        ' value, CodeStreamEnd, joined with no other characters. For a BOOL the
                        ' value is "1" when the checkbox is ticked and "0" when it is not.
                        SerialPort.Write(Settings.Active.Encoder.CodeStreamStart & Settings.Active.Encoder.CodeStreamBool & Settings.Active.Encoder.CodeStreamFieldSeparator & ElementId & Settings.Active.Encoder.CodeStreamFieldSeparator & "1" & Settings.Active.Encoder.CodeStreamEnd)
                    Else
                        SerialPort.Write(Settings.Active.Encoder.CodeStreamStart & Settings.Active.Encoder.CodeStreamBool & Settings.Active.Encoder.CodeStreamFieldSeparator & ElementId & Settings.Active.Encoder.CodeStreamFieldSeparator & "0" & Settings.Active.Encoder.CodeStreamEnd)
                    End If
                End If
            Next i

        Case "BYTE"
            Dim ElementId = Common.StringDeleteBefore(sender.Name, "BYTE_", True)
            For i = 0 To ArrayElements.Length - 1
                If ArrayElements(i).ForceButton.Name = sender.Name Then
                    ' Empty or non-numeric text sends nothing and leaves the box as typed. With
                    ' And, both tests run even when the first one fails.
                    If ArrayElements(i).ForceEditTextBox.Text <> "" And IsNumeric(ArrayElements(i).ForceEditTextBox.Text) Then
                        ' Clamped to the 8-bit unsigned range 0..255, then rounded to a whole
                        ' number. CDbl reads any number IsNumeric accepts, such as a pasted "1.5".
                        If CDbl(ArrayElements(i).ForceEditTextBox.Text) > 255 Then ArrayElements(i).ForceEditTextBox.Text = "255"
                        If CDbl(ArrayElements(i).ForceEditTextBox.Text) < 0 Then ArrayElements(i).ForceEditTextBox.Text = "0"
                        ' Clamping comes before rounding, and the limits are whole numbers, so the
                        ' rounded value cannot leave the range. Math.Round rounds halves to even:
                        ' "254.5" becomes 254, "300" becomes 255 and then 255. The rewritten box
                        ' shows exactly the text that is sent.
                        ArrayElements(i).ForceEditTextBox.Text = CStr(Math.Round(CDbl(ArrayElements(i).ForceEditTextBox.Text)))
                        SerialPort.Write(Settings.Active.Encoder.CodeStreamStart & Settings.Active.Encoder.CodeStreamByte & Settings.Active.Encoder.CodeStreamFieldSeparator & ElementId & Settings.Active.Encoder.CodeStreamFieldSeparator & ArrayElements(i).ForceEditTextBox.Text & Settings.Active.Encoder.CodeStreamEnd)
                    End If
                End If
            Next i

        Case "INT"
            Dim ElementId = Common.StringDeleteBefore(sender.Name, "INT_", True)
            For i = 0 To ArrayElements.Length - 1
                If ArrayElements(i).ForceButton.Name = sender.Name Then
                    If ArrayElements(i).ForceEditTextBox.Text <> "" And IsNumeric(ArrayElements(i).ForceEditTextBox.Text) Then
                        ' Held to the 16-bit signed range, so "-40000" becomes "-32768" and
                        ' "32766.7" rounds to 32767.
                        If CDbl(ArrayElements(i).ForceEditTextBox.Text) > 32767 Then ArrayElements(i).ForceEditTextBox.Text = "32767"
                        If CDbl(ArrayElements(i).ForceEditTextBox.Text) < -32768 Then ArrayElements(i).ForceEditTextBox.Text = "-32768"
                        ArrayElements(i).ForceEditTextBox.Text = CStr(Math.Round(CDbl(ArrayElements(i).ForceEditTextBox.Text)))
                        SerialPort.Write(Settings.Active.Encoder.CodeStreamStart & Settings.Active.Encoder.CodeStreamInt & Settings.Active.Encoder.CodeStreamFieldSeparator & ElementId & Settings.Active.Encoder.CodeStreamFieldSeparator & ArrayElements(i).ForceEditTextBox.Text & Settings.Active.Encoder.CodeStreamEnd)
                    End If
                End If
            Next i

        Case "UNSIGNEDINT"
            Dim ElementId = Common.StringDeleteBefore(sender.Name, "UNSIGNEDINT_", True)
            For i = 0 To ArrayElements.Length - 1
                If ArrayElements(i).ForceButton.Name = sender.Name Then
                    If ArrayElements(i).ForceEditTextBox.Text <> "" And IsNumeric(ArrayElements(i).ForceEditTextBox.Text) Then
                        ' Held to the 16-bit unsigned range, so "-3" becomes "0" and "70000"
                        ' becomes "65535".
                        If CDbl(ArrayElements(i).ForceEditTextBox.Text) > 65535 Then ArrayElements(i).ForceEditTextBox.Text = "65535"
                        If CDbl(ArrayElements(i).ForceEditTextBox.Text) < 0 Then ArrayElements(i).ForceEditTextBox.Text = "0"
                        ArrayElements(i).ForceEditTextBox.Text = CStr(Math.Round(CDbl(ArrayElements(i).ForceEditTextBox.Text)))
                        SerialPort.Write(Settings.Active.Encoder.CodeStreamStart & Settings.Active.Encoder.CodeStreamUnsignedInt & Settings.Active.Encoder.CodeStreamFieldSeparator & ElementId & Settings.Active.Encoder.CodeStreamFieldSeparator & ArrayElements(i).ForceEditTextBox.Text & Settings.Active.Encoder.CodeStreamEnd)
                    End If
                End If
            Next i

        Case "LONG"
            Dim ElementId = Common.StringDeleteBefore(sender.Name, "LONG_", True)
            For i = 0 To ArrayElements.Length - 1
                If ArrayElements(i).ForceButton.Name = sender.Name Then
                    If ArrayElements(i).ForceEditTextBox.Text <> "" And IsNumeric(ArrayElements(i).ForceEditTextBox.Text) Then
                        ' Clamped to -2147483648..2147483647.
                        If CDbl(ArrayElements(i).ForceEditTextBox.Text) > 2147483647 Then ArrayElements(i).ForceEditTextBox.Text = "2147483647"
                        If CDbl(ArrayElements(i).ForceEditTextBox.Text) < -2147483648 Then ArrayElements(i).ForceEditTextBox.Text = "-2147483648"
                        ArrayElements(i).ForceEditTextBox.Text = CStr(Math.Round(CDbl(ArrayElements(i).ForceEditTextBox.Text)))
                        SerialPort.Write(Settings.Active.Encoder.CodeStreamStart & Settings.Active.Encoder.CodeStreamLong & Settings.Active.Encoder.CodeStreamFieldSeparator & ElementId & Settings.Active.Encoder.CodeStreamFieldSeparator & ArrayElements(i).ForceEditTextBox.Text & Settings.Active.Encoder.CodeStreamEnd)
                    End If
                End If
            Next i

        Case "UNSIGNEDLONG"
            Dim ElementId = Common.StringDeleteBefore(sender.Name, "UNSIGNEDLONG_", True)
            For i = 0 To ArrayElements.Length - 1
                If ArrayElements(i).ForceButton.Name = sender.Name Then
                    If ArrayElements(i).ForceEditTextBox.Text <> "" And IsNumeric(ArrayElements(i).ForceEditTextBox.Text) Then
                        ' Clamped to the 32-bit unsigned range 0..4294967295.
                        If CDbl(ArrayElements(i).ForceEditTextBox.Text) > 4294967295 Then ArrayElements(i).ForceEditTextBox.Text = "4294967295"
                        If CDbl(ArrayElements(i).ForceEditTextBox.Text) < 0 Then ArrayElements(i).ForceEditTextBox.Text = "0"
                        ' The clamp runs first, so "4294967295.6" becomes 4294967295 and rounding
                        ' keeps it there.
                        ArrayElements(i).ForceEditTextBox.Text = CStr(Math.Round(CDbl(ArrayElements(i).ForceEditTextBox.Text)))
                        SerialPort.Write(Settings.Active.Encoder.CodeStreamStart & Settings.Active.Encoder.CodeStreamUnsignedLong & Settings.Active.Encoder.CodeStreamFieldSeparator & ElementId & Settings.Active.Encoder.CodeStreamFieldSeparator & ArrayElements(i).ForceEditTextBox.Text & Settings.Active.Encoder.CodeStreamEnd)
                    End If
                End If
            Next i

        Case "FLOAT"
            Dim ElementId = Common.StringDeleteBefore(sender.Name, "FLOAT_", True)
            For i = 0 To ArrayElements.Length - 1
                If ArrayElements(i).ForceButton.Name = sender.Name Then
                    ' Only "" and "." are turned away here; any other text goes through
                    ' Sub_calcfloatlim, which turns text it cannot parse into "0", so "abc" is
                    ' sent as 0 and the box shows 0.
                    If ArrayElements(i).ForceEditTextBox.Text <> "" And ArrayElements(i).ForceEditTextBox.Text <> "." Then
                        ArrayElements(i).ForceEditTextBox.Text = Sub_calcfloatlim(ArrayElements(i).ForceEditTextBox.Text)
                        SerialPort.Write(Settings.Active.Encoder.CodeStreamStart & Settings.Active.Encoder.CodeStreamFloat & Settings.Active.Encoder.CodeStreamFieldSeparator & ElementId & Settings.Active.Encoder.CodeStreamFieldSeparator & ArrayElements(i).ForceEditTextBox.Text & Settings.Active.Encoder.CodeStreamEnd)
                    End If
                End If
            Next i

        Case "CHAR"
            Dim ElementId = Common.StringDeleteBefore(sender.Name, "CHAR_", True)
            For i = 0 To ArrayElements.Length - 1
                If ArrayElements(i).ForceButton.Name = sender.Name Then
                    ' Longer text is cut to its first character. Empty text is still sent, with an
                    ' empty value field.
                    If ArrayElements(i).ForceEditTextBox.TextLength > 1 Then ArrayElements(i).ForceEditTextBox.Text = ArrayElements(i).ForceEditTextBox.Text.Chars(0)
                    SerialPort.Write(Settings.Active.Encoder.CodeStreamStart & Settings.Active.Encoder.CodeStreamChar & Settings.Active.Encoder.CodeStreamFieldSeparator & ElementId & Settings.Active.Encoder.CodeStreamFieldSeparator & ArrayElements(i).ForceEditTextBox.Text & Settings.Active.Encoder.CodeStreamEnd)
                End If
            Next i

        Case "ACHAR"
            Dim ElementId = Common.StringDeleteBefore(sender.Name, "ACHAR_", True)
            For i = 0 To ArrayElements.Length - 1
                If ArrayElements(i).ForceButton.Name = sender.Name Then
                    ' Sent exactly as typed, of any length, including empty.
                    SerialPort.Write(Settings.Active.Encoder.CodeStreamStart & Settings.Active.Encoder.CodeStreamAChar & Settings.Active.Encoder.CodeStreamFieldSeparator & ElementId & Settings.Active.Encoder.CodeStreamFieldSeparator & ArrayElements(i).ForceEditTextBox.Text & Settings.Active.Encoder.CodeStreamEnd)
                End If
            Next i
        End Select
    End Sub

    ''' <summary>
    ''' The typed float held to what the board's float can hold, as text with "." as the decimal
    ''' mark; text that is no number, such as "-", gives "0".
    ''' </summary>
    Private Function Sub_calcfloatlim(text As String) As String
        Dim value As Double
        ' Parsing uses the invariant culture with NumberStyles.Float. That style takes a sign, a
        ' "." decimal point, an exponent and surrounding spaces, but no thousands separators, so
        ' "1,5" fails and gives "0" whatever the PC's locale.
        If Not Double.TryParse(text, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, value) Then Return "0"
        ' The bounds are the largest finite magnitude of a 32-bit IEEE float.
        Common.Limits(value, -3.4028235E+38, 3.4028235E+38)
        ' Invariant formatting keeps "." as the decimal mark, so "12.50" comes back as "12.5".
        Return value.ToString(Globalization.CultureInfo.InvariantCulture)
    End Function

    ' *********************************************************************************
    ' **************************	SUB: "Sub_MouseEvents"	 *************************
    ' *********************************************************************************
    Private Sub Sub_MouseEvents(sender As Object, e As MouseEventArgs)
        Dim i

        ' The wheel is ignored while the scrollbar is disabled.
        If VScrollBar1.Enabled = False Then Return
        'MouseWheel events
        If e.Delta < 0 Then
            ' 0 To ScrollbarMouseIncRate runs rate + 1 steps of one unit each; a rate of 2 gives
            ' up to 3 steps.
            For i = 0 To ScrollbarMouseIncRate Step 1
                ' Maximum - (LargeChange - 1) is the highest Value a WinForms scrollbar reaches by
                ' user interaction. With Maximum 100 and LargeChange 10, stepping stops at 91.
                If VScrollBar1.Value < VScrollBar1.Maximum - (VScrollBar1.LargeChange - 1) Then
                    VScrollBar1.Value += 1
                End If
            Next i
        Else
            For i = 0 To ScrollbarMouseIncRate Step 1
                ' Stepping stops at Minimum, so Value never drops below it.
                If VScrollBar1.Value > VScrollBar1.Minimum Then
                    VScrollBar1.Value -= 1
                End If
            Next i
        End If
    End Sub

    ' *********************************************************************************
    ' ******************	SUB: "ButtonMCUSRdecoder_Click"	 *************************
    ' *********************************************************************************
    Private Sub ButtonMCUSRdecoder_Click(sender As Object, e As EventArgs) Handles ButtonMCUSRdecoder.Click
        ' The dialog is the single instance held in the Forms module, so it is reused on each
        ' opening; ShowDialog hides rather than disposes it on close.
        Forms.FormResetCauseDecoder.ShowDialog()
    End Sub

    ' *********************************************************************************
    ' ******************	SUB: "ButtonMCUrestart_Click"	 *************************
    ' *********************************************************************************
    Private Sub ButtonMCUrestart_Click(sender As Object, e As EventArgs) Handles ButtonMCUrestart.Click
        ' Called first so that the port is open before the Writes below, because SerialPort.Write
        ' throws on a closed port.
        Sub_SerialPortOpen(SerialPort, False, False)

        ' Raising and then dropping DTR around an empty Write gives a short pulse on that line;
        ' the Write carries no data bytes. The same pulse is then given on RTS, so the board sees
        ' only control-line changes, DTR first.
        SerialPort.DtrEnable = True
        SerialPort.Write("")
        SerialPort.DtrEnable = False

        SerialPort.RtsEnable = True
        SerialPort.Write("")
        SerialPort.RtsEnable = False

    End Sub

#Region "CONNECT WITH MENUS"
    ' *********************************************************************************
    ' ******************	SUB: "ButtonExit_Click"	 ****************************
    ' *********************************************************************************
    Private Sub ButtonExit_Click(sender As Object, e As EventArgs) Handles ButtonExit.Click
        ' Close raises FormClosing, so any handler for it still runs; ExitStripMenuItem_Click does
        ' the same.
        Me.Close()
    End Sub

    ' *********************************************************************************
    ' ******************	SUB: "ButtonLicense_Click"	***********************
    ' *********************************************************************************
    Private Sub ButtonLicense_Click(sender As Object, e As EventArgs) Handles ButtonLicense.Click
        ' The same FormLicense instance is opened here and from LicenseStripMenuItem_Click.
        Forms.FormLicense.ShowDialog()
    End Sub

    ' *********************************************************************************
    ' ******************	SUB: "ExitStripMenuItem_Click"	 ****************************
    ' *********************************************************************************
    Private Sub ExitStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitStripMenuItem.Click
        Me.Close()
    End Sub

    ' *********************************************************************************
    ' ******************	SUB: "AboutStripMenuItem_Click"	 ****************************
    ' *********************************************************************************
    Private Sub AboutStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutStripMenuItem.Click
        Forms.AboutBox.ShowDialog()
    End Sub

    ' *********************************************************************************
    ' ******************	SUB: "LicenseStripMenuItem_Click"	***********************
    ' *********************************************************************************
    Private Sub LicenseStripMenuItem_Click(sender As Object, e As EventArgs) Handles LicenseStripMenuItem.Click
        Forms.FormLicense.ShowDialog()
    End Sub

    ' *********************************************************************************
    ' ******************	SUB: "AdvancedMonitorStripMenuItem_Click"	**********************
    ' *********************************************************************************
    Private Sub AdvancedMonitorStripMenuItem_Click(sender As Object, e As EventArgs) Handles AdvancedMonitorStripMenuItem.Click
        Forms.FormAdvancedMonitor.ShowDialog()
    End Sub

    ' *********************************************************************************
    ' ******************	SUB: "SettingsStripMenuItem_Click"	************************
    ' *********************************************************************************
    Private Sub SettingsStripMenuItem_Click(sender As Object, e As EventArgs) Handles SettingsStripMenuItem.Click
        Forms.FormSettings.ShowDialog()
    End Sub
#End Region

End Class
