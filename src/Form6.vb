''' <summary>
''' System parameters, block &amp;H9300 of 15 words, read and written as Form5 does the temperatures.
''' </summary>
Public Class Form6

    Private recbuf2(260) As Byte
    Private totaltickcount As Integer

    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Bytes already waiting on the shared port are dropped so they are not parsed as this
        ' form's first reply.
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
                ' Word 0 is matched against the list: 500 gives index 3, and a value not in the
                ' list gives -1, which leaves no item selected.
                ComboBox1.SelectedIndex = Array.IndexOf({125, 250, 400, 500, 666, 800, 1000}, ReplyWord(recbuf2, 0))
                ' Word 1 is looked up the same way: 9600 gives index 1.
                ComboBox2.SelectedIndex = Array.IndexOf({4800, 9600, 19200, 38400, 57600, 11520}, ReplyWord(recbuf2, 1))
                ' Words 2, 3 and 12 are shown as they come.
                TextBox23.Text = ReplyWord(recbuf2, 2)
                TextBox25.Text = ReplyWord(recbuf2, 3)
                ' Words 4-5 are thousandths; 6-7, 8-9, 10-11 and 13-14 have 20 fraction bits.
                TextBox22.Text = ((ReplyWord(recbuf2, 4) * 65536.0 + ReplyWord(recbuf2, 5)) / 1000).ToString("F3")
                ' Dividing by 1048576 (2 to the 20th) gives the value: words 16 and 0 give 1048576
                ' / 1048576 = 1, shown as "1". The format drops trailing zeros and keeps at most
                ' six decimals.
                TextBox3.Text = ((ReplyWord(recbuf2, 6) * 65536.0 + ReplyWord(recbuf2, 7)) / 1048576).ToString("0.######")
                TextBox1.Text = ((ReplyWord(recbuf2, 8) * 65536.0 + ReplyWord(recbuf2, 9)) / 1048576).ToString("0.######")
                TextBox2.Text = ((ReplyWord(recbuf2, 10) * 65536.0 + ReplyWord(recbuf2, 11)) / 1048576).ToString("0.######")
                TextBox36.Text = ReplyWord(recbuf2, 12)
                TextBox4.Text = ((ReplyWord(recbuf2, 13) * 65536.0 + ReplyWord(recbuf2, 14)) / 1048576).ToString("0.######")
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

    Private Sub Form6_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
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
        ' Function 3 asks for 15 words from &H9300, and the tick unpacks words 0 to 14.
        Form1.Sendcmd(&H9300, 3, 15)
        Timer1.Enabled = True
        Button1.Enabled = False
        Button2.Enabled = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The two lists are not checked. When EmptyBox returns True, the handler leaves before
        ' buscmd changes, so nothing is sent.
        If EmptyBox(TextBox23, TextBox25, TextBox22, TextBox3, TextBox1, TextBox2, TextBox36, TextBox4) Then Exit Sub
        buscmd = 16
        Form1.Sendcmd(&H9300, 16, 15)
        Timer1.Enabled = True
        Button1.Enabled = False
        Button2.Enabled = False
    End Sub
End Class
