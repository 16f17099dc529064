Imports Microsoft.Office.Interop
Imports System.IO.Ports
Partial Public Class Form1

    ''' <summary>
    ''' Each field in this block is a Friend WithEvents control reference. Any method in the class
    ''' can attach to that control's events with a Handles clause. If a field is later assigned a
    ''' different control, those handlers move to the new instance automatically.
    ''' </summary>
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents TextBox50 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents TextBox49 As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents TextBox48 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' GroupBox4 is a container, so any controls placed in it are shown, hidden, moved and enabled
    ''' together with it.
    ''' </summary>
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents TextBox61 As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents TextBox57 As System.Windows.Forms.TextBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents TextBox56 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Textfault is a TextBox like its numbered neighbours, but its name breaks the TextBoxNN
    ''' pattern, so a search for numbered boxes will not find it.
    ''' </summary>
    Friend WithEvents Textfault As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    ''' <summary>
    ''' ProgressBar1.Value must stay between its Minimum and Maximum. Assigning a value outside that
    ''' range throws ArgumentOutOfRangeException. For example, with the default range of 0 to 100,
    ''' setting 101 fails.
    ''' </summary>
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    ''' <summary>
    ''' Button1 and Button2 are WithEvents buttons, so their Click handlers can be bound with
    ''' Handles. Such handlers run on the same UI thread as Form1_FormClosing, so they never overlap
    ''' with PortClose.
    ''' </summary>
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    ''' <summary>
    ''' The ToolStripMenuItem fields are declared WithEvents too, so their Click events bind through
    ''' Handles clauses in the same way as the buttons.
    ''' </summary>
    Friend WithEvents 参数设置ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents 在线更新ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 电压参数ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 电流参数ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 温度参数ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 系统参数ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents 历史数据ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 实时数据ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 地址设置ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents TextBox67 As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents TextBox68 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox69 As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents TextBox71 As System.Windows.Forms.TextBox
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents TextBox72 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox73 As System.Windows.Forms.TextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents TextBox77 As System.Windows.Forms.TextBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents TextBox76 As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents TextBox75 As System.Windows.Forms.TextBox
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents TextBox74 As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents TextBox70 As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents TextBox78 As System.Windows.Forms.TextBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents TextBox82 As System.Windows.Forms.TextBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents TextBox83 As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents TextBox80 As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents TextBox81 As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents TextBox79 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' GroupBox5 is a second container like GroupBox4. Whatever sits inside it follows its Visible
    ''' and Enabled state.
    ''' </summary>
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents TextBox85 As System.Windows.Forms.TextBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents TextBox84 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox86 As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label


    ''' <summary>
    ''' Runs as the window is closing, while it is still shown, so the serial port is released on
    ''' every close path, not only from a button.
    ''' </summary>
    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' PortClose handles all of its own exceptions, so closing the window is never interrupted
        ' by a serial error. Nothing here sets e.Cancel, so the form closes even after a failure.
        ' If the port was never opened, the error box still appears once on the way out.
        PortClose()

    End Sub
#Region "串口初始化"
    ''' <summary>
    ''' Releases SerialPort1. Failures never propagate: any exception is caught and only reported to
    ''' the user in a message box.
    ''' </summary>
    Sub PortClose()

        ' DiscardInBuffer throws on a port that is not open, so an exception here skips Close. One
        ' catch covers both calls, so the user sees the same message whether the port was never
        ' opened or closing failed.
        Try
            ' Pending received bytes are dropped before closing, so nothing left in the input
            ' buffer carries over if the port is opened again.
            SerialPort1.DiscardInBuffer()
            ' This line is reached only when DiscardInBuffer did not throw, that is, when the port
            ' was open. Closing it releases the port so that another program can open it.
            SerialPort1.Close()
        Catch ex As Exception
            ' Chinese picks the message language: False gives English, any other value gives
            ' Chinese. Only the text changes; both branches show the same information-style box.
            If Chinese = False Then
                ' MsgBox is modal. When PortClose runs from Form1_FormClosing, the window stays on
                ' screen until the user dismisses this box, and only then does closing continue.
                MsgBox("The serial port is not opened or the serial port is abnormal！", MsgBoxStyle.Information, "Error！")
            Else
                ' This branch is taken whenever Chinese is anything other than False. Both the
                ' message text and the caption switch language together, while the box style stays
                ' the same.
                MsgBox("串口未开启或者不Normal！", MsgBoxStyle.Information, "错误！")
            End If
        End Try

    End Sub
#End Region

End Class
