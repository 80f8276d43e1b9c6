''' <summary>
''' Measures milliseconds as a banked total, LastValueMs, plus the live span since StartDateTime
''' while running; Reversed subtracts the span instead and counts down. Pausing and stopping both
''' bank the span, but a later _Start clears the total only after _Stop and resumes after _Pause.
''' TimeTargetMs caps each reported value, and reading IsElapsed or IsCounting pauses the watch once
''' the target is reached.
''' </summary>
Public Class _cStopWatch

    Private StartDateTime As DateTime
    Private LastValueMs As Integer = 0
    Private Stopped As Boolean = True
    Private Paused As Boolean = False
    Private Reversed As Boolean = False
    ''' <summary>
    ''' The default, the largest Integer, caps values only after about 24.8 days of counting.
    ''' </summary>
    Private TimeTargetMs As Integer = Int32.MaxValue

    Public ReadOnly Property TimeActualSec As Double
        Get
            Return GetActualValueMs() / 1000

        End Get
    End Property
    Public Property TimeTargetSec As Double
        Get
            Return Me.TimeTargetMs / 1000

        End Get
        Set(value As Double)
            ' CInt rounds to the nearest millisecond and overflows for targets above about
            ' 2,147,483 seconds.
            Me.TimeTargetMs = CInt(value * 1000)
        End Set
    End Property
    Public ReadOnly Property IsStopped As Boolean
        Get
            Return Me.Stopped
        End Get

    End Property

    Public ReadOnly Property IsPaused As Boolean
        Get
            Return Me.Paused

        End Get
    End Property
    Public ReadOnly Property IsReversed As Boolean
        Get
            Return Me.Reversed

        End Get
    End Property
    Public ReadOnly Property IsCounting As Boolean
        Get
            Return Not (Me.Stopped) And Not (Me.Paused) And Not (Me.IsElapsed)
        End Get
    End Property

    Public ReadOnly Property IsElapsed As Boolean
        Get
            Return GetElapsed()
        End Get
    End Property

    Private Function GetActualValueMs() As Integer
        Dim value As Integer
        If (Not (Me.Stopped) And Not (Me.Paused)) Then
            If Reversed = True Then
                ' Counting down from a banked 5000 ms, 2000 ms after the start this gives 3000.
                ' Only the upper cap applies, so the value can go negative.
                value = Int((Me.StartDateTime - Date.Now).TotalMilliseconds) + Me.LastValueMs
            Else
                value = Int((Date.Now - Me.StartDateTime).TotalMilliseconds) + Me.LastValueMs
            End If

        Else
            value = Me.LastValueMs
        End If
        If value <= Me.TimeTargetMs Then
            Return value
        Else
            Return TimeTargetMs

        End If
    End Function

    Private Function GetElapsed() As Boolean
        Dim value As Boolean
        If Me.TimeActualSec >= Me.TimeTargetSec And Me.TimeTargetSec <> Int32.MaxValue Then
            value = True
            ' Pausing banks the current span and freezes the value at the target.
            Me._Pause()
        Else
            value = False
        End If

        Return value

    End Function

    Public Sub _Start()
        If Not (Me.Stopped) And Not (Me.Paused) Then Exit Sub ' already started
        ' Only a start from stopped clears the total; a start from paused keeps it and opens a new
        ' live span.
        If (Me.Stopped) Then Me.LastValueMs = 0
        Me.StartDateTime = Date.Now()
        Me.Stopped = False
        Me.Paused = False

    End Sub

    Public Function _Restart() As Double
        Dim value As Double = Me._Stop()
        Me._Start()
        Return value
    End Function

    Public Function _Pause() As Double
        If Not (Me.Stopped) And Not (Me.Paused) Then ' if started and not paused
            If Reversed = True Then
                ' Banking lets a later _Start measure from a fresh StartDateTime without losing
                ' time. When the watch is already paused or stopped, the total stays as it was.
                Me.LastValueMs = Int((Me.StartDateTime - Date.Now).TotalMilliseconds) + Me.LastValueMs

            Else
                Me.LastValueMs = Int((Date.Now - Me.StartDateTime).TotalMilliseconds) + Me.LastValueMs

            End If
        End If
        Me.Paused = True
        Return Me.TimeActualSec

    End Function


    Public Function _Stop() As Double
        If Not (Me.Stopped) And Not (Me.Paused) Then ' if started and not paused
            If Reversed = True Then
                Me.LastValueMs = Int((Me.StartDateTime - Date.Now).TotalMilliseconds) + Me.LastValueMs

            Else
                Me.LastValueMs = Int((Date.Now - Me.StartDateTime).TotalMilliseconds) + Me.LastValueMs

            End If
        End If
        Me.Stopped = True

        Return Me.TimeActualSec
    End Function

    Public Sub _Invert()
        Dim startingflag As Boolean = Not (Me.Stopped) And Not (Me.Paused)
        ' Banks the time under the old direction before flipping, so time already counted is not
        ' reversed; a running watch then resumes in the new direction.
        Me._Pause()
        Me.Reversed = Not (Me.Reversed)
        If (startingflag = True) Then Me._Start()
    End Sub


End Class
