''' <summary>
''' Detects transitions of a polled Boolean by comparing each input with the previous one kept in
''' Memo, returning True just once per change.
''' </summary>
Public Class _cEdgeDetection
    ''' <summary>
    ''' Both methods read and write Memo, so mixing them on one instance compares against whichever
    ''' ran last.
    ''' </summary>
    Private Memo As Boolean
    Public Result As Boolean
    Public Function RisingEdge(ByVal Input As Boolean)
        If Input = True Then
            If Memo = True Then
                Result = False
            Else
                Result = True
            End If
        Else
            Result = False
        End If
        Memo = Input
        Return Result
    End Function
    Public Function FallingEdge(ByVal Input As Boolean)
        If Input = False Then
            If Memo = True Then
                Result = True
            Else
                Result = False
            End If
        Else
            Result = False
        End If
        Memo = Input
        Return Result
    End Function

End Class
