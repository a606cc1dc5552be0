Imports System.IO.Ports
Imports System.Threading

' A socat pseudo-terminal pair standing for the cable: Form1 opens one end as its serial port,
' and the test plays the board on the other.
Public Class BoardLine
    Implements IDisposable

    Public ReadOnly FormEnd As String
    Public ReadOnly Board As SerialPort
    Private ReadOnly socat As Process
    Private ReadOnly folder As String

    Public Sub New()
        folder = Path.Combine(Path.GetTempPath(), "boardline-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        FormEnd = Path.Combine(folder, "form")
        Dim boardEnd = Path.Combine(folder, "board")
        socat = Process.Start("socat", "pty,raw,echo=0,link=" & FormEnd & " pty,raw,echo=0,link=" & boardEnd)
        For i = 1 To 100
            If File.Exists(FormEnd) AndAlso File.Exists(boardEnd) Then Exit For
            Thread.Sleep(50)
        Next
        Board = New SerialPort(boardEnd, 9600) With {.ReadTimeout = 2000}
        Board.Open()
    End Sub

    ' Chooses this line in COM_List and presses the COM button, as the user does.
    Public Sub Connect(form As Form1)
        form.COM_List.Items.Add(FormEnd)
        form.COM_List.SelectedIndex = form.COM_List.Items.Count - 1
        CallPrivate(form, "COM_List_MouseClick")
        Assert.That(CloseMessageBox(Sub() CallPrivate(form, "COM_Bt_Click")), [Is].Null)
        Assert.That(form.SerialPort1.IsOpen)
    End Sub

    ' Reads the next packet Form1 sent.
    Public Function ReadPacket() As Byte()
        Dim packet(5) As Byte
        Dim count = 0
        While count < 6
            count += Board.Read(packet, count, 6 - count)
        End While
        Return packet
    End Function

    ' Sends one frame and lets Form1's receive timer take it.
    Public Sub SendFrame(form As Form1, status As Byte, main As Byte, subPeriod As Byte)
        Board.Write(New Byte() {253, status, main, subPeriod}, 0, 4)
        For i = 1 To 100
            If form.SerialPort1.BytesToRead >= 4 Then Exit For
            Thread.Sleep(20)
        Next
        Tick(form, "Timer4_USART_Tick")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Board.Close()
        socat.Kill()
        socat.WaitForExit()
        Directory.Delete(folder, True)
    End Sub

End Class
