' Sets up the decoder form on load and drives its periodic work from shared timers. Load hooks the
' mouse wheel and six timer ticks, and loads settings from a file or falls back to defaults. It
' then scans serial ports, builds the receive elements and the error and statistics holders, and
' reports license status. Each tick handler calls MainA only when its period equals the configured
' update interval, and the shared MultiTaskingBusy flag keeps passes from overlapping. MainA runs
' the scan and drawing steps either inside an exception guard or unguarded.
Imports System.ComponentModel
Imports System
Imports System.IO.Ports
Imports System.Threading
Imports System.Security.Cryptography
Imports System.Security.Cryptography.HashAlgorithm
Imports System.Security.Cryptography.MD5
Imports System.Security.Cryptography.SHA256
Imports System.Security.Cryptography.SHA1
Imports System.Management
Imports System.IO
Imports Microsoft.VisualBasic

Partial Public Class FormSerialWatchDecoder
    Inherits System.Windows.Forms.Form



    Private Sub SerialWatchDecoder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        AddHandler MyBase.MouseWheel, AddressOf Sub_MouseEvents


        ' All six handlers are attached, but each one checks the configured interval itself, so
        ' only the matching timer does work; an interval other than 25, 50, 100, 200, 500 or 1000
        ' ms means no pass runs at all.
        AddHandler LIBS.BaseOfTime.T_25ms.Tick, AddressOf Me.T_25ms_Tick
        AddHandler LIBS.BaseOfTime.T_50ms.Tick, AddressOf Me.T_50ms_Tick
        AddHandler LIBS.BaseOfTime.T_100ms.Tick, AddressOf Me.T_100ms_Tick
        AddHandler LIBS.BaseOfTime.T_200ms.Tick, AddressOf Me.T_200ms_Tick
        AddHandler LIBS.BaseOfTime.T_500ms.Tick, AddressOf Me.T_500ms_Tick
        AddHandler LIBS.BaseOfTime.T_1s.Tick, AddressOf Me.T_1s_Tick

        ' ############# SETTINGS SECTION

        If Not Settings.Active.LoadSettingsFromFile("config.info", "|") Then
            ' IF CONFIG FILE IS NOT PRESENT LOAD DEFAULT CONFIG
            Settings.Active.LoadDefaultSettingsGeneral()
            Settings.Active.LoadDefaultSettingsDecoder()
            Settings.Active.LoadDefaultSettingsEncoder()
        End If

        ' ############# SETTINGS SECTION


        Sub_ScanSerialPorts()


        Label2.Text = ""
        Label_Exception_Message.Text = ""
        Label3.Text = ""
        Label4.Text = ""
        Label6.Text = ""
        Label7.Text = ""
        Label8.Text = ""

        ' One cRxElement is created for each slot of ArrayElements, and every force button shares
        ' the ButtonForce_Clicked handler.
        For i = 0 To ArrayElements.Length - 1
            ArrayElements(i) = New cRxElement
            AddHandler ArrayElements(i).ForceButton.Click, AddressOf ButtonForce_Clicked
        Next
        ArduinoErrors = New cArduinoErrors
        ElementsStat = New cElementsStat


        ' Minimum and Maximum both at 0 leave the scroll bar with a single position at load.
        VScrollBar1.Minimum = 0
        VScrollBar1.Maximum = 0


        ' ################################# LICENSE SECTION

        Release.license.LoadDataFromLicenseFile()

        If Release.license.IsLicensed() Then

            MsgBox("Application is Licensed")

        Else


            ' Reached only when unlicensed; the wrong-PC case shows the code computed for this PC
            ' beside the code read from the file so they can be compared, and the demo-mode
            ' message below follows in every unlicensed case.
            Select Case Release.license.GetLicenseStatus()
                Case _cLicense.TypeLicenseStatus._no_license_file
                    MsgBox("License data file is missing")
                Case _cLicense.TypeLicenseStatus._currupted_license_file
                    MsgBox("License data file is corrupted")
                Case _cLicense.TypeLicenseStatus._wrong_pc_license_file
                    Dim A As String = Release.license.ActualPCLicenseCode
                    Dim B As String = Release.license.license_data_from_swalic_file.PCLicenseCode
                    MsgBox("License data file refers to another pc, please load another license file" + vbNewLine +
                           "license code from actual pc: " + A + vbNewLine +
                           "license code from file *.swalic: " + B)
            End Select

            MsgBox("Application runs in Demo mode!")

        End If
        ' ################################# LICENSE SECTION

    End Sub

    ' ###### MULTI TASKING MODE

    Private Sub T_25ms_Tick()
        ' The flag is set before MainA and cleared after it, so a tick arriving while a pass is
        ' still running is skipped rather than nested.
        If Not MultiTaskingBusy And Settings.Active.General.UpdateIntervalMs = 25 Then
            MultiTaskingBusy = True
            MainA()
            MultiTaskingBusy = False
        End If
    End Sub

    Private Sub T_50ms_Tick()
        If Not MultiTaskingBusy And Settings.Active.General.UpdateIntervalMs = 50 Then
            MultiTaskingBusy = True
            MainA()
            MultiTaskingBusy = False
        End If
    End Sub

    Private Sub T_100ms_Tick()
        If Not MultiTaskingBusy And Settings.Active.General.UpdateIntervalMs = 100 Then
            MultiTaskingBusy = True
            MainA()
            MultiTaskingBusy = False
        End If
    End Sub

    Private Sub T_200ms_Tick()
        If Not MultiTaskingBusy And Settings.Active.General.UpdateIntervalMs = 200 Then
            MultiTaskingBusy = True
            MainA()
            MultiTaskingBusy = False
        End If
    End Sub

    Private Sub T_500ms_Tick()
        If Not MultiTaskingBusy And Settings.Active.General.UpdateIntervalMs = 500 Then
            MultiTaskingBusy = True
            MainA()
            MultiTaskingBusy = False
        End If
    End Sub

    Private Sub T_1s_Tick()
        If Not MultiTaskingBusy And Settings.Active.General.UpdateIntervalMs = 1000 Then
            MultiTaskingBusy = True
            MainA()
            MultiTaskingBusy = False
        End If
    End Sub


    ' ###### MULTI TASKING MODE

    Private Sub MainA()

        ' ===============================================================
        ' ===============================================================
        ' ===============================================================

        ' ==============  RESOLVE EXCEPTION 
        ' ==============  VB APPLICATION LEVEL


        If AppConfiguration.RESOLVE_EXCEPTION Then

            ' Reassigned on every pass, so a restart below always counts toward a 5 s target.
            Timer.t3.TimeTargetSec = 5 ' EXCEPTION RESTART TIMER DONE IN 5 Sec

            Try

                Sub_AlwaysRunning()
                Sub_ScanSerial()
                Sub_DrawData()
                Sub_DrawErrors()
                Sub_DrawStat()


            Catch ex As Exception
                ' Restarting t3 opens the message window; for example, after an exception at 0 s
                ' the Finally branch shows the message on each pass until 5 s have elapsed, then
                ' clears it.
                Timer.t3._Restart()
                Sub_ThingsToDoInException()
            Finally
                ' Runs on clean passes too, so the message stays up only while the window from the
                ' last exception is open.
                If (Timer.t3.IsCounting = True) And (Timer.t3.IsElapsed = False) Then
                    Label_Exception_Message.Text = "VB Application Exception #########"
                Else
                    Label_Exception_Message.Text = ""
                End If
            End Try

            ' ==============  RESOLVE EXCEPTION 
            ' ===============================================================
            ' ===============================================================
            ' ===============================================================

        Else

            ' Same steps as the guarded branch, but an exception here reaches the timer handler
            ' instead of closing the port.
            Sub_AlwaysRunning()
            Sub_ScanSerial()
            Label_Exception_Message.Text = ""


            ' ErrorScanDetected is reset before drawing only in this unguarded branch.
            If AppConfiguration.FORCE_PANELDRAW Then
                Sub_ThingsToDoForcePanelDraw()
            End If

            Sub_DrawData()

            Sub_DrawErrors()

            Sub_DrawStat()

        End If

    End Sub

    ''' <summary>
    ''' Called from the Catch block, so a failed pass also restarts t1 and closes the form's serial
    ''' port.
    ''' </summary>
    Private Sub Sub_ThingsToDoInException()
        Forms.FormAdvancedMonitor.TextBox1.Text = "VB Application Exception"
        Timer.t1._Restart()
        Sub_SerialPortClose(SerialPort)

    End Sub

    Private Sub Sub_ThingsToDoForcePanelDraw()
        GlobalVar.ErrorScanDetected = False
    End Sub



End Class
