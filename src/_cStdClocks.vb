''' <summary>
''' Free-running square waves of fixed periods that advance only when their property is read. Each
''' getter passes its TClockData to mngclock, which adds the wall-clock time since the previous read
''' and flips ck every half period. The data sits in Shared fields, so every instance and every
''' reader of one property drives the same clock.
''' </summary>
Public Class _cStdClocks

    Private Class TClockData
        ''' <summary>
        ''' Sentinel meaning no sample yet; the first read only records the time and leaves ck
        ''' unchanged.
        ''' </summary>
        Public millis As DateTime = #9/9/9999 9:09:00 AM#
        Public prevmillis As DateTime = #9/9/9999 9:09:00 AM#
        Public accu As Integer
        Public ck As Boolean
    End Class

    Private Structure Aux_StdCk
        Public Shared dataCk50ms As New TClockData
        Public Shared dataCk100ms As New TClockData
        Public Shared dataCk200ms As New TClockData
        Public Shared dataCk400ms As New TClockData
        Public Shared dataCk500ms As New TClockData
        Public Shared dataCk800ms As New TClockData
        Public Shared dataCk1s As New TClockData
        Public Shared dataCk2s As New TClockData
        Public Shared dataCk5s As New TClockData
        Public Shared dataCk10s As New TClockData
        Public Shared dataCk60s As New TClockData


    End Structure

    Public ReadOnly Property clock50ms As Boolean
        Get
            mngclock(Aux_StdCk.dataCk50ms, 50)
            Return Aux_StdCk.dataCk50ms.ck

        End Get
    End Property
    Public ReadOnly Property clock100ms As Boolean
        Get
            mngclock(Aux_StdCk.dataCk100ms, 100)
            Return Aux_StdCk.dataCk100ms.ck

        End Get
    End Property
    Public ReadOnly Property clock200ms As Boolean
        Get
            mngclock(Aux_StdCk.dataCk200ms, 200)
            Return Aux_StdCk.dataCk200ms.ck

        End Get
    End Property
    Public ReadOnly Property clock400ms As Boolean
        Get
            mngclock(Aux_StdCk.dataCk400ms, 400)
            Return Aux_StdCk.dataCk400ms.ck

        End Get
    End Property

    Public ReadOnly Property clock500ms As Boolean
        Get
            mngclock(Aux_StdCk.dataCk500ms, 500)
            Return Aux_StdCk.dataCk500ms.ck

        End Get
    End Property

    Public ReadOnly Property clock800ms As Boolean
        Get
            mngclock(Aux_StdCk.dataCk800ms, 800)
            Return Aux_StdCk.dataCk800ms.ck
        End Get
    End Property

    Public ReadOnly Property clock1s As Boolean
        Get
            mngclock(Aux_StdCk.dataCk1s, 1000)
            Return Aux_StdCk.dataCk1s.ck
        End Get
    End Property

    Public ReadOnly Property clock2s As Boolean
        Get
            mngclock(Aux_StdCk.dataCk2s, 2000)
            Return Aux_StdCk.dataCk2s.ck
        End Get
    End Property

    Public ReadOnly Property clock5s As Boolean
        Get
            mngclock(Aux_StdCk.dataCk5s, 5000)
            Return Aux_StdCk.dataCk5s.ck
        End Get
    End Property

    Public ReadOnly Property clock10s As Boolean
        Get
            mngclock(Aux_StdCk.dataCk10s, 10000)
            Return Aux_StdCk.dataCk10s.ck
        End Get
    End Property

    Public ReadOnly Property clock60s As Boolean
        Get
            mngclock(Aux_StdCk.dataCk60s, 60000)
            Return Aux_StdCk.dataCk60s.ck
        End Get
    End Property


    Private Sub mngclock(ByRef ckData As TClockData, ByVal periodms As Integer)
        ckData.prevmillis = ckData.millis
        ckData.millis = Now
        If (ckData.prevmillis = #9/9/9999 9:09:00 AM#) Then Exit Sub
        ' Int floors the span, so a gap of 40.7 ms counts as 40.
        Dim deltaT_nsamples As Integer = Int((ckData.millis - ckData.prevmillis).TotalMilliseconds)
        Dim halfcycle_ms As Integer = CInt(periodms / 2)

        ' Gaps longer than half a period, or negative ones after a clock change, count as exactly
        ' half a period, so each read toggles at most once. Example for 100 ms: reads 30 ms and
        ' then 40 ms apart give accu 30, then 70, which toggles and leaves 20.
        If deltaT_nsamples >= 0 And deltaT_nsamples <= halfcycle_ms Then

            ckData.accu += deltaT_nsamples
        Else
            ckData.accu += halfcycle_ms
        End If
        ' accu stays below halfcycle_ms after this, since it was below it before and at most
        ' halfcycle_ms was added.
        If ckData.accu >= halfcycle_ms Then
            ckData.ck = Not (ckData.ck)
            ckData.accu -= halfcycle_ms
        End If

    End Sub

End Class
