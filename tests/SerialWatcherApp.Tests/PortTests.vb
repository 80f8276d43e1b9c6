Imports System.Runtime.InteropServices

''' <summary>
''' Checks port listing, pause and continue, the commands.txt control file and the MCU restart
''' pulses, driving the main form's private members directly.
''' </summary>
Public Class PortTests

    <Fact>
    Public Sub PortListHasAnEmptyEntryAndTheMachinePortsAndKeepsAPresentChoice()
        Using form = NewMainForm()
            SetField(form, "SelectedSerialPort", ProgramPort)
            CallPrivate(form, "Sub_ScanSerialPorts")
            ' The list is an empty entry followed by the machine's port names in order. A
            ' remembered port that is still present stays selected.
            Dim expected = {""}.Concat(IO.Ports.SerialPort.GetPortNames())
            Assert.Equal(expected, form.ComboBoxPortNames.Items.Cast(Of String)())
            Assert.Contains(ProgramPort, expected)
            Assert.Equal(ProgramPort, form.ComboBoxPortNames.Text)
        End Using
    End Sub

    <Fact>
    Public Sub PauseClosesThePortAndContinueReopensIt()
        Using form = NewMainForm()
            OpenPort(form)
            CallPrivate(form, "ButtonPause_Click", form, EventArgs.Empty)
            ' The port state is checked after a Sub_ScanSerial pass follows each button.
            CallPrivate(form, "Sub_ScanSerial")
            Assert.False(form.SerialPort.IsOpen)
            Dim target = Timer.t2.TimeTargetSec
            ' A second Pause click while paused moves timer t2's target 5 s later.
            CallPrivate(form, "ButtonPause_Click", form, EventArgs.Empty)
            Assert.Equal(target + 5, Timer.t2.TimeTargetSec)
            CallPrivate(form, "ButtonContinue_Click", form, EventArgs.Empty)
            CallPrivate(form, "Sub_ScanSerial")
            Assert.True(form.SerialPort.IsOpen)
        End Using
    End Sub

    <Fact>
    Public Sub AutomaticContinueEndsThePauseWhenItsTimeIsUp()
        Using form = NewMainForm()
            Settings.Active.General.EnableAutomaticContinueAfterPause = True
            ' With automatic continue after 1 s, the pause must end on its own inside the 4 s
            ' deadline. Meanwhile the button offers 5 more seconds.
            Settings.Active.General.TimeUnpauseApplication = 1
            Timer.t2._Stop()
            CallPrivate(form, "ButtonPause_Click", form, EventArgs.Empty)
            CallPrivate(form, "Sub_AlwaysRunning")
            Assert.Equal("5 seconds more", form.ButtonPause.Text)
            Dim until = DateTime.Now.AddSeconds(4)
            While GlobalVar.FlagPauseApplicationInternal And DateTime.Now < until
                CallPrivate(form, "Sub_AlwaysRunning")
                CallPrivate(form, "Sub_ScanSerial")
                Threading.Thread.Sleep(100)
            End While
            Assert.False(GlobalVar.FlagPauseApplicationInternal)
        End Using
    End Sub

    <Fact>
    Public Sub CommandFilePausesOnlyOnCmdPause()
        Using form = NewMainForm()
            Dim readCommands = Sub()
                                   ' IO_File_Try_CNT is raised to 1000 before each pass, and the
                                   ' test relies on this to make that pass read commands.txt.
                                   SetField(form, "IO_File_Try_CNT", 1000)
                                   CallPrivate(form, "Sub_AlwaysRunning")
                               End Sub
            File.WriteAllText("commands.txt", "cmd_pause" & vbNewLine & "other")
            readCommands()
            Assert.True(GlobalVar.FlagPauseApplicationExternal)
            Assert.Equal("App Paused from external script", form.Label4.Text)
            File.WriteAllText("commands.txt", "cmd_continue")
            readCommands()
            Assert.False(GlobalVar.FlagPauseApplicationExternal)
            File.WriteAllText("commands.txt", "cmd_pause")
            readCommands()
            ' After cmd_pause, deleting commands.txt must leave the external pause cleared.
            File.Delete("commands.txt")
            readCommands()
            Assert.False(GlobalVar.FlagPauseApplicationExternal)
        End Using
    End Sub

    ''' <summary>
    ''' These libc calls redirect file descriptor 2, standard error, to a log file for the length of
    ''' the click.
    ''' </summary>
    Private Declare Function dup Lib "libc" (fd As Integer) As Integer
    Private Declare Function dup2 Lib "libc" (fd As Integer, fd2 As Integer) As Integer
    Private Declare Function open Lib "libc" (path As String, flags As Integer, mode As Integer) As Integer
    Private Declare Function close Lib "libc" (fd As Integer) As Integer

    <Fact>
    Public Sub RestartMcuPulsesDtrThenRts()
        Using form = NewMainForm()
            OpenPort(form)
            ' The modem-line stand-in reports each line change on standard error.
            Dim log = Path.GetFullPath("modemlines.log")
            ' saved keeps a copy of the real standard error so the Finally block can restore it
            ' even if the click throws. The block then closes both extra descriptors.
            Dim saved = dup(2)
            Dim logFd = open(log, 577, 420)
            dup2(logFd, 2)
            Try
                CallPrivate(form, "ButtonMCUrestart_Click", form, EventArgs.Empty)
            Finally
                dup2(saved, 2)
                close(logFd)
                close(saved)
            End Try
            ' The log must hold exactly these four lines in this order: DTR pulsed on and off,
            ' then RTS pulsed on and off.
            Assert.Equal({"modem lines: DTR on", "modem lines: DTR off", "modem lines: RTS on", "modem lines: RTS off"},
                         File.ReadAllLines(log))
        End Using
    End Sub

End Class
