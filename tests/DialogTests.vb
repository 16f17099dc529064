''' <summary>
''' The dialogs that Form1's menus open: the four parameter dialogs, history records, firmware
''' update and address setup, each against the board stand-in.
''' </summary>
<TestFixture>
Public Class DialogTests
    Inherits ProgramTest

    ''' <summary>
    ''' READ, check every box, change two values, WRITE, close; then reopen with those two boxes
    ''' emptied and READ them back from the board.
    ''' </summary>
    Private Shared Sub ReadWriteReadBack(ByVal menu As ToolStripMenuItem, ByVal dialog As Form, ByVal boxes() As Control,
                                         ByVal expected() As String, ByVal first As Control, ByVal firstValue As String,
                                         ByVal second As Control, ByVal secondValue As String)
        ' The READ button is looked up once and clicked in both runs below. Button2 is the
        ' dialog's WRITE button.
        Dim read = dialog.Controls("Button1")
        ' The menu click opens the dialog modally, so the steps run from Drive's timer. Each Said
        ' waits for the message box raised by the click before it, and the next step runs only
        ' after that box is answered.
        Drive(Sub() menu.PerformClick(),
              Act(Sub() CType(read, Button).PerformClick()), Said("Read Successfully"),
              Act(Sub()
                      ' The boxes and the expected texts pair up by position. The expected texts
                      ' are what READ shows for the shipped board data.
                      Assert.That(boxes.Select(Function(box) box.Text), [Is].EqualTo(expected))
                      first.Text = firstValue
                      second.Text = secondValue
                      CType(dialog.Controls("Button2"), Button).PerformClick()
                  End Sub),
              Said("Write Succeddfully"),
              Act(Sub() dialog.Close()))
        ' The second run reopens the dialog. Emptying the two changed boxes before READ means the
        ' final check can pass only if READ fills them again from the board.
        Drive(Sub() menu.PerformClick(),
              Act(Sub()
                      first.Text = ""
                      second.Text = ""
                      CType(read, Button).PerformClick()
                  End Sub),
              Said("Read Successfully"),
              Act(Sub() dialog.Close()))
        ' This runs after both dialogs have closed. For example, in the voltage test, TextBox9
        ' must read back "59.2" where the shipped data gave "58.4".
        Assert.That({first.Text, second.Text}, [Is].EqualTo({firstValue, secondValue}))
    End Sub

    <Test>
    Public Sub VoltageParametersReadWriteAndReadBack()
        Dim d = F.Form3
        ' TextBox9 goes from 58.4 to 59.2 and TextBox16 from 1000 to 1500, so a value from the
        ' first box and one from the last box are both written and read back.
        ReadWriteReadBack(F.Form1.电压参数ToolStripMenuItem, d,
            {d.TextBox9, d.TextBox2, d.TextBox1, d.TextBox10, d.TextBox3, d.TextBox4, d.TextBox11, d.TextBox7, d.TextBox8, d.TextBox15,
             d.TextBox5, d.TextBox6, d.TextBox17, d.TextBox19, d.TextBox18, d.TextBox20, d.TextBox12, d.TextBox14, d.TextBox13, d.TextBox16},
            {"58.4", "2.0", "45.0", "60.0", "100.0", "65.0", "3.650", "3.600", "2.500", "2.800",
             "3.450", "3.550", "2000", "2000", "2000", "2000", "1000", "1000", "1000", "1000"},
            d.TextBox9, "59.2", d.TextBox16, "1500")
    End Sub

    <Test>
    Public Sub CurrentParametersReadWriteAndReadBack()
        Dim d = F.Form4
        ' The second changed control is a ComboBox. Its value goes from item 1, as READ shows it,
        ' to item 2, and it is compared by its Text.
        ReadWriteReadBack(F.Form1.电流参数ToolStripMenuItem, d,
            {d.TextBox16, d.TextBox1, d.TextBox2, d.TextBox12, d.TextBox15, d.TextBox11, d.TextBox14, d.TextBox21, d.TextBox10, d.TextBox13,
             d.ComboBox1, d.TextBox9},
            {"0.5", "100.0", "1.0", "100.0", "0.0", "120.0", "100", "1000", "200", "2", d.ComboBox1.Items(1), "500"},
            d.TextBox12, "150.0", d.ComboBox1, d.ComboBox1.Items(2))
        ' CheckBox1 is not in the list of boxes, so its state after the READs is checked here.
        Assert.That(d.CheckBox1.Checked)
    End Sub

    <Test>
    Public Sub TemperatureParametersReadWriteAndReadBack()
        Dim d = F.Form5
        ' TextBox10 goes from -5.0 to -2.0, so a negative value also survives WRITE and READ.
        ReadWriteReadBack(F.Form1.温度参数ToolStripMenuItem, d,
            {d.TextBox33, d.TextBox4, d.TextBox31, d.TextBox29, d.TextBox2, d.TextBox27, d.TextBox32, d.TextBox3, d.TextBox30,
             d.TextBox28, d.TextBox1, d.TextBox26, d.TextBox7, d.TextBox5, d.TextBox6, d.TextBox10, d.TextBox8},
            {"55.0", "60.0", "50.0", "0.0", "-5.0", "5.0", "60.0", "65.0", "55.0", "-15.0", "-20.0", "-10.0", "80.0", "85.0", "70.0", "-5.0", "5.0"},
            d.TextBox33, "56.5", d.TextBox10, "-2.0")
        Assert.That(d.CheckBox1.Checked)
    End Sub

    <Test>
    Public Sub SystemParametersReadWriteAndReadBack()
        Dim d = F.Form6
        ' ComboBox1 and ComboBox2 read 250 and 9600. TextBox22 goes from 70.000 to 75.500 and
        ' TextBox36 from 1000 to 1200.
        ReadWriteReadBack(F.Form1.系统参数ToolStripMenuItem, d,
            {d.ComboBox1, d.ComboBox2, d.TextBox23, d.TextBox25, d.TextBox22, d.TextBox3, d.TextBox1, d.TextBox2, d.TextBox36, d.TextBox4},
            {"250", "9600", "1", "1", "70.000", "0.5", "0.25", "0.125", "1000", "0.0625"},
            d.TextBox22, "75.500", d.TextBox36, "1200")
    End Sub

    <Test>
    Public Sub AParameterDialogWithAnEmptyBoxSendsNothing()
        ' READ comes first so that every box holds a value. After that, only TextBox36 is emptied
        ' before WRITE.
        Drive(Sub() F.Form1.系统参数ToolStripMenuItem.PerformClick(),
              Act(Sub() F.Form6.Button1.PerformClick()), Said("Read Successfully"),
              Act(Sub()
                      F.Form6.TextBox36.Text = ""
                      F.Form6.Button2.PerformClick()
                  End Sub),
              Said("Data cannot be empty"),
              Act(Sub()
                      ' This is checked right after the message. The dialog's Timer1 is off and
                      ' nothing waits on Form1's port, which shows that no request went out.
                      Assert.That(F.Form6.Timer1.Enabled Or F.Form1.SerialPort1.BytesToRead > 0, [Is].False)
                      F.Form6.Close()
                  End Sub))
    End Sub

    <Test>
    Public Sub TemperatureDialogRefusesAnOutOfRangeValueLettersAndALoneMinus()
        ' OnKeyPress is protected, so it is invoked by reflection on the box. The returned Handled
        ' is True when the box refuses the character.
        Dim key = Function(box As TextBox, c As Char)
                      Dim e As New KeyPressEventArgs(c)
                      GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {e})
                      Return e.Handled
                  End Function
        ' TextBox33 refuses 'a' and '-' but takes '5'. TextBox29 takes '-'.
        Assert.That({key(F.Form5.TextBox33, "a"c), key(F.Form5.TextBox33, "5"c), key(F.Form5.TextBox33, "-"c), key(F.Form5.TextBox29, "-"c)},
                    [Is].EqualTo({True, False, True, False}))
        Drive(Sub() F.Form1.温度参数ToolStripMenuItem.PerformClick(),
              Act(Sub() F.Form5.Button1.PerformClick()), Said("Read Successfully"),
              Act(Sub()
                      ' 250 lies outside the range given in the message, -40 to 200, so WRITE
                      ' stops with that message.
                      F.Form5.TextBox33.Text = "250"
                      F.Form5.Button2.PerformClick()
                  End Sub),
              Said("Charge HT Warning Value out of gauge(-40~200)"),
              Act(Sub()
                      ' TextBox33 is set back in range so that it passes. A lone "-" in TextBox29
                      ' then counts as empty.
                      F.Form5.TextBox33.Text = "55.0"
                      F.Form5.TextBox29.Text = "-"
                      F.Form5.Button2.PerformClick()
                  End Sub),
              Said("Data cannot be empty"),
              Act(Sub() F.Form5.Close()))
    End Sub

    <Test>
    Public Sub ClosingADialogRestartsPolling()
        ' Button1 starts polling, which runs on Form1's Timer1.
        F.Form1.Button1.PerformClick()
        ' Timer1 must be off while the dialog is open.
        Drive(Sub() F.Form1.电流参数ToolStripMenuItem.PerformClick(),
              Act(Sub()
                      Assert.That(F.Form1.Timer1.Enabled, [Is].False)
                      F.Form4.Close()
                  End Sub))
        ' Closing the dialog starts Timer1 again. Button2 then stops it, so the next test starts
        ' with polling off.
        Assert.That(F.Form1.Timer1.Enabled)
        F.Form1.Button2.PerformClick()
    End Sub

    <Test>
    Public Sub HistoryDataReadsEveryRecord()
        Drive(Sub() F.Form1.历史数据ToolStripMenuItem.PerformClick(),
              Act(Sub() F.Form8.Button1.PerformClick()), Said("Read Successfully"),
              Act(Sub() F.Form8.Close()))
        ' Each grid row becomes its cell values joined by spaces, which gives one string per
        ' record.
        Dim rows = F.Form8.DataGridView1.Rows.Cast(Of DataGridViewRow)().Select(Function(row) String.Join(" ", row.Cells.Cast(Of DataGridViewCell)().Select(Function(c) c.Value)))
        ' The shipped data holds three records, shown as rows 0 to 2.
        Assert.That(rows, [Is].EqualTo({"0 52.8 -3.5 80 88 25.3 3.362 3.297 26", "1 53.1 12 82 90 26.1 3.37 3.301 27.2", "2 52.5 -4.8 78 86 24.9 3.355 3.29 25.5"}))
    End Sub

    <Test>
    Public Sub HistoryDataWithoutRecordsSaysOvertime()
        ' The lines starting with "H" are dropped, so the board has no records. READ then ends in
        ' "Overtime" and adds no rows.
        Reconnect(Shipped().Where(Function(line) Not line.StartsWith("H")))
        Drive(Sub() F.Form1.历史数据ToolStripMenuItem.PerformClick(),
              Act(Sub() F.Form8.Button1.PerformClick()), Said("Overtime"),
              Act(Sub() F.Form8.Close()))
        Assert.That(F.Form8.DataGridView1.Rows.Count, [Is].EqualTo(0))
    End Sub

    <Test>
    Public Sub FirmwareUpdateSendsTheWholeImage()
        ' The image is 49152 random bytes. Seed 7 makes them the same on every run.
        Dim image(49151) As Byte
        Call New Random(7).NextBytes(image)
        Dim swg = Path.Combine(Folder, "update.swg")
        File.WriteAllBytes(swg, image)
        Drive(Sub() F.Form1.在线更新ToolStripMenuItem.PerformClick(),
              Act(Sub()
                      F.Form7.OpenFileDialog1.FileName = swg
                      F.Form7.Button1.PerformClick()
                  End Sub),
              Said("Update Successfully"))
        ' The progress label must reach 100%. The file the board wrote at ImagePath must match the
        ' image byte for byte.
        Assert.That(F.Form7.Label2.Text, [Is].EqualTo("100%"))
        Assert.That(File.ReadAllBytes(ImagePath), [Is].EqualTo(image))
    End Sub

    ''' <summary>
    ''' Overtime comes after 3001 unanswered resends, about two hours, so the counters are given the
    ''' values it leaves before the update is started again on a silent line.
    ''' </summary>
    <Test>
    Public Sub FirmwareUpdateStartedAgainAfterOvertimeResendsTheFirstBlock()
        ' The line has no board on it. The test opens the board end itself, only to count the
        ' bytes that reach it.
        Reconnect(Nothing)
        Dim swg = Path.Combine(Folder, "update.swg")
        ' The image is 128 zero bytes.
        File.WriteAllBytes(swg, New Byte(127) {})
        Using boardEnd As New IO.Ports.SerialPort(Path.Combine(Folder, "board"))
            boardEnd.Open()
            Drive(Sub() F.Form1.在线更新ToolStripMenuItem.PerformClick(),
                  Act(Sub()
                          ' repeattime is a private field, so it is set by reflection before
                          ' Button1 starts the update.
                          GetType(TORSABEX.Form7).GetField("repeattime", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(F.Form7, 3001)
                          F.Form7.OpenFileDialog1.FileName = swg
                          F.Form7.Button1.PerformClick()
                      End Sub),
                  Function()
                      ' No message box may appear while waiting. The wait ends once 274 bytes,
                      ' twice 137, have reached the board end.
                      Assert.That(Messages, [Is].Empty)
                      Return boardEnd.BytesToRead >= 2 * 137
                  End Function,
                  Act(Sub() F.Form7.Close()))
        End Using
    End Sub

    <Test>
    Public Sub AddressSetupFindsTheBoardAndMonitoringReachesIt()
        ' With the extra data line added, the address search finds 5.
        Reconnect(Shipped().Concat({"9303 5"}))
        Drive(Sub() F.Form1.地址设置ToolStripMenuItem.PerformClick(),
              Act(Sub() F.Form10.Button1.PerformClick()),
              Said("Are you want to set the communication address of PC to the current device address"),
              Act(Sub() F.Form10.Close()))
        ' The rig answers the question box with OK. TextBox19 then shows 5, and ID becomes 5.
        Assert.That({F.Form10.TextBox19.Text, ID}, [Is].EqualTo({"5", 5}))
        ' TextBox56 is emptied so that the wait below passes only on a new reading from address 5.
        F.Form1.TextBox56.Text = ""
        Drive(Sub() F.Form1.Button1.PerformClick(),
              Function() F.Form1.TextBox56.Text = "52.9",
              Act(Sub() F.Form1.Button2.PerformClick()))
    End Sub

    <Test>
    Public Sub AddressSetupWithNothingAnsweringTimesOut()
        ' With no board, nothing answers the search, and it ends in "Time out".
        Reconnect(Nothing)
        Drive(Sub() F.Form1.地址设置ToolStripMenuItem.PerformClick(),
              Act(Sub() F.Form10.Button1.PerformClick()), Said("Time out"),
              Act(Sub() F.Form10.Close()))
    End Sub
End Class
