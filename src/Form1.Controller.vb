' Drives a serial-linked controller from the form, using label and combo-box text as its only
' state store. Received bytes are passed one at a time to the UI thread and parsed by a small
' state machine into sensor bits and an averaged period reading. Button handlers and the power
' timer write command bits and power levels into labels. The transmit timer packs those labels
' into a six-byte frame, clears the one-shot bits and writes the frame to the port. A running flag
' set by the point buttons blocks further point commands until the status byte reports the point
' sensor or the transmit timer counts 30 ticks.
Imports System.Media
Imports System.Net.Sockets
Imports System.Drawing
Partial Public Class Form1


    ''' <summary>
    ''' Runs on the port's worker thread, so each byte is handed to AddTextHex2 through Invoke,
    ''' which waits for the UI thread and keeps the bytes in arrival order.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived
        Dim delg As New MyDelegate(AddressOf AddTextHex2)
        ' Takes a snapshot of the bytes available now; when it is 0, Buf becomes an empty array
        ' and the loop does not run.
        Dim bytNum As Integer = Me.SerialPort1.BytesToRead
        Dim Buf(bytNum - 1) As Byte
        Try
            SerialPort1.Read(Buf, 0, bytNum)

            For i As Integer = 0 To Buf.Length - 1
                Me.Invoke(delg, Buf(i))
            Next
        Catch ex As Exception
            '例外が発生したときの処理
            Dim dlg2 As New MyDelegate2(AddressOf Me.TXerror)
            ' A failed read or invoke skips the rest of this batch and calls TXerror on the UI
            ' thread; parser state in the labels is left as it was.
            Me.Invoke(dlg2)

        End Try
    End Sub
    ''' <summary>
    ''' Error hook for the receive handler; its body is empty, so a failure changes nothing on
    ''' screen.
    ''' </summary>
    Public Sub TXerror()
    End Sub

    ''' <summary>
    ''' Parses one byte of a four-byte frame: header 253, status byte, main period byte, sub period
    ''' byte. F_Rx2 holds the state that the next byte will be parsed in.
    ''' </summary>
    Private Sub AddTextHex2(ByVal ivalue As Integer)
        COM_C1.Text = 0


        '受信箇所
        Dim Data1 As Byte = ivalue


        ' F_Rx1 takes the state chosen by the previous byte, so the branches below test it while
        ' writing the following state into F_Rx2.
        F_Rx1.Text = F_Rx2.Text

        Dim BIT() As Byte

        '１byte目受信
        If F_Rx1.Text = 0 Then
            ' Any byte other than 253 leaves the state at 0, so after noise the parser waits for
            ' the next header before reading data again.
            If Data1 = 253 Then '調整BITデータヘッダー2回目
                F_Rx2.Text = 1
            End If
        ElseIf F_Rx1.Text = 1 Then  'SENSOR計
            F_Rx2.Text = 2
            RxData11.Text = Data1  'status
            Dim s As String
            ' The status byte goes through Henkan10_2 by way of the Henkan2_in and Henkan2_out
            ' labels. A byte is at most 255, so the result is always 8 characters, e.g. 5 gives
            ' "00000101".
            Henkan2_in.Text = Data1 '2進数へ変換 function呼出
            Henkan10_2()
            TxData11_2.Text = Henkan2_out.Text
            s = Henkan2_out.Text

            ReDim BIT(7)

            ' Reads the string from the right so that BIT(n) is bit n of the status byte: for
            ' "00000101", BIT(0)=1, BIT(1)=0 and BIT(2)=1.
            BIT(0) = s.Substring(7, 1)
            BIT(1) = s.Substring(6, 1)
            BIT(2) = s.Substring(5, 1)
            BIT(3) = s.Substring(4, 1)
            BIT(4) = s.Substring(3, 1)
            BIT(5) = s.Substring(2, 1)
            BIT(6) = s.Substring(1, 1)
            BIT(7) = s.Substring(0, 1)

            ' Bit 2 moves the first point label that holds 2 to 3. If neither does and Poi_3 is 0,
            ' it clears the running flag so the point buttons are accepted again.
            If BIT(2) = 1 Then  'Pointセンサー
                If Poi_1.Text = 2 Then
                    Poi_1.Text = 3
                ElseIf Poi_2.Text = 2 Then
                    Poi_2.Text = 3
                ElseIf Poi_3.Text = 0 Then
                    Rbit11_2.Text = 0   '動作中フラグ stopにする
                    Poi_1.Text = 0
                    Poi_2.Text = 0
                    P_Move.BackColor = Color.FromArgb(255, 230, 230)  '動作中 infoカラー
                End If
            End If
            ' Bits 0 and 1 are mirrored into labels and into the S1 and S2 panels, blue when set
            ' and pale when clear.
            bit_S1.Text = BIT(0)
            bit_S2.Text = BIT(1)
            If BIT(0) = 1 Then  'S1 info
                P_S1.BackColor = Color.Blue
            Else
                P_S1.BackColor = Color.FromArgb(220, 220, 255)
            End If
            If BIT(1) = 1 Then  'S2 info
                P_S2.BackColor = Color.Blue
            Else
                P_S2.BackColor = Color.FromArgb(220, 220, 255)
            End If
        ElseIf F_Rx1.Text = 2 Then 'メイン周期測定
            F_Rx2.Text = 3
            ' Kept in RxData12 so it can be paired with the sub byte that arrives next.
            RxData12.Text = Data1
        ElseIf F_Rx1.Text = 3 Then 'サブ周期測定
            ' Returns to state 0, so the next frame needs a fresh 253 header.
            F_Rx2.Text = 0
            RxData13.Text = Data1

            Dim Time1, Time2 As Integer
            Dim PWMcnt As Byte
            Dim RxData12A, RxData13A As Byte
            PWMcnt = Lb_PWM_C.Text
            RxData12A = RxData12.Text
            RxData13A = RxData13.Text

            ' Lb_PWM_C counts frames from 0 to 9, and Lb_PWM_a and Lb_PWM_b sum the main and sub
            ' bytes. The frame that finds 9 adds its own bytes, shows a*100+b and resets all
            ' three. Example: sums a=12, b=34 give Time1=1200, Time2=1234, shown as "1234Hz" once
            ' every ten frames.
            If PWMcnt = 9 Then
                Lb_PWM_C.Text = 0
                Time1 = Lb_PWM_a.Text
                Time2 = Lb_PWM_b.Text
                Time1 = Time1 + RxData12A
                Time2 = Time2 + RxData13A
                Time1 = Time1 * 100
                Time2 = Time1 + Time2
                Lb_PWM_a.Text = 0
                Lb_PWM_b.Text = 0
                Tx_Hz02.Text = Time2 & "Hz"

            Else

                PWMcnt = PWMcnt + 1
                Lb_PWM_C.Text = PWMcnt
                Time1 = Lb_PWM_a.Text
                Time2 = Lb_PWM_b.Text
                Time1 = Time1 + RxData12A
                Time2 = Time2 + RxData13A
                Lb_PWM_a.Text = Time1
                Lb_PWM_b.Text = Time2

            End If
        End If


    End Sub

    ''' <summary>
    ''' Turns the decimal in Henkan2_in into a binary string padded to at least 8 digits in
    ''' Henkan2_out; a value above 255 would give more digits.
    ''' </summary>
    Private Sub Henkan10_2()
        Dim decValue As Integer

        decValue = Henkan2_in.Text
        Dim binText As String
        binText = Convert.ToString(decValue, 2) '2進数変換
        binText = binText.PadLeft(8, "0"c) '頭０追加
        Henkan2_out.Text = binText

    End Sub
    Private Sub Bt_P1a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_P1a.Click
        P1a()
    End Sub
    ''' <summary>
    ''' Accepted only while the running flag Rbit11_2 is 0. The highlight changes even when the port
    ''' is closed, but the command bits are set only when it is open: bit 0 on and bit 1 off as an
    ''' exclusive pair, with bit4_4 marking a command pending for Timer6_Tx.
    ''' </summary>
    Private Sub P1a()

        If Rbit11_2.Text = 0 Then  '動作中でない
            Bt_P1a.BackColor = Color.Lime
            Bt_P1b.BackColor = Color.FromArgb(255, 255, 255)
            If SerialPort1.IsOpen Then
                bit4_0.Text = 1
                bit4_1.Text = 0
                Rbit11_2.Text = 1  '動作中フラグ
                bit4_4.Text = 1  '信号送信付加
                P_Move.BackColor = Color.Red
                Reset1.Text = 0  'resetカウント
            End If
        Else
            MsgBox("ポイント動作終了までお待ち下さい", MsgBoxStyle.OkOnly, "エラー")
        End If
    End Sub
    Private Sub Bt_P1b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_P1b.Click
        P1b()
    End Sub
    ''' <summary>
    ''' Mirror of P1a: sets bit 1 and clears bit 0 of the command byte.
    ''' </summary>
    Private Sub P1b()

        If Rbit11_2.Text = 0 Then  '動作中でない
            Bt_P1b.BackColor = Color.Lime
            Bt_P1a.BackColor = Color.FromArgb(255, 255, 255)
            If SerialPort1.IsOpen Then
                bit4_0.Text = 0
                bit4_1.Text = 1
                Rbit11_2.Text = 1  '動作中フラグ
                bit4_4.Text = 1  '信号送信付加
                P_Move.BackColor = Color.Red
                Reset1.Text = 0  'resetカウント
            End If
        Else
            MsgBox("ポイント動作終了までお待ち下さい", MsgBoxStyle.OkOnly, "エラー")
        End If

    End Sub
    Private Sub Bt_P2a_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_P2a.Click
        P2a()
    End Sub
    ''' <summary>
    ''' Same pattern as P1a for the second point, using bits 2 and 3 of the command byte.
    ''' </summary>
    Private Sub P2a()

        If Rbit11_2.Text = 0 Then  '動作中でない
            Bt_P2a.BackColor = Color.Lime
            Bt_P2b.BackColor = Color.FromArgb(255, 255, 255)
            If SerialPort1.IsOpen Then
                bit4_2.Text = 1
                bit4_3.Text = 0
                Rbit11_2.Text = 1  '動作中フラグ
                bit4_4.Text = 1  '信号送信付加
                P_Move.BackColor = Color.Red
                Reset1.Text = 0  'resetカウント
            End If

        Else
            MsgBox("ポイント動作終了までお待ち下さい", MsgBoxStyle.OkOnly, "エラー")
        End If
    End Sub
    Private Sub Bt_P2b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_P2b.Click
        P2b()
    End Sub
    Private Sub P2b()

        If Rbit11_2.Text = 0 Then  '動作中でない
            Bt_P2b.BackColor = Color.Lime
            Bt_P2a.BackColor = Color.FromArgb(255, 255, 255)
            If SerialPort1.IsOpen Then
                bit4_2.Text = 0
                bit4_3.Text = 1
                Rbit11_2.Text = 1  '動作中フラグ
                bit4_4.Text = 1  '信号送信付加
                P_Move.BackColor = Color.Red
                Reset1.Text = 0  'resetカウント
            End If
        Else
            MsgBox("ポイント動作終了までお待ち下さい", MsgBoxStyle.OkOnly, "エラー")
        End If
    End Sub
    ''' <summary>
    ''' Puts every state label back to 0 and selects the first Hz button, which matches Lb_PowB
    ''' being 0.
    ''' </summary>
    Private Sub 初期値1()
        RxData11.Text = 0
        RxData12.Text = 0
        RxData13.Text = 0
        TxData11_2.Text = 0
        F_Pow1.Text = 0
        F_Rx1.Text = 0
        F_Rx2.Text = 0
        Rbit11_2.Text = 0
        Poi_1.Text = 0
        Poi_2.Text = 0
        Poi_3.Text = 0
        bit_S1.Text = 0
        bit_S2.Text = 0
        bit4_0.Text = 0
        bit4_1.Text = 0
        bit4_2.Text = 0
        bit4_3.Text = 0
        bit4_4.Text = 0
        bit4_5.Text = 0
        bit4_6.Text = 0
        bit4_7.Text = 0
        Lb_Data4.Text = 0
        Reset1.Text = 0
        Henkan2_in.Text = 0
        Henkan2_out.Text = 0
        Lb_PWM_a.Text = 0
        Lb_PWM_b.Text = 0
        Lb_PWM_C.Text = 0
        Lb_PowA.Text = 0
        Lb_PowB.Text = 0
        Lb_PowUP.Text = 0
        Lb_PowDOWN.Text = 0
        Bt_HZ1.BackColor = Color.Lime
        Bt_HZ2.BackColor = Color.White
        Bt_HZ3.BackColor = Color.White
        Bt_HZ4.BackColor = Color.White
        Bt_HZ5.BackColor = Color.White
        Bt_HZ6.BackColor = Color.White
        Lb_PowB.Text = 0
        Auto_F1.Text = 0
        F_zidou.Text = 0
        TxD_1_5.Text = 0
        Au_ok.Text = 0
        Pro_a.Text = 0
        Pro_b.Text = 0
        au_pf.Text = 0
        Au_C1.Text = 0
        Au_PGNo1.Text = 0
        AutoStartF.Text = 0
        Au_Cnt1.Text = 0
        Au_F1.Text = 0

    End Sub
