''' <summary>
''' Voltage parameters, block &amp;H9000 of 20 words, read and written as Form5 does the temperatures.
''' </summary>
Public Class Form3

    ''' <summary>
    ''' Receive buffer of 261 bytes (indexes 0 to 260), handed to ReplyReceived on each tick and
    ''' read word by word with ReplyWord.
    ''' </summary>
    Private recbuf2(260) As Byte
    Private totaltickcount As Integer

    Private Sub Form3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Bytes already waiting on the shared port are dropped so that earlier traffic is not
        ' taken as the reply to this form's first request.
        Form1.SerialPort1.DiscardInBuffer()
    End Sub

    ''' <summary>
    ''' A read fills each box with the inverse of the scaling that Form1.Sendcmd writes for it.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' A reply resets the count to zero before the timeout test below, so a tick that brings a
        ' reply never also reports overtime.
        totaltickcount = totaltickcount + 1
        If ReplyReceived(recbuf2) Then
            Timer1.Enabled = False
            Button1.Enabled = True
            Button2.Enabled = True
            totaltickcount = 0
            ' READ sets buscmd to 3; the 16 that WRITE sets takes the Else branch and only
            ' confirms the write.
            If buscmd = 3 Then
                ' Words 0 to 5 are tenths shown with one decimal: a raw 365 becomes "36.5".
                TextBox9.Text = (ReplyWord(recbuf2, 0) / 10).ToString("F1")
                TextBox2.Text = (ReplyWord(recbuf2, 1) / 10).ToString("F1")
                TextBox1.Text = (ReplyWord(recbuf2, 2) / 10).ToString("F1")
                TextBox10.Text = (ReplyWord(recbuf2, 3) / 10).ToString("F1")
                TextBox3.Text = (ReplyWord(recbuf2, 4) / 10).ToString("F1")
                TextBox4.Text = (ReplyWord(recbuf2, 5) / 10).ToString("F1")
                ' Words 6 to 11 are thousandths shown with three decimals: a raw 3650 becomes
                ' "3.650".
                TextBox11.Text = (ReplyWord(recbuf2, 6) / 1000).ToString("F3")
                TextBox7.Text = (ReplyWord(recbuf2, 7) / 1000).ToString("F3")
                TextBox8.Text = (ReplyWord(recbuf2, 8) / 1000).ToString("F3")
                TextBox15.Text = (ReplyWord(recbuf2, 9) / 1000).ToString("F3")
                TextBox5.Text = (ReplyWord(recbuf2, 10) / 1000).ToString("F3")
                TextBox6.Text = (ReplyWord(recbuf2, 11) / 1000).ToString("F3")
                ' Words 12 to 19 are steps of 50, and the product goes into Text unformatted: a
                ' raw 4 shows as "200". The box numbers do not follow the word order, so the word
                ' index on each line is what ties a box to its word.
                TextBox17.Text = ReplyWord(recbuf2, 12) * 50
                TextBox19.Text = ReplyWord(recbuf2, 13) * 50
                TextBox18.Text = ReplyWord(recbuf2, 14) * 50
                TextBox20.Text = ReplyWord(recbuf2, 15) * 50
                TextBox12.Text = ReplyWord(recbuf2, 16) * 50
                TextBox14.Text = ReplyWord(recbuf2, 17) * 50
                TextBox13.Text = ReplyWord(recbuf2, 18) * 50
                TextBox16.Text = ReplyWord(recbuf2, 19) * 50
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

    Private Sub Form3_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing hands control back to Form1 only when flag_checking is nonzero, restarting its
        ' timer with its Button1 off and its Button2 on.
        If flag_checking <> 0 Then
            Form1.Timer1.Enabled = True
            Form1.Button1.Enabled = False
            Form1.Button2.Enabled = True
        End If
        Timer1.Enabled = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' buscmd is set before the send because the tick reads it to tell a read reply from a
        ' write reply.
        buscmd = 3
        ' Function 3 asks for 20 words from &H9000, the same count that the tick unpacks as words
        ' 0 to 19.
        Form1.Sendcmd(&H9000, 3, 20)
        Timer1.Enabled = True
        Button1.Enabled = False
        Button2.Enabled = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If EmptyBox(TextBox9, TextBox2, TextBox1, TextBox10, TextBox3, TextBox4, TextBox11, TextBox7, TextBox8, TextBox15,
                    TextBox5, TextBox6, TextBox17, TextBox19, TextBox18, TextBox20, TextBox12, TextBox14, TextBox13, TextBox16) Then Exit Sub
        buscmd = 16
        Form1.Sendcmd(&H9000, 16, 20)
        Timer1.Enabled = True
        Button1.Enabled = False
        Button2.Enabled = False
    End Sub
End Class
