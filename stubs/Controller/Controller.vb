' Stand-in for the genset controller: answers Modbus RTU frames on one end of a pty pair (socat),
' function 3 (read words) and function 6 (write one word), echoing whatever address byte comes.
' A frame with a bad CRC gets no answer.
' Run: mono Controller.exe <device> <registerfile>
' Register file: one "address value" per line (spaces or tabs between), the address in hex with
' 0x (e.g. 0x1117), the value in decimal (0..65535); "#" starts a comment. Registers not in the
' file read 0. Writes change the registers in memory only.
Module Controller
    Dim Regs(65535) As UShort
    Dim Port As System.IO.FileStream

    Sub Main(ByVal args() As String)
        For Each Line As String In System.IO.File.ReadAllLines(args(1))
            Dim f() As String = Line.Split("#"c)(0).Split(New Char() {}, StringSplitOptions.RemoveEmptyEntries)
            If f.Length = 2 Then Regs(Convert.ToInt32(f(0), 16)) = UShort.Parse(f(1))
        Next
        Port = New System.IO.FileStream(args(0), System.IO.FileMode.Open, System.IO.FileAccess.ReadWrite, System.IO.FileShare.ReadWrite, 1)
        Console.WriteLine("serving " & args(0))
        Dim Buf As New System.Collections.Generic.List(Of Byte)
        Dim Chunk(255) As Byte
        Do
            Dim n As Integer = Port.Read(Chunk, 0, Chunk.Length)
            For i As Integer = 0 To n - 1
                Buf.Add(Chunk(i))
            Next
            While Buf.Count >= 8
                Dim Req() As Byte = Buf.GetRange(0, 8).ToArray()
                If Crc(Req, 6) = Req(6) + Req(7) * 256 Then
                    Answer(Req)
                    Buf.RemoveRange(0, 8)
                Else
                    Buf.RemoveAt(0)
                End If
            End While
        Loop
    End Sub

    Sub Answer(ByVal Req() As Byte)
        Dim Start As Integer = Req(2) * 256 + Req(3)
        Dim Count As Integer = Req(4) * 256 + Req(5)
        Dim Rep() As Byte
        If Req(1) = 3 Then
            ReDim Rep(Count * 2 + 4)
            Rep(0) = Req(0)
            Rep(1) = 3
            Rep(2) = (Count * 2) And 255
            For i As Integer = 0 To Count - 1
                Rep(3 + i * 2) = Regs((Start + i) And &HFFFF) >> 8
                Rep(4 + i * 2) = Regs((Start + i) And &HFFFF) And 255
            Next
        ElseIf Req(1) = 6 Then
            Regs(Start) = Count
            Rep = Req
        Else
            Return
        End If
        Dim c As Integer = Crc(Rep, Rep.Length - 2)
        Rep(Rep.Length - 2) = c And 255
        Rep(Rep.Length - 1) = c >> 8
        Port.Write(Rep, 0, Rep.Length)
        Port.Flush()
    End Sub

    Function Crc(ByVal Data() As Byte, ByVal Leng As Integer) As Integer
        Dim c As Integer = &HFFFF
        For i As Integer = 0 To Leng - 1
            c = c Xor Data(i)
            For j As Integer = 0 To 7
                If (c And 1) = 1 Then c = (c >> 1) Xor &HA001 Else c = c >> 1
            Next
        Next
        Return c
    End Function
End Module
