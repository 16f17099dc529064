Imports System.IO.Ports.SerialPort
Imports System.Windows.Forms.Form
Imports System.Math
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Partial Public Class Form1

    ''' <summary>
    ''' Holds the BytesToRead count read once at the start of each tick. The size checks compare
    ''' this copy, not a fresh count, so bytes that arrive while the tick runs wait for the next
    ''' tick.
    ''' </summary>
    Dim bytlen As Integer
    ''' <summary>
    ''' Receive buffer with indices 0 to 260, so it holds at most 261 bytes. Each accepted frame is
    ''' read into it from index 0. The measurement parse reads no further than index 88 and the
    ''' alarm parse no further than index 24, apart from the two CRC bytes at the end of the frame.
    ''' </summary>
    Dim recBuf(260) As Byte
    ''' <summary>
    ''' Set to 1 only by a frame that passed the address, command and CRC checks, and cleared by the
    ''' display step later in the same tick. In normal flow it never carries over from one tick to
    ''' the next.
    ''' </summary>
    Dim Flag_recok As Byte
    ''' <summary>
    ''' Decoded measurement block in V, A, ℃ and Ah as shown; the alarm words stay raw bit maps.
    ''' </summary>
    Dim BVReal, BI_RealV, BI_Realg, CAPREAL As Single
    ''' <summary>
    ''' Raw 16-bit words kept as unsigned Integers in 0 to 65535, so the bit 15 sign test on the
    ''' current and the assembly of the 32-bit capacity work on whole values. The display step
    ''' reuses BI_Real and overwrites it with the current's magnitude.
    ''' </summary>
    Dim BI_Real, CAPREALH, CAPREALL As Integer
    ''' <summary>
    ''' Thirty elements, indices 0 to 29. Cell N is at index N - 1 and holds volts after the divide
    ''' by 1000.
    ''' </summary>
    Dim CellVoltage(29) As Single
    ''' <summary>
    ''' Degrees after the offset of 400 is removed and the result divided by 10. TempPCB is shown in
    ''' TextBox20 and logged as MOS温度. The display step may replace a negative value with its
    ''' magnitude, but only after the grid row has been written from the signed value.
    ''' </summary>
    Dim TempPCB, TempCell1, TempCell2, TempCell3, TempCell4, TempCell5, TempCell6 As Single
    ''' <summary>
    ''' Cellmax and Cellmin are in volts and DeltaCell in millivolts. MaxTemp, MinTemp and DeltaTemp
    ''' are set only in the display step and cover TempCell1 to TempCell3.
    ''' </summary>
    Dim Cellmax, Cellmin, DeltaCell, MaxTemp, MinTemp, DeltaTemp As Single
    ''' <summary>
    ''' Cellmaxnum and Cellminnum are 1-based cell numbers used by both the grid and the box
    ''' colouring. Cell_Num counts the readings above 1 in the latest measurement reply.
    ''' </summary>
    Dim Cellmaxnum, Cellminnum, Cell_Num As Integer
    ''' <summary>
    ''' Per-cell bitmaps from the alarm reply, each in 0 to 65535. The words without A drive the red
    ''' protect level and the A words drive the orange alarm level.
    ''' </summary>
    Dim OV_CELL, OV_CELL2, UV_CELL, UV_CELL2, OV_CELLA, OV_CELLA2, UV_CELLA, UV_CELLA2 As Integer
    ''' <summary>
    ''' Raw status words from the alarm reply. ALARM1 and ALARM2 pack their bits mostly in
    ''' alarm/protect pairs, and bits 0 and 1 of STATE drive the two connection boxes.
    ''' </summary>
    Dim ALARM1, ALARM2, STATE As Integer

    ''' <summary>
    ''' Runs on each Timer1 tick on the UI thread and drives the whole poll cycle. A reply is read
    ''' only when exactly one frame's worth of bytes is waiting. After the address, command byte and
    ''' CRC are checked, the reply is decoded as the measurement block or the alarm block according
    ''' to cycle, which flips on each accepted reply. Each measurement reply also adds one row to
    ''' Form9's grid, and the grid is exported to a CSV file once it holds 32000 rows. The next
    ''' request is then always sent, and the on-screen boxes are refreshed from the decoded fields
    ''' only if a frame was accepted in this tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' tmpi is the 0-based cell index in both loops over the 30 cells. tmpj is twice tmpi, the
        ' offset of that cell's word from byte 9.
        Dim tmpi, tmpj As Integer
        ' Holds the formatted timestamp written to the 时间 column of the new grid row.
        Dim tempstrings As String
        ' Declared at method level but created only inside the export branch, where it spans the
        ' data area below the header row.
        Dim xlRange As Range
        ' The Try covers the read, the parse, the logging, the export, the send and the display. A
        ' failure in any of them ends in the Catch, which stops polling.
        Try
            bytlen = SerialPort1.BytesToRead       '读串口的数据长度
            ' The bar alternates between 0 and the byte count as a sign that polling is active.
            ' The count must stay within the bar's Minimum and Maximum. A value outside that range
            ' raises ArgumentOutOfRangeException, which the Catch turns into a stopped timer.
            If (ProgressBar1.Value = 0) Then ProgressBar1.Value = bytlen Else ProgressBar1.Value = 0
            ' The count is written to Textfault on every tick through VB's implicit Integer to
            ' String conversion, so the box shows 0 whenever nothing is waiting.
            Textfault.Text = bytlen
            ' More bytes than one frame cannot be split safely into frames, so the whole buffer is
            ' dropped to resynchronise. Fewer bytes are left in the buffer until a later tick
            ' completes the frame.
            If bytlen > CmdLenth Then SerialPort1.DiscardInBuffer()
            ' Only an exact frame length is parsed. A reply that arrives in parts is read once
            ' BytesToRead reaches CmdLenth, and only if nothing extra arrived with it.
            If bytlen = CmdLenth Then                     '数据字符总个数，根据返回的实际情况而定
                ' Cleared before the read. It is not used again in this tick and is taken afresh
                ' from BytesToRead at the start of the next one.
                bytlen = 0
                ' The check above found exactly CmdLenth bytes waiting, so this read asks for all
                ' of them. Anything that arrived after the check stays in the port for a later
                ' tick.
                SerialPort1.Read(recBuf, 0, CmdLenth)                   '把串口的数据读到数组中，从数组的第0个元素开始读
                ' Byte 0 must equal ID, the address accepted from TextBox86 in 1 to 254, and byte
                ' 1 must equal buscmd. A frame that fails either test has already been taken out
                ' of the port, so it is dropped, cycle is unchanged and the same block is
                ' requested again below. Byte 2 is not checked.
                If (recBuf(0) = ID And recBuf(1) = buscmd) Then
                    ' crc16 leaves its result in HiByte and LoByte. They are compared with the
                    ' last two bytes of the frame, high byte first.
                    crc16(recBuf, CmdLenth - 3)  'HiByte,LoByte
                    ' crc16 treats its second argument as the last index, so the CRC runs over
                    ' bytes 0 to CmdLenth - 3, which is everything before the two CRC bytes. On a
                    ' mismatch nothing is decoded, Flag_recok stays 0 and the request below
                    ' repeats the same block.
                    If (recBuf(CmdLenth - 2) = HiByte And recBuf(CmdLenth - 1) = LoByte) Then      'crc
                        ' Set only after the address, command and CRC all match. It is the only
                        ' thing that lets the display code below run, and it is cleared there
                        ' after one use.
                        Flag_recok = 1
                        ' The block a frame holds is judged only by cycle, never by any byte in
                        ' the frame. Both kinds of reply pass the same address and command checks,
                        ' so the alternation holds only while each reply answers the request sent
                        ' at the end of the previous tick.
                        If (cycle = 0) Then
                            ' Every field is a big-endian 16-bit word starting at byte 3. For
                            ' example, bytes 1 and 244 give 500, which divided by 10 is 50.0.
                            BVReal = recBuf(3) * 256
                            BVReal = BVReal + recBuf(4)
                            BVReal = BVReal / 10        '总压
                            ' The raw current word, 0 to 65535, is kept unsigned here. Its sign is
                            ' applied only after the other grid columns for this row are filled.
                            BI_Real = recBuf(5) * 256
                            BI_Real = BI_Real + recBuf(6)
                            ' SOC is used as received, with no scaling.
                            SOC = recBuf(7) * 256
                            ' For example, bytes 0 and 85 give SOC 85. The display shows it with
                            ' no decimals, and the grid stores it as an Integer.
                            SOC = SOC + recBuf(8)
                            ' There are 30 cells in bytes 9 to 68, two per cell, in thousandths.
                            ' For example, bytes 12 and 228 give 3300, which is 3.300.
                            For tmpi = 0 To 29
                                ' For example, cell 30 has tmpi 29 and tmpj 58, so its word is
                                ' bytes 67 and 68, the last pair of the cell block.
                                tmpj = tmpi * 2
                                ' The high byte times the Integer literal 256 is computed as an
                                ' Integer, so it cannot overflow a Byte. The result is then stored
                                ' in the Single element.
                                CellVoltage(tmpi) = recBuf(9 + tmpj) * 256
                                CellVoltage(tmpi) = CellVoltage(tmpi) + recBuf(10 + tmpj)
                                ' The division gives volts. Readings of 1 or below are later
                                ' treated as absent cells when the minimum and the cell count are
                                ' found.
                                CellVoltage(tmpi) = CellVoltage(tmpi) / 1000                  '单体电压
                            Next
                            ' Temperatures are stored in tenths with an offset of 400. For
                            ' example, raw 650 gives (650 - 400) / 10 = 25.0, and raw 350 gives
                            ' -5.0. Bytes 69 and 70 are not read.
                            TempPCB = recBuf(71) * 256                               '温度
                            ' Each temperature word lies two bytes after the previous one: TempPCB
                            ' is bytes 71 and 72, TempCell1 is 73 and 74, and so on up to
                            ' TempCell6 at 83 and 84.
                            TempPCB = TempPCB + recBuf(72)
                            ' The offset is removed before the scaling, so raw 400 gives exactly
                            ' 0.0 and anything below 400 gives a negative temperature.
                            TempPCB = TempPCB - 400
                            TempPCB = TempPCB / 10
                            ' TempCell1 to TempCell3 also feed the on-screen temperature spread.
                            ' All six cell sensors go to the grid.
                            TempCell1 = recBuf(73) * 256                               '温度
                            TempCell1 = TempCell1 + recBuf(74)
                            TempCell1 = TempCell1 - 400
                            TempCell1 = TempCell1 / 10
                            TempCell2 = recBuf(75) * 256                               '温度
                            TempCell2 = TempCell2 + recBuf(76)
                            TempCell2 = TempCell2 - 400
                            TempCell2 = TempCell2 / 10
                            TempCell3 = recBuf(77) * 256                               '温度
                            TempCell3 = TempCell3 + recBuf(78)
                            TempCell3 = TempCell3 - 400
                            TempCell3 = TempCell3 / 10
                            TempCell4 = recBuf(79) * 256                               '温度
                            TempCell4 = TempCell4 + recBuf(80)
                            TempCell4 = TempCell4 - 400
                            TempCell4 = TempCell4 / 10
                            TempCell5 = recBuf(81) * 256                               '温度
                            TempCell5 = TempCell5 + recBuf(82)
                            TempCell5 = TempCell5 - 400
                            TempCell5 = TempCell5 / 10
                            TempCell6 = recBuf(83) * 256                               '温度
                            TempCell6 = TempCell6 + recBuf(84)
                            TempCell6 = TempCell6 - 400
                            TempCell6 = TempCell6 / 10
                            ' Capacity is a 32-bit value split into a high and a low word, in
                            ' thousandths. For example, high 1 and low 34464 give 65536 + 34464 =
                            ' 100000, which is 100.000.
                            CAPREALH = recBuf(85) * 256
                            CAPREALH = CAPREALH + recBuf(86)
                            CAPREALL = recBuf(87) * 256
                            CAPREALL = CAPREALL + recBuf(88)
                            CAPREAL = CAPREALH * 65536
                            CAPREAL = CAPREAL + CAPREALL
                            ' Dividing by 1000 gives the value logged in 容量 and shown with three
                            ' decimals in TextBox58.
                            CAPREAL = CAPREAL / 1000
                            ' Set before logging, so the request sent below asks for the alarm
                            ' block.
                            cycle = 1
                            ' IndexofReal is 1-based, and row IndexofReal - 1 must be the row just
                            ' added. Every Rows.Clear must therefore set IndexofReal back to 1, as
                            ' the clear and the export below both do.
                            Form9.DataGridView1.Rows.Add(IndexofReal.ToString())
                            ' Timestamps use 24-hour time to the second.
                            tempstrings = Format(DateTime.Now, "yyyy-MM-dd HH:mm:ss")
                            ' These strings are grid column names, not header texts. A name
                            ' missing from Form9's grid throws, and the Catch then stops polling.
                            Form9.DataGridView1.Item("时间", IndexofReal - 1).Value = tempstrings
                            ' The cells receive the numeric Single, not text. The grid therefore
                            ' formats them by its own defaults, while the on-screen boxes use
                            ' fixed decimals.
                            Form9.DataGridView1.Item("总电压", IndexofReal - 1).Value = BVReal
                            ' SOC is an Integer, so this column holds whole numbers only.
                            Form9.DataGridView1.Item("SOC", IndexofReal - 1).Value = SOC
                            Form9.DataGridView1.Item("容量", IndexofReal - 1).Value = CAPREAL
                            ' The scan starts from cell 1 for both extremes, and cell numbers are
                            ' stored 1-based to match the "单体N" columns and the box colouring.
                            ' Strict comparisons mean that on a tie the lowest-numbered cell keeps
                            ' the mark.
                            Cellmax = CellVoltage(0)
                            Cellmin = CellVoltage(0)
                            Cellmaxnum = 1
                            Cellminnum = 1
                            ' Cell_Num restarts at 0 for each measurement reply, so it counts only
                            ' this reply's cells.
                            Cell_Num = 0
                            ' The loop visits all 30 indices, including index 0. Comparing cell 1
                            ' with its own starting value changes nothing.
                            For tmpi = 0 To 29
                                ' In a single-line If, every statement after Then, including the
                                ' one after the colon, runs only when the condition holds, so the
                                ' cell number changes together with the value. For example,
                                ' readings 3.30, 3.35, 3.35 give Cellmax 3.35 at cell 2.
                                If (Cellmax < CellVoltage(tmpi)) Then Cellmax = CellVoltage(tmpi) : Cellmaxnum = tmpi + 1
                                ' A reading of 1 or below counts as an absent cell. Such a reading
                                ' is left out of the cell count and cannot become the new minimum,
                                ' although it can still hold the maximum's starting value.
                                If ((Cellmin > CellVoltage(tmpi)) And (CellVoltage(tmpi) > 1)) Then Cellmin = CellVoltage(tmpi) : Cellminnum = tmpi + 1
                                ' For example, readings 3.30, 0.00, 3.25 give Cellmin 3.25 at cell
                                ' 3 and Cell_Num 2. If cell 1 itself reads 1 or below, Cellmin
                                ' starts at that reading and no later reading can pass the test,
                                ' so cell 1 stays the minimum.
                                If (CellVoltage(tmpi) > 1) Then Cell_Num = Cell_Num + 1
                            Next tmpi
                            ' The spread is shown in millivolts. For example, 3.350 - 3.300 =
                            ' 0.050, which gives 50.
                            DeltaCell = (Cellmax - Cellmin) * 1000
                            ' The extremes and cell numbers written here are the same ones the
                            ' display step uses to colour the boxes red and blue.
                            Form9.DataGridView1.Item("最高电压", IndexofReal - 1).Value = Cellmax
                            Form9.DataGridView1.Item("最高电压串数", IndexofReal - 1).Value = Cellmaxnum
                            Form9.DataGridView1.Item("最低电压", IndexofReal - 1).Value = Cellmin
                            Form9.DataGridView1.Item("最低电压串数", IndexofReal - 1).Value = Cellminnum
                            ' Each voltage column is addressed by name, so these writes still find
                            ' the right column if the columns are reordered in Form1_Load.
                            Form9.DataGridView1.Item("单体1电压", IndexofReal - 1).Value = CellVoltage(0)
                            Form9.DataGridView1.Item("单体2电压", IndexofReal - 1).Value = CellVoltage(1)
                            Form9.DataGridView1.Item("单体3电压", IndexofReal - 1).Value = CellVoltage(2)
                            Form9.DataGridView1.Item("单体4电压", IndexofReal - 1).Value = CellVoltage(3)
                            Form9.DataGridView1.Item("单体5电压", IndexofReal - 1).Value = CellVoltage(4)
                            Form9.DataGridView1.Item("单体6电压", IndexofReal - 1).Value = CellVoltage(5)
                            Form9.DataGridView1.Item("单体7电压", IndexofReal - 1).Value = CellVoltage(6)
                            Form9.DataGridView1.Item("单体8电压", IndexofReal - 1).Value = CellVoltage(7)
                            Form9.DataGridView1.Item("单体9电压", IndexofReal - 1).Value = CellVoltage(8)
                            Form9.DataGridView1.Item("单体10电压", IndexofReal - 1).Value = CellVoltage(9)
                            Form9.DataGridView1.Item("单体11电压", IndexofReal - 1).Value = CellVoltage(10)
                            Form9.DataGridView1.Item("单体12电压", IndexofReal - 1).Value = CellVoltage(11)
                            Form9.DataGridView1.Item("单体13电压", IndexofReal - 1).Value = CellVoltage(12)
                            Form9.DataGridView1.Item("单体14电压", IndexofReal - 1).Value = CellVoltage(13)
                            Form9.DataGridView1.Item("单体15电压", IndexofReal - 1).Value = CellVoltage(14)
                            Form9.DataGridView1.Item("单体16电压", IndexofReal - 1).Value = CellVoltage(15)
                            Form9.DataGridView1.Item("单体17电压", IndexofReal - 1).Value = CellVoltage(16)
                            Form9.DataGridView1.Item("单体18电压", IndexofReal - 1).Value = CellVoltage(17)
                            Form9.DataGridView1.Item("单体19电压", IndexofReal - 1).Value = CellVoltage(18)
                            Form9.DataGridView1.Item("单体20电压", IndexofReal - 1).Value = CellVoltage(19)
                            Form9.DataGridView1.Item("单体21电压", IndexofReal - 1).Value = CellVoltage(20)
                            Form9.DataGridView1.Item("单体22电压", IndexofReal - 1).Value = CellVoltage(21)
                            Form9.DataGridView1.Item("单体23电压", IndexofReal - 1).Value = CellVoltage(22)
                            Form9.DataGridView1.Item("单体24电压", IndexofReal - 1).Value = CellVoltage(23)
                            Form9.DataGridView1.Item("单体25电压", IndexofReal - 1).Value = CellVoltage(24)
                            Form9.DataGridView1.Item("单体26电压", IndexofReal - 1).Value = CellVoltage(25)
                            Form9.DataGridView1.Item("单体27电压", IndexofReal - 1).Value = CellVoltage(26)
                            Form9.DataGridView1.Item("单体28电压", IndexofReal - 1).Value = CellVoltage(27)
                            Form9.DataGridView1.Item("单体29电压", IndexofReal - 1).Value = CellVoltage(28)
                            Form9.DataGridView1.Item("单体30电压", IndexofReal - 1).Value = CellVoltage(29)
                            ' The board sensor goes in MOS温度, and the six cell sensors follow into
                            ' 电池温度1 to 电池温度6.
                            Form9.DataGridView1.Item("MOS温度", IndexofReal - 1).Value = TempPCB
                            Form9.DataGridView1.Item("电池温度1", IndexofReal - 1).Value = TempCell1
                            Form9.DataGridView1.Item("电池温度2", IndexofReal - 1).Value = TempCell2
                            Form9.DataGridView1.Item("电池温度3", IndexofReal - 1).Value = TempCell3
                            Form9.DataGridView1.Item("电池温度4", IndexofReal - 1).Value = TempCell4
                            Form9.DataGridView1.Item("电池温度5", IndexofReal - 1).Value = TempCell5
                            Form9.DataGridView1.Item("电池温度6", IndexofReal - 1).Value = TempCell6
                            ' The current is a signed 16-bit value in two's complement. For
                            ' example, raw 65526 (&HFFF6) gives 65526 - 65536 = -10, which is
                            ' -1.0. Raw 25 gives 2.5.
                            If ((BI_Real And 32768) = 32768) Then
                                ' BI_RealV is a Single, so the subtraction and the divide by 10
                                ' give signed amps directly.
                                BI_RealV = BI_Real
                                BI_RealV = BI_RealV - 65536
                                BI_RealV = BI_RealV / 10
                            Else
                                ' With bit 15 clear, the raw word is already the positive value.
                                ' For example, raw 1200 gives 120.0.
                                BI_RealV = BI_Real
                                BI_RealV = BI_RealV / 10
                            End If
                            ' The grid stores the signed value, with no separate sign.
                            Form9.DataGridView1.Item("电流", IndexofReal - 1).Value = BI_RealV
                            ' Afterwards IndexofReal is the 1-based number of the next row, one
                            ' more than Rows.Count.
                            IndexofReal = IndexofReal + 1
                            ' The check comes after the increment, so a requested clear also
                            ' removes the row just written, and numbering restarts at 1.
                            If (flag_clear = 1) Then flag_clear = 0 : Form9.DataGridView1.Rows.Clear() : IndexofReal = 1
                            ' IndexofReal passes 32000 only once 32000 rows have been written. The
                            ' grid is exported and emptied in the same tick, so it never grows
                            ' beyond that.
                            If IndexofReal > 32000 Then
                                '写入数据到xls
                                Dim newFileName As String = System.Windows.Forms.Application.StartupPath & "\" & Format(Now(), "yyyyMMddHHmmss") & ".CSV"
                                Dim xlA As Microsoft.Office.Interop.Excel.Application
                                ' CreateObject starts Excel through COM late binding by its
                                ' ProgID. If Excel cannot be created, the exception reaches the
                                ' Catch, polling stops and the grid keeps all its rows.
                                xlA = CreateObject("Excel.Application")   '创建Excel对象
                                Dim xlBook As Microsoft.Office.Interop.Excel.Workbook
                                Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet
                                ' The new workbook supplies a blank sheet to fill.
                                xlBook = xlA.Workbooks.Add
                                ' Excel's Worksheets collection is 1-based, so index 1 is the
                                ' first sheet of the new workbook.
                                xlSheet = xlBook.Worksheets(1)
                                xlSheet.Columns.AutoFit()
                                xlSheet.Name = "电池实时数据记录"
                                Dim rownum As Integer
                                Dim colnum As Integer
                                Dim j As Integer
                                Dim k As Integer
                                Dim col As Integer
                                ' colnum is the grid's column count, 47 as built in Form1_Load,
                                ' and it bounds the header loop below.
                                rownum = Form9.DataGridView1.Rows.Count
                                colnum = Form9.DataGridView1.Columns.Count
                                ' Headers go in row 1, so data starts at row 2.
                                For j = 0 To colnum - 1
                                    ' Excel cells are 1-based and the grid's columns 0-based, so
                                    ' grid column j lands in sheet column j + 1. HeaderText is the
                                    ' text given when the column was added, which Form1_Load sets
                                    ' equal to the name.
                                    xlSheet.Cells(1, j + 1) = Form9.DataGridView1.Columns(j).HeaderText
                                    ' Font.Size is in points.
                                    xlSheet.Cells(1, j + 1).Font.Size = 12
                                    ' FontStyle takes a style name string; here it is the Chinese
                                    ' name for bold.
                                    xlSheet.Cells(1, j + 1).Font.FontStyle = "加粗"
                                    xlSheet.Cells(1, j + 1).HorizontalAlignment = 1
                                Next
                                ' Widths are set by column letter here. Letters A to Z cover the
                                ' first 26 grid columns.
                                xlSheet.Columns("E:E").ColumnWidth = 5
                                xlSheet.Columns("D:D").ColumnWidth = 10
                                xlSheet.Columns("C:C").ColumnWidth = 10
                                xlSheet.Columns("B:B").ColumnWidth = 15
                                xlSheet.Columns("A:A").ColumnWidth = 5
                                xlSheet.Columns("F:F").ColumnWidth = 10
                                xlSheet.Columns("G:G").ColumnWidth = 10
                                xlSheet.Columns("H:H").ColumnWidth = 15
                                xlSheet.Columns("I:I").ColumnWidth = 10
                                xlSheet.Columns("J:J").ColumnWidth = 15
                                xlSheet.Columns("K:K").ColumnWidth = 10
                                xlSheet.Columns("L:L").ColumnWidth = 10
                                xlSheet.Columns("M:M").ColumnWidth = 10
                                xlSheet.Columns("N:N").ColumnWidth = 10
                                xlSheet.Columns("O:O").ColumnWidth = 10
                                xlSheet.Columns("P:P").ColumnWidth = 10
                                xlSheet.Columns("Q:Q").ColumnWidth = 10
                                xlSheet.Columns("R:R").ColumnWidth = 10
                                xlSheet.Columns("S:S").ColumnWidth = 10
                                xlSheet.Columns("T:T").ColumnWidth = 10
                                xlSheet.Columns("U:U").ColumnWidth = 10
                                xlSheet.Columns("V:V").ColumnWidth = 10
                                xlSheet.Columns("W:W").ColumnWidth = 10
                                xlSheet.Columns("X:X").ColumnWidth = 10
                                xlSheet.Columns("Y:Y").ColumnWidth = 10
                                xlSheet.Columns("Z:Z").ColumnWidth = 10
                                xlSheet.Columns("ZA:ZA").ColumnWidth = 10
                                xlSheet.Columns("ZB:ZB").ColumnWidth = 10
                                xlSheet.Columns("ZC:ZC").ColumnWidth = 10
                                xlSheet.Columns("ZD:ZD").ColumnWidth = 10
                                xlSheet.Columns("ZE:ZE").ColumnWidth = 10
                                xlSheet.Columns("ZF:ZF").ColumnWidth = 10
                                xlSheet.Columns("ZG:ZG").ColumnWidth = 10
                                xlSheet.Columns("ZH:ZH").ColumnWidth = 10
                                xlSheet.Columns("ZI:ZI").ColumnWidth = 10
                                xlSheet.Columns("ZJ:ZJ").ColumnWidth = 10
                                xlSheet.Columns("ZK:ZK").ColumnWidth = 10
                                xlSheet.Columns("ZL:ZL").ColumnWidth = 10
                                xlSheet.Columns("ZM:ZM").ColumnWidth = 10
                                xlSheet.Columns("ZN:ZN").ColumnWidth = 10
                                xlSheet.Columns("ZO:ZO").ColumnWidth = 10
                                xlSheet.Columns("ZP:ZP").ColumnWidth = 10
                                xlSheet.Columns("ZQ:ZQ").ColumnWidth = 10
                                xlSheet.Columns("ZR:ZR").ColumnWidth = 10
                                xlSheet.Columns("ZS:ZS").ColumnWidth = 10
                                xlSheet.Columns("ZT:ZT").ColumnWidth = 10
                                ' The grid is copied into one 2-D string array and written with a
                                ' single Value2 assignment, which avoids a COM call per cell. The
                                ' array is indexed (row, column) from 0.
                                Dim cellValues As Array = Array.CreateInstance(GetType(String), Form9.DataGridView1.RowCount, Form9.DataGridView1.ColumnCount)
                                ' Every grid row is copied; a cell holding Nothing is written as an
                                ' empty string.
                                For k = 0 To Form9.DataGridView1.RowCount - 1
                                    ' The inner loop walks every grid column for row k, so row k
                                    ' of the array mirrors grid row k exactly.
                                    For col = 0 To Form9.DataGridView1.ColumnCount - 1
                                        ' CStr turns each Single, Integer or timestamp into text
                                        ' using the current culture's number format.
                                        cellValues.SetValue(CStr(Form9.DataGridView1.Rows(k).Cells(col).Value), k, col)
                                    Next
                                Next
                                ' The range starts at row 2 under the header and spans RowCount
                                ' rows by ColumnCount columns. That is the same shape as the
                                ' array, so each array element lands in one cell.
                                xlRange = xlSheet.Range(xlSheet.Cells(2, 1), xlSheet.Cells(Form9.DataGridView1.RowCount + 1, Form9.DataGridView1.ColumnCount))
                                ' One COM call writes every row. With 32000 rows and 47 columns,
                                ' that is 1504000 cells in a single assignment.
                                xlRange.Value2 = cellValues
                                ' The workbook is closed before Quit so that Excel exits without
                                ' an open book.
                                xlBook.SaveAs(newFileName, XlFileFormat.xlCSV)
                                ' Setting these variables to Nothing only drops the managed
                                ' references. Excel itself is ended by Quit below.
                                xlSheet = Nothing
                                xlBook.Close()
                                xlBook = Nothing
                                ' Quit asks the Excel instance started by CreateObject to exit.
                                xlA.Quit()
                                xlA = Nothing
                                ' The grid is emptied and numbering restarts only after SaveAs has
                                ' returned. If the export throws, the rows stay and the Catch
                                ' stops polling.
                                IndexofReal = 1
                                ' This runs in the same tick as the export, so the next
                                ' measurement reply starts a new grid at row 1.
                                Form9.DataGridView1.Rows.Clear()
                            End If


                        Else
                            ' Each of these words is a bitmap with one bit per cell. In OV_CELL,
                            ' UV_CELL, OV_CELLA and UV_CELLA, bits 0 to 15 are cells 1 to 16. In
                            ' the words ending in 2, bits 0 to 13 are cells 17 to 30.
                            OV_CELL = recBuf(3) * 256
                            ' The alarm reply holds eleven words in bytes 3 to 24, in this order:
                            ' OV_CELL, OV_CELL2, UV_CELL, UV_CELL2, ALARM1, ALARM2, STATE,
                            ' OV_CELLA, OV_CELLA2, UV_CELLA, UV_CELLA2.
                            OV_CELL = OV_CELL + recBuf(4)
                            OV_CELL2 = recBuf(5) * 256
                            OV_CELL2 = OV_CELL2 + recBuf(6)
                            UV_CELL = recBuf(7) * 256
                            UV_CELL = UV_CELL + recBuf(8)
                            UV_CELL2 = recBuf(9) * 256
                            UV_CELL2 = UV_CELL2 + recBuf(10)
                            ' ALARM1, ALARM2 and STATE sit between the protect bitmaps and the
                            ' alarm bitmaps, at bytes 11 to 16.
                            ALARM1 = recBuf(11) * 256
                            ALARM1 = ALARM1 + recBuf(12)
                            ALARM2 = recBuf(13) * 256
                            ALARM2 = ALARM2 + recBuf(14)
                            STATE = recBuf(15) * 256
                            STATE = STATE + recBuf(16)
                            ' The alarm-level bitmaps fill bytes 17 to 24, in the same OV, OV2,
                            ' UV, UV2 order as the protect words.
                            OV_CELLA = recBuf(17) * 256
                            OV_CELLA = OV_CELLA + recBuf(18)
                            OV_CELLA2 = recBuf(19) * 256
                            OV_CELLA2 = OV_CELLA2 + recBuf(20)
                            UV_CELLA = recBuf(21) * 256
                            UV_CELLA = UV_CELLA + recBuf(22)
                            UV_CELLA2 = recBuf(23) * 256
                            UV_CELLA2 = UV_CELLA2 + recBuf(24)
                            ' The next request, sent below, asks for the measurement block again,
                            ' so the two kinds of reply alternate.
                            cycle = 0
                        End If 'cycle==0
                    End If                        '校验正确后，recBuf(0)地址码对，recBuf(1)命令码对
                End If


            End If
            ' A request goes out on every tick, even when nothing complete was received. The
            ' address depends on cycle, so the next reply is parsed by the branch for that same
            ' cycle value: &H3100 while measurements are expected, &H3200 while the alarm block is
            ' expected.
            If (cycle = 0) Then Sendcmd(&H3100, &H4, &H2B) Else Sendcmd(&H3200, &H4, &HB)
            ' Only a tick that accepted a frame refreshes the screen. Ticks with no data, partial
            ' data, a wrong address or command, or a bad CRC leave every box as it was.
            If (Flag_recok = 1) Then                                    'DB里面是float,通信是数据,需要将其移位/1000
                ' Cleared before the display, so a later tick without an accepted frame does not
                ' redraw.
                Flag_recok = 0
                ' The parse above has already flipped cycle, so this branch runs after an alarm
                ' reply and shows the measurements decoded from the previous measurement reply.
                ' The Else branch runs after a measurement reply and shows the alarm words decoded
                ' one reply earlier. Before the first reply of either kind, the globals it reads
                ' hold whatever they were initialised to.
                If (cycle = 0) Then
                    ' Red for the highest cell takes precedence over blue for the lowest. When all
                    ' cells are equal, both numbers are 1 and cell 1 shows red. The boxes are not
                    ' numbered in cell order, and this list must keep the same box-to-cell mapping
                    ' as the text assignments that follow.
                    If Cellmaxnum = 1 Then LabelCell1.BackColor = Color.Red Else If Cellminnum = 1 Then LabelCell1.BackColor = Color.DodgerBlue Else LabelCell1.BackColor = SystemColors.Control
                    If Cellmaxnum = 2 Then TextBox1.BackColor = Color.Red Else If Cellminnum = 2 Then TextBox1.BackColor = Color.DodgerBlue Else TextBox1.BackColor = SystemColors.Control
                    If Cellmaxnum = 3 Then TextBox2.BackColor = Color.Red Else If Cellminnum = 3 Then TextBox2.BackColor = Color.DodgerBlue Else TextBox2.BackColor = SystemColors.Control
                    If Cellmaxnum = 4 Then TextBox3.BackColor = Color.Red Else If Cellminnum = 4 Then TextBox3.BackColor = Color.DodgerBlue Else TextBox3.BackColor = SystemColors.Control
                    ' Cells 5 to 8 map to TextBox7, TextBox6, TextBox5 and TextBox4, in descending
                    ' box order.
                    If Cellmaxnum = 5 Then TextBox7.BackColor = Color.Red Else If Cellminnum = 5 Then TextBox7.BackColor = Color.DodgerBlue Else TextBox7.BackColor = SystemColors.Control
                    If Cellmaxnum = 6 Then TextBox6.BackColor = Color.Red Else If Cellminnum = 6 Then TextBox6.BackColor = Color.DodgerBlue Else TextBox6.BackColor = SystemColors.Control
                    If Cellmaxnum = 7 Then TextBox5.BackColor = Color.Red Else If Cellminnum = 7 Then TextBox5.BackColor = Color.DodgerBlue Else TextBox5.BackColor = SystemColors.Control
                    If Cellmaxnum = 8 Then TextBox4.BackColor = Color.Red Else If Cellminnum = 8 Then TextBox4.BackColor = Color.DodgerBlue Else TextBox4.BackColor = SystemColors.Control
                    If Cellmaxnum = 9 Then TextBox11.BackColor = Color.Red Else If Cellminnum = 9 Then TextBox11.BackColor = Color.DodgerBlue Else TextBox11.BackColor = SystemColors.Control
                    If Cellmaxnum = 10 Then TextBox10.BackColor = Color.Red Else If Cellminnum = 10 Then TextBox10.BackColor = Color.DodgerBlue Else TextBox10.BackColor = SystemColors.Control
                    If Cellmaxnum = 11 Then TextBox19.BackColor = Color.Red Else If Cellminnum = 11 Then TextBox19.BackColor = Color.DodgerBlue Else TextBox19.BackColor = SystemColors.Control
                    If Cellmaxnum = 12 Then TextBox18.BackColor = Color.Red Else If Cellminnum = 12 Then TextBox18.BackColor = Color.DodgerBlue Else TextBox18.BackColor = SystemColors.Control
                    If Cellmaxnum = 13 Then TextBox17.BackColor = Color.Red Else If Cellminnum = 13 Then TextBox17.BackColor = Color.DodgerBlue Else TextBox17.BackColor = SystemColors.Control
                    If Cellmaxnum = 14 Then TextBox16.BackColor = Color.Red Else If Cellminnum = 14 Then TextBox16.BackColor = Color.DodgerBlue Else TextBox16.BackColor = SystemColors.Control
                    If Cellmaxnum = 15 Then TextBox15.BackColor = Color.Red Else If Cellminnum = 15 Then TextBox15.BackColor = Color.DodgerBlue Else TextBox15.BackColor = SystemColors.Control
                    If Cellmaxnum = 16 Then TextBox13.BackColor = Color.Red Else If Cellminnum = 16 Then TextBox13.BackColor = Color.DodgerBlue Else TextBox13.BackColor = SystemColors.Control
                    If Cellmaxnum = 17 Then TextBox9.BackColor = Color.Red Else If Cellminnum = 17 Then TextBox9.BackColor = Color.DodgerBlue Else TextBox9.BackColor = SystemColors.Control
                    If Cellmaxnum = 18 Then TextBox8.BackColor = Color.Red Else If Cellminnum = 18 Then TextBox8.BackColor = Color.DodgerBlue Else TextBox8.BackColor = SystemColors.Control
                    If Cellmaxnum = 19 Then TextBox14.BackColor = Color.Red Else If Cellminnum = 19 Then TextBox14.BackColor = Color.DodgerBlue Else TextBox14.BackColor = SystemColors.Control
                    If Cellmaxnum = 20 Then TextBox12.BackColor = Color.Red Else If Cellminnum = 20 Then TextBox12.BackColor = Color.DodgerBlue Else TextBox12.BackColor = SystemColors.Control
                    ' Cells 21 to 25 are TextBox68 down to TextBox64. Cells 26 to 30 are
                    ' TextBox70, then TextBox74 up to TextBox77.
                    If Cellmaxnum = 21 Then TextBox68.BackColor = Color.Red Else If Cellminnum = 21 Then TextBox68.BackColor = Color.DodgerBlue Else TextBox68.BackColor = SystemColors.Control
                    If Cellmaxnum = 22 Then TextBox67.BackColor = Color.Red Else If Cellminnum = 22 Then TextBox67.BackColor = Color.DodgerBlue Else TextBox67.BackColor = SystemColors.Control
                    If Cellmaxnum = 23 Then TextBox66.BackColor = Color.Red Else If Cellminnum = 23 Then TextBox66.BackColor = Color.DodgerBlue Else TextBox66.BackColor = SystemColors.Control
                    If Cellmaxnum = 24 Then TextBox65.BackColor = Color.Red Else If Cellminnum = 24 Then TextBox65.BackColor = Color.DodgerBlue Else TextBox65.BackColor = SystemColors.Control
                    If Cellmaxnum = 25 Then TextBox64.BackColor = Color.Red Else If Cellminnum = 25 Then TextBox64.BackColor = Color.DodgerBlue Else TextBox64.BackColor = SystemColors.Control
                    If Cellmaxnum = 26 Then TextBox70.BackColor = Color.Red Else If Cellminnum = 26 Then TextBox70.BackColor = Color.DodgerBlue Else TextBox70.BackColor = SystemColors.Control
                    If Cellmaxnum = 27 Then TextBox74.BackColor = Color.Red Else If Cellminnum = 27 Then TextBox74.BackColor = Color.DodgerBlue Else TextBox74.BackColor = SystemColors.Control
                    If Cellmaxnum = 28 Then TextBox75.BackColor = Color.Red Else If Cellminnum = 28 Then TextBox75.BackColor = Color.DodgerBlue Else TextBox75.BackColor = SystemColors.Control
                    If Cellmaxnum = 29 Then TextBox76.BackColor = Color.Red Else If Cellminnum = 29 Then TextBox76.BackColor = Color.DodgerBlue Else TextBox76.BackColor = SystemColors.Control
                    If Cellmaxnum = 30 Then TextBox77.BackColor = Color.Red Else If Cellminnum = 30 Then TextBox77.BackColor = Color.DodgerBlue Else TextBox77.BackColor = SystemColors.Control
                    ' Same box order as the colouring above: LabelCell1 is cell 1, TextBox1 is
                    ' cell 2, and so on to TextBox77 for cell 30.
                    LabelCell1.Text = CellVoltage(0).ToString("F3")
                    ' F3 fixes three decimals in the current culture's format. For example, 3.3
                    ' shows as 3.300.
                    TextBox1.Text = CellVoltage(1).ToString("F3")
                    TextBox2.Text = CellVoltage(2).ToString("F3")
                    TextBox3.Text = CellVoltage(3).ToString("F3")
                    TextBox7.Text = CellVoltage(4).ToString("F3")
                    TextBox6.Text = CellVoltage(5).ToString("F3")
                    TextBox5.Text = CellVoltage(6).ToString("F3")
                    TextBox4.Text = CellVoltage(7).ToString("F3")
                    TextBox11.Text = CellVoltage(8).ToString("F3")
                    TextBox10.Text = CellVoltage(9).ToString("F3")
                    TextBox19.Text = CellVoltage(10).ToString("F3")
                    TextBox18.Text = CellVoltage(11).ToString("F3")
                    TextBox17.Text = CellVoltage(12).ToString("F3")
                    TextBox16.Text = CellVoltage(13).ToString("F3")
                    TextBox15.Text = CellVoltage(14).ToString("F3")
                    TextBox13.Text = CellVoltage(15).ToString("F3")
                    TextBox9.Text = CellVoltage(16).ToString("F3")
                    TextBox8.Text = CellVoltage(17).ToString("F3")
                    TextBox14.Text = CellVoltage(18).ToString("F3")
                    TextBox12.Text = CellVoltage(19).ToString("F3")
                    TextBox68.Text = CellVoltage(20).ToString("F3")
                    TextBox67.Text = CellVoltage(21).ToString("F3")
                    TextBox66.Text = CellVoltage(22).ToString("F3")
                    TextBox65.Text = CellVoltage(23).ToString("F3")
                    TextBox64.Text = CellVoltage(24).ToString("F3")
                    TextBox70.Text = CellVoltage(25).ToString("F3")
                    TextBox74.Text = CellVoltage(26).ToString("F3")
                    TextBox75.Text = CellVoltage(27).ToString("F3")
                    TextBox76.Text = CellVoltage(28).ToString("F3")
                    TextBox77.Text = CellVoltage(29).ToString("F3")

                    ' F0 rounds to a whole millivolt. For example, a spread of 0.0496 V gives
                    ' 49.6, which shows as 50.
                    TextBox84.Text = DeltaCell.ToString("F0")
                    ' Capacity is shown to three decimals, the resolution left by the divide by
                    ' 1000.
                    TextBox58.Text = CAPREAL.ToString("F3")
                    ' The spread covers cell sensors 1 to 3 only; the board temperature is not
                    ' included.
                    MaxTemp = TempCell1
                    ' Both extremes start from TempCell1, so two comparisons each cover the other
                    ' two sensors. For example, 25.0, 28.5 and 26.0 give MaxTemp 28.5 and MinTemp
                    ' 25.0.
                    MinTemp = TempCell1
                    If (MaxTemp < TempCell2) Then MaxTemp = TempCell2
                    If (MaxTemp < TempCell3) Then MaxTemp = TempCell3
                    If (MinTemp > TempCell2) Then MinTemp = TempCell2
                    If (MinTemp > TempCell3) Then MinTemp = TempCell3
                    ' The temperature spread is in whole degrees with one decimal. For example,
                    ' 28.5 - 25.0 = 3.5.
                    DeltaTemp = MaxTemp - MinTemp
                    ' TextBox85 shows the spread with one decimal. Because the spread is computed
                    ' before the sign handling below, it uses the signed temperatures: -5.0 and
                    ' 20.0 give 25.0.
                    TextBox85.Text = DeltaTemp.ToString("F1")
                    ' Negative temperatures are written as "-" plus the magnitude. The stored
                    ' value is replaced by that magnitude.
                    If (TempPCB >= 0) Then TextBox20.Text = TempPCB.ToString("F1") Else TempPCB = -TempPCB : TextBox20.Text = "-" + TempPCB.ToString("F1")
                    ' The same rule applies as for the board temperature. For example, raw 350
                    ' gives -5.0, the box shows "-5.0", and TempCell1 holds 5.0 until the next
                    ' measurement reply.
                    If (TempCell1 >= 0) Then TextBox39.Text = TempCell1.ToString("F1") Else TempCell1 = -TempCell1 : TextBox39.Text = "-" + TempCell1.ToString("F1")
                    If (TempCell2 >= 0) Then TextBox37.Text = TempCell2.ToString("F1") Else TempCell2 = -TempCell2 : TextBox37.Text = "-" + TempCell2.ToString("F1")
                    If (TempCell3 >= 0) Then TextBox35.Text = TempCell3.ToString("F1") Else TempCell3 = -TempCell3 : TextBox35.Text = "-" + TempCell3.ToString("F1")
                    ' TempCell4 to TempCell6 are logged to the grid but not displayed; their boxes
                    ' are cleared on every pass.
                    TextBox33.Text = ""
                    TextBox31.Text = ""
                    TextBox78.Text = ""
                    ' Total voltage is shown with one decimal, the resolution of the raw word
                    ' after the divide by 10.
                    TextBox56.Text = BVReal.ToString("F1")     '总压
                    ' The display writes the sign and the magnitude separately. For example, raw
                    ' 65526 gives 65536 - 65526 = 10, shown as "-1.0". BI_Real is overwritten with
                    ' that magnitude and is only set again by the next measurement reply.
                    If ((BI_Real And 32768) = 32768) Then
                        ' For example, raw 65535 gives a magnitude of 1, which shows as "-0.1".
                        BI_Real = 65536 - BI_Real
                        BI_Realg = BI_Real / 10
                        TextBox57.Text = "-" + BI_Realg.ToString("F1")    '电流
                    Else
                        ' For example, raw 1200 shows "120.0" with no sign.
                        BI_Realg = BI_Real / 10
                        TextBox57.Text = BI_Realg.ToString("F1")    '电流
                    End If
                    ' SOC is shown as received with no decimals. For example, raw 85 shows "85".
                    TextBox59.Text = SOC.ToString("F0")
                Else
                    'OVUV状态表示
                    If ((OV_CELL And &H1) = &H1) Then
                        ' For each cell box the tests run OV protect, UV protect, OV alarm, then
                        ' UV alarm, so only the first set bit is shown: red for protect and orange
                        ' for alarm. For example, bit 0 set in both UV_CELL and OV_CELLA shows "UV
                        ' Protect" in red.
                        TextBox46.Text = "OV Protect"
                        TextBox46.BackColor = Color.Red
                    ElseIf ((UV_CELL And &H1) = &H1) Then
                        TextBox46.Text = "UV Protect"
                        TextBox46.BackColor = Color.Red
                    ElseIf ((OV_CELLA And &H1) = &H1) Then
                        TextBox46.Text = "OV Alarm"
                        TextBox46.BackColor = Color.Orange
                    ElseIf ((UV_CELLA And &H1) = &H1) Then
                        TextBox46.Text = "UV Alarm"
                        TextBox46.BackColor = Color.Orange
                    Else
                        TextBox46.Text = "Normal"
                        TextBox46.BackColor = SystemColors.Control
                    End If

                    ' Cells 2 to 16 follow with bits &H2 to &H8000. The status boxes have their
                    ' own order, from TextBox44 for cell 2 to TextBox28 for cell 16, with no link
                    ' to the voltage boxes.
                    If ((OV_CELL And &H2) = &H2) Then
                        TextBox44.Text = "OV Protect"
                        TextBox44.BackColor = Color.Red
                    ElseIf ((UV_CELL And &H2) = &H2) Then
                        TextBox44.Text = "UV Protect"
                        TextBox44.BackColor = Color.Red
                    ElseIf ((OV_CELLA And &H2) = &H2) Then
                        TextBox44.Text = "OV Alarm"
                        TextBox44.BackColor = Color.Orange
                    ElseIf ((UV_CELLA And &H2) = &H2) Then
                        TextBox44.Text = "UV Alarm"
                        TextBox44.BackColor = Color.Orange
                    Else
                        TextBox44.Text = "Normal"
                        TextBox44.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL And &H4) = &H4) Then
                        TextBox42.Text = "OV Protect"
                        TextBox42.BackColor = Color.Red
                    ElseIf ((UV_CELL And &H4) = &H4) Then
                        TextBox42.Text = "UV Protect"
                        TextBox42.BackColor = Color.Red
                    ElseIf ((OV_CELLA And &H4) = &H4) Then
                        TextBox42.Text = "OV Alarm"
                        TextBox42.BackColor = Color.Orange
                    ElseIf ((UV_CELLA And &H4) = &H4) Then
                        TextBox42.Text = "UV Alarm"
                        TextBox42.BackColor = Color.Orange
                    Else
                        TextBox42.Text = "Normal"
                        TextBox42.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL And &H8) = &H8) Then
                        TextBox40.Text = "OV Protect"
                        TextBox40.BackColor = Color.Red
                    ElseIf ((UV_CELL And &H8) = &H8) Then
                        TextBox40.Text = "UV Protect"
                        TextBox40.BackColor = Color.Red
                    ElseIf ((OV_CELLA And &H8) = &H8) Then
                        TextBox40.Text = "OV Alarm"
                        TextBox40.BackColor = Color.Orange
                    ElseIf ((UV_CELLA And &H8) = &H8) Then
                        TextBox40.Text = "UV Alarm"
                        TextBox40.BackColor = Color.Orange
                    Else
                        TextBox40.Text = "Normal"
                        TextBox40.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL And &H10) = &H10) Then
                        TextBox36.Text = "OV Protect"
                        TextBox36.BackColor = Color.Red
                    ElseIf ((UV_CELL And &H10) = &H10) Then
                        TextBox36.Text = "UV Protect"
                        TextBox36.BackColor = Color.Red
                    ElseIf ((OV_CELLA And &H10) = &H10) Then
                        TextBox36.Text = "OV Alarm"
                        TextBox36.BackColor = Color.Orange
                    ElseIf ((UV_CELLA And &H10) = &H10) Then
                        TextBox36.Text = "UV Alarm"
                        TextBox36.BackColor = Color.Orange
                    Else
                        TextBox36.Text = "Normal"
                        TextBox36.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL And &H20) = &H20) Then
                        TextBox29.Text = "OV Protect"
                        TextBox29.BackColor = Color.Red
                    ElseIf ((UV_CELL And &H20) = &H20) Then
                        TextBox29.Text = "UV Protect"
                        TextBox29.BackColor = Color.Red
                    ElseIf ((OV_CELLA And &H20) = &H20) Then
                        TextBox29.Text = "OV Alarm"
                        TextBox29.BackColor = Color.Orange
                    ElseIf ((UV_CELLA And &H20) = &H20) Then
                        TextBox29.Text = "UV Alarm"
                        TextBox29.BackColor = Color.Orange
                    Else
                        TextBox29.Text = "Normal"
                        TextBox29.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL And &H40) = &H40) Then
                        TextBox24.Text = "OV Protect"
                        TextBox24.BackColor = Color.Red
                    ElseIf ((UV_CELL And &H40) = &H40) Then
                        TextBox24.Text = "UV Protect"
                        TextBox24.BackColor = Color.Red
                    ElseIf ((OV_CELLA And &H40) = &H40) Then
                        TextBox24.Text = "OV Alarm"
                        TextBox24.BackColor = Color.Orange
                    ElseIf ((UV_CELLA And &H40) = &H40) Then
                        TextBox24.Text = "UV Alarm"
                        TextBox24.BackColor = Color.Orange
                    Else
                        TextBox24.Text = "Normal"
                        TextBox24.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL And &H80) = &H80) Then
                        TextBox22.Text = "OV Protect"
                        TextBox22.BackColor = Color.Red
                    ElseIf ((UV_CELL And &H80) = &H80) Then
                        TextBox22.Text = "UV Protect"
                        TextBox22.BackColor = Color.Red
                    ElseIf ((OV_CELLA And &H80) = &H80) Then
                        TextBox22.Text = "OV Alarm"
                        TextBox22.BackColor = Color.Orange
                    ElseIf ((UV_CELLA And &H80) = &H80) Then
                        TextBox22.Text = "UV Alarm"
                        TextBox22.BackColor = Color.Orange
                    Else
                        TextBox22.Text = "Normal"
                        TextBox22.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL And &H100) = &H100) Then
                        TextBox32.Text = "OV Protect"
                        TextBox32.BackColor = Color.Red
                    ElseIf ((UV_CELL And &H100) = &H100) Then
                        TextBox32.Text = "UV Protect"
                        TextBox32.BackColor = Color.Red
                    ElseIf ((OV_CELLA And &H100) = &H100) Then
                        TextBox32.Text = "OV Alarm"
                        TextBox32.BackColor = Color.Orange
                    ElseIf ((UV_CELLA And &H100) = &H100) Then
                        TextBox32.Text = "UV Alarm"
                        TextBox32.BackColor = Color.Orange
                    Else
                        TextBox32.Text = "Normal"
                        TextBox32.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL And &H200) = &H200) Then
                        TextBox26.Text = "OV Protect"
                        TextBox26.BackColor = Color.Red
                    ElseIf ((UV_CELL And &H200) = &H200) Then
                        TextBox26.Text = "UV Protect"
                        TextBox26.BackColor = Color.Red
                    ElseIf ((OV_CELLA And &H200) = &H200) Then
                        TextBox26.Text = "OV Alarm"
                        TextBox26.BackColor = Color.Orange
                    ElseIf ((UV_CELLA And &H200) = &H200) Then
                        TextBox26.Text = "UV Alarm"
                        TextBox26.BackColor = Color.Orange
                    Else
                        TextBox26.Text = "Normal"
                        TextBox26.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL And &H400) = &H400) Then
                        TextBox45.Text = "OV Protect"
                        TextBox45.BackColor = Color.Red
                    ElseIf ((UV_CELL And &H400) = &H400) Then
                        TextBox45.Text = "UV Protect"
                        TextBox45.BackColor = Color.Red
                    ElseIf ((OV_CELLA And &H400) = &H400) Then
                        TextBox45.Text = "OV Alarm"
                        TextBox45.BackColor = Color.Orange
                    ElseIf ((UV_CELLA And &H400) = &H400) Then
                        TextBox45.Text = "UV Alarm"
                        TextBox45.BackColor = Color.Orange
                    Else
                        TextBox45.Text = "Normal"
                        TextBox45.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL And &H800) = &H800) Then
                        TextBox43.Text = "OV Protect"
                        TextBox43.BackColor = Color.Red
                    ElseIf ((UV_CELL And &H800) = &H800) Then
                        TextBox43.Text = "UV Protect"
                        TextBox43.BackColor = Color.Red
                    ElseIf ((OV_CELLA And &H800) = &H800) Then
                        TextBox43.Text = "OV Alarm"
                        TextBox43.BackColor = Color.Orange
                    ElseIf ((UV_CELLA And &H800) = &H800) Then
                        TextBox43.Text = "UV Alarm"
                        TextBox43.BackColor = Color.Orange
                    Else
                        TextBox43.Text = "Normal"
                        TextBox43.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL And &H1000) = &H1000) Then
                        TextBox41.Text = "OV Protect"
                        TextBox41.BackColor = Color.Red
                    ElseIf ((UV_CELL And &H1000) = &H1000) Then
                        TextBox41.Text = "UV Protect"
                        TextBox41.BackColor = Color.Red
                    ElseIf ((OV_CELLA And &H1000) = &H1000) Then
                        TextBox41.Text = "OV Alarm"
                        TextBox41.BackColor = Color.Orange
                    ElseIf ((UV_CELLA And &H1000) = &H1000) Then
                        TextBox41.Text = "UV Alarm"
                        TextBox41.BackColor = Color.Orange
                    Else
                        TextBox41.Text = "Normal"
                        TextBox41.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL And &H2000) = &H2000) Then
                        TextBox38.Text = "OV Protect"
                        TextBox38.BackColor = Color.Red
                    ElseIf ((UV_CELL And &H2000) = &H2000) Then
                        TextBox38.Text = "UV Protect"
                        TextBox38.BackColor = Color.Red
                    ElseIf ((OV_CELLA And &H2000) = &H2000) Then
                        TextBox38.Text = "OV Alarm"
                        TextBox38.BackColor = Color.Orange
                    ElseIf ((UV_CELLA And &H2000) = &H2000) Then
                        TextBox38.Text = "UV Alarm"
                        TextBox38.BackColor = Color.Orange
                    Else
                        TextBox38.Text = "Normal"
                        TextBox38.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL And &H4000) = &H4000) Then
                        TextBox34.Text = "OV Protect"
                        TextBox34.BackColor = Color.Red
                    ElseIf ((UV_CELL And &H4000) = &H4000) Then
                        TextBox34.Text = "UV Protect"
                        TextBox34.BackColor = Color.Red
                    ElseIf ((OV_CELLA And &H4000) = &H4000) Then
                        TextBox34.Text = "OV Alarm"
                        TextBox34.BackColor = Color.Orange
                    ElseIf ((UV_CELLA And &H4000) = &H4000) Then
                        TextBox34.Text = "UV Alarm"
                        TextBox34.BackColor = Color.Orange
                    Else
                        TextBox34.Text = "Normal"
                        TextBox34.BackColor = SystemColors.Control
                    End If

                    ' &H8000 is the Integer 32768 here, and the words are built from two bytes as
                    ' 0 to 65535, so this And tests bit 15, cell 16, directly.
                    If ((OV_CELL And &H8000) = &H8000) Then
                        TextBox28.Text = "OV Protect"
                        TextBox28.BackColor = Color.Red
                    ElseIf ((UV_CELL And &H8000) = &H8000) Then
                        TextBox28.Text = "UV Protect"
                        TextBox28.BackColor = Color.Red
                    ElseIf ((OV_CELLA And &H8000) = &H8000) Then
                        TextBox28.Text = "OV Alarm"
                        TextBox28.BackColor = Color.Orange
                    ElseIf ((UV_CELLA And &H8000) = &H8000) Then
                        TextBox28.Text = "UV Alarm"
                        TextBox28.BackColor = Color.Orange
                    Else
                        TextBox28.Text = "Normal"
                        TextBox28.BackColor = SystemColors.Control
                    End If

                    ' The second set of words starts again at bit 0, so &H1 here is cell 17.
                    If ((OV_CELL2 And &H1) = &H1) Then
                        ' Cell 17's status box is TextBox23.
                        TextBox23.Text = "OV Protect"
                        TextBox23.BackColor = Color.Red
                    ElseIf ((UV_CELL2 And &H1) = &H1) Then
                        TextBox23.Text = "UV Protect"
                        TextBox23.BackColor = Color.Red
                    ElseIf ((OV_CELLA2 And &H1) = &H1) Then
                        TextBox23.Text = "OV Alarm"
                        TextBox23.BackColor = Color.Orange
                    ElseIf ((UV_CELLA2 And &H1) = &H1) Then
                        TextBox23.Text = "UV Alarm"
                        TextBox23.BackColor = Color.Orange
                    Else
                        TextBox23.Text = "Normal"
                        TextBox23.BackColor = SystemColors.Control
                    End If

                    ' Cells 18 to 30 use bits &H2 to &H2000 of the words ending in 2. Bits &H4000
                    ' and &H8000 of those words are not shown anywhere.
                    If ((OV_CELL2 And &H2) = &H2) Then
                        TextBox21.Text = "OV Protect"
                        TextBox21.BackColor = Color.Red
                    ElseIf ((UV_CELL2 And &H2) = &H2) Then
                        TextBox21.Text = "UV Protect"
                        TextBox21.BackColor = Color.Red
                    ElseIf ((OV_CELLA2 And &H2) = &H2) Then
                        TextBox21.Text = "OV Alarm"
                        TextBox21.BackColor = Color.Orange
                    ElseIf ((UV_CELLA2 And &H2) = &H2) Then
                        TextBox21.Text = "UV Alarm"
                        TextBox21.BackColor = Color.Orange
                    Else
                        TextBox21.Text = "Normal"
                        TextBox21.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL2 And &H4) = &H4) Then
                        TextBox30.Text = "OV Protect"
                        TextBox30.BackColor = Color.Red
                    ElseIf ((UV_CELL2 And &H4) = &H4) Then
                        TextBox30.Text = "UV Protect"
                        TextBox30.BackColor = Color.Red
                    ElseIf ((OV_CELLA2 And &H4) = &H4) Then
                        TextBox30.Text = "OV Alarm"
                        TextBox30.BackColor = Color.Orange
                    ElseIf ((UV_CELLA2 And &H4) = &H4) Then
                        TextBox30.Text = "UV Alarm"
                        TextBox30.BackColor = Color.Orange
                    Else
                        TextBox30.Text = "Normal"
                        TextBox30.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL2 And &H8) = &H8) Then
                        TextBox25.Text = "OV Protect"
                        TextBox25.BackColor = Color.Red
                    ElseIf ((UV_CELL2 And &H8) = &H8) Then
                        TextBox25.Text = "UV Protect"
                        TextBox25.BackColor = Color.Red
                    ElseIf ((OV_CELLA2 And &H8) = &H8) Then
                        TextBox25.Text = "OV Alarm"
                        TextBox25.BackColor = Color.Orange
                    ElseIf ((UV_CELLA2 And &H8) = &H8) Then
                        TextBox25.Text = "UV Alarm"
                        TextBox25.BackColor = Color.Orange
                    Else
                        TextBox25.Text = "Normal"
                        TextBox25.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL2 And &H10) = &H10) Then
                        TextBox69.Text = "OV Protect"
                        TextBox69.BackColor = Color.Red
                    ElseIf ((UV_CELL2 And &H10) = &H10) Then
                        TextBox69.Text = "UV Protect"
                        TextBox69.BackColor = Color.Red
                    ElseIf ((OV_CELLA2 And &H10) = &H10) Then
                        TextBox69.Text = "OV Alarm"
                        TextBox69.BackColor = Color.Orange
                    ElseIf ((UV_CELLA2 And &H10) = &H10) Then
                        TextBox69.Text = "UV Alarm"
                        TextBox69.BackColor = Color.Orange
                    Else
                        TextBox69.Text = "Normal"
                        TextBox69.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL2 And &H20) = &H20) Then
                        TextBox27.Text = "OV Protect"
                        TextBox27.BackColor = Color.Red
                    ElseIf ((UV_CELL2 And &H20) = &H20) Then
                        TextBox27.Text = "UV Protect"
                        TextBox27.BackColor = Color.Red
                    ElseIf ((OV_CELLA2 And &H20) = &H20) Then
                        TextBox27.Text = "OV Alarm"
                        TextBox27.BackColor = Color.Orange
                    ElseIf ((UV_CELLA2 And &H20) = &H20) Then
                        TextBox27.Text = "UV Alarm"
                        TextBox27.BackColor = Color.Orange
                    Else
                        TextBox27.Text = "Normal"
                        TextBox27.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL2 And &H40) = &H40) Then
                        TextBox73.Text = "OV Protect"
                        TextBox73.BackColor = Color.Red
                    ElseIf ((UV_CELL2 And &H40) = &H40) Then
                        TextBox73.Text = "UV Protect"
                        TextBox73.BackColor = Color.Red
                    ElseIf ((OV_CELLA2 And &H40) = &H40) Then
                        TextBox73.Text = "OV Alarm"
                        TextBox73.BackColor = Color.Orange
                    ElseIf ((UV_CELLA2 And &H40) = &H40) Then
                        TextBox73.Text = "UV Alarm"
                        TextBox73.BackColor = Color.Orange
                    Else
                        TextBox73.Text = "Normal"
                        TextBox73.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL2 And &H80) = &H80) Then
                        TextBox72.Text = "OV Protect"
                        TextBox72.BackColor = Color.Red
                    ElseIf ((UV_CELL2 And &H80) = &H80) Then
                        TextBox72.Text = "UV Protect"
                        TextBox72.BackColor = Color.Red
                    ElseIf ((OV_CELLA2 And &H80) = &H80) Then
                        TextBox72.Text = "OV Alarm"
                        TextBox72.BackColor = Color.Orange
                    ElseIf ((UV_CELLA2 And &H80) = &H80) Then
                        TextBox72.Text = "UV Alarm"
                        TextBox72.BackColor = Color.Orange
                    Else
                        TextBox72.Text = "Normal"
                        TextBox72.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL2 And &H100) = &H100) Then
                        TextBox71.Text = "OV Protect"
                        TextBox71.BackColor = Color.Red
                    ElseIf ((UV_CELL2 And &H100) = &H100) Then
                        TextBox71.Text = "UV Protect"
                        TextBox71.BackColor = Color.Red
                    ElseIf ((OV_CELLA2 And &H100) = &H100) Then
                        TextBox71.Text = "OV Alarm"
                        TextBox71.BackColor = Color.Orange
                    ElseIf ((UV_CELLA2 And &H100) = &H100) Then
                        TextBox71.Text = "UV Alarm"
                        TextBox71.BackColor = Color.Orange
                    Else
                        TextBox71.Text = "Normal"
                        TextBox71.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL2 And &H200) = &H200) Then
                        TextBox79.Text = "OV Protect"
                        TextBox79.BackColor = Color.Red
                    ElseIf ((UV_CELL2 And &H200) = &H200) Then
                        TextBox79.Text = "UV Protect"
                        TextBox79.BackColor = Color.Red
                    ElseIf ((OV_CELLA2 And &H200) = &H200) Then
                        TextBox79.Text = "OV Alarm"
                        TextBox79.BackColor = Color.Orange
                    ElseIf ((UV_CELLA2 And &H200) = &H200) Then
                        TextBox79.Text = "UV Alarm"
                        TextBox79.BackColor = Color.Orange
                    Else
                        TextBox79.Text = "Normal"
                        TextBox79.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL2 And &H400) = &H400) Then
                        TextBox81.Text = "OV Protect"
                        TextBox81.BackColor = Color.Red
                    ElseIf ((UV_CELL2 And &H400) = &H400) Then
                        TextBox81.Text = "UV Protect"
                        TextBox81.BackColor = Color.Red
                    ElseIf ((OV_CELLA2 And &H400) = &H400) Then
                        TextBox81.Text = "OV Alarm"
                        TextBox81.BackColor = Color.Orange
                    ElseIf ((UV_CELLA2 And &H400) = &H400) Then
                        TextBox81.Text = "UV Alarm"
                        TextBox81.BackColor = Color.Orange
                    Else
                        TextBox81.Text = "Normal"
                        TextBox81.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL2 And &H800) = &H800) Then
                        TextBox80.Text = "OV Protect"
                        TextBox80.BackColor = Color.Red
                    ElseIf ((UV_CELL2 And &H800) = &H800) Then
                        TextBox80.Text = "UV Protect"
                        TextBox80.BackColor = Color.Red
                    ElseIf ((OV_CELLA2 And &H800) = &H800) Then
                        TextBox80.Text = "OV Alarm"
                        TextBox80.BackColor = Color.Orange
                    ElseIf ((UV_CELLA2 And &H800) = &H800) Then
                        TextBox80.Text = "UV Alarm"
                        TextBox80.BackColor = Color.Orange
                    Else
                        TextBox80.Text = "Normal"
                        TextBox80.BackColor = SystemColors.Control
                    End If

                    If ((OV_CELL2 And &H1000) = &H1000) Then
                        TextBox83.Text = "OV Protect"
                        TextBox83.BackColor = Color.Red
                    ElseIf ((UV_CELL2 And &H1000) = &H1000) Then
                        TextBox83.Text = "UV Protect"
                        TextBox83.BackColor = Color.Red
                    ElseIf ((OV_CELLA2 And &H1000) = &H1000) Then
                        TextBox83.Text = "OV Alarm"
                        TextBox83.BackColor = Color.Orange
                    ElseIf ((UV_CELLA2 And &H1000) = &H1000) Then
                        TextBox83.Text = "UV Alarm"
                        TextBox83.BackColor = Color.Orange
                    Else
                        TextBox83.Text = "Normal"
                        TextBox83.BackColor = SystemColors.Control
                    End If

                    ' Bit &H2000 is cell 30, the last cell shown, in TextBox82.
                    If ((OV_CELL2 And &H2000) = &H2000) Then
                        TextBox82.Text = "OV Protect"
                        TextBox82.BackColor = Color.Red
                    ElseIf ((UV_CELL2 And &H2000) = &H2000) Then
                        TextBox82.Text = "UV Protect"
                        TextBox82.BackColor = Color.Red
                    ElseIf ((OV_CELLA2 And &H2000) = &H2000) Then
                        TextBox82.Text = "OV Alarm"
                        TextBox82.BackColor = Color.Orange
                    ElseIf ((UV_CELLA2 And &H2000) = &H2000) Then
                        TextBox82.Text = "UV Alarm"
                        TextBox82.BackColor = Color.Orange
                    Else
                        TextBox82.Text = "Normal"
                        TextBox82.BackColor = SystemColors.Control
                    End If

                    ' ALARM1 uses &H20 and &H80 for protection and &H10 and &H40 for alarms.
                    ' Protection is tested first, so it takes precedence.
                    If ((ALARM1 And &H20) = &H20) Then
                        ' For example, ALARM1 = &H30 has both &H20 and &H10 set and shows "OV
                        ' Protect" in red. Bits below &H10 of ALARM1 are not shown.
                        TextBox47.Text = "OV Protect"
                        TextBox47.BackColor = Color.Red
                    ElseIf ((ALARM1 And &H80) = &H80) Then
                        TextBox47.Text = "UV Protect"
                        TextBox47.BackColor = Color.Red
                    ElseIf ((ALARM1 And &H10) = &H10) Then
                        TextBox47.Text = "OV Alarm"
                        TextBox47.BackColor = Color.Orange
                    ElseIf ((ALARM1 And &H40) = &H40) Then
                        TextBox47.Text = "UV Alarm"
                        TextBox47.BackColor = Color.Orange
                    Else
                        TextBox47.Text = "Normal"
                        TextBox47.BackColor = SystemColors.Control
                    End If

                    ' Each pair of ALARM1 bits from &H100 upward is alarm then protection: the
                    ' lower bit is the alarm and the next bit up is the protection.
                    If ((ALARM1 And &H200) = &H200) Then
                        ' For example, ALARM1 = &H100 shows "HT Alarm" in orange in TextBox51, and
                        ' &H300 shows "HT Protect" in red.
                        TextBox51.Text = "HT Protect"
                        TextBox51.BackColor = Color.Red
                    ElseIf ((ALARM1 And &H100) = &H100) Then
                        TextBox51.Text = "HT Alarm"
                        TextBox51.BackColor = Color.Orange
                    Else
                        TextBox51.Text = "Normal"
                        TextBox51.BackColor = SystemColors.Control
                    End If

                    If ((ALARM1 And &H800) = &H800) Then
                        ' TextBox52 pairs &H400, the alarm, with &H800, the protection.
                        TextBox52.Text = "LT Protect"
                        TextBox52.BackColor = Color.Red
                    ElseIf ((ALARM1 And &H400) = &H400) Then
                        TextBox52.Text = "LT Alarm"
                        TextBox52.BackColor = Color.Orange
                    Else
                        TextBox52.Text = "Normal"
                        TextBox52.BackColor = SystemColors.Control
                    End If

                    If ((ALARM1 And &H2000) = &H2000) Then
                        ' TextBox54 pairs &H1000 with &H2000, and TextBox53 below pairs &H4000
                        ' with &H8000.
                        TextBox54.Text = "HT Protect"
                        TextBox54.BackColor = Color.Red
                    ElseIf ((ALARM1 And &H1000) = &H1000) Then
                        TextBox54.Text = "HT Alarm"
                        TextBox54.BackColor = Color.Orange
                    Else
                        TextBox54.Text = "Normal"
                        TextBox54.BackColor = SystemColors.Control
                    End If

                    If ((ALARM1 And &H8000) = &H8000) Then
                        TextBox53.Text = "LT Protect"
                        TextBox53.BackColor = Color.Red
                    ElseIf ((ALARM1 And &H4000) = &H4000) Then
                        TextBox53.Text = "LT Alarm"
                        TextBox53.BackColor = Color.Orange
                    Else
                        TextBox53.Text = "Normal"
                        TextBox53.BackColor = SystemColors.Control
                    End If


                    ' ALARM2 follows the same pairing: the lower bit is the alarm and the higher
                    ' bit is the protection. &H10 is the only bit here with no alarm level.
                    If ((ALARM2 And &H2) = &H2) Then
                        ' TextBox48 pairs &H1 with &H2, and TextBox49 below pairs &H4 with &H8.
                        ' For example, ALARM2 = &H6 shows "OC Protect" in TextBox48 and "OC Alarm"
                        ' in TextBox49.
                        TextBox48.Text = "OC Protect"
                        TextBox48.BackColor = Color.Red
                    ElseIf ((ALARM2 And &H1) = &H1) Then
                        TextBox48.Text = "OC Alarm"
                        TextBox48.BackColor = Color.Orange
                    Else
                        TextBox48.Text = "Normal"
                        TextBox48.BackColor = SystemColors.Control
                    End If

                    If ((ALARM2 And &H8) = &H8) Then
                        TextBox49.Text = "OC Protect"
                        TextBox49.BackColor = Color.Red
                    ElseIf ((ALARM2 And &H4) = &H4) Then
                        TextBox49.Text = "OC Alarm"
                        TextBox49.BackColor = Color.Orange
                    Else
                        TextBox49.Text = "Normal"
                        TextBox49.BackColor = SystemColors.Control
                    End If

                    If ((ALARM2 And &H10) = &H10) Then
                        ' TextBox50 has only two states: red "Protect" or "Normal" in the system
                        ' colour.
                        TextBox50.Text = "Protect"
                        TextBox50.BackColor = Color.Red
                    Else
                        TextBox50.Text = "Normal"
                        TextBox50.BackColor = SystemColors.Control
                    End If

                    If ((ALARM2 And &H40) = &H40) Then
                        ' TextBox55 pairs &H20, the alarm, with &H40, the protection.
                        TextBox55.Text = "HT Protect"
                        TextBox55.BackColor = Color.Red
                    ElseIf ((ALARM2 And &H20) = &H20) Then
                        TextBox55.Text = "HT Alarm"
                        TextBox55.BackColor = Color.Orange
                    Else
                        TextBox55.Text = "Normal"
                        TextBox55.BackColor = SystemColors.Control
                    End If

                    If ((ALARM2 And &H100) = &H100) Then
                        ' "V Diff" pairs &H80 with &H100, and "T Diff" below pairs &H200 with
                        ' &H400. ALARM2 bits above &H400 are not shown.
                        TextBox62.Text = "V Diff Protect"
                        TextBox62.BackColor = Color.Red
                    ElseIf ((ALARM2 And &H80) = &H80) Then
                        TextBox62.Text = "V Diff Alarm"
                        TextBox62.BackColor = Color.Orange
                    Else
                        TextBox62.Text = "Normal"
                        TextBox62.BackColor = SystemColors.Control
                    End If

                    If ((ALARM2 And &H400) = &H400) Then
                        TextBox63.Text = "T Diff Protect"
                        TextBox63.BackColor = Color.Red
                    ElseIf ((ALARM2 And &H200) = &H200) Then
                        TextBox63.Text = "T Diff Alarm"
                        TextBox63.BackColor = Color.Orange
                    Else
                        TextBox63.Text = "Normal"
                        TextBox63.BackColor = SystemColors.Control
                    End If

                    ' Bits 0 and 1 of STATE each drive their own box, green when set and red when
                    ' clear.
                    If ((STATE And &H1) = &H1) Then
                        ' For example, STATE = &H1 shows TextBox60 as a green "Connect" and
                        ' TextBox61 as a red "Disconnect". Other STATE bits are not shown.
                        TextBox60.Text = "Connect"
                        TextBox60.BackColor = Color.Green
                    Else
                        TextBox60.Text = "Disconnect"
                        TextBox60.BackColor = Color.Red
                    End If

                    If ((STATE And &H2) = &H2) Then
                        TextBox61.Text = "Connect"
                        TextBox61.BackColor = Color.Green
                    Else
                        TextBox61.Text = "Disconnect"
                        TextBox61.BackColor = Color.Red
                    End If

                End If 'cycle==0

            End If      'flagrecok==1
        Catch ex As Exception
            ' Any exception in this handler lands here: serial errors, grid column names, Excel
            ' automation. Polling stops until Timer1 is enabled again, and the message always names
            ' the serial port.
            Timer1.Enabled = False
            ' Chinese, which Form1_Load sets to False, picks the message language. The Catch
            ' leaves Button1 disabled, Button2 enabled and flag_checking unchanged.
            If Chinese = False Then
                MsgBox("The serial port is not opened or the serial port is abnormal！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
            Else
                MsgBox("串口未开启或者不Normal！", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "错误！")
            End If
        End Try
    End Sub
End Class
