''' <summary>
''' Current parameters, block &amp;H9100 of 13 words, read and written as Form5 does the temperatures.
''' </summary>
Public Class Form4

    Private recbuf2(260) As Byte
    Private totaltickcount As Integer

    Private Sub Form4_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Stale bytes on the shared port are dropped so they are not read as the first reply.
        Form1.SerialPort1.DiscardInBuffer()
    End Sub

    ''' <summary>
    ''' A read fills each box with the inverse of the scaling that Form1.Sendcmd writes for it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        totaltickcount = totaltickcount + 1
        If ReplyReceived(recbuf2) Then
            Timer1.Enabled = False
            Button1.Enabled = True
            Button2.Enabled = True
            totaltickcount = 0
            If buscmd = 3 Then
                ' Words 0 to 5 are tenths shown with one decimal: a raw 125 shows as "12.5".
                TextBox16.Text = (ReplyWord(recbuf2, 0) / 10).ToString("F1")
                TextBox1.Text = (ReplyWord(recbuf2, 1) / 10).ToString("F1")
                TextBox2.Text = (ReplyWord(recbuf2, 2) / 10).ToString("F1")
                TextBox12.Text = (ReplyWord(recbuf2, 3) / 10).ToString("F1")
                TextBox15.Text = (ReplyWord(recbuf2, 4) / 10).ToString("F1")
                TextBox11.Text = (ReplyWord(recbuf2, 5) / 10).ToString("F1")
                ' Words 6, 7, 8 and 11 are steps of 25 and are not formatted, so a raw 4 shows as
                ' "100". Word 9 is shown as it comes.
                TextBox14.Text = ReplyWord(recbuf2, 6) * 25
                TextBox21.Text = ReplyWord(recbuf2, 7) * 25
                TextBox10.Text = ReplyWord(recbuf2, 8) * 25
                TextBox13.Text = ReplyWord(recbuf2, 9)
                ' Words 10 and 12 carry their value in the low byte.
                ComboBox1.SelectedIndex = recbuf2(24)
                TextBox9.Text = ReplyWord(recbuf2, 11) * 25
                ' Byte 28 is the low byte of word 12. It checks the box only when it is exactly 1,
                ' and any other value clears it.
                CheckBox1.Checked = (recbuf2(28) = 1)
                MsgBox("Read Successfully", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "OK！")
            Else
                MsgBox("Write Succeddfully", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "OK！")
            End If
        End If

        ' As in Form5, a request gives up on the sixth tick, and WRITE waits for a fresh READ.
        If totaltickcount > 5 Then
            Timer1.Enabled = False
            Button1.Enabled = True
            Button2.Enabled = False
            totaltickcount = 0
            MsgBox("Overtime", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
        End If
    End Sub

    Private Sub Form4_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Form1's timer and buttons are restored only when flag_checking is nonzero.
        If flag_checking <> 0 Then
            Form1.Timer1.Enabled = True
            Form1.Button1.Enabled = False
            Form1.Button2.Enabled = True
        End If
        Timer1.Enabled = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        buscmd = 3
        ' Function 3 asks for 13 words from &H9100, matching words 0 to 12 unpacked in the tick.
        Form1.Sendcmd(&H9100, 3, 13)
        Timer1.Enabled = True
        Button1.Enabled = False
        Button2.Enabled = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' ComboBox1 and CheckBox1 are not among the boxes checked. When the check returns True,
        ' the handler leaves before anything is sent.
        If EmptyBox(TextBox16, TextBox1, TextBox2, TextBox12, TextBox15, TextBox11, TextBox14, TextBox21, TextBox10, TextBox13, TextBox9) Then Exit Sub
        buscmd = 16
        Form1.Sendcmd(&H9100, 16, 13)
        Timer1.Enabled = True
        Button1.Enabled = False
        Button2.Enabled = False
    End Sub
End Class
