Imports System.Math

Module Module1
    Public ID, SetID, Controllernum, Controllerindex, CANBAUT, ADDRESS, CmdLenth As Integer
    Public FACTORY_BVH, FACTORY_BVL, FACTORY_CHH, FACTORY_CHL, FACTORY_DHH, FACTORY_DHL, ZERO, IndexofReal As Integer
    Public Chinese As Boolean
    Public HiByte, LoByte, flag_checking, flag_clear, buscmd As Byte
    ''' <summary>
    ''' VB array bounds are inclusive, so this holds 49153 bytes.
    ''' </summary>
    Public flashback(49152) As Byte

    ''' <summary>
    ''' Reads the reply to the last Form1.Sendcmd into buffer, as the dialogs' timers do on each
    ''' tick. True only when exactly CmdLenth bytes wait and the address, the function and the CRC
    ''' match; a longer run of bytes is dropped.
    ''' </summary>
    Public Function ReplyReceived(ByVal buffer() As Byte) As Boolean
        Dim count As Integer = Form1.SerialPort1.BytesToRead
        If count > CmdLenth Then Form1.SerialPort1.DiscardInBuffer()
        If count <> CmdLenth Then Return False
        Form1.SerialPort1.Read(buffer, 0, CmdLenth)
        If buffer(0) <> ID Or buffer(1) <> buscmd Then Return False
        Form1.crc16(buffer, CmdLenth - 3)
        Return buffer(CmdLenth - 2) = HiByte And buffer(CmdLenth - 1) = LoByte
    End Function

    ''' <summary>
    ''' Word number index of a read reply, high byte first after the 3-byte header.
    ''' </summary>
    Public Function ReplyWord(ByVal buffer() As Byte, ByVal index As Integer) As Integer
        Return buffer(3 + index * 2) * 256 + buffer(4 + index * 2)
    End Function

    ''' <summary>
    ''' Says "Data cannot be empty", as Form5 does before a write, when one of the boxes is empty or
    ''' holds no number, which Form1.Sendcmd could not convert.
    ''' </summary>
    Public Function EmptyBox(ByVal ParamArray boxes() As TextBox) As Boolean
        For Each box As TextBox In boxes
            If Not IsNumeric(box.Text) Then
                MsgBox("Data cannot be empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
                Return True
            End If
        Next
        Return False
    End Function
End Module
