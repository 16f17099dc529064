' Handlers on the main form that stop its Timer1 before opening the setup dialogs. Most menu items
' also discard unread serial input and then open a dialog modally, so the dialog starts with an
' empty receive buffer. Button2 stops the timer and clears flag_checking. TextBox86 stores a typed
' address in ID when it is between 1 and 254.
Partial Public Class Form1

    ''' <summary>
    ''' This port is shared with the other forms as Form1.SerialPort1: Form2 sets it up and opens
    ''' it, and Form10 reads replies from it.
    ''' </summary>
    Friend WithEvents SerialPort1 As MonoSerialPort

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Timer1.Enabled = False
        Me.Button1.Enabled = True
        Me.Button2.Enabled = False

        ' Zero tells Form10's close handler not to turn Timer1 and Button2 back on.
        flag_checking = 0
    End Sub

    Private Sub 在线更新ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 在线更新ToolStripMenuItem.Click
        ' Online update stops the timer but leaves any pending input in the buffer.
        Me.Timer1.Enabled = False

        Form7.ShowDialog()
    End Sub

    Private Sub 电压参数ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 电压参数ToolStripMenuItem.Click
        Me.Timer1.Enabled = False
        ' Leftover bytes would throw off a dialog that waits for BytesToRead to equal an exact
        ' frame length, as Form10 does.
        Me.SerialPort1.DiscardInBuffer()
        Form3.ShowDialog()
    End Sub

    Private Sub 电流参数ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 电流参数ToolStripMenuItem.Click
        Me.Timer1.Enabled = False
        Me.SerialPort1.DiscardInBuffer()
        Form4.ShowDialog()
    End Sub

    Private Sub 温度参数ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 温度参数ToolStripMenuItem.Click
        Me.Timer1.Enabled = False
        Me.SerialPort1.DiscardInBuffer()
        Form5.ShowDialog()
    End Sub

    Private Sub 系统参数ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 系统参数ToolStripMenuItem.Click
        Me.Timer1.Enabled = False
        Me.SerialPort1.DiscardInBuffer()
        Form6.ShowDialog()
    End Sub

    Private Sub 历史数据ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 历史数据ToolStripMenuItem.Click
        Me.Timer1.Enabled = False
        Me.SerialPort1.DiscardInBuffer()
        Form8.ShowDialog()
    End Sub

    Private Sub 实时数据ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 实时数据ToolStripMenuItem.Click
        ' Unlike the other items, this one leaves Timer1 running and keeps pending input.
        Form9.ShowDialog()
    End Sub

    Private Sub 地址设置ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 地址设置ToolStripMenuItem.Click
        Me.Timer1.Enabled = False
        Me.SerialPort1.DiscardInBuffer()
        Form10.ShowDialog()
    End Sub

    Private Sub TextBox86_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox86.TextChanged
        Dim tx As Single
        ' Empty text, or text that is not a number such as a lone minus sign, shows a message
        ' and keeps the current ID.
        If Not IsNumeric(TextBox86.Text) Then
            MsgBox("数据不能为空", MsgBoxStyle.Information, "错误！")
            Exit Sub
        End If
        tx = CSng(TextBox86.Text)
        ' Example: "0" or "300" fails this check and ID stays unchanged, while "12" passes.
        If tx < 1 Or tx > 254 Then
            MsgBox("地址超限，请重新输入(1~254)", MsgBoxStyle.Information, "错误！")
            Exit Sub
        End If

        ' ID takes the text as typed; Form10 may later overwrite it with the address read from the
        ' device.
        ID = TextBox86.Text

    End Sub
End Class
