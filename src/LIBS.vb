''' <summary>
''' Creates one shared instance each of the timing, common-helper, clock and cryptography classes,
''' used across the program, for example Common.
''' </summary>
Public Module LIBS
    ' ********************************************************************************
    ' *************************** TIMING STRUCTURES ***************************
    ' ********************************************************************************
    Public BaseOfTime As New _cBaseOfTime
    Public Common As New _cCommonLibs
    Public StdClocks As New _cStdClocks
    Public Crypthographer As New _cCryphographer
End Module
