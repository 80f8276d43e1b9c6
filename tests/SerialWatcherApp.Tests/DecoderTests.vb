''' <summary>
''' Drives the main decoder form by reflection, either passing record text straight to
''' Sub_DecoderWatchStream or sending whole frames over the program's serial port and pumping MainA
''' or Sub_ScanSerial. The tests then read the decoded elements, the ElementsStat counts, the
''' cArduinoErrors flags, the port state and the advanced monitor. Port tests poll until a deadline,
''' so a slow port delays a test instead of failing it.
''' </summary>
Public Class DecoderTests

    ''' <summary>
    ''' Four records sit between the start and end markers, then the code ch. They are a Bool, an
    ''' Int, a Byte past the two-variable demo limit, and an am record with an empty name that
    ''' counts as text.
    ''' </summary>
    Private Const Frame As String = "@#s*'gg0;aa1;led;1;0;'gg1;ac2;speed;123;0;'gg2;ab3;duty;200;1;'gg3;am4;;hello;'ch'@#e*'"

    Private Shared Function Errors(form As FormSerialWatchDecoder) As cArduinoErrors
        Return GetField(form, "ArduinoErrors")
    End Function

    <Fact>
    Public Sub FrameFromThePortFillsTheTableAndCountsWithTheDemoLimit()
        Using form = NewMainForm()
            CallPrivate(form, "Sub_ScanSerialPorts")
            form.ComboBoxPortNames.Text = ProgramPort
            Dim stat As cElementsStat = GetField(form, "ElementsStat")
            Dim until = DateTime.Now.AddSeconds(8)
            ' Choosing ProgramPort leads MainA to open the port. The frame is sent only while the
            ' port is open, and the loop ends once one frame is decoded or 8 s pass.
            While stat.nTotal = 0 And DateTime.Now < until
                If form.SerialPort.IsOpen Then Send(Frame)
                CallPrivate(form, "MainA")
                Threading.Thread.Sleep(100)
            End While
            Dim elements As cRxElement() = GetField(form, "ArrayElements")
            Assert.Equal({"led", "True"}, {elements(0).Name, elements(0).Value})
            Assert.Equal(cRxElement.TypeRxElement._Bool, elements(0).Type)
            Assert.Equal({"speed", "123"}, {elements(1).Name, elements(1).Value})
            ' The Byte record is decoded but left unmapped, so its type stays _none and the limit
            ' flag is set.
            Assert.Equal(cRxElement.TypeRxElement._none, elements(2).Type)
            Assert.Equal({4, 1, 1, 1, 1}, {stat.nTotal, stat.nBool, stat.nInt, stat.nByte, stat.nText})
            Assert.True(Errors(form)._LicenseLimitOvercomed)
            Assert.Equal("", form.Label_Exception_Message.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ErrorCodesAndNonNumbersSetTheirFlagsAndACleanFrameNone()
        Using form = NewMainForm()
            ' abc in a Float record sets its decoder flag, ch sets the Char IDE flag and dc sets
            ' the Int Exceeded flag. The valid Int value leaves the Int decoder flag clear.
            CallPrivate(form, "Sub_DecoderWatchStream", "gg0;ag1;temp;abc;0;'gg1;ac2;speed;12;0;'ch'dc'")
            Dim flags = Errors(form)
            Assert.True(flags._Float.InvalidValueVBDecoder)
            Assert.True(flags._Char.InvalidValueIDE)
            Assert.True(flags._Int.Exceeded)
            Assert.False(flags._Int.InvalidValueVBDecoder)
            Assert.True(flags.IsAnyErrorPresent())

            ' flags was taken before this call, so the clean frame must clear that same instance.
            CallPrivate(form, "Sub_DecoderWatchStream", "gg0;ag1;temp;1.5;0;'gg1;ac2;speed;12;0;'")
            Assert.False(flags.IsAnyErrorPresent())
        End Using
    End Sub

    <Fact>
    Public Sub DemoLimitAloneIsAnError()
        Using form = NewMainForm()
            ' Three valid records pass the two-variable limit, so that flag alone counts as the
            ' error.
            CallPrivate(form, "Sub_DecoderWatchStream", "gg0;aa1;a;1;0;'gg1;aa2;b;1;0;'gg2;aa3;c;1;0;'")
            Assert.True(Errors(form)._LicenseLimitOvercomed)
            Assert.True(Errors(form).IsAnyErrorPresent())
        End Using
    End Sub

    <Fact>
    Public Sub NoFrameWithinTheTimeoutSetsTheStreamErrorAndClosesThePort()
        Using form = NewMainForm()
            ' No frame is ever sent, so with a 1 s timeout scanning must flag the stream error and
            ' close the port.
            Settings.Active.General.TimeOutWatchTableStreamNotDetected = 1
            Timer.t1._Stop()
            CallPrivate(form, "Sub_AlwaysRunning")
            OpenPort(form)
            Dim until = DateTime.Now.AddSeconds(5)
            While Not GlobalVar.ErrorScanDetected And DateTime.Now < until
                CallPrivate(form, "Sub_ScanSerial")
                Threading.Thread.Sleep(100)
            End While
            Assert.True(GlobalVar.ErrorScanDetected)
            Assert.False(form.SerialPort.IsOpen)
            ' Label7 shows the message only after a further Sub_AlwaysRunning pass.
            CallPrivate(form, "Sub_AlwaysRunning")
            Assert.StartsWith("Data stream not detected", form.Label7.Text)
        End Using
    End Sub

    <Fact>
    Public Sub TextThatNeverFramesAfterAFrameTimesOutAndIsDropped()
        Using form = NewMainForm()
            Settings.Active.General.TimeOutWatchTableStreamNotDetected = 1
            Timer.t1._Stop()
            CallPrivate(form, "Sub_AlwaysRunning")
            OpenPort(form)
            Dim stat As cElementsStat = GetField(form, "ElementsStat")
            Send(Frame)
            Dim until = DateTime.Now.AddSeconds(3)
            While stat.nTotal = 0 And DateTime.Now < until
                CallPrivate(form, "Sub_ScanSerial")
                Threading.Thread.Sleep(50)
            End While
            Assert.Equal(4, stat.nTotal)
            until = DateTime.Now.AddSeconds(5)
            While Not GlobalVar.ErrorScanDetected And DateTime.Now < until
                ' Unframed text keeps arriving after a good frame. Within the timeout it must
                ' raise the stream error and be dropped from SerialData rather than kept.
                Send("#~garbage~#")
                CallPrivate(form, "Sub_ScanSerial")
                Threading.Thread.Sleep(100)
            End While
            Assert.True(GlobalVar.ErrorScanDetected)
            Assert.Equal("", GlobalVar.SerialData)
        End Using
    End Sub

    <Fact>
    Public Sub PortThatFailsToOpenShowsTheWiringError()
        Using form = NewMainForm()
            ' The pseudo-terminal takes no custom baud rate, so Open throws.
            Settings.Active.General.BaudRate = 12345
            CallPrivate(form, "Sub_ScanSerialPorts")
            form.ComboBoxPortNames.Text = ProgramPort
            Dim until = DateTime.Now.AddSeconds(4)
            While form.Label3.Text <> "Open COM port error: check wiring" And DateTime.Now < until
                CallPrivate(form, "Sub_AlwaysRunning")
                CallPrivate(form, "Sub_ScanSerial")
                Threading.Thread.Sleep(100)
            End While
            Assert.False(form.SerialPort.IsOpen)
            Assert.True(GlobalVar.ErrorOpenPortDetected)
            Assert.Equal("Open COM port error: check wiring", form.Label3.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MonitorSplitsALongRecordListAtALineBreak()
        Using form = NewMainForm()
            ' With fifty records, the monitor puts the first 49 in TextBox2, joined by line breaks
            ' with none after the last. The 50th goes in TextBox3 between line breaks.
            Dim records = Enumerable.Range(0, 50).Select(Function(i) "gg" & i & ";aa" & i & ";v" & i & ";1;0;'").ToArray()
            CallPrivate(form, "Sub_DecoderWatchStream", String.Concat(records))
            Dim monitor As FormAdvancedMonitor = Forms.FormAdvancedMonitor
            Assert.Equal(String.Join(vbNewLine, records.Take(49)), monitor.TextBox2.Text)
            Assert.Equal(vbNewLine & records(49) & vbNewLine, monitor.TextBox3.Text)
        End Using
    End Sub

    <Fact>
    Public Sub MonitorOpenedByItsButtonHoldsTheDecodedRecords()
        Using form = NewMainForm()
            CallPrivate(form, "Sub_DecoderWatchStream", "gg0;aa1;led;1;0;'gg1;ac2;speed;123;0;'")
            Dim records = ""
            Answering(Sub() CallPrivate(form, "ButtonAdvMonitor_Click", form, EventArgs.Empty),
                      dialog:=Sub(monitor)
                                  records = DirectCast(monitor, FormAdvancedMonitor).TextBox2.Text
                                  monitor.Close()
                              End Sub)
            ' Opened by its button, the monitor ends every record with a line break, the last one
            ' included.
            Assert.Equal("gg0;aa1;led;1;0;'" & vbNewLine & "gg1;ac2;speed;123;0;'" & vbNewLine, records)
        End Using
    End Sub

End Class
