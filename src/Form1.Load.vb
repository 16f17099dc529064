' Form1 prepares the main window and two result grids at load time, then starts a timed check when
' Button1 is clicked. The load handler resets the form's counters, flags and displayed ID to their
' starting values. It then defines the columns of the grids on Form8 and Form9, adding each column
' first and then setting widths and sort modes by index, so both steps depend on the order in
' which columns were added. The menu item opens Form2 as a modal dialog. Button1 swaps which
' button is enabled, calls Sendcmd, starts Timer1 and raises flag_checking.
Partial Public Class Form1

    ''' <summary>
    ''' Button1_Click starts this timer; declaring it WithEvents lets Handles clauses bind to its
    ''' events.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

    Dim i As Integer
    Dim SOC As Integer
    Dim mycount As Integer
    ''' <summary>
    ''' Declared as Byte, so it can only hold 0 to 255; load resets it to 0.
    ''' </summary>
    Dim cycle As Byte

    ''' <summary>
    ''' Runs once for each Form1 instance. A second run on the same Form8 or Form9 instance would
    ''' add every column again, after the existing ones.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Chinese = False
        i = 0
        mycount = 0
        cycle = 0
        ' ID and TextBox86 both start at 1, so the box shows the starting ID.
        ID = 1
        TextBox86.Text = "1"
        IndexofReal = 1

        ' Using Form8 by name goes through the VB default instance, so this grid is set up before
        ' Form8 is ever shown.
        Form8.DataGridView1.AllowUserToAddRows = False         '清除DATAGRIDVIEW行最后的空行
        ' The template height only affects rows added later, so it must be set before any row is
        ' added. With AutoSizeRowsMode None the rows keep that fixed 30 px height.
        Form8.DataGridView1.RowTemplate.Height = 30          '设置行的高度
        Form8.DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None     '解决闪烁问题

        ' Each column's name and header text are the same string, so either can be used to look
        ' the column up.
        Form8.DataGridView1.Columns.Add("序号", "序号")
        Form8.DataGridView1.Columns.Add("总电压", "总电压")
        Form8.DataGridView1.Columns.Add("电流", "电流")
        Form8.DataGridView1.Columns.Add("SOC", "SOC")
        Form8.DataGridView1.Columns.Add("容量", "容量")
        Form8.DataGridView1.Columns.Add("最高温度", "最高温度")
        Form8.DataGridView1.Columns.Add("最高电压", "最高电压")
        Form8.DataGridView1.Columns.Add("最低电压", "最低电压")
        Form8.DataGridView1.Columns.Add("MOS温度", "MOS温度")
        ' These indexes follow the Add order above. There are 9 columns (indexes 0 to 8), and
        ' their widths total 40+80+80+60+80+4×100 = 740 px.
        Form8.DataGridView1.Columns(0).Width = 40
        Form8.DataGridView1.Columns(1).Width = 80
        Form8.DataGridView1.Columns(2).Width = 80
        Form8.DataGridView1.Columns(3).Width = 60
        Form8.DataGridView1.Columns(4).Width = 80
        Form8.DataGridView1.Columns(5).Width = 100
        Form8.DataGridView1.Columns(6).Width = 100
        Form8.DataGridView1.Columns(7).Width = 100
        Form8.DataGridView1.Columns(8).Width = 100

        ' The bound 8 must equal the column count minus one. A larger bound throws
        ' ArgumentOutOfRangeException, and a smaller one leaves the last columns sortable.
        For colIndex As Integer = 0 To 8
            Form8.DataGridView1.Columns(colIndex).SortMode = DataGridViewColumnSortMode.NotSortable '禁止表头点击排序
            Form8.DataGridView1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        Form8.DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        Form9.DataGridView1.AllowUserToAddRows = False         '清除DATAGRIDVIEW行最后的空行
        Form9.DataGridView1.RowTemplate.Height = 30          '设置行的高度
        Form9.DataGridView1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None     '解决闪烁问题
        ' The 47 columns are 10 summary columns, 6 temperatures, the MOS temperature and 30 cell
        ' voltages, giving indexes 0 to 46.
        Form9.DataGridView1.Columns.Add("序号", "序号")
        Form9.DataGridView1.Columns.Add("时间", "时间")
        Form9.DataGridView1.Columns.Add("总电压", "总电压")
        Form9.DataGridView1.Columns.Add("电流", "电流")
        Form9.DataGridView1.Columns.Add("SOC", "SOC")
        Form9.DataGridView1.Columns.Add("容量", "容量")
        Form9.DataGridView1.Columns.Add("最高电压", "最高电压")
        Form9.DataGridView1.Columns.Add("最高电压串数", "最高电压串数")
        Form9.DataGridView1.Columns.Add("最低电压", "最低电压")
        Form9.DataGridView1.Columns.Add("最低电压串数", "最低电压串数")
        Form9.DataGridView1.Columns.Add("电池温度1", "电池温度1")
        Form9.DataGridView1.Columns.Add("电池温度2", "电池温度2")
        Form9.DataGridView1.Columns.Add("电池温度3", "电池温度3")
        Form9.DataGridView1.Columns.Add("电池温度4", "电池温度4")
        Form9.DataGridView1.Columns.Add("电池温度5", "电池温度5")
        Form9.DataGridView1.Columns.Add("电池温度6", "电池温度6")
        Form9.DataGridView1.Columns.Add("MOS温度", "MOS温度")
        Form9.DataGridView1.Columns.Add("单体1电压", "单体1电压")
        Form9.DataGridView1.Columns.Add("单体2电压", "单体2电压")
        Form9.DataGridView1.Columns.Add("单体3电压", "单体3电压")
        Form9.DataGridView1.Columns.Add("单体4电压", "单体4电压")
        Form9.DataGridView1.Columns.Add("单体5电压", "单体5电压")
        Form9.DataGridView1.Columns.Add("单体6电压", "单体6电压")
        Form9.DataGridView1.Columns.Add("单体7电压", "单体7电压")
        Form9.DataGridView1.Columns.Add("单体8电压", "单体8电压")
        Form9.DataGridView1.Columns.Add("单体9电压", "单体9电压")
        Form9.DataGridView1.Columns.Add("单体10电压", "单体10电压")
        Form9.DataGridView1.Columns.Add("单体11电压", "单体11电压")
        Form9.DataGridView1.Columns.Add("单体12电压", "单体12电压")
        Form9.DataGridView1.Columns.Add("单体13电压", "单体13电压")
        Form9.DataGridView1.Columns.Add("单体14电压", "单体14电压")
        Form9.DataGridView1.Columns.Add("单体15电压", "单体15电压")
        Form9.DataGridView1.Columns.Add("单体16电压", "单体16电压")
        Form9.DataGridView1.Columns.Add("单体17电压", "单体17电压")
        Form9.DataGridView1.Columns.Add("单体18电压", "单体18电压")
        Form9.DataGridView1.Columns.Add("单体19电压", "单体19电压")
        Form9.DataGridView1.Columns.Add("单体20电压", "单体20电压")
        Form9.DataGridView1.Columns.Add("单体21电压", "单体21电压")
        Form9.DataGridView1.Columns.Add("单体22电压", "单体22电压")
        Form9.DataGridView1.Columns.Add("单体23电压", "单体23电压")
        Form9.DataGridView1.Columns.Add("单体24电压", "单体24电压")
        Form9.DataGridView1.Columns.Add("单体25电压", "单体25电压")
        Form9.DataGridView1.Columns.Add("单体26电压", "单体26电压")
        Form9.DataGridView1.Columns.Add("单体27电压", "单体27电压")
        Form9.DataGridView1.Columns.Add("单体28电压", "单体28电压")
        Form9.DataGridView1.Columns.Add("单体29电压", "单体29电压")
        Form9.DataGridView1.Columns.Add("单体30电压", "单体30电压")

        ' The total width is 40 + 200 + 45×100 = 4740 px, which is far wider than the form, so
        ' this grid scrolls horizontally.
        Form9.DataGridView1.Columns(0).Width = 40
        Form9.DataGridView1.Columns(1).Width = 200
        Form9.DataGridView1.Columns(2).Width = 100
        Form9.DataGridView1.Columns(3).Width = 100
        Form9.DataGridView1.Columns(4).Width = 100
        Form9.DataGridView1.Columns(5).Width = 100
        Form9.DataGridView1.Columns(6).Width = 100
        Form9.DataGridView1.Columns(7).Width = 100
        Form9.DataGridView1.Columns(8).Width = 100
        Form9.DataGridView1.Columns(9).Width = 100
        Form9.DataGridView1.Columns(10).Width = 100
        Form9.DataGridView1.Columns(11).Width = 100
        Form9.DataGridView1.Columns(12).Width = 100
        Form9.DataGridView1.Columns(13).Width = 100
        Form9.DataGridView1.Columns(14).Width = 100
        Form9.DataGridView1.Columns(15).Width = 100
        Form9.DataGridView1.Columns(16).Width = 100
        Form9.DataGridView1.Columns(17).Width = 100
        Form9.DataGridView1.Columns(18).Width = 100
        Form9.DataGridView1.Columns(19).Width = 100
        Form9.DataGridView1.Columns(20).Width = 100
        Form9.DataGridView1.Columns(21).Width = 100
        Form9.DataGridView1.Columns(22).Width = 100
        Form9.DataGridView1.Columns(23).Width = 100
        Form9.DataGridView1.Columns(24).Width = 100
        Form9.DataGridView1.Columns(25).Width = 100
        Form9.DataGridView1.Columns(26).Width = 100
        Form9.DataGridView1.Columns(27).Width = 100
        Form9.DataGridView1.Columns(28).Width = 100
        Form9.DataGridView1.Columns(29).Width = 100
        Form9.DataGridView1.Columns(30).Width = 100
        Form9.DataGridView1.Columns(31).Width = 100
        Form9.DataGridView1.Columns(32).Width = 100
        Form9.DataGridView1.Columns(33).Width = 100
        Form9.DataGridView1.Columns(34).Width = 100
        Form9.DataGridView1.Columns(35).Width = 100
        Form9.DataGridView1.Columns(36).Width = 100
        Form9.DataGridView1.Columns(37).Width = 100
        Form9.DataGridView1.Columns(38).Width = 100
        Form9.DataGridView1.Columns(39).Width = 100
        Form9.DataGridView1.Columns(40).Width = 100
        Form9.DataGridView1.Columns(41).Width = 100
        Form9.DataGridView1.Columns(42).Width = 100
        Form9.DataGridView1.Columns(43).Width = 100
        Form9.DataGridView1.Columns(44).Width = 100
        Form9.DataGridView1.Columns(45).Width = 100
        Form9.DataGridView1.Columns(46).Width = 100

        ' 46 is the Form9 column count minus one. Adding or removing a column above means changing
        ' this bound and the width lines to match.
        For colIndex As Integer = 0 To 46
            Form9.DataGridView1.Columns(colIndex).SortMode = DataGridViewColumnSortMode.NotSortable '禁止表头点击排序
            Form9.DataGridView1.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Next
        Form9.DataGridView1.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
    End Sub


    Private Sub 窗口设置ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 窗口设置ToolStripMenuItem.Click

        ' ShowDialog blocks this handler until Form2 is closed, and Form1 takes no input
        ' meanwhile.
        Form2.ShowDialog()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Button1 is disabled before the command is sent, so a second click cannot send it again
        ' while the check runs.
        Button1.Enabled = False
        Button2.Enabled = True

        ' &H3100 is 12544 in decimal.
        Sendcmd(&H3100, 4, 43)
        ' Timer ticks arrive on the UI thread, so none can run before this handler returns. The
        ' first tick will therefore already see flag_checking = 1, even though the flag is set
        ' after the timer starts.
        Timer1.Enabled = True
        flag_checking = 1


    End Sub

End Class
