'Stand-in for the eight-servo controller board on the other end of the RS232 line.
'It reads bytes in pairs (servo index 1 to 8, then its pulse), keeps each servo's pulse,
'prints one line per pair it applied and answers each pair with those two bytes.
Module ServoBoard

    Sub Main(ByVal args() As String)
        Dim Pulses(8) As Integer
        'Reading and writing go through two streams, since one buffered stream writes back what it read.
        Dim LineIn As New FileStream(args(0), FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
        Dim LineOut As New FileStream(args(0), FileMode.Open, FileAccess.Write, FileShare.ReadWrite)
        Do
            Dim Index As Integer = LineIn.ReadByte()
            If Index < 0 Then Exit Do

            'A byte that is no servo's index is the rest of a pair cut short, and is skipped.
            If Index >= 1 AndAlso Index <= 8 Then
                Pulses(Index) = LineIn.ReadByte()
                Console.WriteLine("servo " & Index & " pulse " & Pulses(Index))
                LineOut.Write({CByte(Index), CByte(Pulses(Index))}, 0, 2)
                LineOut.Flush()
            End If
        Loop
    End Sub

End Module
