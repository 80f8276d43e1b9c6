Imports System.IO                              'for files and file path
Imports System.Linq
Imports System
Imports System.Text                            'for string builder
Imports System.Threading                       'for pausing
Imports System.IO.Ports                        'for serial port

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormSerialWatchDecoder
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LabelLicese As System.Windows.Forms.Label
    Friend WithEvents ButtonLicense As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SettingsStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AdvancedMonitorStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LicenseStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AboutStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label8 As System.Windows.Forms.Label

    Const MAX_VARNAME_LENGTH = 30       'max 30 characters
    Const FLOATLENGHT = 8               'float length
    Const ADV_VISU_SPLT_THRESHOLD = 48  'for advanced monitor version a separator line & separator color selection
    Dim MultiTaskingBusy As Boolean = False

    ''' <summary>
    ''' Unsigned, so counting below zero throws OverflowException when overflow checks are on.
    ''' </summary>
    Dim DiagDataAmount As ULong         '64bit -> 18446744073709551615
    Dim CfgDataIsCorrect As Boolean     'Loaded Elements config header description

    ''' <summary>
    ''' VB declares the upper bound, not the count, so this holds 91 slots, index 0 to 90, each
    ''' Nothing until assigned.
    ''' </summary>
    Dim ArrayElements(90) As cRxElement 'class array size 90 >> array last index is 90 -> | 0...90 |
    Dim ArduinoErrors As cArduinoErrors 'class reading the error numbers
    Dim ElementsStat As cElementsStat


    Dim VScrollBar1_Value_Old As Integer 'remember the last scrollbar position
    Dim IO_File_Try_CNT As Integer       'io file function try counter

    'global user selected config start here
    Dim ScrollbarMouseIncRate = 20       'this can be 1 to 20 -> 20=smooth move
    ''' <summary>
    ''' Declared without As, like the field above, so at class level it is typed Object and
    ''' comparisons with it are late-bound.
    ''' </summary>
    Dim ThresholdScrollBarVisibility = 21 'start show scroll bar from element number
    Dim ScrollbarValueSpan = 25          ' 25, show 25 objects in 1 step


    ''' <summary>
    ''' Also typed Object, as it has no As clause.
    ''' </summary>
    Dim SelectedSerialPort 'selected serial port in advanced

    Dim SerialPortClosed1s = False

    ''' <summary>
    ''' Every WithEvents control stays Nothing until InitializeComponent has run, so nothing may use
    ''' them before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes sure the base form is disposed even if a component throws on Dispose.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
