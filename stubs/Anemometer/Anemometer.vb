' Stand-in for the wind sensor: a Modbus RTU slave on standard input and output, so that socat
' can put it behind a virtual serial port. It answers functions 1, 3, 5 and 16 for its own
' address with a correct CRC, stores every write and logs each request and reply on standard
' error. Arguments: address=N, N=value for register N, cN=value for coil N, and for
' registers 1 and 2 a list N=a,b,c that steps one value per read of register 1.
Imports System.IO

Module Anemometer
    Private Address As Integer = 1
    Private ReadOnly Regs(255) As Integer
    Private ReadOnly Coils(255) As Boolean
    Private ReadOnly Steps As New Dictionary(Of Integer, Integer())
    Private StepNo As Integer
    Private ReadOnly Output As Stream = Console.OpenStandardOutput()

    Sub Main(args As String())
        For Each arg As String In args
            Dim parts() As String = arg.Split("="c)
            If parts(0) = "address" Then
                Address = CInt(parts(1))
            ElseIf parts(0).StartsWith("c") Then
                Coils(CInt(parts(0).Substring(1))) = parts(1) <> "0"
            Else
                Dim values() As Integer = Array.ConvertAll(parts(1).Split(","c), AddressOf Integer.Parse)
                Regs(CInt(parts(0))) = values(0)
                If values.Length > 1 Then Steps(CInt(parts(0))) = values
            End If
        Next
        Log("ready at address " & Address)

        Dim input As Stream = Console.OpenStandardInput()
        Dim buffer As New List(Of Byte)
        Dim chunk(255) As Byte
        Do
            Dim n As Integer = input.Read(chunk, 0, chunk.Length)
            If n <= 0 Then Exit Do
            buffer.AddRange(chunk.Take(n))
            While TakeFrame(buffer)
            End While
        Loop
    End Sub

    ''' <summary>
    ''' Handles the frame at the front of the buffer once it is whole. A frame with a wrong CRC
    ''' loses its first byte, so that the search starts again one byte on.
    ''' </summary>
    Private Function TakeFrame(buffer As List(Of Byte)) As Boolean
        If buffer.Count < 2 Then Return False
        Dim length As Integer
        Select Case buffer(1)
            Case 1, 3, 5
                length = 8
            Case 16
                If buffer.Count < 7 Then Return False
                length = 9 + buffer(6)
            Case Else
                Log("dropped byte " & buffer(0))
                buffer.RemoveAt(0)
                Return True
        End Select
        If buffer.Count < length Then Return False

        Dim frame() As Byte = buffer.Take(length).ToArray()
        Dim crc As Integer = Crc16(frame, length - 2)
        If frame(length - 2) <> (crc And &HFF) OrElse frame(length - 1) <> (crc >> 8) Then
            Log("dropped byte " & buffer(0) & " (no frame with a correct CRC)")
            buffer.RemoveAt(0)
            Return True
        End If
        buffer.RemoveRange(0, length)
        If frame(0) = Address Then
            Answer(frame)
        Else
            Log("ignored a frame for address " & frame(0))
        End If
        Return True
    End Function

    Private Sub Answer(frame() As Byte)
        Dim first As Integer = frame(2) * 256 + frame(3)
        Dim value As Integer = frame(4) * 256 + frame(5)
        Dim reply As New List(Of Byte) From {frame(0), frame(1)}
        Select Case frame(1)
            Case 3
                If first <= 1 AndAlso first + value > 1 Then NextStep()
                Log("read registers " & first & ".." & first + value - 1)
                reply.Add(CByte(value * 2))
                For r As Integer = first To first + value - 1
                    reply.Add(CByte((Regs(r) >> 8) And &HFF))
                    reply.Add(CByte(Regs(r) And &HFF))
                Next
                Send(reply, String.Join(" ", Regs.Skip(first).Take(value)))
            Case 1
                Log("read coils " & first & ".." & first + value - 1)
                Dim bytes((value + 7) \ 8 - 1) As Byte
                For k As Integer = 0 To value - 1
                    If Coils(first + k) Then bytes(k \ 8) = CByte(bytes(k \ 8) Or (1 << (k Mod 8)))
                Next
                reply.Add(CByte(bytes.Length))
                reply.AddRange(bytes)
                Send(reply, String.Join(" ", bytes))
            Case 5
                Coils(first) = value = &HFF00
                Log("write coil " & first & " = " & If(Coils(first), 1, 0))
                If first = 5 AndAlso Coils(5) Then
                    Regs(3) = Regs(1)
                    Regs(4) = Regs(1)
                End If
                reply.AddRange(frame.Skip(2).Take(4))
                Send(reply, "echo")
            Case 16
                For k As Integer = 0 To value - 1
                    Regs(first + k) = frame(7 + 2 * k) * 256 + frame(8 + 2 * k)
                    Steps.Remove(first + k)
                Next
                Log("write registers " & first & ".." & first + value - 1 & " = " & String.Join(" ", Regs.Skip(first).Take(value)))
                reply.AddRange(frame.Skip(2).Take(4))
                Send(reply, "echo")
        End Select
    End Sub

    Private Sub NextStep()
        For Each pair As KeyValuePair(Of Integer, Integer()) In Steps
            Regs(pair.Key) = pair.Value(StepNo Mod pair.Value.Length)
        Next
        StepNo += 1
    End Sub

    Private Sub Send(reply As List(Of Byte), text As String)
        Dim crc As Integer = Crc16(reply.ToArray(), reply.Count)
        reply.Add(CByte(crc And &HFF))
        reply.Add(CByte(crc >> 8))
        Output.Write(reply.ToArray(), 0, reply.Count)
        Output.Flush()
        Log("reply: " & text)
    End Sub

    ' Modbus CRC, bit by bit; the low byte goes on the wire first.
    Private Function Crc16(data() As Byte, length As Integer) As Integer
        Dim crc As Integer = &HFFFF
        For i As Integer = 0 To length - 1
            crc = crc Xor data(i)
            For b As Integer = 1 To 8
                If (crc And 1) = 1 Then crc = (crc >> 1) Xor &HA001 Else crc = crc >> 1
            Next
        Next
        Return crc
    End Function

    Private Sub Log(text As String)
        Console.Error.WriteLine(text)
    End Sub
End Module
