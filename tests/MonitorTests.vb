''' <summary>
''' The main window's jobs: COM Setup, BMS Address, monitoring, the realtime sheet and closing, with
''' the frame rules they rest on.
''' </summary>
<TestFixture>
Public Class MonitorTests
    Inherits ProgramTest

    <Test>
    Public Sub ComSetupListsThePortOpensItAndRefusesEmptyRepeatedAndMissingPorts()
        ' Once OpenPort has run in SetUp, Button1 and both menus are enabled.
        Assert.That(F.Form1.Button1.Enabled And F.Form1.参数设置ToolStripMenuItem.Enabled And F.Form1.地址设置ToolStripMenuItem.Enabled)
        Drive(Sub() F.Form1.窗口设置ToolStripMenuItem.PerformClick(),
              Act(Sub()
                      ' The socat link appears among the listed ports.
                      CollectionAssert.Contains(F.Form2.ComboBox1.Items, "/dev/ttyUSB0")
                      ' An empty name shows no message, and COM Setup stays open.
                      F.Form2.ComboBox1.Text = ""
                      F.Form2.Button1.PerformClick()
                      Assert.That(F.Form2.Visible And Messages.Count = 0)
                      ' The port is already open from SetUp, so opening it again brings the error
                      ' message.
                      F.Form2.ComboBox1.Text = "/dev/ttyUSB0"
                      F.Form2.Button1.PerformClick()
                  End Sub),
              Said("The serial port is not opened or the serial port is abnormal！"),
              Act(Sub() F.Form2.Close()))
        ' The new window starts with the port closed. This time the error comes from a path with
        ' no port behind it.
        NewMainWindow()
        Drive(Sub() F.Form1.窗口设置ToolStripMenuItem.PerformClick(),
              Act(Sub()
                      F.Form2.ComboBox1.Text = Path.Combine(Folder, "no-such-port")
                      F.Form2.Button1.PerformClick()
                  End Sub),
              Said("The serial port is not opened or the serial port is abnormal！"),
              Act(Sub() F.Form2.Close()))
    End Sub

    <Test>
    Public Sub MonitorShowsTheMeasurementAndAlarmBlocksUntilStopped()
        ' The wait ends once both the measurement and the alarm text have been shown.
        Drive(Sub() F.Form1.Button1.PerformClick(),
              Function() F.Form1.TextBox56.Text = "52.9" And F.Form1.TextBox42.Text = "OV Alarm")
        Dim main = F.Form1
        ' These values all come from the first reading of the shipped board data.
        Assert.That({main.LabelCell1.Text, main.TextBox2.Text, main.TextBox13.Text, main.TextBox9.Text, main.TextBox57.Text,
                     main.TextBox59.Text, main.TextBox58.Text, main.TextBox20.Text, main.TextBox39.Text, main.TextBox35.Text, main.TextBox84.Text, main.TextBox85.Text},
                    [Is].EqualTo({"3.301", "3.365", "3.302", "0.000", "-5.2", "76", "86.400", "26.8", "25.3", "-4.5", "69", "30.0"}))
        Assert.That({main.TextBox2.BackColor, main.TextBox19.BackColor, main.TextBox46.Text, main.TextBox60.Text},
                    [Is].EqualTo({Color.Red, Color.DodgerBlue, "Normal", "Connect"}))
        ' Button2 stops polling.
        main.Button2.PerformClick()
        Assert.That(main.Timer1.Enabled, [Is].False)
    End Sub

    <Test>
    Public Sub BmsAddressRefusesEmptyNonNumericAndOutOfRangeAndTakesAValidOne()
        ' The start does nothing. Each step sets TextBox86 directly, and its check raises the
        ' message that follows. "-" counts as empty, while 0 and 300 fall outside 1 to 254.
        Drive(Sub()
              End Sub,
              Act(Sub() F.Form1.TextBox86.Text = ""), Said("数据不能为空"),
              Act(Sub() F.Form1.TextBox86.Text = "-"), Said("数据不能为空"),
              Act(Sub() F.Form1.TextBox86.Text = "0"), Said("地址超限，请重新输入(1~254)"),
              Act(Sub() F.Form1.TextBox86.Text = "300"), Said("地址超限，请重新输入(1~254)"),
              Act(Sub() F.Form1.TextBox86.Text = "7"))
        Assert.That(ID, [Is].EqualTo(7))
        ' TextBox86 is set back to 1 because ID is not held by the window. The reply-frame test
        ' later sends to address 1.
        F.Form1.TextBox86.Text = "1"
    End Sub

    <Test>
    Public Sub RealtimeSheetLogsEachReadingSavesEveryRowAndClears()
        ' Form9's grid is filled while polling runs, even before Form9 is shown.
        Dim grid = F.Form9.DataGridView1
        Dim saved As String = Nothing
        Drive(Sub() F.Form1.Button1.PerformClick(),
              Function() grid.Rows.Count >= 2)
        Drive(Sub() F.Form1.实时数据ToolStripMenuItem.PerformClick(),
              Act(Sub()
                      ' Polling stops first, so no rows are added while Button2 saves them. The
                      ' save reports "There are" with its count and path.
                      F.Form1.Button2.PerformClick()
                      F.Form9.Button2.PerformClick()
                  End Sub),
              Function()
                  saved = Messages.FirstOrDefault(Function(m) m.StartsWith("There are"))
                  Return saved IsNot Nothing
              End Function,
              Act(Sub()
                      ' The total-voltage cell holds a Single, 52.9. The time of the last row
                      ' starts with today's date.
                      Assert.That(grid.Rows(0).Cells("总电压").Value, [Is].EqualTo(52.9F))
                      Assert.That(grid.Rows(grid.Rows.Count - 1).Cells("时间").Value, Does.StartWith(Format(Now, "yyyy-MM-dd")))
                      ' Polling restarts before Button1 clears the grid. The wait therefore passes
                      ' at the moment the count reaches 0, even if later readings would refill it.
                      F.Form1.Button1.PerformClick()
                      F.Form9.Button1.PerformClick()
                  End Sub),
              Function() grid.Rows.Count = 0,
              Act(Sub()
                      ' Saving with no rows gives "No data in the list！" instead of a file.
                      F.Form1.Button2.PerformClick()
                      F.Form9.Button2.PerformClick()
                  End Sub),
              Said("No data in the list！"),
              Act(Sub() F.Form9.Close()))
        ' "There are" + count + "data：" + path, the path under the program's folder.
        Dim count = CInt(saved.Substring(9, saved.IndexOf("data") - 9))
        ' The reported path uses backslashes, which are turned into slashes here. The file is
        ' deleted once it has been read.
        Dim lines = File.ReadAllLines(saved.Substring(saved.IndexOf("：") + 1).Replace("\", "/"))
        File.Delete(saved.Substring(saved.IndexOf("：") + 1).Replace("\", "/"))
        ' The file holds a header line plus one line per saved row. The last line's first field
        ' equals that count.
        Assert.That(lines.Length, [Is].EqualTo(count + 1))
        StringAssert.StartsWith("序号,时间,总电压,电流,SOC,容量,", lines(0))
        StringAssert.StartsWith(count & ",", lines(count))
        ' Running is back to 0 only if Quit was called for each Excel Application the save
        ' created.
        Assert.That(Microsoft.Office.Interop.Excel.Application.Running, [Is].EqualTo(0), "Excel left running")
    End Sub

    <Test>
    Public Sub MonitorTakesOnlyReplyFramesForItsAddressWithAGoodCrc()
        ' No board runs, so the test writes the frames itself on the board end.
        Reconnect(Nothing)
        Dim grid = F.Form9.DataGridView1
        Dim reply(90) As Byte
        reply(0) = 2
        reply(1) = 4
        reply(2) = 86
        ' crc16 leaves its result in HiByte and LoByte. These are stored as the frame's last two
        ' bytes, 89 and 90.
        F.Form1.crc16(reply, 88)
        reply(89) = HiByte
        reply(90) = LoByte
        Using boardEnd As New IO.Ports.SerialPort(Path.Combine(Folder, "board"))
            boardEnd.Open()
            Dim send = Sub() boardEnd.Write(reply, 0, reply.Length)
            ' Each wait lasts 2.5 seconds. This gives polling time to take a frame, so that an
            ' empty grid means the frame was refused.
            Dim waitTicks = DateTime.MinValue
            Drive(Sub() F.Form1.Button1.PerformClick(),
                  Act(send),
                  Act(Sub() waitTicks = Now.AddSeconds(2.5)),
                  Function() Now > waitTicks,
                  Act(Sub()
                          ' The first frame carries address 2, not 1, so it is refused.
                          Assert.That(grid.Rows.Count, [Is].EqualTo(0), "another address")
                          ' The address is set to 1 without recomputing the check bytes, so this
                          ' frame fails its CRC.
                          reply(0) = 1
                          send()
                          waitTicks = Now.AddSeconds(2.5)
                      End Sub),
                  Function() Now > waitTicks,
                  Act(Sub()
                          Assert.That(grid.Rows.Count, [Is].EqualTo(0), "bad CRC")
                          ' Once the check bytes are recomputed for address 1, the frame is taken
                          ' and logs one row.
                          F.Form1.crc16(reply, 88)
                          reply(89) = HiByte
                          reply(90) = LoByte
                          send()
                      End Sub),
                  Function() grid.Rows.Count = 1,
                  Act(Sub() F.Form1.Button2.PerformClick()))
        End Using
    End Sub

    <Test>
    Public Sub Crc16PutsTheLowOrderByteInHiByte()
        ' Worked example: over these six bytes, HiByte comes out &HBE and LoByte &HE9.
        F.Form1.crc16({1, 4, &H31, 0, 0, &H2B}, 5)
        Assert.That({HiByte, LoByte}, [Is].EqualTo({&HBE, &HE9}))
    End Sub

    <Test>
    Public Sub ClosingTheWindowClosesThePortOrSaysItWasNotOpened()
        ' Seen as the window closes, before its disposal would close the port anyway.
        Dim main = F.Form1
        ' The flag starts True, so the assertion fails if FormClosed never runs.
        Dim openWhenClosed = True
        AddHandler main.FormClosed, Sub() openWhenClosed = main.SerialPort1.IsOpen
        main.Close()
        ' The port must be closed by FormClosed, and closing must show no message.
        Assert.That(openWhenClosed Or Messages.Count > 0, [Is].False)
        ' Without an open port, the message is shown over the window, which then closes.
        Dim unopened = F.Form1
        ' This window never opened its port. Closing it must show the error message while the
        ' window is still visible.
        unopened.Show()
        Dim saidWhileShown = False
        AddHandler unopened.FormClosing, Sub() saidWhileShown = unopened.Visible And Messages.Contains("The serial port is not opened or the serial port is abnormal！")
        ' The close is driven so the rig can answer the message box. The wait ends once the window
        ' is disposed.
        Drive(Sub() unopened.Close(), Function() unopened.IsDisposed)
        Assert.That(saidWhileShown)
    End Sub
End Class
