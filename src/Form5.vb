''' <summary>
''' Reads and writes a device's temperature alarm and heater settings over Form1's serial port, and
''' shows them as one-decimal values in text boxes and a check box. Button1_Click_1 and
''' Button2_Click_1 each set the shared buscmd, send a request through Form1.Sendcmd, disable both
''' buttons and start Timer1. Timer1_Tick then polls the port until exactly CmdLenth bytes are
''' waiting and checks the frame. For a read (code 3) it fills the fields; otherwise it reports a
''' finished write. A reply, or a sixth tick without one, stops the timer and re-enables buttons, so
''' these buttons cannot start a second request while one is pending. The KeyPress handlers limit
''' typing to numeric characters, and Button2_Click_1 range-checks every field before a write is
''' sent.
''' </summary>
Public Class Form5

    ''' <summary>
    ''' Receive buffer for one reply frame, with indices 0 to 260. Each reply is copied in from
    ''' index 0, so only the first CmdLenth bytes belong to the current frame.
    ''' </summary>
    Private recbuf2(260) As Byte
    ''' <summary>
    ''' Set to 1 in Timer1_Tick when a frame passes the ID, command and CRC checks, and cleared
    ''' again in that same tick once the reply has been acted on.
    ''' </summary>
    Private Flag_recok2 As Byte
    Private tickcount2 As Byte

    ''' <summary>
    ''' Holds byte 38 of a read reply. CheckBox1 is ticked only when this equals exactly 1, so any
    ''' other nonzero value shows as unchecked.
    ''' </summary>
    Private HTEN As Integer 'HT Enable
    ''' <summary>
    ''' Each Single below holds a decoded temperature: the raw 16-bit value minus 400, divided by
    ''' 10, which gives one decimal place.
    ''' </summary>
    Private HTCA, HTC, HTCR, LTCA, LTC, LTCR As Single 'Charge Alarm Parameters
    Private HTDA, HTD, HTDR, LTDA, LTD, LTDR As Single 'Discharge Alarm Parameters
    Private HTPA, HTP, HTPR As Single 'MOS Alarm Parameters
    Private HTON, HTOFF As Single 'HT heater setting
    ''' <summary>
    ''' Counts Timer1 ticks since the current request was sent. It is reset to 0 on every completed
    ''' read, completed write and timeout, and a value above 5 ends the wait.
    ''' </summary>
    Private totaltickcount As Integer
    ''' <summary>
    ''' Empties the shared port's receive buffer when the form opens, so bytes left from Form1's
    ''' traffic are not added to the first reply, whose byte count must equal CmdLenth exactly.
    ''' </summary>
    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Form1.SerialPort1.DiscardInBuffer()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Polls the shared port once per tick and takes a frame only when exactly CmdLenth bytes are
    ''' waiting. With fewer bytes it waits for a later tick. With more, everything is dropped, and
    ''' the request then times out unless a fresh, complete frame arrives within the remaining
    ''' ticks.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim bytelenth4 As Integer
        tickcount2 = tickcount2 + 1
        totaltickcount = totaltickcount + 1
        ' Captured once per tick. After the discard below, this value is not read again, so the
        ' equality test that follows fails on this tick and the next tick starts from an empty
        ' buffer.
        bytelenth4 = Form1.SerialPort1.BytesToRead
        If bytelenth4 > CmdLenth Then
            Form1.SerialPort1.DiscardInBuffer()
        End If

        If bytelenth4 = CmdLenth Then
            Form1.SerialPort1.Read(recbuf2, 0, CmdLenth)
            ' The frame must start with the unit address ID and echo the code held in buscmd. A
            ' reply carrying another command code is ignored, and the wait goes on.
            If recbuf2(0) = ID And recbuf2(1) = buscmd Then
                ' Form1.crc16 is called with the buffer and CmdLenth - 3. The frame is accepted
                ' only if its last two bytes then equal HiByte and LoByte, in that order.
                Form1.crc16(recbuf2, CmdLenth - 3)
                If recbuf2(CmdLenth - 2) = HiByte And recbuf2(CmdLenth - 1) = LoByte Then
                    Flag_recok2 = 1
                    ' buscmd tells which request is pending: 3 means a read whose payload is
                    ' decoded here, and any other value is treated as a finished write.
                    If buscmd = 3 Then
                        ' Each setting is a big-endian pair starting at byte 3, and byte 2 is not
                        ' read. For bytes 1 and 244: 1 * 256 + 244 = 500, 500 - 400 = 100, 100 /
                        ' 10 = 10.0. Bytes 0 and 0 give -40.0. A Byte times the Integer 256 widens
                        ' to Integer, so a high byte of 255 does not overflow.
                        HTCA = recbuf2(3) * 256
                        HTCA = HTCA + recbuf2(4)
                        HTCA = HTCA - 400
                        HTCA = HTCA / 10
                        HTC = recbuf2(5) * 256
                        HTC = HTC + recbuf2(6)
                        HTC = HTC - 400
                        HTC = HTC / 10
                        HTCR = recbuf2(7) * 256
                        HTCR = HTCR + recbuf2(8)
                        HTCR = HTCR - 400
                        HTCR = HTCR / 10
                        LTCA = recbuf2(9) * 256
                        LTCA = LTCA + recbuf2(10)
                        LTCA = LTCA - 400
                        LTCA = LTCA / 10
                        LTC = recbuf2(11) * 256
                        LTC = LTC + recbuf2(12)
                        LTC = LTC - 400
                        LTC = LTC / 10
                        LTCR = recbuf2(13) * 256
                        LTCR = LTCR + recbuf2(14)
                        LTCR = LTCR - 400
                        LTCR = LTCR / 10
                        HTDA = recbuf2(15) * 256
                        HTDA = HTDA + recbuf2(16)
                        HTDA = HTDA - 400
                        HTDA = HTDA / 10
                        HTD = recbuf2(17) * 256
                        HTD = HTD + recbuf2(18)
                        HTD = HTD - 400
                        HTD = HTD / 10
                        HTDR = recbuf2(19) * 256
                        HTDR = HTDR + recbuf2(20)
                        HTDR = HTDR - 400
                        HTDR = HTDR / 10
                        LTDA = recbuf2(21) * 256
                        LTDA = LTDA + recbuf2(22)
                        LTDA = LTDA - 400
                        LTDA = LTDA / 10
                        LTD = recbuf2(23) * 256
                        LTD = LTD + recbuf2(24)
                        LTD = LTD - 400
                        LTD = LTD / 10
                        LTDR = recbuf2(25) * 256
                        LTDR = LTDR + recbuf2(26)
                        LTDR = LTDR - 400
                        LTDR = LTDR / 10
                        HTPA = recbuf2(27) * 256
                        HTPA = HTPA + recbuf2(28)
                        HTPA = HTPA - 400
                        HTPA = HTPA / 10
                        HTP = recbuf2(29) * 256
                        HTP = HTP + recbuf2(30)
                        HTP = HTP - 400
                        HTP = HTP / 10
                        HTPR = recbuf2(31) * 256
                        HTPR = HTPR + recbuf2(32)
                        HTPR = HTPR - 400
                        HTPR = HTPR / 10
                        ' HTON and HTOFF use the same encoding as the values above, so the -40 to
                        ' 30 limit applied on write corresponds to raw values 0 to 700.
                        HTON = recbuf2(33) * 256
                        HTON = HTON + recbuf2(34)
                        HTON = HTON - 400
                        HTON = HTON / 10
                        HTOFF = recbuf2(35) * 256
                        HTOFF = HTOFF + recbuf2(36)
                        HTOFF = HTOFF - 400
                        HTOFF = HTOFF / 10
                        ' Only byte 38, the second byte of the pair at 37 and 38, is used; byte 37
                        ' is skipped.
                        HTEN = recbuf2(38)
                    Else
                        ' Write reply: the timer is stopped and both buttons re-enabled before the
                        ' message box. Flag_recok2 is still 1 here, but the display block below
                        ' acts only when buscmd is 3, so for a write it just clears the flag.
                        Timer1.Enabled = False
                        Button1.Enabled = True
                        Button2.Enabled = True
                        tickcount2 = 0
                        totaltickcount = 0
                        MsgBox("Write Succeddfully", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "OK！")
                    End If
                End If
            End If
        End If
        ' Runs in the same tick that set the flag, because the flag is cleared at once. The fields
        ' are therefore filled from the values decoded just above.
        If Flag_recok2 = 1 Then
            Flag_recok2 = 0

            If buscmd = 3 Then
                ' F1 shows one decimal, matching the tenth-degree step of the encoding. A raw 0
                ' shows as -40.0 even in a box such as TextBox33 whose key filter refuses the
                ' minus sign.
                TextBox33.Text = HTCA.ToString("F1")
                TextBox4.Text = HTC.ToString("F1")
                TextBox31.Text = HTCR.ToString("F1")

                TextBox29.Text = LTCA.ToString("F1")
                TextBox2.Text = LTC.ToString("F1")
                TextBox27.Text = LTCR.ToString("F1")

                TextBox32.Text = HTDA.ToString("F1")
                TextBox3.Text = HTD.ToString("F1")
                TextBox30.Text = HTDR.ToString("F1")

                TextBox28.Text = LTDA.ToString("F1")
                TextBox1.Text = LTD.ToString("F1")
                TextBox26.Text = LTDR.ToString("F1")

                TextBox7.Text = HTPA.ToString("F1")
                TextBox5.Text = HTP.ToString("F1")
                TextBox6.Text = HTPR.ToString("F1")

                TextBox10.Text = HTON.ToString("F1")
                TextBox8.Text = HTOFF.ToString("F1")

                If HTEN = 1 Then
                    CheckBox1.Checked = True
                Else
                    CheckBox1.Checked = False
                End If

                ' The timer is stopped before the message box, which would otherwise let it tick
                ' on into a timeout while the box is open.
                tickcount2 = 0
                totaltickcount = 0
                Timer1.Enabled = False
                MsgBox("Read Successfully", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "OK！")
                Button1.Enabled = True
                Button2.Enabled = True
            End If


        End If

        ' Timeout: a request with no accepted reply by the sixth tick (6 > 5) is abandoned. An
        ' accepted reply resets the counter earlier in this tick, so it never reaches here.
        ' Button2 stays disabled after a timeout, so a write can follow only a successful read,
        ' which re-enables it.
        If totaltickcount > 5 Then
            Timer1.Enabled = False
            Button1.Enabled = True
            Button2.Enabled = False

            totaltickcount = 0
            tickcount2 = 0
            MsgBox("Overtime", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' If flag_checking is nonzero, Form1's timer is restarted and its buttons are set as shown.
    ''' This form's Timer1 is stopped in every case, so no more ticks read the shared port after the
    ''' form closes.
    ''' </summary>
    Private Sub Form5_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If flag_checking <> 0 Then
            Form1.Timer1.Enabled = True
            Form1.Button1.Enabled = False
            Form1.Button2.Enabled = True
        End If
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Accepts digits, backspace and one decimal point. The minus sign is refused, so only
    ''' non-negative values can be typed here.
    ''' </summary>
    Private Sub TextBox33_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox33.KeyPress
        If Char.IsDigit(e.KeyChar) Or (e.KeyChar = ControlChars.Back) Or e.KeyChar = "." Then
            If (e.KeyChar = ".") And InStr(TextBox33.Text, ".") > 0 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same filter as TextBox33_KeyPress: digits, backspace and one dot, with the minus refused.
    ''' </summary>
    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        If Char.IsDigit(e.KeyChar) Or (e.KeyChar = ControlChars.Back) Or e.KeyChar = "." Then
            ' The dot test looks at the whole current text, so a second dot is refused even when
            ' the existing dot is selected and would be replaced by the key.
            If (e.KeyChar = ".") And InStr(TextBox4.Text, ".") > 0 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same no-minus filter, used for the charge HT recovery field.
    ''' </summary>
    Private Sub TextBox31_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox31.KeyPress
        If Char.IsDigit(e.KeyChar) Or (e.KeyChar = ControlChars.Back) Or e.KeyChar = "." Then
            If (e.KeyChar = ".") And InStr(TextBox31.Text, ".") > 0 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Like the no-minus filter, but it also accepts one minus sign, so values below zero can be
    ''' typed into this field.
    ''' </summary>
    Private Sub TextBox29_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox29.KeyPress
        If Char.IsDigit(e.KeyChar) Or (e.KeyChar = ControlChars.Back) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Then
            If (e.KeyChar = ".") And InStr(TextBox29.Text, ".") > 0 Then
                e.Handled = True
            ElseIf e.KeyChar = "-" And InStr(TextBox29.Text, "-") > 0 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same one-minus, one-dot filter as TextBox29_KeyPress.
    ''' </summary>
    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        If Char.IsDigit(e.KeyChar) Or (e.KeyChar = ControlChars.Back) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Then
            If (e.KeyChar = ".") And InStr(TextBox2.Text, ".") > 0 Then
                e.Handled = True
            ElseIf e.KeyChar = "-" And InStr(TextBox2.Text, "-") > 0 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same one-minus, one-dot filter as TextBox29_KeyPress.
    ''' </summary>
    Private Sub TextBox27_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox27.KeyPress
        If Char.IsDigit(e.KeyChar) Or (e.KeyChar = ControlChars.Back) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Then
            If (e.KeyChar = ".") And InStr(TextBox27.Text, ".") > 0 Then
                e.Handled = True
            ElseIf e.KeyChar = "-" And InStr(TextBox27.Text, "-") > 0 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' No-minus filter: typed values can only reach 0 to 200 of the -40 to 200 range accepted on
    ''' write.
    ''' </summary>
    Private Sub TextBox32_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox32.KeyPress
        If Char.IsDigit(e.KeyChar) Or (e.KeyChar = ControlChars.Back) Or e.KeyChar = "." Then
            If (e.KeyChar = ".") And InStr(TextBox32.Text, ".") > 0 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same no-minus filter as TextBox33_KeyPress.
    ''' </summary>
    Private Sub TextBox3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox3.KeyPress
        If Char.IsDigit(e.KeyChar) Or (e.KeyChar = ControlChars.Back) Or e.KeyChar = "." Then
            If (e.KeyChar = ".") And InStr(TextBox3.Text, ".") > 0 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same no-minus filter as TextBox33_KeyPress.
    ''' </summary>
    Private Sub TextBox30_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox30.KeyPress
        If Char.IsDigit(e.KeyChar) Or (e.KeyChar = ControlChars.Back) Or e.KeyChar = "." Then
            If (e.KeyChar = ".") And InStr(TextBox30.Text, ".") > 0 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same one-minus, one-dot filter as TextBox29_KeyPress.
    ''' </summary>
    Private Sub TextBox28_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox28.KeyPress
        If Char.IsDigit(e.KeyChar) Or (e.KeyChar = ControlChars.Back) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Then
            If (e.KeyChar = ".") And InStr(TextBox28.Text, ".") > 0 Then
                e.Handled = True
            ElseIf e.KeyChar = "-" And InStr(TextBox28.Text, "-") > 0 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same one-minus, one-dot filter as TextBox29_KeyPress.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        If Char.IsDigit(e.KeyChar) Or (e.KeyChar = ControlChars.Back) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Then
            If (e.KeyChar = ".") And InStr(TextBox1.Text, ".") > 0 Then
                e.Handled = True
            ElseIf e.KeyChar = "-" And InStr(TextBox1.Text, "-") > 0 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same one-minus, one-dot filter as TextBox29_KeyPress.
    ''' </summary>
    Private Sub TextBox26_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox26.KeyPress
        If Char.IsDigit(e.KeyChar) Or (e.KeyChar = ControlChars.Back) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Then
            If (e.KeyChar = ".") And InStr(TextBox26.Text, ".") > 0 Then
                e.Handled = True
            ElseIf e.KeyChar = "-" And InStr(TextBox26.Text, "-") > 0 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' MOSFET field, checked at write against -40 to 200. Because the minus is refused, typed
    ''' values stay between 0 and 200.
    ''' </summary>
    Private Sub TextBox7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox7.KeyPress
        If Char.IsDigit(e.KeyChar) Or (e.KeyChar = ControlChars.Back) Or e.KeyChar = "." Then
            If (e.KeyChar = ".") And InStr(TextBox7.Text, ".") > 0 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same no-minus filter as TextBox33_KeyPress.
    ''' </summary>
    Private Sub TextBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox5.KeyPress
        If Char.IsDigit(e.KeyChar) Or (e.KeyChar = ControlChars.Back) Or e.KeyChar = "." Then
            If (e.KeyChar = ".") And InStr(TextBox5.Text, ".") > 0 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Same no-minus filter as TextBox33_KeyPress.
    ''' </summary>
    Private Sub TextBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox6.KeyPress
        If Char.IsDigit(e.KeyChar) Or (e.KeyChar = ControlChars.Back) Or e.KeyChar = "." Then
            If (e.KeyChar = ".") And InStr(TextBox6.Text, ".") > 0 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Heater start field. It accepts one minus, so the lower part of its -40 to 30 write range can
    ''' be typed.
    ''' </summary>
    Private Sub TextBox10_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox10.KeyPress
        If Char.IsDigit(e.KeyChar) Or (e.KeyChar = ControlChars.Back) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Then
            If (e.KeyChar = ".") And InStr(TextBox10.Text, ".") > 0 Then
                e.Handled = True
            ElseIf e.KeyChar = "-" And InStr(TextBox10.Text, "-") > 0 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Heater stop field, with the same one-minus filter and the same -40 to 30 write range as the
    ''' start field.
    ''' </summary>
    Private Sub TextBox8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox8.KeyPress
        If Char.IsDigit(e.KeyChar) Or (e.KeyChar = ControlChars.Back) Or (e.KeyChar = ".") Or (e.KeyChar = "-") Then
            If (e.KeyChar = ".") And InStr(TextBox8.Text, ".") > 0 Then
                e.Handled = True
            ElseIf e.KeyChar = "-" And InStr(TextBox8.Text, "-") > 0 Then
                e.Handled = True
            Else
                e.Handled = False
            End If
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Starts a read. buscmd is set before sending, so Timer1_Tick expects code 3 in the reply and
    ''' decodes the payload. Both buttons stay disabled until a reply or a timeout re-enables them.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        buscmd = 3
        Form1.Sendcmd(&H9200, 3, 18) 'to 9200 has length 18.
        Timer1.Enabled = True
        Button1.Enabled = False
        Button2.Enabled = False
    End Sub

    ''' <summary>
    ''' Checks every field in screen order and stops at the first empty, non-numeric or
    ''' out-of-range one, with nothing sent. The -40 to 200 range equals the raw 0 to 2400 span of
    ''' the encoding used on read.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim inputvalue As Single
        ' A field that is empty or holds no number, such as a lone minus sign or dot, is reported
        ' before any conversion, so CSng is never given text it cannot convert.
        If IsNumeric(TextBox33.Text) Then
            inputvalue = CSng(TextBox33.Text)
            ' Both ends are inclusive: -40 and 200 pass, while -40.1 and 200.1 are rejected and
            ' nothing is sent.
            If (inputvalue < -40 Or inputvalue > 200) Then
                MsgBox("Charge HT Warning Value out of gauge(-40~200)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
                Exit Sub
            End If
        Else
            MsgBox("Data cannot be empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
            Exit Sub
        End If

        If IsNumeric(TextBox4.Text) Then
            inputvalue = CSng(TextBox4.Text)
            If (inputvalue < -40 Or inputvalue > 200) Then
                MsgBox("Charge HT Protecting Value out of gauge(-40~200)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
                Exit Sub
            End If
        Else
            MsgBox("Data cannot be empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
            Exit Sub
        End If

        If IsNumeric(TextBox31.Text) Then
            inputvalue = CSng(TextBox31.Text)
            If (inputvalue < -40 Or inputvalue > 200) Then
                MsgBox("Charge HT Recovery Value out of gauge(-40~200)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
                Exit Sub
            End If
        Else
            MsgBox("Data cannot be empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
            Exit Sub
        End If

        If IsNumeric(TextBox29.Text) Then
            inputvalue = CSng(TextBox29.Text)
            If (inputvalue < -40 Or inputvalue > 200) Then
                MsgBox("Charge LT Warning Value out of gauge(-40~200)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
                Exit Sub
            End If
        Else
            MsgBox("Data cannot be empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
            Exit Sub
        End If

        If IsNumeric(TextBox2.Text) Then
            inputvalue = CSng(TextBox2.Text)
            If (inputvalue < -40 Or inputvalue > 200) Then
                MsgBox("Charge LT Protecting Value out of gauge(-40~200)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
                Exit Sub
            End If
        Else
            MsgBox("Data cannot be empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
            Exit Sub
        End If

        If IsNumeric(TextBox27.Text) Then
            inputvalue = CSng(TextBox27.Text)
            If (inputvalue < -40 Or inputvalue > 200) Then
                MsgBox("Charge LT Recovery Value out of gauge(-40~200)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
                Exit Sub
            End If
        Else
            MsgBox("Data cannot be empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
            Exit Sub
        End If

        If IsNumeric(TextBox32.Text) Then
            inputvalue = CSng(TextBox32.Text)
            If (inputvalue < -40 Or inputvalue > 200) Then
                MsgBox("Discharge HT Warning Value out of gauge(-40~200)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
                Exit Sub
            End If
        Else
            MsgBox("Data cannot be empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
            Exit Sub
        End If

        If IsNumeric(TextBox3.Text) Then
            inputvalue = CSng(TextBox3.Text)
            If (inputvalue < -40 Or inputvalue > 200) Then
                MsgBox("Discharge HT Protecting Value out of gauge(-40~200)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
                Exit Sub
            End If
        Else
            MsgBox("Data cannot be empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
            Exit Sub
        End If

        If IsNumeric(TextBox30.Text) Then
            inputvalue = CSng(TextBox30.Text)
            If (inputvalue < -40 Or inputvalue > 200) Then
                MsgBox("Discharge HT Recovery Value out of gauge(-40~200)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
                Exit Sub
            End If
        Else
            MsgBox("Data cannot be empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
            Exit Sub
        End If

        If IsNumeric(TextBox28.Text) Then
            inputvalue = CSng(TextBox28.Text)
            If (inputvalue < -40 Or inputvalue > 200) Then
                MsgBox("Discharge LT Warning Value out of gauge(-40~200)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
                Exit Sub
            End If
        Else
            MsgBox("Data cannot be empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
            Exit Sub
        End If

        If IsNumeric(TextBox1.Text) Then
            inputvalue = CSng(TextBox1.Text)
            If (inputvalue < -40 Or inputvalue > 200) Then
                MsgBox("Discharge LT Protecting Value out of gauge(-40~200)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
                Exit Sub
            End If
        Else
            MsgBox("Data cannot be empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
            Exit Sub
        End If

        If IsNumeric(TextBox26.Text) Then
            inputvalue = CSng(TextBox26.Text)
            If (inputvalue < -40 Or inputvalue > 200) Then
                MsgBox("Discharge LT Recovery Value out of gauge(-40~200)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
                Exit Sub
            End If
        Else
            MsgBox("Data cannot be empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
            Exit Sub
        End If

        If IsNumeric(TextBox7.Text) Then
            inputvalue = CSng(TextBox7.Text)
            If (inputvalue < -40 Or inputvalue > 200) Then
                MsgBox("MOSFET  HT Warning Value out of gauge(-40~200)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
                Exit Sub
            End If
        Else
            MsgBox("Data cannot be empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
            Exit Sub
        End If

        If IsNumeric(TextBox5.Text) Then
            inputvalue = CSng(TextBox5.Text)
            If (inputvalue < -40 Or inputvalue > 200) Then
                MsgBox("MOSFET  HT Protecting Value out of gauge(-40~200)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
                Exit Sub
            End If
        Else
            MsgBox("Data cannot be empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
            Exit Sub
        End If

        If IsNumeric(TextBox6.Text) Then
            inputvalue = CSng(TextBox6.Text)
            If (inputvalue < -40 Or inputvalue > 200) Then
                MsgBox("MOSFET HT Recovery Value out of gauge(-40~200)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
                Exit Sub
            End If
        Else
            MsgBox("Data cannot be empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
            Exit Sub
        End If

        If IsNumeric(TextBox10.Text) Then
            inputvalue = CSng(TextBox10.Text)
            ' The heater limits are narrower than the alarm limits: 30 passes and 30.1 fails.
            If (inputvalue < -40 Or inputvalue > 30) Then
                MsgBox("Heater Start at out of gauge(-40~30)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
                Exit Sub
            End If
        Else
            MsgBox("Data cannot be empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
            Exit Sub
        End If

        If IsNumeric(TextBox8.Text) Then
            inputvalue = CSng(TextBox8.Text)
            If (inputvalue < -40 Or inputvalue > 30) Then
                MsgBox("Heater Stop at out of gauge(-40~30)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
                Exit Sub
            End If
        Else
            MsgBox("Data cannot be empty", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Error！")
            Exit Sub
        End If
        ' buscmd is set to 16, so the reply is matched against the write code and Timer1_Tick
        ' takes its write-confirmation branch. Form1.Sendcmd receives only the start address, the
        ' code and the count 18; the validated field values are not passed in this call.
        buscmd = 16
        Form1.Sendcmd(&H9200, 16, 18) 'send to 9200 has length 18.

        Timer1.Enabled = True
        Button1.Enabled = False
        Button2.Enabled = False
    End Sub
End Class
