''' <summary>
''' Holds element counters: a total, a previous total and one count for each kind named in
''' cRxElement.TypeRxElement except _none.
''' </summary>
Public Class cElementsStat
    Public nTotal As Integer
    Public nTotalOld As Integer
    Public nBool As Integer
    Public nByte As Integer
    Public nInt As Integer
    Public nUInt As Integer
    Public nLong As Integer
    Public nULong As Integer
    Public nFloat As Integer
    Public nChar As Integer
    Public nAChar As Integer
    Public nFlashString As Integer
    Public nText As Integer

    Sub New()
    End Sub
End Class
