' Stand-in for the battery management board on the other end of the serial line: not its firmware,
' only the registers, history records and flash image that the program reads and writes.
' Usage: mono Board.exe PORT DATAFILE IMAGEFILE
' It answers a frame with a good CRC for its address, register &H9303, or for address 0:
'   3 or 4  read words              16  write words
'   6       history record number (register address), nine words
'   2       128 bytes into block (register address) of a 48 KiB image, written to IMAGEFILE
'           after block 383
' DATAFILE lines: "9303 1" sets a register (hexadecimal address, decimal value); "H" and nine
' numbers add a history record; "#" starts a comment.
Module Board
    ReadOnly Registers(65535) As Integer
    ReadOnly History As New List(Of Integer())
    ReadOnly Image(49151) As Byte
    Dim imagePath As String

    Sub Main(ByVal args() As String)
        Registers(&H9303) = 1
        For Each line In File.ReadAllLines(args(1))
            Dim parts = line.Split({" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
            If parts.Length = 0 OrElse parts(0).StartsWith("#") Then Continue For
            If parts(0) = "H" Then
                History.Add(parts.Skip(1).Select(Function(word) CInt(word) And &HFFFF).ToArray())
            Else
                Registers(Convert.ToInt32(parts(0), 16)) = CInt(parts(1)) And &HFFFF
            End If
        Next
        imagePath = args(2)

        Dim port As New IO.Ports.SerialPort(args(0), 9600)
        ' A frame arrives in one piece; 100 ms of silence drops what came of a broken one.
        port.ReadTimeout = 100
        port.Open()
        Console.WriteLine("Board stand-in at address {0} on {1}", Registers(&H9303), args(0))
        Dim frame As New List(Of Byte)
        Do
            Try
                frame.Add(port.ReadByte())
            Catch ex As TimeoutException
                frame.Clear()
                Continue Do
            End Try
            If frame.Count >= 6 AndAlso frame.Count = FrameLength(frame) Then
                Dim reply = Answer(frame.ToArray())
                If reply IsNot Nothing Then port.Write(reply, 0, reply.Length)
                frame.Clear()
            End If
        Loop
    End Sub

    ''' <summary>
    ''' Functions 2 and 16 carry a byte count and two bytes a word after the 6-byte head; the
    ''' others are the head alone. The CRC follows.
    ''' </summary>
    Function FrameLength(ByVal frame As List(Of Byte)) As Integer
        If frame(1) = 2 Or frame(1) = 16 Then Return 9 + 2 * (frame(4) * 256 + frame(5))
        Return 8
    End Function

    Function Answer(ByVal frame() As Byte) As Byte()
        Dim n = frame.Length
        Dim crc = Crc16(frame, n - 2)
        If frame(n - 2) <> (crc And 255) Or frame(n - 1) <> (crc >> 8) Then Return Nothing
        Dim address = Registers(&H9303)
        If frame(0) <> address And frame(0) <> 0 Then Return Nothing
        Dim start = frame(2) * 256 + frame(3)
        Dim count = frame(4) * 256 + frame(5)
        Dim reply As New List(Of Byte) From {address, frame(1)}
        Select Case frame(1)
            Case 3, 4
                reply.Add(2 * count)
                For i = 0 To count - 1
                    AddWord(reply, Registers(start + i))
                Next
            Case 16
                For i = 0 To count - 1
                    Registers(start + i) = frame(7 + 2 * i) * 256 + frame(8 + 2 * i)
                Next
                reply.AddRange({frame(2), frame(3), frame(4), frame(5)})
            Case 6
                If start >= History.Count Then Return Nothing
                reply.Add(18)
                For Each word In History(start)
                    AddWord(reply, word)
                Next
            Case 2
                Array.Copy(frame, 7, Image, start * 128, 128)
                reply.AddRange({frame(2), frame(3), 0, 64})
                If start = 383 Then File.WriteAllBytes(imagePath, Image)
            Case Else
                Return Nothing
        End Select
        crc = Crc16(reply.ToArray(), reply.Count)
        reply.Add(crc And 255)
        reply.Add(crc >> 8)
        Return reply.ToArray()
    End Function

    Sub AddWord(ByVal reply As List(Of Byte), ByVal word As Integer)
        reply.Add(word >> 8)
        reply.Add(word And 255)
    End Sub

    ''' <summary>
    ''' The CRC-16 of the first count bytes (polynomial &amp;HA001 reflected, start &amp;HFFFF), sent
    ''' low byte first.
    ''' </summary>
    Function Crc16(ByVal data() As Byte, ByVal count As Integer) As Integer
        Dim crc = &HFFFF
        For k = 0 To count - 1
            crc = crc Xor data(k)
            For bit = 0 To 7
                If (crc And 1) = 1 Then crc = (crc >> 1) Xor &HA001 Else crc >>= 1
            Next
        Next
        Return crc
    End Function
End Module
