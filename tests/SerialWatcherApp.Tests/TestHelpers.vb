Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Sets up the program's forms as its Load does, reaches Private members by reflection, and
''' answers the message boxes and file dialogs a job opens.
''' </summary>
Public Module TestHelpers

    Private Const Flags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public

    Private Function FindField(target As Object, name As String) As FieldInfo
        Dim type = target.GetType()
        While type.GetField(name, Flags) Is Nothing
            type = type.BaseType
        End While
        Return type.GetField(name, Flags)
    End Function

    Public Function GetField(target As Object, name As String) As Object
        Return FindField(target, name).GetValue(target)
    End Function

    Public Sub SetField(target As Object, name As String, value As Object)
        FindField(target, name).SetValue(target, value)
    End Sub

    Public Function CallPrivate(target As Object, name As String, ParamArray args() As Object) As Object
        Return target.GetType().GetMethod(name, Flags).Invoke(target, args)
    End Function

    ''' <summary>
    ''' A fresh working folder, so config.info, commands.txt and license.swalic start absent.
    ''' </summary>
    Public Function NewWorkFolder() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "swa-test-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Environment.CurrentDirectory = folder
        Return folder
    End Function

    ''' <summary>
    ''' The main form with what its Load sets up, without Load's message boxes: default settings,
    ''' the element table, the error flags, the counters and the licence state (demo mode). The
    ''' shared timers are stopped: the tests drive the main loop themselves.
    ''' </summary>
    Public Function NewMainForm() As FormSerialWatchDecoder
        NewWorkFolder()
        For Each t In {LIBS.BaseOfTime.T_10ms, LIBS.BaseOfTime.T_25ms, LIBS.BaseOfTime.T_50ms, LIBS.BaseOfTime.T_100ms, LIBS.BaseOfTime.T_200ms, LIBS.BaseOfTime.T_500ms, LIBS.BaseOfTime.T_1s}
            t.Stop()
        Next
        Settings.Active = New cSettings()
        Settings.Active.LoadDefaultSettingsGeneral()
        Settings.Active.LoadDefaultSettingsDecoder()
        Settings.Active.LoadDefaultSettingsEncoder()
        GlobalVar.FlagPauseApplicationInternal = False
        GlobalVar.FlagPauseApplicationExternal = False
        GlobalVar.ErrorScanDetected = False
        GlobalVar.ErrorOpenPortDetected = False
        GlobalVar.SerialData = ""
        Release.license.LoadDataFromLicenseFile()
        Dim form As New FormSerialWatchDecoder()
        Dim elements As cRxElement() = GetField(form, "ArrayElements")
        For i = 0 To elements.Length - 1
            elements(i) = New cRxElement
        Next
        SetField(form, "ArduinoErrors", New cArduinoErrors)
        SetField(form, "ElementsStat", New cElementsStat)
        Return form
    End Function

    ''' <summary>
    ''' Runs a job on this thread while a timer of the same thread answers each message box it
    ''' opens with answer, and each file dialog with file (Cancel when file is Nothing). Returns
    ''' the message boxes' texts. Any other modal form it shows is handed to dialog, which closes it.
    ''' </summary>
    Public Function Answering(job As Action, Optional answer As DialogResult = DialogResult.OK, Optional file As String = Nothing, Optional dialog As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If Not open.Visible Then Continue For
                    If open.GetType().Name = "MessageBoxForm" Then
                        texts.Add(GetField(open, "msgbox_text"))
                        open.DialogResult = answer
                    ElseIf open.GetType().Name = "DialogForm" Then
                        Dim fileDialog = GetField(open, "owner")
                        If file Is Nothing Then
                            GetField(fileDialog, "cancelButton").PerformClick()
                        Else
                            GetField(fileDialog, "fileNameComboBox").Text = file
                            GetField(fileDialog, "openSaveButton").PerformClick()
                        End If
                    ElseIf open.Modal AndAlso dialog IsNot Nothing Then
                        dialog(open)
                    End If
                Next
            End Sub
        timer.Start()
        Try
            job()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return texts
    End Function

End Module

''' <summary>
''' The board's end of the pseudo-terminal pair that tests/run.sh makes (BOARD_TTY): what the
''' program writes to its port is collected here, and frames are sent from here.
''' </summary>
Public Module BoardEnd

    Public Const ProgramPort As String = "/dev/ttyUSB0"
    Private ReadOnly Received As New Text.StringBuilder
    Private Output As FileStream

    Private Sub Connect()
        If Output IsNot Nothing Then Return
        Dim device = Environment.GetEnvironmentVariable("BOARD_TTY")
        Output = New FileStream(device, FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
        Dim input As New FileStream(device, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Dim reader As New Threading.Thread(
            Sub()
                Dim buffer(255) As Byte
                Do
                    Dim count = input.Read(buffer, 0, buffer.Length)
                    SyncLock Received
                        Received.Append(Text.Encoding.ASCII.GetString(buffer, 0, count))
                    End SyncLock
                Loop
            End Sub) With {.IsBackground = True}
        reader.Start()
    End Sub

    Public Sub Send(frame As String)
        Connect()
        Dim bytes = Text.Encoding.ASCII.GetBytes(frame)
        Output.Write(bytes, 0, bytes.Length)
        Output.Flush()
    End Sub

    ''' <summary>
    ''' Forgets what was received so far.
    ''' </summary>
    Public Sub Clear()
        Connect()
        Threading.Thread.Sleep(200)
        SyncLock Received
            Received.Clear()
        End SyncLock
    End Sub

    ''' <summary>
    ''' What the program has written since Clear, once it holds count times the text ending (or
    ''' after 3 s).
    ''' </summary>
    Public Function ReceivedText(Optional ending As String = ">", Optional count As Integer = 1) As String
        Dim until = DateTime.Now.AddSeconds(3)
        Do
            SyncLock Received
                Dim text = Received.ToString()
                If text.Split({ending}, StringSplitOptions.None).Length > count OrElse DateTime.Now > until Then Return text
            End SyncLock
            Threading.Thread.Sleep(20)
        Loop
    End Function

    ''' <summary>
    ''' Opens the program's port as its scan does once the user has chosen it.
    ''' </summary>
    Public Sub OpenPort(form As FormSerialWatchDecoder)
        Connect()
        SetField(form, "SelectedSerialPort", ProgramPort)
        SetField(form, "CfgDataIsCorrect", True)
        SetField(form, "SerialPortClosed1s", True)
        CallPrivate(form, "Sub_ScanSerial")
        Assert.True(form.SerialPort.IsOpen)
        form.SerialPort.DiscardInBuffer()
    End Sub

End Module
