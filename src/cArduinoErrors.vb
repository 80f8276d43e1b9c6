''' <summary>
''' Error flags of one decoded stream: one group per TypeRxElement kind except _none, plus the demo
''' limit.
''' </summary>
Public Class cArduinoErrors

    Public Class cTypeErrors
        Public InvalidName As Boolean
        Public InvalidValueVBDecoder As Boolean
        Public InvalidValueIDE As Boolean
        Public Exceeded As Boolean
    End Class

    Public _Bool As New cTypeErrors
    Public _Byte As New cTypeErrors
    Public _Int As New cTypeErrors
    Public _UnsignedInt As New cTypeErrors
    Public _Long As New cTypeErrors
    Public _UnsignedLong As New cTypeErrors
    Public _Float As New cTypeErrors
    Public _Char As New cTypeErrors
    Public _AChar As New cTypeErrors
    Public _FlashString As New cTypeErrors
    Public _Text As New cTypeErrors
    Public _LicenseLimitOvercomed As Boolean

    ''' <summary>
    ''' True when any flag is set, the demo limit included.
    ''' </summary>
    Public Function IsAnyErrorPresent() As Boolean
        For Each x In New cTypeErrors() {_Bool, _Byte, _Int, _UnsignedInt, _Long, _UnsignedLong, _Float, _Char, _AChar, _FlashString, _Text}
            If x.InvalidName Or x.InvalidValueVBDecoder Or x.InvalidValueIDE Or x.Exceeded Then Return True
        Next
        Return _LicenseLimitOvercomed
    End Function

End Class
