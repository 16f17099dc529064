' Loads an update image into the shared flashback buffer and sends it to the device block by block
' over Form1's serial port. Button1 fills the buffer and sends block 0. Timer1 then polls for an
' 8-byte reply, checks it, and sends the next block after each valid reply until block 383 is
' acknowledged. Without a valid reply, the same block is resent.
Imports System.IO

Public Class Form7
    Dim recbuf3(10) As Byte
    Dim Flag_recok3 As Byte
    Dim tickcount3 As Integer
    Dim repeattime As Integer
    Dim programdata As Integer
    Dim flashaddress As Integer
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click


        OpenFileDialog1.InitialDirectory = Application.StartupPath
        OpenFileDialog1.Filter = "update files (*.swg)|*.swg"
        OpenFileDialog1.FilterIndex = 1
        OpenFileDialog1.RestoreDirectory = True
        If OpenFileDialog1.ShowDialog = DialogResult.OK Then
            ' Space beyond the file's end stays 0xFF, so a short file leaves the remaining blocks
            ' filled with 0xFF.
            For i As Integer = 0 To 49151
                flashback(i) = &HFF
            Next
            Label1.Text = "File Loading..."
            Dim fs As FileStream = New FileStream(OpenFileDialog1.FileName, FileMode.Open, FileAccess.Read)
            Dim mreader As BinaryReader = New BinaryReader(fs)
            mreader.BaseStream.Position = 0
            Dim cont() As Byte 'My content variable
            ' Reads at most 49152 bytes, the 384 blocks of 128; a shorter file returns fewer and the
            ' rest stays 0xFF.
            cont = mreader.ReadBytes(49152)
            For i As Integer = 0 To cont.Length - 1
                flashback(i) = cont(i)
            Next


            mreader.Close()
            fs.Close()

            buscmd = 2
            flashaddress = 0
            ' An earlier update that ended in Overtime leaves both counters at its last values.
            tickcount3 = 0
            repeattime = 0

            ' Only block 0 is sent here; Timer1_Tick sends each later block after the previous one
            ' is acknowledged.
            Form1.Sendcmd(flashaddress, 2, 64)
            Timer1.Enabled = True
            Me.Button1.Enabled = False
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim bytesread As Integer

        bytesread = Form1.SerialPort1.BytesToRead
        ' A reply longer than 8 bytes is discarded and counts as no reply, while fewer than 8
        ' bytes are left to accumulate until a later tick.
        If bytesread > 8 Then
            Form1.SerialPort1.DiscardInBuffer()
        End If


        If bytesread = 8 Then
            Form1.SerialPort1.Read(recbuf3, 0, 8)

            ' Byte 1 must echo buscmd, which is 2 during an update; Form1.crc16 sets HiByte and
            ' LoByte, which must equal bytes 6 and 7.
            If recbuf3(1) = buscmd Then
                Call Form1.crc16(recbuf3, 5)

                If recbuf3(6) = HiByte And recbuf3(7) = LoByte Then
                    Flag_recok3 = 1
                End If
            End If
        End If

        '如果数据接收成功
        If Flag_recok3 = 1 Then
            Flag_recok3 = 0
            tickcount3 = 0
            repeattime = 0
            Label1.Text = "Updating"
            ' Blocks run from 0 to 383, and the acknowledgement of block 383 ends the update.
            If flashaddress < 383 Then
                flashaddress = flashaddress + 1
                ProgressBar1.Value = flashaddress
                programdata = flashaddress
                programdata = programdata * 100
                ' The division result is rounded when stored in an Integer: block 192 gives
                ' 19200/384 = 50%, and block 2 gives 0.52, shown as 1%.
                programdata = programdata / 384
                Label2.Text = CStr(programdata) & "%"
                Form1.Sendcmd(flashaddress, 2, 64)
            Else
                Timer1.Enabled = False
                Me.Button1.Enabled = True
                Me.Close()
                MsgBox("Update Successfully", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "OK！")

            End If
        Else
            tickcount3 = tickcount3 + 1
            ' After 80 ticks without a valid reply, the current block is resent; after more than
            ' 3000 resends, the update stops with an error.
            If tickcount3 > 80 Then
                tickcount3 = 0
                repeattime = repeattime + 1
                If repeattime > 3000 Then
                    Timer1.Enabled = False
                    Me.Button1.Enabled = True
                    MsgBox("Overtime", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "Error！")

                Else

                    Form1.Sendcmd(flashaddress, 2, 64)
                End If
            End If
        End If

    End Sub

    Private Sub Form7_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' When flag_checking is set, polling is handed back to Form1; Timer1 stops in every case
        ' so that no tick runs after the form closes.
        If flag_checking <> 0 Then
            Form1.Timer1.Enabled = True
            Form1.Button1.Enabled = False
            Form1.Button2.Enabled = True
        End If
        Timer1.Enabled = False
    End Sub

    Private Sub Form7_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clears the counters and progress display each time the form loads.
        tickcount3 = 0
        repeattime = 0
        flashaddress = 0
        Me.ProgressBar1.Value = 0
        programdata = 0
        Me.Label1.Text = " "
        Label2.Text = CStr(programdata) & "%"
    End Sub
End Class
