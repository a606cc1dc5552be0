' The controller board on the serial port: packets out, frames in, points and power.
<TestFixture>
Public Class ControllerTests
    Inherits FormFixture

    ''' <summary>
    ''' A new socat pair is made for each test, so no bytes are left over from the last one.
    ''' </summary>
    Private line As BoardLine

    <SetUp>
    Public Sub OpenLine()
        line = New BoardLine()
    End Sub

    <TearDown>
    Public Sub CloseLine()
        line.Dispose()
    End Sub

    <Test>
    Public Sub PacketCarriesPowerIndexFlowAndBitsAndPointBitsGoOutOnce()
        line.Connect(form)
        Assert.That(form.Com_Tx.Text, [Is].EqualTo(line.FormEnd & " で通信中"))
        CallPrivate(form, "Bt_PowUP_MouseDown")
        ' Three ramp ticks give power 3, the packet's second byte.
        Tick(form, "Timer5_Pow_Tick", 3)
        ' Bt_HZ3 sends frequency index 2.
        CallPrivate(form, "Bt_HZ3_Click")
        form.CBox3.SelectedIndex = 4
        CallPrivate(form, "Bt_PowFR_MouseDown")
        ' P1a sets the point bit 4 and the point bit 0, so with direction bit 5 the first command
        ' byte is &B110001, which is 49.
        CallPrivate(form, "Bt_P1a_Click")

        Tick(form, "Timer6_Tx_Tick")
        Assert.That(line.ReadPacket(), [Is].EqualTo({254, 3, 2, 5, &B110001, 0}))
        Tick(form, "Timer6_Tx_Tick")
        ' The next packet keeps only direction bit 5: point bits go out in one packet only.
        Assert.That(line.ReadPacket(), [Is].EqualTo({254, 3, 2, 5, &B100000, 0}))
    End Sub

    <Test>
    Public Sub FramesLightSensorsEndPointBusyAndShowFrequencyEveryTenth()
        line.Connect(form)
        CallPrivate(form, "Bt_P1a_Click")
        Assert.That(form.Rbit11_2.Text, [Is].EqualTo("1"))

        ' Status bit 0 lights S1 blue and leaves S2 pale; bit 1 swaps them.
        line.SendFrame(form, 1, 5, 20)
        Assert.That(form.P_S1.BackColor, [Is].EqualTo(Color.Blue))
        Assert.That(form.P_S2.BackColor, [Is].EqualTo(Color.FromArgb(220, 220, 255)))
        line.SendFrame(form, 2, 5, 20)
        Assert.That(form.P_S1.BackColor, [Is].EqualTo(Color.FromArgb(220, 220, 255)))
        Assert.That(form.P_S2.BackColor, [Is].EqualTo(Color.Blue))
        Assert.That(form.Rbit11_2.Text, [Is].EqualTo("1"))
        line.SendFrame(form, 4, 5, 20)
        ' Status bit 2 clears the busy flag that the point command set.
        Assert.That(form.Rbit11_2.Text, [Is].EqualTo("0"))

        ' Three frames have already gone, so these six make nine, and the tenth completes the sum:
        ' 10 × 5 = 50 main, × 100 = 5000, plus 10 × 20 = 200 sub, giving 5200Hz.
        For frame = 4 To 9
            line.SendFrame(form, 0, 5, 20)
        Next
        Assert.That(form.Tx_Hz02.Text, [Is].Not.EqualTo("5200Hz"))
        line.SendFrame(form, 0, 5, 20)
        Assert.That(form.Tx_Hz02.Text, [Is].EqualTo("5200Hz"))
    End Sub

    <Test>
    Public Sub PointCommandWhileBusyIsRefusedUntilBusyTimesOut()
        line.Connect(form)
        CallPrivate(form, "Bt_P1a_Click")
        ' A second point command while the first is busy shows an エラー box and sets no point bit.
        Assert.That(CloseMessageBox(Sub() CallPrivate(form, "Bt_P2a_Click")), [Is].EqualTo("エラー"))
        Assert.That(form.bit4_2.Text, [Is].EqualTo("0"))

        ' Busy holds through 30 transmit ticks with no reply and clears on the 31st, after which a
        ' new point command goes through.
        Tick(form, "Timer6_Tx_Tick", 30)
        Assert.That(form.Rbit11_2.Text, [Is].EqualTo("1"))
        Tick(form, "Timer6_Tx_Tick")
        Assert.That(form.Rbit11_2.Text, [Is].EqualTo("0"))
        Assert.That(CloseMessageBox(Sub() CallPrivate(form, "Bt_P2a_Click")), [Is].Null)
        Assert.That(form.bit4_2.Text, [Is].EqualTo("1"))
    End Sub

    <Test>
    Public Sub SilentBoardRaisesErrorAndClosesPort()
        line.Connect(form)
        ' Five COM-timer ticks with no frame pass quietly; the sixth raises 通信エラー.
        Tick(form, "Timer3_COM_Tick", 5)
        Assert.That(CloseMessageBox(Sub() Tick(form, "Timer3_COM_Tick")), [Is].EqualTo("通信エラー"))
        Dim shown = form.COM_Bt.Image
        Tick(form, "Timer6_Tx_Tick")
        Assert.That(form.SerialPort1.IsOpen, [Is].False)
        Assert.That(form.Com_Tx.Text, [Is].EqualTo("停　止"))
        ' A disposed Image throws ArgumentException on Width, which shows the button's old image
        ' was disposed when it was replaced.
        Assert.That(Function() shown.Width, Throws.ArgumentException, "the image replaced on each tick is disposed")
    End Sub

    <Test>
    Public Sub ComButtonWithNoPortChosenOpensNothing()
        form.COM_List.SelectedIndex = -1
        Assert.That(CloseMessageBox(Sub() CallPrivate(form, "COM_Bt_Click")), [Is].EqualTo("COMポートエラー"))
        Assert.That(form.SerialPort1.IsOpen, [Is].False)
    End Sub

    <Test>
    Public Sub PowerRampStopsAt100AndAtFloorAndStopCutsIt()
        CallPrivate(form, "Bt_PowUP_MouseDown")
        ' 105 ticks is more than the ramp needs, to show that it stops at 100.
        Tick(form, "Timer5_Pow_Tick", 105)
        Assert.That(form.Lb_PowA.Text, [Is].EqualTo("100"))
        CallPrivate(form, "Bt_powU_MouseUp")
        ' CBox2 index 5 sets the floor at which the downward ramp stops, 10 here.
        form.CBox2.SelectedIndex = 5
        CallPrivate(form, "Bt_powD_MouseDown")
        Tick(form, "Timer5_Pow_Tick", 95)
        Assert.That(form.Lb_PowA.Text, [Is].EqualTo("10"))
        CallPrivate(form, "Bt_PowSTOP_MouseDown")
        Assert.That(form.Lb_PowA.Text, [Is].EqualTo("0"))
    End Sub

End Class
