' Stand-in for the embedded board that the program watches (the real one is a device on a serial
' port). It reads its variables from a text file, one record a line in the stream's own form
' (type code and id; name; value; read-only;), or one error code a line; writes them all as one
' frame with the default decoder codes, frame after frame, to its end of a serial line at the pace
' of the program's default 115200 baud (11 bytes, then a 1 ms pause); and takes the program's force
' frames (<type:id:value>), setting the value of the variable of that type and id.
Module Board

    ' Encoder type letter -> decoder type code, as in the program's default settings.
    Private ReadOnly TypeCodes As New Dictionary(Of String, String) From {
        {"b", "aa"}, {"d", "ab"}, {"i", "ac"}, {"n", "ad"}, {"l", "ae"},
        {"u", "af"}, {"f", "ag"}, {"c", "ah"}, {"s", "ai"}}

    Private ReadOnly Records As New List(Of String())
    Private ReadOnly ErrorCodes As New List(Of String)

    Sub Main(args As String())
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: Board.exe <serial device> [variables file]")
            Environment.Exit(2)
        End If
        Dim table = If(args.Length > 1, args(1), Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "variables.txt"))
        For Each line In File.ReadAllLines(table)
            If line.Trim() = "" Then Continue For
            If line.Contains(";") Then Records.Add(line.Split(";"c)) Else ErrorCodes.Add(line.Trim())
        Next
        Console.WriteLine("board: " & Records.Count & " variables on " & args(0))

        Dim output As New FileStream(args(0), FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
        Dim sender As New Thread(Sub() SendFrames(output)) With {.IsBackground = True}
        sender.Start()

        Dim input As New FileStream(args(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Dim received As New StringBuilder
        Dim buffer(255) As Byte
        Do
            Dim count = input.Read(buffer, 0, buffer.Length)
            If count <= 0 Then Exit Do
            For Each c In Encoding.ASCII.GetString(buffer, 0, count)
                If c = "<"c Then received.Clear()
                received.Append(c)
                If c = ">"c Then Force(received.ToString())
            Next
        Loop
    End Sub

    Private Function Frame() As String
        Dim text As New StringBuilder("@#s*'")
        SyncLock Records
            For slot = 0 To Records.Count - 1
                text.Append("gg" & slot & ";" & String.Join(";", Records(slot)) & "'")
            Next
        End SyncLock
        For Each code In ErrorCodes
            text.Append(code & "'")
        Next
        Return text.Append("@#e*'").ToString()
    End Function

    Private Sub SendFrames(output As FileStream)
        Do
            Dim bytes = Encoding.ASCII.GetBytes(Frame())
            For start = 0 To bytes.Length - 1 Step 11
                output.Write(bytes, start, Math.Min(11, bytes.Length - start))
                output.Flush()
                Thread.Sleep(1)
            Next
        Loop
    End Sub

    ''' <summary>
    ''' A force frame such as "&lt;i:2:77&gt;" sets the value of the Int variable with id 2.
    ''' </summary>
    Private Sub Force(frameText As String)
        Dim fields = frameText.Trim("<"c, ">"c).Split({":"c}, 3)
        Dim result = "no such variable"
        If fields.Length = 3 AndAlso TypeCodes.ContainsKey(fields(0)) Then
            SyncLock Records
                For Each record In Records
                    If record(0) = TypeCodes(fields(0)) & fields(1) AndAlso record.Length > 2 Then
                        record(2) = fields(2)
                        result = record(1) & " = " & fields(2)
                    End If
                Next
            End SyncLock
        End If
        Console.WriteLine("board: force " & frameText & ": " & result)
    End Sub

End Module
