' Computes a Modbus-style CRC-16 (start 0xFFFF, reflected polynomial 0xA001) over a byte array and
' stores its two bytes in HiByte and LoByte.
Imports Microsoft.Office.Interop
Partial Public Class Form1

    Sub crc16(ByRef cmdstring() As Byte, ByVal j As Int32)
        Dim crc As Int32 = &HFFFF, i As Int32, k As Int32, e As Int32
        ' j is the last index included, so a six-byte message needs j = 5.
        For k = 0 To j
            crc = crc Xor cmdstring(k)
            For i = 0 To 7
                e = crc And 1
                If e Then
                    crc = Int(crc / 2)
                    crc = crc And &H7FFF
                    crc = crc Xor &HA001
                Else
                    crc = crc / 2
                    crc = crc And &H7FFF
                End If
            Next
        Next
        If crc < 0 Then crc += &H10000
        ' HiByte receives the CRC's low eight bits and LoByte its high eight.
        HiByte = crc And &HFF
        LoByte = (crc And &HFF00) / 256
    End Sub

End Class
