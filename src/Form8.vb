''' <summary>
''' The board's history records, read one after another with function 6 until none answers.
''' </summary>
Public Class Form8

    Private recbuf2(260) As Byte
    Private record As Integer
    Private totaltickcount As Integer

    Private Sub Form8_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Form1.SerialPort1.DiscardInBuffer()
    End Sub

    ''' <summary>
    ''' Each reply is one record of nine words, one a column, in the units of the measurement block.
    ''' Reading ends when no reply comes within Form5's timeout.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        totaltickcount = totaltickcount + 1
        If ReplyReceived(recbuf2) Then
            totaltickcount = 0
            ' The current is a signed 16-bit value.
            Dim current As Integer = ReplyWord(recbuf2, 2)
            If current >= 32768 Then current = current - 65536
            DataGridView1.Rows.Add(ReplyWord(recbuf2, 0), ReplyWord(recbuf2, 1) / 10, current / 10, ReplyWord(recbuf2, 3),
                                   ReplyWord(recbuf2, 4) / 10, (ReplyWord(recbuf2, 5) - 400) / 10, ReplyWord(recbuf2, 6) / 1000,
                                   ReplyWord(recbuf2, 7) / 1000, (ReplyWord(recbuf2, 8) - 400) / 10)
            record = record + 1
            Form1.Sendcmd(record, 6, 9)
        End If

        If totaltickcount > 5 Then
            Timer1.Enabled = False
            Button1.Enabled = True
            totaltickcount = 0
            If DataGridView1.Rows.Count > 0 Then
                MsgBox("Read Successfully", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "OK！")
            Else
                MsgBox("Overtime", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
            End If
        End If
    End Sub

    Private Sub Form8_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If flag_checking <> 0 Then
            Form1.Timer1.Enabled = True
            Form1.Button1.Enabled = False
            Form1.Button2.Enabled = True
        End If
        Timer1.Enabled = False
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        DataGridView1.Rows.Clear()
        record = 0
        buscmd = 6
        Form1.Sendcmd(record, 6, 9)
        Timer1.Enabled = True
        Button1.Enabled = False
    End Sub
End Class
