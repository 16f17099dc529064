' Builds binary command frames for a device on SerialPort1 and writes them out. Each frame carries
' the device ID, a command byte and a 16-bit register address. Depending on the command, it then
' holds a register count and data taken from controls on Form3, Form4, Form5 and Form6 or from the
' flashback array, and ends with two checksum bytes. Sendcmd picks the frame layout from the
' command byte and, for command &H10, from the start address. Every branch that sends calls crc16
' over the bytes built so far and then copies the form-level HiByte and LoByte into the last two
' positions. Before each write it records the command in buscmd and sets CmdLenth and the port's
' ReceivedBytesThreshold, which tell the receiving side how many reply bytes to wait for. Any
' exception, from field conversion through the write, is shown to the user as a serial port
' message in English or Chinese according to the Chinese flag.
Partial Public Class Form1

    ''' <summary>
    ''' myaddress is split into high and low address bytes and also selects the layout for &amp;H10.
    ''' mylength is the register count, and where byte 6 is filled it becomes mylength * 2, so a
    ''' count above 127 overflows that byte and goes to the Catch.
    ''' </summary>
    Public Sub Sendcmd(ByVal myaddress As Integer, ByVal mycmd As Byte, ByVal mylength As Byte)
        Dim TempH, Templ As Byte
        Dim JiaAddr, I As Integer
        Dim Num As Single
        ' Indexes 0 to 260, so 261 bytes; the longest frame built below is the 137-byte flash
        ' backup, so the buffer never overruns.
        Dim CmdBuffer(260) As Byte
        Try
            ' For &H9000 this gives TempH &H90 and Templ 0. An address above 65535 makes TempH
            ' overflow the Byte, and the Catch reports it.
            TempH = myaddress \ 256
            Templ = myaddress And 255
            ' buscmd is set before any branch is chosen, so a command that matches no branch, or
            ' an &H10 write to an address not listed, still changes it while sending nothing.
            buscmd = mycmd
            If buscmd = &H10 Then
                ' Each &H10 frame is laid out as ID, command, address high and low, count high
                ' (kept 0) and low, byte count, data bytes, then two checksum bytes.
                If (myaddress = &H2000) Then

                    CmdBuffer(0) = ID '地址
                    CmdBuffer(1) = buscmd '命令
                    CmdBuffer(2) = TempH '寄存器起始地址高位
                    CmdBuffer(3) = Templ '寄存器起始地址低位
                    CmdBuffer(4) = 0 '寄存器长度高字节
                    CmdBuffer(5) = mylength '寄存器长度低字节
                    CmdBuffer(6) = mylength * 2 '字节
                    CmdBuffer(7) = 0
                    ' SetID goes in the low data byte with a zero high byte, so the new ID is sent
                    ' as a single 16-bit register value.
                    CmdBuffer(8) = SetID   '1~247 
                    ' The second argument is the index of the last byte covered, 8 here, so bytes
                    ' 0 to 8 are checksummed. HiByte and LoByte are read only after this call, so
                    ' it must come before the two lines that follow.
                    crc16(CmdBuffer, 8)
                    CmdBuffer(9) = HiByte
                    CmdBuffer(10) = LoByte
                    ' Every &H10 branch sets CmdLenth and the threshold to 8, however many
                    ' registers the frame writes.
                    CmdLenth = 8
                    SerialPort1.ReceivedBytesThreshold = 8
                    ' 11 bytes: 9 of header and data, plus 2 checksum bytes.
                    SerialPort1.Write(CmdBuffer, 0, 11)


                ElseIf (myaddress = &H9000) Then

                    CmdBuffer(0) = ID '地址
                    CmdBuffer(1) = buscmd '命令
                    CmdBuffer(2) = TempH '寄存器起始地址高位
                    CmdBuffer(3) = Templ '寄存器起始地址低位
                    CmdBuffer(4) = 0 '寄存器长度高字节
                    CmdBuffer(5) = mylength '寄存器长度低字节
                    CmdBuffer(6) = mylength * 2 '字节

                    ' Text is converted to Single here; empty or non-numeric text throws, the
                    ' Catch runs and nothing is sent.
                    Num = Form3.TextBox9.Text


                    ' Sent in tenths, high byte first: 12.3 becomes 123, sent as 0 and 123. Values
                    ' from about 6553.6 upward push the high byte past 255 and raise an overflow.
                    Num = Num * 10
                    CmdBuffer(7) = Math.Round(Num) \ 256
                    CmdBuffer(8) = Math.Round(Num) And 255

                    Num = Form3.TextBox2.Text  '//低位电流
                    Num = Num * 10
                    CmdBuffer(9) = Math.Round(Num) \ 256
                    CmdBuffer(10) = Math.Round(Num) And 255

                    Num = Form3.TextBox1.Text  '//低位温度
                    Num = Num * 10
                    CmdBuffer(11) = Math.Round(Num) \ 256
                    CmdBuffer(12) = Math.Round(Num) And 255

                    Num = Form3.TextBox10.Text  '//高位能量
                    Num = Num * 10

                    CmdBuffer(13) = Math.Round(Num) \ 256
                    CmdBuffer(14) = Math.Round(Num) And 255

                    Num = Form3.TextBox3.Text  '高位电流
                    Num = Num * 10


                    CmdBuffer(15) = Math.Round(Num) \ 256
                    CmdBuffer(16) = Math.Round(Num) And 255

                    Num = Form3.TextBox4.Text  '高位温度
                    Num = Num * 10

                    CmdBuffer(17) = Math.Round(Num) \ 256
                    CmdBuffer(18) = Math.Round(Num) And 255

                    Num = Form3.TextBox11.Text  '//低位工作时间
                    ' Times are sent in thousandths: 1.5 becomes 1500, sent as 5 and 220. The
                    ' limit is therefore 65.535.
                    Num = Num * 1000


                    CmdBuffer(19) = Math.Round(Num) \ 256
                    CmdBuffer(20) = Math.Round(Num) And 255

                    Num = Form3.TextBox7.Text  '//低位间隙时间
                    Num = Num * 1000

                    CmdBuffer(21) = Math.Round(Num) \ 256
                    CmdBuffer(22) = Math.Round(Num) And 255


                    Num = Form3.TextBox8.Text  '//高位工作时间
                    Num = Num * 1000

                    CmdBuffer(23) = Math.Round(Num) \ 256
                    CmdBuffer(24) = Math.Round(Num) And 255

                    Num = Form3.TextBox15.Text  '//高位间隙时间
                    Num = Num * 1000

                    CmdBuffer(25) = Math.Round(Num) \ 256
                    CmdBuffer(26) = Math.Round(Num) And 255

                    Num = Form3.TextBox5.Text  '低位频率
                    Num = Num * 1000

                    CmdBuffer(27) = Math.Round(Num) \ 256
                    CmdBuffer(28) = Math.Round(Num) And 255

                    Num = Form3.TextBox6.Text  '高位频率
                    Num = Num * 1000

                    CmdBuffer(29) = Math.Round(Num) \ 256
                    CmdBuffer(30) = Math.Round(Num) And 255

                    Num = Form3.TextBox17.Text  '//第一路频率校准
                    ' Rounded first, then integer-divided by 50 with the remainder dropped: 1234
                    ' sends 24, and anything below 50 sends 0.
                    Num = Math.Round(Num) \ 50

                    CmdBuffer(31) = Math.Round(Num) \ 256
                    CmdBuffer(32) = Math.Round(Num) And 255

                    Num = Form3.TextBox19.Text  '//第二路频率校准
                    Num = Math.Round(Num) \ 50

                    CmdBuffer(33) = Math.Round(Num) \ 256
                    CmdBuffer(34) = Math.Round(Num) And 255

                    Num = Form3.TextBox18.Text  '第三路频率校准
                    Num = Math.Round(Num) \ 50

                    CmdBuffer(35) = Math.Round(Num) \ 256
                    CmdBuffer(36) = Math.Round(Num) And 255

                    Num = Form3.TextBox20.Text  '//第四路频率校准
                    Num = Math.Round(Num) \ 50

                    CmdBuffer(37) = Math.Round(Num) \ 256
                    CmdBuffer(38) = Math.Round(Num) And 255

                    Num = Form3.TextBox12.Text  '//第一路电流校准
                    ' Same rule as the frequency calibrations above: round, then integer-divide by
                    ' 50.
                    Num = Math.Round(Num) \ 50

                    CmdBuffer(39) = Math.Round(Num) \ 256
                    CmdBuffer(40) = Math.Round(Num) And 255

                    Num = Form3.TextBox14.Text  '//第二路电流校准
                    Num = Math.Round(Num) \ 50

                    CmdBuffer(41) = Math.Round(Num) \ 256
                    CmdBuffer(42) = Math.Round(Num) And 255

                    Num = Form3.TextBox13.Text  '//第三路电流校准
                    Num = Math.Round(Num) \ 50

                    CmdBuffer(43) = Math.Round(Num) \ 256
                    CmdBuffer(44) = Math.Round(Num) And 255

                    Num = Form3.TextBox16.Text  '//第四路电流校准
                    Num = Math.Round(Num) \ 50

                    CmdBuffer(45) = Math.Round(Num) \ 256
                    CmdBuffer(46) = Math.Round(Num) And 255

                    ' Data ends at byte 46, so bytes 0 to 46 are checksummed and the frame is 49
                    ' bytes long.
                    crc16(CmdBuffer, 46)
                    CmdBuffer(47) = HiByte
                    CmdBuffer(48) = LoByte
                    CmdLenth = 8
                    SerialPort1.ReceivedBytesThreshold = 8
                    SerialPort1.Write(CmdBuffer, 0, 49)

                ElseIf (myaddress = &H9100) Then
                    CmdBuffer(0) = ID '地址
                    CmdBuffer(1) = buscmd '命令
                    CmdBuffer(2) = TempH '寄存器起始地址高位
                    CmdBuffer(3) = Templ '寄存器起始地址低位
                    CmdBuffer(4) = 0 '寄存器长度高字节
                    CmdBuffer(5) = mylength '寄存器长度低字节
                    CmdBuffer(6) = mylength * 2 '字节
                    ' Form4 values up to byte 18 use the same tenths encoding as the Form3 block.
                    Num = Form4.TextBox16.Text  '分辨率
                    Num = Num * 10
                    CmdBuffer(7) = Math.Round(Num) \ 256
                    CmdBuffer(8) = Math.Round(Num) And 255
                    Num = Form4.TextBox1.Text  '最大值
                    Num = Num * 10
                    CmdBuffer(9) = Math.Round(Num) \ 256
                    CmdBuffer(10) = Math.Round(Num) And 255
                    Num = Form4.TextBox2.Text  '上电点
                    Num = Num * 10
                    CmdBuffer(11) = Math.Round(Num) \ 256
                    CmdBuffer(12) = Math.Round(Num) And 255

                    Num = Form4.TextBox12.Text  '电流量程
                    Num = Num * 10
                    CmdBuffer(13) = Math.Round(Num) \ 256
                    CmdBuffer(14) = Math.Round(Num) And 255

                    Num = Form4.TextBox15.Text  '电流修正值
                    Num = Num * 10
                    CmdBuffer(15) = Math.Round(Num) \ 256
                    CmdBuffer(16) = Math.Round(Num) And 255

                    Num = Form4.TextBox11.Text  '温度量程
                    Num = Num * 10
                    CmdBuffer(17) = Math.Round(Num) \ 256
                    CmdBuffer(18) = Math.Round(Num) And 255

                    Num = Form4.TextBox14.Text  '分辨率
                    ' Rounded and integer-divided by 25: 1000 sends 40, and so does 1010.
                    Num = Math.Round(Num) \ 25
                    CmdBuffer(19) = Math.Round(Num) \ 256
                    CmdBuffer(20) = Math.Round(Num) And 255

                    Num = Form4.TextBox21.Text  '最大值
                    Num = Math.Round(Num) \ 25
                    CmdBuffer(21) = Math.Round(Num) \ 256
                    CmdBuffer(22) = Math.Round(Num) And 255

                    Num = Form4.TextBox10.Text  '上电点
                    Num = Math.Round(Num) \ 25
                    CmdBuffer(23) = Math.Round(Num) \ 256
                    CmdBuffer(24) = Math.Round(Num) And 255

                    Num = Form4.TextBox13.Text  '温度修正
                    ' Sent unscaled and only rounded, and Math.Round rounds halves to even, so 2.5
                    ' sends 2 and 3.5 sends 4.
                    CmdBuffer(25) = Math.Round(Num) \ 256
                    CmdBuffer(26) = Math.Round(Num) And 255

                    CmdBuffer(27) = 0  '温度类型
                    ' The combo index goes straight into the byte. With nothing selected the index
                    ' is -1, the conversion fails and the Catch runs.
                    CmdBuffer(28) = Form4.ComboBox1.SelectedIndex  '温度类型

                    Num = Form4.TextBox9.Text  '//控制量
                    Num = Math.Round(Num) \ 25
                    CmdBuffer(29) = Math.Round(Num) \ 256
                    CmdBuffer(30) = Math.Round(Num) And 255
                    CmdBuffer(31) = 0 '温控板类型
                    ' The check box becomes a 0 or 1 flag in the last data byte.
                    If Form4.CheckBox1.Checked = True Then
                        CmdBuffer(32) = 1
                    Else
                        CmdBuffer(32) = 0
                    End If
                    ' Bytes 0 to 32 are covered, giving a 35-byte frame.
                    crc16(CmdBuffer, 32)
                    CmdBuffer(33) = HiByte
                    CmdBuffer(34) = LoByte
                    CmdLenth = 8
                    SerialPort1.ReceivedBytesThreshold = 8
                    SerialPort1.Write(CmdBuffer, 0, 35)


                ElseIf (myaddress = &H9200) Then
                    CmdBuffer(0) = ID '地址
                    CmdBuffer(1) = buscmd '命令
                    CmdBuffer(2) = TempH '寄存器起始地址高位
                    CmdBuffer(3) = Templ '寄存器起始地址低位
                    CmdBuffer(4) = 0 '寄存器长度高字节
                    CmdBuffer(5) = mylength '寄存器长度低字节
                    CmdBuffer(6) = mylength * 2 '字节

                    Num = Form5.TextBox33.Text  '最大值
                    Num = Num * 10
                    ' Each Form5 value is sent in tenths plus an offset of 400, so -40.0 encodes
                    ' as 0 and 2.5 as 425, sent as 1 and 169. The upper limit is 6513.5 before the
                    ' high byte overflows.
                    Num = Num + 400
                    CmdBuffer(7) = Math.Round(Num) \ 256
                    CmdBuffer(8) = Math.Round(Num) And 255

                    Num = Form5.TextBox4.Text  '上电点
                    Num = Num * 10
                    Num = Num + 400
                    CmdBuffer(9) = Math.Round(Num) \ 256
                    CmdBuffer(10) = Math.Round(Num) And 255

                    Num = Form5.TextBox31.Text  '分辨率
                    Num = Num * 10
                    Num = Num + 400
                    CmdBuffer(11) = Math.Round(Num) \ 256
                    CmdBuffer(12) = Math.Round(Num) And 255

                    Num = Form5.TextBox29.Text  '开度修正
                    Num = Num * 10
                    Num = Num + 400
                    CmdBuffer(13) = Math.Round(Num) \ 256
                    CmdBuffer(14) = Math.Round(Num) And 255

                    '//开度
                    Num = Form5.TextBox2.Text  '精度
                    Num = Num * 10
                    Num = Num + 400
                    CmdBuffer(15) = Math.Round(Num) \ 256
                    CmdBuffer(16) = Math.Round(Num) And 255

                    Num = Form5.TextBox27.Text  '最大值
                    Num = Num * 10
                    Num = Num + 400
                    CmdBuffer(17) = Math.Round(Num) \ 256
                    CmdBuffer(18) = Math.Round(Num) And 255

                    Num = Form5.TextBox32.Text  '上电点
                    Num = Num * 10
                    Num = Num + 400
                    CmdBuffer(19) = Math.Round(Num) \ 256
                    CmdBuffer(20) = Math.Round(Num) And 255

                    '//角度
                    Num = Form5.TextBox3.Text  '精度
                    Num = Num * 10
                    Num = Num + 400
                    CmdBuffer(21) = Math.Round(Num) \ 256
                    CmdBuffer(22) = Math.Round(Num) And 255

                    Num = Form5.TextBox30.Text  '最大值
                    Num = Num * 10
                    Num = Num + 400
                    CmdBuffer(23) = Math.Round(Num) \ 256
                    CmdBuffer(24) = Math.Round(Num) And 255

                    Num = Form5.TextBox28.Text  '上电点
                    Num = Num * 10
                    Num = Num + 400
                    CmdBuffer(25) = Math.Round(Num) \ 256
                    CmdBuffer(26) = Math.Round(Num) And 255

                    'ZBJD		RNME_SCALE(40)//系统流量	
                    Num = Form5.TextBox1.Text  '精度
                    Num = Num * 10
                    Num = Num + 400
                    CmdBuffer(27) = Math.Round(Num) \ 256
                    CmdBuffer(28) = Math.Round(Num) And 255

                    Num = Form5.TextBox26.Text  '最大值
                    Num = Num * 10
                    Num = Num + 400
                    CmdBuffer(29) = Math.Round(Num) \ 256
                    CmdBuffer(30) = Math.Round(Num) And 255

                    Num = Form5.TextBox7.Text  '上电点
                    Num = Num * 10
                    Num = Num + 400
                    CmdBuffer(31) = Math.Round(Num) \ 256
                    CmdBuffer(32) = Math.Round(Num) And 255

                    ' DTDC(50)//电池电流
                    Num = Form5.TextBox5.Text  '精度
                    Num = Num * 10
                    Num = Num + 400
                    CmdBuffer(33) = Math.Round(Num) \ 256
                    CmdBuffer(34) = Math.Round(Num) And 255

                    Num = Form5.TextBox6.Text  '最大值
                    Num = Num * 10
                    Num = Num + 400
                    CmdBuffer(35) = Math.Round(Num) \ 256
                    CmdBuffer(36) = Math.Round(Num) And 255

                    Num = Form5.TextBox10.Text  '上电点
                    Num = Num * 10
                    Num = Num + 400
                    CmdBuffer(37) = Math.Round(Num) \ 256
                    CmdBuffer(38) = Math.Round(Num) And 255

                    'ZYSS(30)//制动开关电流
                    Num = Form5.TextBox8.Text  '电流
                    Num = Num * 10
                    Num = Num + 400
                    CmdBuffer(39) = Math.Round(Num) \ 256
                    CmdBuffer(40) = Math.Round(Num) And 255

                    '水电阻
                    'SDZ(110)//实际水压
                    CmdBuffer(41) = 0

                    If Form5.CheckBox1.Checked = True Then
                        CmdBuffer(42) = 1
                    Else
                        CmdBuffer(42) = 0
                    End If
                    ' Bytes 0 to 42 are covered, giving a 45-byte frame.
                    crc16(CmdBuffer, 42)
                    CmdBuffer(43) = HiByte
                    CmdBuffer(44) = LoByte
                    CmdLenth = 8
                    SerialPort1.ReceivedBytesThreshold = 8
                    SerialPort1.Write(CmdBuffer, 0, 45)

                ElseIf (myaddress = &H9300) Then
                    CmdBuffer(0) = ID '地址
                    CmdBuffer(1) = buscmd '命令
                    CmdBuffer(2) = TempH '寄存器起始地址高位
                    CmdBuffer(3) = Templ '寄存器起始地址低位
                    CmdBuffer(4) = 0 '寄存器长度高字节
                    CmdBuffer(5) = mylength '寄存器长度低字节
                    CmdBuffer(6) = mylength * 2 '字节

                    ' The combo index picks a fixed value. If no index matches, Num keeps what it
                    ' already holds, which is 0 at its first use in this call.
                    If (Form6.ComboBox1.SelectedIndex = 0) Then
                        Num = 125
                    ElseIf (Form6.ComboBox1.SelectedIndex = 1) Then
                        Num = 250
                    ElseIf (Form6.ComboBox1.SelectedIndex = 2) Then
                        Num = 400
                    ElseIf (Form6.ComboBox1.SelectedIndex = 3) Then
                        Num = 500
                    ElseIf (Form6.ComboBox1.SelectedIndex = 4) Then
                        Num = 666
                    ElseIf (Form6.ComboBox1.SelectedIndex = 5) Then
                        Num = 800
                    ElseIf (Form6.ComboBox1.SelectedIndex = 6) Then
                        Num = 1000
                    End If
                    ' 1000 is sent as 3 and 232.
                    CmdBuffer(7) = Math.Round(Num) \ 256
                    CmdBuffer(8) = Math.Round(Num) And 255

                    ' If no index matches, Num keeps the value chosen from ComboBox1 above. Index
                    ' 4 sends 57600 as 225 and 0; index 5 sends 11520.
                    If (Form6.ComboBox2.SelectedIndex = 0) Then
                        Num = 4800
                    ElseIf (Form6.ComboBox2.SelectedIndex = 1) Then
                        Num = 9600
                    ElseIf (Form6.ComboBox2.SelectedIndex = 2) Then
                        Num = 19200
                    ElseIf (Form6.ComboBox2.SelectedIndex = 3) Then
                        Num = 38400
                    ElseIf (Form6.ComboBox2.SelectedIndex = 4) Then
                        Num = 57600
                    ElseIf (Form6.ComboBox2.SelectedIndex = 5) Then
                        Num = 11520
                    End If
                    CmdBuffer(9) = Math.Round(Num) \ 256
                    CmdBuffer(10) = Math.Round(Num) And 255


                    ' These two values are sent as plain integers after rounding, with no scaling.
                    Num = Form6.TextBox23.Text
                    CmdBuffer(11) = Math.Round(Num) \ 256
                    CmdBuffer(12) = Math.Round(Num) And 255

                    Num = Form6.TextBox25.Text
                    CmdBuffer(13) = Math.Round(Num) \ 256
                    CmdBuffer(14) = Math.Round(Num) And 255

                    Dim Datatemp As Single
                    Datatemp = Form6.TextBox22.Text
                    ' A 32-bit value split across two registers, high word first: 70.0 becomes
                    ' 70000, sent as 0 and 1, then 17 and 112 for the low word 4464.
                    Datatemp = Datatemp * 1000
                    Num = Datatemp \ 65536
                    CmdBuffer(15) = Math.Round(Num) \ 256
                    CmdBuffer(16) = Math.Round(Num) And 255

                    ' The And converts Datatemp to an integer before masking, so only the low 16
                    ' bits remain for bytes 17 and 18.
                    Num = Datatemp And &HFFFF
                    CmdBuffer(17) = Math.Round(Num) \ 256
                    CmdBuffer(18) = Math.Round(Num) And 255
                    '滞回
                    'ZHYA(120)				
                    Datatemp = Form6.TextBox3.Text
                    ' Scaled by 2^20 and split the same way: 0.5 becomes 524288, giving high word
                    ' 8 and low word 0.
                    Datatemp = Datatemp * 1048576
                    Num = Datatemp \ 65536
                    CmdBuffer(19) = Math.Round(Num) \ 256
                    CmdBuffer(20) = Math.Round(Num) And 255

                    Num = Datatemp And &HFFFF
                    CmdBuffer(21) = Math.Round(Num) \ 256
                    CmdBuffer(22) = Math.Round(Num) And 255

                    'ZHYB(130)			
                    Datatemp = Form6.TextBox1.Text
                    Datatemp = Datatemp * 1048576
                    Num = Datatemp \ 65536
                    CmdBuffer(23) = Math.Round(Num) \ 256
                    CmdBuffer(24) = Math.Round(Num) And 255

                    Num = Datatemp And &HFFFF
                    CmdBuffer(25) = Math.Round(Num) \ 256
                    CmdBuffer(26) = Math.Round(Num) And 255


                    'ZHYC(140)			
                    Datatemp = Form6.TextBox2.Text
                    Datatemp = Datatemp * 1048576
                    Num = Datatemp \ 65536
                    CmdBuffer(27) = Math.Round(Num) \ 256
                    CmdBuffer(28) = Math.Round(Num) And 255

                    Num = Datatemp And &HFFFF
                    CmdBuffer(29) = Math.Round(Num) \ 256
                    CmdBuffer(30) = Math.Round(Num) And 255

                    '/*第四路阈值*/	
                    'ZHYD(150)	（0 ～ 1860）	
                    Num = Form6.TextBox36.Text
                    ' This threshold is a single rounded register, unlike the two-register values
                    ' around it.
                    CmdBuffer(31) = Math.Round(Num) \ 256
                    CmdBuffer(32) = Math.Round(Num) And 255

                    '滞回
                    Datatemp = Form6.TextBox4.Text
                    ' Same 2^20 scaling and high-word-first split as the values above.
                    Datatemp = Datatemp * 1048576
                    Num = Datatemp \ 65536
                    CmdBuffer(33) = Math.Round(Num) \ 256
                    CmdBuffer(34) = Math.Round(Num) And 255

                    Num = Datatemp And &HFFFF
                    CmdBuffer(35) = Math.Round(Num) \ 256
                    CmdBuffer(36) = Math.Round(Num) And 255

                    ' Bytes 0 to 36 are covered, giving a 39-byte frame.
                    crc16(CmdBuffer, 36)

                    CmdBuffer(37) = HiByte
                    CmdBuffer(38) = LoByte
                    CmdLenth = 8
                    SerialPort1.ReceivedBytesThreshold = 8
                    SerialPort1.Write(CmdBuffer, 0, 39)

                End If
            ElseIf buscmd = 2 Then '0x02对FLASH的备份
                CmdBuffer(0) = ID '地址
                CmdBuffer(1) = buscmd '命令
                CmdBuffer(2) = TempH '寄存器起始地址高位
                CmdBuffer(3) = Templ '寄存器起始地址低位
                CmdBuffer(4) = 0 '寄存器长度高字节
                CmdBuffer(5) = mylength '寄存器长度低字节
                CmdBuffer(6) = mylength * 2 '字节

                ' The address bytes are rejoined and multiplied by 128, so the address acts as a
                ' 128-byte block number: address 3 gives JiaAddr 384.
                JiaAddr = TempH
                JiaAddr = JiaAddr * 256
                JiaAddr = JiaAddr + Templ '加上命令的起始地址
                JiaAddr = JiaAddr * 128
                ' Copies flashback(JiaAddr) through flashback(JiaAddr + 127) into bytes 7 to 134.
                ' For address 3 that is elements 384 to 511, so flashback must reach JiaAddr +
                ' 127.
                For I = 0 To 127
                    CmdBuffer(I + 7) = flashback(I + JiaAddr)
                Next I
                ' The 128 data bytes are sent whatever mylength is. Bytes 0 to 134 are checksummed
                ' and the frame is 137 bytes.
                crc16(CmdBuffer, 134)
                CmdBuffer(135) = HiByte
                CmdBuffer(136) = LoByte
                ' CmdLenth follows the register count, but the threshold here stays at 8.
                CmdLenth = 5 + CmdBuffer(5) * 2 '返回帧长度，统一
                SerialPort1.ReceivedBytesThreshold = 8
                SerialPort1.Write(CmdBuffer, 0, 137)

            ElseIf (buscmd = 3) Or (buscmd = 4) Or (buscmd = 5) Or buscmd = 7 Then
                ' For address &H9303 the first byte is 0 rather than ID; every other address uses
                ' ID.
                If (myaddress = &H9303) Then
                    CmdBuffer(0) = 0 '温控板类型
                Else
                    CmdBuffer(0) = ID '温控板ID
                End If
                CmdBuffer(1) = buscmd '命令
                CmdBuffer(2) = TempH '寄存器起始地址高位
                CmdBuffer(3) = Templ '寄存器起始地址低位
                CmdBuffer(4) = 0 '寄存器长度高字节
                CmdBuffer(5) = mylength '寄存器长度低字节
                ' These frames are only the 6-byte header plus checksum, with no byte count and no
                ' data.
                crc16(CmdBuffer, 5)
                CmdBuffer(6) = HiByte
                CmdBuffer(7) = LoByte
                ' Expected reply length is 5 plus 2 per register: mylength 10 gives 25, and the
                ' port raises DataReceived once that many bytes are buffered.
                CmdLenth = 5 + CmdBuffer(5) * 2
                SerialPort1.ReceivedBytesThreshold = CmdLenth
                SerialPort1.Write(CmdBuffer, 0, 8)
            ElseIf (buscmd = 6) Then
                CmdBuffer(0) = ID '温控板ID
                CmdBuffer(1) = buscmd '命令
                CmdBuffer(2) = TempH '寄存器起始地址高位
                CmdBuffer(3) = Templ '寄存器起始地址低位
                CmdBuffer(4) = 0 '寄存器长度高字节
                CmdBuffer(5) = mylength '寄存器长度低字节
                crc16(CmdBuffer, 5)
                CmdBuffer(6) = HiByte
                CmdBuffer(7) = LoByte
                ' Command 6 expects a fixed 23-byte reply, whatever mylength is.
                CmdLenth = 23
                SerialPort1.ReceivedBytesThreshold = CmdLenth
                SerialPort1.Write(CmdBuffer, 0, 8)
            ElseIf (buscmd = 8) Or (buscmd = 9) Then '08,09指令，ID为0表示远程命令，1～255表示指定温控板中间站命令
                CmdBuffer(0) = ID '温控板ID
                CmdBuffer(1) = buscmd '命令
                CmdBuffer(2) = TempH '寄存器起始地址高位
                CmdBuffer(3) = Templ '寄存器起始地址低位
                CmdBuffer(4) = 0 '寄存器长度高字节
                CmdBuffer(5) = mylength '寄存器长度低字节
                crc16(CmdBuffer, 5)
                CmdBuffer(6) = HiByte
                CmdBuffer(7) = LoByte
                ' Same reply-length rule as commands 3, 4, 5 and 7.
                CmdLenth = 5 + CmdBuffer(5) * 2
                SerialPort1.ReceivedBytesThreshold = CmdLenth
                SerialPort1.Write(CmdBuffer, 0, 8)
            End If
        Catch ex As Exception
            ' Any failure in the Try arrives here, including bad field text, byte overflow and a
            ' closed port. When it happens before Write, no frame is sent.
            If Chinese = False Then
                MsgBox("The serial port is not opened or the serial port is abnormal！", MsgBoxStyle.Information, "Error！")

            Else
                MsgBox("串口未开启或者不Normal！", MsgBoxStyle.Information, "错误！")

            End If

        End Try


    End Sub
End Class
