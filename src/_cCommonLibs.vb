Imports System.Management
Imports System.DirectoryServices
Imports System.Security
Public Class _cCommonLibs


    ''' <summary>
    ''' Only the first Value is looked for, and the input comes back unchanged without a match.
    ''' Example: "key=val" with "=" gives "val" when CutAlsoValue is True and "=val" when it is
    ''' False.
    ''' </summary>
    Public Function StringDeleteBefore(ByVal InputString As String, ByVal Value As String, ByVal CutAlsoValue As Boolean) As String
        Dim index As Integer = InputString.IndexOf(Value)
        If index = -1 Then Return InputString ' no character found
        If CutAlsoValue = True Then
            Return InputString.Substring(index + Value.Length)
        Else
            Return Value & InputString.Substring(index + Value.Length)
        End If
    End Function

    ''' <summary>
    ''' Keeps the text before the first Value: "key=val" with "=" gives "key", or "key=" when
    ''' CutAlsoValue is False.
    ''' </summary>
    Public Function StringDeleteAfter(ByVal InputString As String, ByVal Value As String, ByVal CutAlsoValue As Boolean) As String
        Dim index As Integer = InputString.IndexOf(Value)
        If index = -1 Then Return InputString ' no character found
        If CutAlsoValue = True Then
            Return InputString.Substring(0, index)
        Else
            Return InputString.Substring(0, index) & Value
        End If
    End Function

    ''' <summary>
    ''' Counts non-overlapping matches, because each pass drops everything through the match it
    ''' found; "aaaa" with "aa" counts 2, not 3.
    ''' </summary>
    Public Function StringCountSubstringOccurrences(ByVal InputString As String, ByVal Value As String) As Integer
        Dim AuxString As String = InputString
        Dim occurrencesfound As Integer = 0
        While AuxString.IndexOf(Value) <> -1
            AuxString = StringDeleteBefore(AuxString, Value, True)
            occurrencesfound += 1
        End While
        Return occurrencesfound
    End Function

    ''' <summary>
    ''' OccurrenceNumber is zero-based, so 0 returns the first match. Trace for "a,b,c", "," and 1:
    ''' the first pass leaves index 2 and the second leaves index 4, so the result is 4 - 1 = 3. It
    ''' returns -1 when there are fewer matches.
    ''' </summary>
    Public Function StringIndexSubstringOccurrence(ByVal InputString As String, ByVal Value As String, ByVal OccurrenceNumber As Integer) As Integer
        Dim AuxString As String = InputString
        Dim occurrencesfound As Integer = 0
        Dim index As Integer = 0
        While occurrencesfound <= OccurrenceNumber
            If AuxString.IndexOf(Value) = -1 Then Return -1
            ' IndexOf is relative to the shortened string, so adding it to index turns it into a
            ' position in InputString.
            index = index + AuxString.IndexOf(Value)
            AuxString = StringDeleteBefore(AuxString, Value, True)
            index = index + Value.Length
            occurrencesfound += 1
        End While

        ' index is just past the last occurrence found; its start is Value.Length before that.
        Return index - Value.Length
    End Function

    ''' <summary>
    ''' Removes everything from the first Value1 through the next Value2 after it: "a[x]b" with "["
    ''' and "]" gives "ab", or "a[]b" when CutAlsoValue is False.
    ''' </summary>
    Public Function StringDeleteBetween(ByVal InputString As String, ByVal Value1 As String, ByVal Value2 As String, ByVal CutAlsoValue As Boolean) As String
        Dim index As Integer = InputString.IndexOf(Value1)
        If index = -1 Then Return InputString ' no character found
        Dim str1 As String = InputString.Substring(0, index)
        Dim str2 As String = StringDeleteBefore(InputString, Value1, False)
        Dim index2 As Integer = str2.IndexOf(Value2)
        Dim str3 As String = str2.Substring(index2 + Value2.Length)
        If CutAlsoValue = True Then
            Return str1 & str3
        Else
            Return str1 & Value1 & Value2 & str3
        End If
    End Function

    ''' <summary>
    ''' Value2 is searched only after the first Value1: "a[x]b" gives "x", or "[x]" when
    ''' CutAlsoValue is False.
    ''' </summary>
    Public Function StringKeepBetween(ByVal InputString As String, ByVal Value1 As String, ByVal Value2 As String, ByVal CutAlsoValue As Boolean) As String
        Dim str1 As String = StringDeleteBefore(InputString, Value1, CutAlsoValue)
        Return StringDeleteAfter(str1, Value2, CutAlsoValue)
    End Function


    ''' <summary>
    ''' Clamps the caller's variable through ByRef. When ValueMin exceeds ValueMax, the second test
    ''' wins and Input ends at ValueMax.
    ''' </summary>
    Public Sub Limits(ByRef Input As Double, ByVal ValueMin As Double, ByVal ValueMax As Double)
        If (Input < ValueMin) Then Input = ValueMin
        If (Input > ValueMax) Then Input = ValueMax
    End Sub

    Public Function RoundDouble(ByVal x As Double, ByVal numberOfDecimals As Integer) As Double
        Dim multx As Double = 10 ^ numberOfDecimals
        ' Convert.ToInt64 rounds halves to even, so 1.25 to one decimal becomes 12.5, then 12,
        ' then 1.2.
        Return Convert.ToInt64(x * multx) / multx
    End Function

    Public Function GetBiosSerialNumber() As String
        Dim query As New SelectQuery("Win32_bios")
        Dim search As New ManagementObjectSearcher(query)
        Dim item As ManagementObject
        Dim valpcserial As String = "unknown"
        ' The last instance WMI returns wins; "unknown" remains only when the query yields none.
        For Each item In search.Get()
            valpcserial = item("serialnumber").ToString()
        Next

        Return valpcserial
    End Function

    Public Function GetBiosManufacturer() As String
        Dim query As New SelectQuery("Win32_bios")
        Dim search As New ManagementObjectSearcher(query)
        Dim item As ManagementObject
        Dim valpcserial As String = "unknown"
        For Each item In search.Get()
            valpcserial = item("manufacturer").ToString()
        Next

        Return valpcserial

    End Function

    Public Function GetWindowSerialNumber() As String
        Dim query As New SelectQuery("Win32_OperatingSystem") '-- windows serial number
        Dim search As New ManagementObjectSearcher(query)
        Dim item As ManagementObject
        Dim valpcserial As String = "unknown"
        For Each item In search.Get()
            valpcserial = item("serialnumber").ToString()
        Next

        Return valpcserial

    End Function


    Public Function RandomNumberGeneration(ByVal n_lowerbound As Double, ByVal n_upperbound As Double) As Double
        Randomize()
        ' Rnd lies in [0,1), so the floor spans 0 to upper minus lower. With bounds 1 and 6 the
        ' results are the whole numbers 1 through 6. Randomize reseeds from the system timer on
        ' every call.
        Dim RndVal As Double = CInt(Math.Floor((n_upperbound - n_lowerbound + 1) * Rnd())) + n_lowerbound
        Return RndVal
    End Function

    Public Function RandomNumberGeneration(ByVal n_lowerbound As Integer, ByVal n_upperbound As Integer) As Integer
        Randomize()
        Dim RndVal As Double = CInt(Math.Floor((n_upperbound - n_lowerbound + 1) * Rnd())) + n_lowerbound
        ' Clamps into the bounds before narrowing back to Integer.
        Limits(RndVal, n_lowerbound, n_upperbound)
        Return CInt(RndVal)
    End Function

End Class
