' Stand-in for the controller board, a device this machine lacks. It opens its end of a
' pseudo-terminal pair made by socat (the path given, else /tmp/board), whose other end the
' program lists as a serial port, and plays the board's side of Form1's protocol: it reads each
' 6-byte packet (254, power, frequency index, flow, command bits, 0), runs a train round a loop
' of track and answers with 253, status, main period, sub period.
Module Board

    ' The loop is 1000 units long and the train moves power / 4 units a packet. It is in S1 over
    ' 100 to 199 and in S2 over 600 to 699.
    Const LoopLength As Integer = 1000
    ' The point motor finishes this many packets after a point command.
    Const PointPackets As Integer = 5

    Sub Main(args As String())
        Dim path As String = If(args.Length > 0, args(0), "/tmp/board")
        Dim port As New SerialPort(path, 9600)
        port.Open()
        Console.WriteLine("board stand-in on " & path)
        Dim position As Integer = 0
        Dim pointWait As Integer = 0
        Dim packet(5) As Byte
        Do
            ' Waits for the 254 header, then takes the other five bytes.
            If port.ReadByte() <> 254 Then Continue Do
            For i = 1 To 5
                packet(i) = port.ReadByte()
            Next
            Dim power As Integer = packet(1)
            Dim index As Integer = packet(2)
            Dim bits As Integer = packet(4)

            ' Bit 5 is the direction: 0 forward, 1 back.
            Dim stepSize As Integer = power \ 4
            If (bits And 32) <> 0 Then stepSize = -stepSize
            position = (position + stepSize + LoopLength) Mod LoopLength

            Dim status As Integer = 0
            If position >= 100 AndAlso position < 200 Then status = status Or 1
            If position >= 600 AndAlso position < 700 Then status = status Or 2
            ' Bit 4 with one of bits 0 to 3 moves a point; bit 2 of one reply tells it has moved.
            If (bits And 16) <> 0 AndAlso (bits And 15) <> 0 Then pointWait = PointPackets
            If pointWait > 0 Then
                pointWait -= 1
                If pointWait = 0 Then status = status Or 4
            End If

            ' Form1 shows sum(main) * 100 + sum(sub) over ten frames, so each frame carries a
            ' tenth of the frequency.
            Dim hz As Integer = Frequency(index)
            Dim main As Integer = (hz \ 10) \ 100
            Dim subPeriod As Integer = (hz \ 10) Mod 100
            port.Write(New Byte() {253, status, main, subPeriod}, 0, 4)
            Console.WriteLine("packet power " & power & " index " & index & " flow " & packet(3) &
                              " bits " & Convert.ToString(bits, 2).PadLeft(8, "0"c) &
                              " -> status " & status & " main " & main & " sub " & subPeriod &
                              " (" & hz & "Hz, position " & position & ")")
        Loop
    End Sub

    ' The frequencies of Form1's six buttons, by the index each one sends.
    Function Frequency(index As Integer) As Integer
        Select Case index
            Case 0 : Return 1000
            Case 1 : Return 500
            Case 2 : Return 350
            Case 4 : Return 200
            Case 10 : Return 100
            Case 20 : Return 50
            Case Else : Return 1000 \ (index + 1)
        End Select
    End Function

End Module
