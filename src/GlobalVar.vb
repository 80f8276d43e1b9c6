''' <summary>
''' Program-wide flags and a shared serial data string, all starting as empty or False.
''' </summary>
Public Module GlobalVar
    Public SerialData As String = ""
    Public ErrorScanDetected As Boolean = False
    Public ErrorOpenPortDetected As Boolean = False
    Public FlagPauseApplicationInternal As Boolean = False
    Public FlagPauseApplicationExternal As Boolean = False
    Public ProgressBarGoingOn As Boolean = False
End Module