#Region "btn出力制御"
    ''' <summary>
    ''' While Up or Down is held, its label stays at 1 and Timer5_Pow moves the power one step per
    ''' tick; releasing the button clears the flag.
    ''' </summary>
    Private Sub Bt_PowUP_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bt_PowUP.MouseDown
        Bt_PowUP.BackColor = Color.Lime
        Lb_PowUP.Text = 1
    End Sub
    Private Sub Bt_powU_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bt_PowUP.MouseUp
        Bt_PowUP.BackColor = Color.FromArgb(255, 255, 255)
        Lb_PowUP.Text = 0
    End Sub
    Private Sub Bt_powD_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bt_PowDOWN.MouseDown
        Bt_PowDOWN.BackColor = Color.Lime
        Lb_PowDOWN.Text = 1
    End Sub
    Private Sub Bt_powD_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Bt_PowDOWN.MouseUp
        Bt_PowDOWN.BackColor = Color.FromArgb(255, 255, 255)
        Lb_PowDOWN.Text = 0
    End Sub
    Private Sub Bt_PowSTOP_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_PowSTOP.MouseDown
        Bt_PowSTOP.BackColor = Color.FromArgb(255, 50, 50)
        ' Zeroes power A at once; because Down only steps above 0, power stays at 0 until Up is
        ' held.
        Lb_PowA.Text = 0
    End Sub
    Private Sub Bt_PowSTOP_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_PowSTOP.MouseUp
        Bt_PowSTOP.BackColor = Color.FromArgb(255, 220, 220)
    End Sub
    Private Sub Bt_PowFR_MouseDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_PowFR.MouseDown
        Bt_PowFR.BackColor = Color.FromArgb(120, 120, 255)
        ' Toggles bit 5 of the command byte only while F_Pow1 is 0; this bit is not cleared after
        ' sending, and its panels recolour on the next Timer5_Pow tick.
        If F_Pow1.Text = 0 Then
            If bit4_5.Text = 0 Then
                bit4_5.Text = 1
            ElseIf bit4_5.Text = 1 Then
                bit4_5.Text = 0
            End If
        End If
    End Sub
    Private Sub Bt_PowFR_MouseUp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_PowFR.MouseUp
        Bt_PowFR.BackColor = Color.FromArgb(220, 220, 255)
    End Sub

    ''' <summary>
    ''' Moves power A by one step per tick: Up stops at 100, and Down stops at the CBox2 floor.
    ''' Example with Cmax 20: power 21 becomes 20, and at 20 the 19 is lifted back to 20.
    ''' </summary>
    Private Sub Timer5_Pow_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5_Pow.Tick
        Dim PowB As Byte  'power B
        Dim Cmax As Byte  'cboxsetting 1
        Dim Timekan As Integer
        PowB = Lb_PowA.Text
        Cmax = CBox2.Text
        Timekan = CBox10.Text
        If Lb_PowUP.Text = 1 Then
            If PowB < 100 Then
                PowB = PowB + 1
                If PowB > 100 Then PowB = 100
            End If
        ElseIf Lb_PowDOWN.Text = 1 Then
            If PowB > 0 Then
                Try
                    ' PowB is above 0 here, so the subtraction stays in byte range; the Catch
                    ' would clamp an underflow to 0.
                    PowB = PowB - 1
                Catch ex As Exception
                    PowB = 0
                End Try

                If PowB < Cmax Then PowB = Cmax

            End If
        End If
        ' While F_Pow1 is not 0, the display shows the stepped value but the label keeps the old
        ' one, so each tick starts again from the label.
        If F_Pow1.Text = 0 Then
            Lb_PowA.Text = PowB
        End If
        Tx_PowD.Text = PowB & "%"
        If bit4_5.Text = 0 Then
            P_RFa.BackColor = Color.FromArgb(255, 128, 0)
            P_RFb.BackColor = Color.FromArgb(255, 224, 192)
        ElseIf bit4_5.Text = 1 Then
            P_RFb.BackColor = Color.FromArgb(255, 128, 0)
            P_RFa.BackColor = Color.FromArgb(255, 224, 192)
        End If
        ' Re-read on every tick, so a change to CBox10 applies from the next interval;
        ' Timer.Interval accepts only positive values.
        Timer5_Pow.Interval = Timekan
    End Sub
