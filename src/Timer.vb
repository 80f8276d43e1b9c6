''' <summary>
''' Four shared _cStopWatch instances, t1 to t4, created at module load.
''' </summary>
Public Module Timer
    Public t1 As New _cStopWatch
    Public t2 As New _cStopWatch
    Public t3 As New _cStopWatch
    Public t4 As New _cStopWatch
End Module
