' Watches a serial port for framed text streams and keeps two forms' status controls in step with
' that watch. Sub_AlwaysRunning polls commands.txt for an external pause, captures the chosen
' port, sets CfgDataIsCorrect, steps the progress bar, mirrors labels and buttons onto
' FormAdvancedMonitor, and derives SerialPortClosed1s from timer t4. Sub_ScanSerial runs the pause
' timer t2, opens and closes the port, accumulates received text in GlobalVar.SerialData, cuts out
' the text between the start and end markers and hands it to Sub_DecoderWatchStream, and uses t1
' as a no-data timeout. Sub_ScanSerial reads SelectedSerialPort and CfgDataIsCorrect as
' Sub_AlwaysRunning last left them, and sets ProgressBarGoingOn for Sub_AlwaysRunning to consume.
Imports System.IO.Ports
Imports System.Math
Imports Microsoft.Win32

Partial Public Class FormSerialWatchDecoder
    Inherits System.Windows.Forms.Form

    Private Sub Sub_AlwaysRunning()

        If (Release.license.IsLicensed()) Then
            LabelLicese.Text = "Application is licensed"
        Else
            LabelLicese.Text = "Application runs in demo mode!"
        End If


        '------------------
        ' ---check write files from external applications---

        Dim ExternalComandTimeoutCompleteScans = 1000 / Settings.Active.General.UpdateIntervalMs

        ' The threshold is a Double because "/" always divides in floating point; with
        ' UpdateIntervalMs at 100 it is 10, so the file is read on every eleventh call (ten
        ' increments from 0, then a read), about once a second. An interval of 0 gives Infinity
        ' and the file is never read.
        If (IO_File_Try_CNT >= ExternalComandTimeoutCompleteScans) Then
            ' check external commands from text file market  character case sensitive!

            If (System.IO.File.Exists("commands.txt")) Then

                Try
                    ' Only the first line counts, matched exactly and case-sensitively; any other
                    ' text, or an empty file whose ReadLine gives Nothing, clears the external
                    ' pause.
                    Dim objReader As New System.IO.StreamReader("commands.txt")
                    Dim objline = objReader.ReadLine()
                    objReader.Close()

                    If (objline = "cmd_pause") Then
                        GlobalVar.FlagPauseApplicationExternal = True
                    Else
                        GlobalVar.FlagPauseApplicationExternal = False
                    End If

                Catch ex As Exception
                    ' A failed read, such as the file being locked while another program writes
                    ' it, is treated as a pause request; Finally then resets the counter so the
                    ' next attempt waits a full period.
                    GlobalVar.FlagPauseApplicationExternal = True
                Finally
                    '---- handle if file is being write, use watchdog ---
                    IO_File_Try_CNT = 0
                End Try

            Else
                ' A missing file clears the external pause at the next check.
                GlobalVar.FlagPauseApplicationExternal = False
            End If
        Else
            IO_File_Try_CNT += 1
        End If


        ' While the list is dropped down the previous selection is kept, so browsing the list does
        ' not make Sub_ScanSerial switch ports.
        If (ComboBoxPortNames.DroppedDown = False) Then
            SelectedSerialPort = ComboBoxPortNames.Text
        End If

        ' A usable configuration needs a non-empty port name and a non-zero baud rate; it also
        ' gates the open attempt in Sub_ScanSerial and the MCU restart button.
        CfgDataIsCorrect = ((SelectedSerialPort <> "") And Settings.Active.General.BaudRate <> 0)


        ' ---check if progress bar is going on allow incrementing
        If CfgDataIsCorrect And
            GlobalVar.FlagPauseApplicationInternal = False And
            GlobalVar.FlagPauseApplicationExternal = False And
            GlobalVar.ErrorScanDetected = False And
            GlobalVar.ErrorOpenPortDetected = False Then

            ' The bar advances at most once per rising edge of the 100 ms clock, and only if
            ' Sub_ScanSerial has set ProgressBarGoingOn since the last step, because the flag is
            ' cleared after each step.
            If (Edge.edg1.RisingEdge(LIBS.StdClocks.clock100ms) And GlobalVar.ProgressBarGoingOn) Then

                If (ProgressBar1.Value < 0 Or ProgressBar1.Value >= 100) Then
                    ProgressBar1.Value = 0
                Else
                    Dim progbarInc As Integer = 15
                    ' Steps of 15 from 0 give 15, 30 … 90; the next step would reach 105, so the
                    ' bar wraps to 0.
                    If (ProgressBar1.Value + progbarInc <= 100) Then
                        ProgressBar1.Value += progbarInc
                    Else
                        ProgressBar1.Value = 0
                    End If
                End If
                GlobalVar.ProgressBarGoingOn = False
            End If

        End If


        ' update progress bar value
        Forms.FormAdvancedMonitor.ProgressBar1.Value = ProgressBar1.Value

        ' update TimeOut and delay timer limits
        If (Not Timer.t1.IsCounting) Then
            ' Targets are refreshed only while the timer is idle, so a settings change never
            ' alters a countdown already running.
            Timer.t1.TimeTargetSec = Settings.Active.General.TimeOutWatchTableStreamNotDetected
        End If
        If (Not Timer.t2.IsCounting) Then
            Timer.t2.TimeTargetSec = Settings.Active.General.TimeUnpauseApplication
        End If


        ' -----------------------------------------------------------------------------------------------------------------------------
        ' update labels on FormAdvanced
        ' ------

        If (GlobalVar.FlagPauseApplicationInternal = True) Then
            If (Settings.Active.General.EnableAutomaticContinueAfterPause) Then
                ' Remaining pause time is rounded to one decimal, for example a target of 10 with
                ' 3.46 elapsed shows 6.5.
                Forms.FormAdvancedMonitor.Label2.Text = "Application Paused, remaining time: " & Convert.ToString(Round((Timer.t2.TimeTargetSec - Timer.t2.TimeActualSec), 1))
            Else
                Forms.FormAdvancedMonitor.Label2.Text = "Application Paused"
                Label5.Text = "Application Paused"
            End If
        Else
            Forms.FormAdvancedMonitor.Label2.Text = ""
            Label5.Text = ""
        End If

        Label2.Text = Forms.FormAdvancedMonitor.Label2.Text

        Forms.FormAdvancedMonitor.Label3.Text = "Bytes received: " & Convert.ToString(DiagDataAmount)

        ' The stream countdown is shown only while t1 runs and no scan error is latched; otherwise
        ' it reads 0.0.
        If Timer.t1.IsCounting And GlobalVar.ErrorScanDetected = False Then
            Forms.FormAdvancedMonitor.Label4.Text = "Timeout stream data not detected: " & Convert.ToString(Round(Timer.t1.TimeTargetSec - Timer.t1.TimeActualSec, 1))
        Else
            Forms.FormAdvancedMonitor.Label4.Text = "Timeout stream data not detected: 0.0"
        End If


        ' WARNING!!! HERE SerialPortClosed1s USED AS Boolean!!! This variable is only transported from the end of this funtion to the start
        If GlobalVar.FlagPauseApplicationInternal = False And
           GlobalVar.FlagPauseApplicationExternal = False And
           GlobalVar.ErrorOpenPortDetected = True Then
            ' SerialPortClosed1s is the value from the end of the previous call: it becomes true
            ' only after the port has stayed closed for t4's one-second target, so shorter gaps
            ' show the connecting message instead.
            If (SerialPortClosed1s) Then
                Forms.FormAdvancedMonitor.Label5.Text = "Open COM port error: check wiring"
            Else
                Forms.FormAdvancedMonitor.Label5.Text = "performing connection..."
            End If
        Else
            Forms.FormAdvancedMonitor.Label5.Text = ""
        End If

        Label3.Text = Forms.FormAdvancedMonitor.Label5.Text

        If GlobalVar.FlagPauseApplicationInternal = False And
           GlobalVar.FlagPauseApplicationExternal = False And
           GlobalVar.ErrorScanDetected = True Then
            Forms.FormAdvancedMonitor.Label6.Text = "Data stream not detected: " & ControlChars.NewLine & "call IDE function Update()" & ControlChars.NewLine & "and/or check BaudRate"
        Else
            Forms.FormAdvancedMonitor.Label6.Text = ""
        End If

        Label7.Text = Forms.FormAdvancedMonitor.Label6.Text

        ButtonPause.Text = Forms.FormAdvancedMonitor.ButtonPause.Text

        ' Every branch sets the button pair on both forms identically, so the two forms always
        ' offer the same actions.
        If (GlobalVar.FlagPauseApplicationInternal) Then
            ButtonContinue.ForeColor = Color.Black
            Forms.FormAdvancedMonitor.ButtonContinue.ForeColor = Color.Black
            ButtonContinue.Enabled = True
            Forms.FormAdvancedMonitor.ButtonContinue.Enabled = True
            If (Settings.Active.General.EnableAutomaticContinueAfterPause) Then
                ButtonPause.Text = "5 seconds more"
                Forms.FormAdvancedMonitor.ButtonPause.Text = "5 seconds more"
                ButtonPause.ForeColor = Color.Black
                Forms.FormAdvancedMonitor.ButtonPause.ForeColor = Color.Black
                ButtonPause.Enabled = True
                Forms.FormAdvancedMonitor.ButtonPause.Enabled = True
            Else
                ButtonPause.Text = "Pause Application"
                Forms.FormAdvancedMonitor.ButtonPause.Text = "Pause Application"
                ButtonPause.ForeColor = Color.Gray
                Forms.FormAdvancedMonitor.ButtonPause.ForeColor = Color.Gray
                ButtonPause.Enabled = False
                Forms.FormAdvancedMonitor.ButtonPause.Enabled = False
            End If

        Else
            ' Outside an internal pause Continue is always disabled and Pause always enabled,
            ' whatever the auto-continue setting.
            ButtonContinue.ForeColor = Color.Gray
            ButtonContinue.Enabled = False
            Forms.FormAdvancedMonitor.ButtonContinue.ForeColor = Color.Gray
            Forms.FormAdvancedMonitor.ButtonContinue.Enabled = False
            If (Settings.Active.General.EnableAutomaticContinueAfterPause) Then
                ButtonPause.Text = "Pause Application"
                Forms.FormAdvancedMonitor.ButtonPause.Text = "Pause Application"
                ButtonPause.ForeColor = Color.Black
                Forms.FormAdvancedMonitor.ButtonPause.ForeColor = Color.Black
                ButtonPause.Enabled = True
                Forms.FormAdvancedMonitor.ButtonPause.Enabled = True
            Else
                ButtonPause.Text = "Pause Application"
                Forms.FormAdvancedMonitor.ButtonPause.Text = "Pause Application"
                ButtonPause.ForeColor = Color.Black
                Forms.FormAdvancedMonitor.ButtonPause.ForeColor = Color.Black
                ButtonPause.Enabled = True
                Forms.FormAdvancedMonitor.ButtonPause.Enabled = True
            End If
        End If


        If (GlobalVar.FlagPauseApplicationExternal) Then
            Label4.Text = "App Paused from external script"
        Else
            Label4.Text = ""
        End If

        If (CfgDataIsCorrect) Then
            ButtonMCUrestart.ForeColor = Color.Black
            ButtonMCUrestart.Enabled = True
        Else
            ButtonMCUrestart.ForeColor = Color.Gray
            ButtonMCUrestart.Enabled = False
        End If

        ' The raw-data box is frozen during either pause, so the last received text stays
        ' readable.
        If GlobalVar.FlagPauseApplicationInternal = False And GlobalVar.FlagPauseApplicationExternal = False Then
            Forms.FormAdvancedMonitor.TextBox1.Text = GlobalVar.SerialData
        End If

        ' t4 measures how long the port has been unexpectedly closed against a fixed one-second
        ' target.
        Timer.t4.TimeTargetSec = 1.0

        ' --------------------------------
        ' -------------------
        'SerialPortClosed1s
        If (SerialPort.IsOpen Or GlobalVar.FlagPauseApplicationInternal Or GlobalVar.FlagPauseApplicationExternal Or (SelectedSerialPort <> SerialPort.PortName)) Then
            ' While the port is open, the app is paused, or the selection differs from the port's
            ' current name, t4 is restarted and stopped so it stays idle from zero and never
            ' elapses.
            Timer.t4._Restart()
            Timer.t4._Stop()
        Else
            ' Otherwise t4 runs; the progress bar is held at zero for as long as the port stays
            ' closed.
            ProgressBar1.Value = 0
            Timer.t4._Start()
        End If

        SerialPortClosed1s = Timer.t4.IsElapsed

    End Sub


    Private Sub Sub_ScanSerial()

        ' force restart timer t2 when pause application is actived, and start it only when application is paused
        If Edge.edg0.RisingEdge(GlobalVar.FlagPauseApplicationInternal) Then
            ' Restarting on the rising edge makes the auto-continue countdown measure from the
            ' moment the pause began.
            Timer.t2._Restart()
        End If

        If GlobalVar.FlagPauseApplicationInternal = True Then
            If (Settings.Active.General.EnableAutomaticContinueAfterPause) Then
                If Timer.t2.IsElapsed Then

                    ' When the pause time runs out the pause is cleared, and the same call goes on
                    ' to reopen the port below.
                    GlobalVar.FlagPauseApplicationInternal = False
                End If
            Else
                ' Without auto-continue, t1 and t2 are held at zero, so the pause lasts until the
                ' flag is cleared outside this method.
                Timer.t1._Restart()
                Timer.t1._Stop()
                Timer.t2._Restart()
            End If
        Else
            ' When not paused, t2 is held idle so each new pause starts counting from zero.
            Timer.t2._Restart()
            Timer.t2._Stop()
        End If

        ' Either pause closes the port and resets the byte counter, the t1 timeout and the
        ' progress bar.
        If (GlobalVar.FlagPauseApplicationInternal = True Or GlobalVar.FlagPauseApplicationExternal = True) Then
            Timer.t1._Restart()
            Timer.t1._Stop()
            DiagDataAmount = 0
            Sub_SerialPortClose(SerialPort)
            GlobalVar.ProgressBarGoingOn = False
            ProgressBar1.Value = 0
        Else
            ' check if remained open ad select different port, in that case close selected port
            If ((SerialPort.IsOpen = True) And (SelectedSerialPort <> SerialPort.PortName)) Then
                Sub_SerialPortClose(SerialPort)
                ProgressBar1.Value = 0
            End If

            ' check if config data are corrected and the serial port is closed, in that case try open it, 'GlobalVar.ErrorOpenPort' is set inside this 
            If (CfgDataIsCorrect = True And SerialPort.IsOpen = False) Then
                Timer.t1._Restart()
                DiagDataAmount = 0
                SerialPort.PortName = SelectedSerialPort
                SerialPort.BaudRate = Settings.Active.General.BaudRate
                SerialPort.ReadTimeout = 500
                If Sub_SerialPortOpen(SerialPort, False, False) = False Then
                    GlobalVar.ErrorOpenPortDetected = True
                Else
                    GlobalVar.ErrorOpenPortDetected = False
                End If
                ' reset progressbar
                GlobalVar.ProgressBarGoingOn = False
            End If

            ' get serialport data
            If SerialPort.IsOpen Then
                GlobalVar.ProgressBarGoingOn = True

                ' read serial port if there are data available

                If (SerialPort.BytesToRead > 0) Then
                    GlobalVar.ProgressBarGoingOn = True
                    ' The byte count is taken before ReadExisting empties the driver buffer; the
                    ' text is appended, so partial frames carry over to later calls.
                    DiagDataAmount += SerialPort.BytesToRead
                    GlobalVar.SerialData += SerialPort.ReadExisting()

                    ' scan for start frame char string
                    If (GlobalVar.SerialData.Contains(Settings.Active.Decoder.CodeStreamStart & Settings.Active.Decoder.CodeStreamCodeSeparator)) Then

                        ' Reset data stream detector
                        GlobalVar.ProgressBarGoingOn = True
                        ' data serial is big retstart stream check timer
                        Timer.t1._Restart()


                        ' NOTE:
                        'detect stream start and end and remove from serial data the portion of stream

                        Dim SerialDataStream As String = LIBS.Common.StringDeleteBefore(GlobalVar.SerialData, Settings.Active.Decoder.CodeStreamStart & Settings.Active.Decoder.CodeStreamCodeSeparator, True)

                        ' scan for end frame frame char string
                        If (SerialDataStream.Contains(Settings.Active.Decoder.CodeStreamEnd & Settings.Active.Decoder.CodeStreamCodeSeparator)) Then

                            ' Reset data frame detector
                            GlobalVar.ErrorScanDetected = False
                            GlobalVar.ProgressBarGoingOn = True

                            ' delete after end delimiter
                            SerialDataStream = LIBS.Common.StringDeleteAfter(SerialDataStream, Settings.Active.Decoder.CodeStreamEnd & Settings.Active.Decoder.CodeStreamCodeSeparator, True)

                            ' data serial is complete retstart and stop stream check timer
                            Timer.t1._Restart()
                            ' Stopping t1 after a full frame disarms the timeout until a later
                            ' read, or a port reopen, starts it again.
                            Timer.t1._Stop()

                            ' Everything up to each end marker is dropped until none remains, so a
                            ' frame is never decoded twice and any extra complete frames in the
                            ' buffer are discarded without decoding. The loop ends only if
                            ' StringDeleteBefore, given True, also removes the matched marker.
                            While GlobalVar.SerialData.Contains(Settings.Active.Decoder.CodeStreamEnd & Settings.Active.Decoder.CodeStreamCodeSeparator)
                                GlobalVar.SerialData = LIBS.Common.StringDeleteBefore(GlobalVar.SerialData, Settings.Active.Decoder.CodeStreamEnd & Settings.Active.Decoder.CodeStreamCodeSeparator, True)
                            End While

                            '---------
                            ' CALL DECODING FUNCTION
                            '- Note:
                            ' call decoding serial data function

                            Sub_DecoderWatchStream(SerialDataStream)

                            GlobalVar.ProgressBarGoingOn = True
                        End If
                    Else
                        ' Text with no start marker arms the timeout again if a complete frame
                        ' stopped it, so text that never frames is dropped with the port on timeout.
                        Timer.t1._Start()
                    End If
                End If

                ' CHECK TIMEOUT
                ' if data not detected, set error and restart port
                If Timer.t1.IsElapsed Then
                    ' On timeout the scan error is latched and the port closed; the next call sees
                    ' a closed port with valid config and tries to reopen it, which restarts t1.
                    ' ErrorScanDetected is cleared only when a complete frame arrives.
                    Timer.t1._Restart()
                    GlobalVar.ErrorScanDetected = True
                    Sub_SerialPortClose(SerialPort)
                End If
                ' ----------------------------------
            End If
        End If
    End Sub


End Class
