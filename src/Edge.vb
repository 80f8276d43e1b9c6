''' <summary>
''' Two shared edge-detection instances, created once and used program-wide.
''' </summary>
Public Module Edge
    Public edg0 As New _cEdgeDetection
    Public edg1 As New _cEdgeDetection
End Module
