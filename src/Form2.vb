' Lets the user pick a serial port and baud rate, then opens Form1's shared port. On load, the
' available port names are fetched, sorted and listed in ComboBox1. Button1 applies the chosen
' name and baud rate with 8 data bits, one stop bit and no parity. It then opens the port, clears
' its input, enables Form1's Button1 and menus, and closes the dialog. Any of four caught
' exception types shows the same error and keeps the dialog open for another try.
Imports System.IO.Ports
Imports System

Public Class Form2
    ''' <summary>
    ''' This is filled by GetAvaliableSerialPorts, which Form2_Load must call before reading it.
    ''' </summary>
    Private portNames As String()
    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Me.ComboBox1.Items.Clear()
        GetAvaliableSerialPorts()

        ' An empty array adds no items and leaves the list blank.
        For i = 0 To portNames.Length - 1
            ComboBox1.Items.Add(portNames(i))
        Next

    End Sub

    Public Function GetAvaliableSerialPorts() As String()

        portNames = IO.Ports.SerialPort.GetPortNames()  '获取当前所有可用串口名称并按字母顺序放入数组  
        ' Array.Sort compares whole strings, not the numbers inside them, so COM1, COM10 and COM2
        ' come out in that order.
        System.Array.Sort(portNames)  '排序数组  
        Return portNames

    End Function

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Try
            ' With no port name, the click does nothing and shows no message.
            If (ComboBox1.Text <> "") Then
                Form1.SerialPort1.PortName = ComboBox1.Text
                ' Indexes 0 to 5 map to 4800 through 115200; with no selection or any other index,
                ' the baud rate stays what it was.
                If ComboBox2.SelectedIndex = 0 Then
                    Form1.SerialPort1.BaudRate = 4800
                ElseIf ComboBox2.SelectedIndex = 1 Then
                    Form1.SerialPort1.BaudRate = 9600
                ElseIf ComboBox2.SelectedIndex = 2 Then
                    Form1.SerialPort1.BaudRate = 19200
                ElseIf ComboBox2.SelectedIndex = 3 Then
                    Form1.SerialPort1.BaudRate = 38400
                ElseIf ComboBox2.SelectedIndex = 4 Then
                    Form1.SerialPort1.BaudRate = 57600
                ElseIf ComboBox2.SelectedIndex = 5 Then
                    Form1.SerialPort1.BaudRate = 115200
                End If
                Form1.SerialPort1.DataBits = 8
                Form1.SerialPort1.StopBits = IO.Ports.StopBits.One
                Form1.SerialPort1.Parity = IO.Ports.Parity.None
                Form1.SerialPort1.ReceivedBytesThreshold = 32
                ' If opening throws, the enabling steps below are skipped, so Form1's menus stay
                ' as they were.
                Form1.SerialPort1.Open()
                ' This drops bytes that arrived before this point, so later frame reads start from
                ' an empty buffer.
                Form1.SerialPort1.DiscardInBuffer()
                MsgBox("Open Successfully", MsgBoxStyle.Information, "OK！")
                Form1.地址设置ToolStripMenuItem.Enabled = True
                Form1.Button1.Enabled = True
                Form1.参数设置ToolStripMenuItem.Enabled = True
                Form1.在线更新ToolStripMenuItem.Enabled = True
                Form1.历史数据ToolStripMenuItem.Enabled = True
                Form1.实时数据ToolStripMenuItem.Enabled = True
                ' The dialog closes only when the port opened successfully.
                Me.Close()
            End If
        Catch ex1 As InvalidOperationException
            MsgBox("The serial port is not opened or the serial port is abnormal！", MsgBoxStyle.Information, "Error！")
        Catch ex As UnauthorizedAccessException
            MsgBox("The serial port is not opened or the serial port is abnormal！", MsgBoxStyle.Information, "Error！")
        Catch ex2 As IO.IOException
            MsgBox("The serial port is not opened or the serial port is abnormal！", MsgBoxStyle.Information, "Error！")
        Catch ex3 As ArgumentException
            MsgBox("The serial port is not opened or the serial port is abnormal！", MsgBoxStyle.Information, "Error！")
        End Try
    End Sub
End Class
