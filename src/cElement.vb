''' <summary>
''' Plain data holder with only public fields and no methods; every field, even _SlotNumber and
''' _ReadOnly, is text starting empty, except one Boolean starting False.
''' </summary>
Public Class cElement

    Public _DataType As String = ""
    Public _SlotNumber As String = ""
    Public _Name As String = ""
    Public _Value As String = ""
    Public _ErrorInvalidName As String = ""
    Public _ErrorInvalidValueIDE As String = ""
    Public _ReadOnly As String = ""
    Public _SpecialCaseStreamErrorExceededMaxTxVar As Boolean = False

End Class
