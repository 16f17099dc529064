' Reads the device's RS-485 address over Form1's serial port. Button1 sends a request through
' Form1.Sendcmd and starts Timer1. Each tick looks for a reply of exactly CmdLenth bytes whose
' function byte and CRC match, shows the address it carries and offers to make it the PC's ID.
' With no good reply, the timer gives up after more than five ticks. Closing the form restarts
' Form1's polling only when flag_checking is nonzero.
Imports System.Runtime.Serialization.Formatters.Binary
Public Class Form10
    ''' <summary>
    ''' This 261-byte buffer only ever gets its first CmdLenth bytes filled by a reply.
    ''' </summary>
    Dim recbuf2(260) As Byte
    Dim Flag_recok2 As Byte
    Dim tickcount2 As Byte
    Dim totaltickcount As Integer
    Dim RS485ID As Integer

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The tick handler compares buscmd with the reply's function byte, recbuf2(1).
        buscmd = &H3

        Form1.Sendcmd(&H9303, 3, 1)

        Timer1.Enabled = True
        Button1.Enabled = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim bytecount As Integer

        tickcount2 = tickcount2 + 1
        totaltickcount = totaltickcount + 1

        bytecount = Form1.SerialPort1.BytesToRead

        ' More bytes than one frame means the stream is out of step, so all of it is dropped;
        ' fewer bytes are left for the next tick.
        If bytecount > CmdLenth Then
            Form1.SerialPort1.DiscardInBuffer()
        End If

        If bytecount = CmdLenth Then
            Form1.SerialPort1.Read(recbuf2, 0, CmdLenth)
            If recbuf2(1) = buscmd Then
                Form1.crc16(recbuf2, CmdLenth - 3)

                ' After crc16 runs, HiByte and LoByte must equal the frame's last two bytes, high
                ' byte first; on a mismatch the frame is silently ignored and the timeout keeps
                ' counting.
                If recbuf2(CmdLenth - 2) = HiByte And recbuf2(CmdLenth - 1) = LoByte Then
                    Flag_recok2 = 1
                    If buscmd = &H3 Then
                        ' The address comes from a single byte, so it is always between 0 and 255.
                        RS485ID = recbuf2(4)

                    End If
                End If
            End If
        End If

        If Flag_recok2 = 1 Then
            Flag_recok2 = 0
            If buscmd = &H3 Then
                TextBox19.Text = RS485ID.ToString("F0")

                ' Resetting the counter here keeps the timeout check below from firing after a
                ' good reply.
                tickcount2 = 0
                totaltickcount = 0
                Timer1.Enabled = False

                ' Only OK replaces ID; Cancel keeps it.
                If (MsgBox("Are you want to set the communication address of PC to the current device address", MsgBoxStyle.OkCancel, "OK！") = MsgBoxResult.Ok) Then
                    ID = RS485ID
                End If
                Button1.Enabled = True
            End If
        End If

        ' Example: with no valid reply, the sixth tick pushes totaltickcount to 6 and reports the
        ' timeout.
        If totaltickcount > 5 Then
            Timer1.Enabled = False
            Button1.Enabled = True
            totaltickcount = 0
            tickcount2 = 0
            MsgBox("Time out", MsgBoxStyle.Information, "Error！")
        End If
    End Sub

    Private Sub Form10_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If flag_checking <> 0 Then
            Form1.Timer1.Enabled = True
            Form1.Button1.Enabled = False
            Form1.Button2.Enabled = True
        End If
        ' Stopping this timer means no later tick reads from the shared port after the form has
        ' closed.
        Me.Timer1.Enabled = False
    End Sub
    Private Sub Form10_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