#End Region

    Private Sub Timer6_Tx_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer6_Tx.Tick


        ' While transmission is off, the port is closed and the image reloaded on every tick;
        ' the image it replaces is disposed.
        If F_Tx1.Text = 0 Then

            Dim oldImage As Image = COM_Bt.Image
            COM_Bt.Image = System.Drawing.Image.FromFile(Application.StartupPath & "/images/off2.gif")
            If oldImage IsNot Nothing Then oldImage.Dispose()

            Try
                SerialPort1.Close()
                Com_Tx.Text = "停　止"
                Com_Tx.ForeColor = Color.Red
                Tx_Hz02.Text = "0Hz"
                COM_F1.Text = 0
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー")
            End Try
        End If
        ' Called once per tick for as long as AutoStartF stays 1, before the frame is built.
        If AutoStartF.Text = 1 Then '自動運転　開始
            自動運転実行()
        End If

        If F_Tx1.Text = 1 Then

            If SerialPort1.IsOpen = True Then
                Dim PowA, PowB As Byte
                Dim Frc As Byte
                PowA = Lb_PowA.Text ' POWER A 温度とかのMAX
                PowB = Lb_PowB.Text ' POWER B Hz(number)
                Frc = CBox3.Text 'フロー選択
                Dim bit1, bit2, bit3, bit4, bit5, bit6, bit7, bit8 As Byte
                bit1 = bit4_0.Text
                bit2 = bit4_1.Text
                bit3 = bit4_2.Text
                bit4 = bit4_3.Text
                bit5 = bit4_4.Text
                bit6 = bit4_5.Text
                bit7 = bit4_6.Text
                bit8 = bit4_7.Text

                Dim bit1_8 As String
                ' Builds the command byte as a string, most significant bit first. Example: after
                ' P1a with bit4_5 at 0, the string is "00010001", which is 17.
                bit1_8 = bit8 & bit7 & bit6 & bit5 & bit4 & bit3 & bit2 & bit1 'orへ変換

                Lb_Data4.Text = bit1_8

                Dim Add1 As Byte
                Add1 = Convert.ToUInt32(bit1_8, 2) ' ２進数変換

                ' Clears the one-shot bits after packing, so a point command goes out in one frame
                ' only; bits 5 to 7 stay and are resent on every tick.
                bit4_4.Text = 0  '信号送信終了
                bit4_0.Text = 0
                bit4_1.Text = 0
                bit4_2.Text = 0
                bit4_3.Text = 0

                Dim AA6 As Byte

                AA6 = 0

                SerialPort1.Parity = IO.Ports.Parity.None

                ' Frame: header 254, power A, Hz index, flow choice from CBox3, command byte, and
                ' a trailing 0.
                Dim sendData() As Byte = {254, PowA, PowB, Frc, Add1, AA6}

                'send
                SerialPort1.Write(sendData, 0, sendData.Length)

            End If

        End If
        ' Reset1 counts ticks from the point command. At 30 the running flag is cleared, so a
        ' lockout lasts at most 30 ticks if the status byte never reports. A count already at 50
        ' is set to 0 without clearing the flag.
        If Rbit11_2.Text = 1 Then  '動作中のとき　resetカウント歩進 
            Dim ResetCT As Integer
            ResetCT = Reset1.Text
            If ResetCT = 30 Then
                Rbit11_2.Text = 0  '動作中　フラグ
                P_Move.BackColor = Color.FromArgb(255, 230, 230)
                Reset1.Text = 0
            ElseIf ResetCT = 50 Then
                Reset1.Text = 0
            Else
                ResetCT = ResetCT + 1
                Reset1.Text = ResetCT
            End If
        End If
    End Sub
    Private Sub Bt_HZ1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_HZ1.Click
        Hz1()    '周波数1
    End Sub
    Private Sub Bt_HZ2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_HZ2.Click
        Hz2()   '周波数2
    End Sub
    Private Sub Bt_HZ3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_HZ3.Click
        Hz3()   '周波数3
    End Sub
    Private Sub Bt_HZ4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_HZ4.Click
        Hz4()   '周波数4
    End Sub
    Private Sub Bt_HZ5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_HZ5.Click
        Hz5()   '周波数5
    End Sub
    Private Sub Bt_HZ6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_HZ6.Click
        Hz6()   '周波数6
    End Sub
    ''' <summary>
    ''' Each Hz button lights itself, whites out the others and stores its index (0, 1, 2 …) in
    ''' Lb_PowB, which the transmitter sends as the third frame byte.
    ''' </summary>
    Private Sub Hz1()   '周波数1
        Bt_HZ1.BackColor = Color.Lime
        Bt_HZ2.BackColor = Color.White
        Bt_HZ3.BackColor = Color.White
        Bt_HZ4.BackColor = Color.White
        Bt_HZ5.BackColor = Color.White
        Bt_HZ6.BackColor = Color.White
        Lb_PowB.Text = 0  'POWER B Hz
    End Sub
    Private Sub Hz2()   '周波数2
        Bt_HZ1.BackColor = Color.White
        Bt_HZ2.BackColor = Color.Lime
        Bt_HZ3.BackColor = Color.White
        Bt_HZ4.BackColor = Color.White
        Bt_HZ5.BackColor = Color.White
        Bt_HZ6.BackColor = Color.White
        Lb_PowB.Text = 1
    End Sub
    Private Sub Hz3()   '周波数3
        Bt_HZ1.BackColor = Color.White
        Bt_HZ2.BackColor = Color.White
        Bt_HZ3.BackColor = Color.Lime
        Bt_HZ4.BackColor = Color.White
        Bt_HZ5.BackColor = Color.White
        Bt_HZ6.BackColor = Color.White
        Lb_PowB.Text = 2
    End Sub

End Class
