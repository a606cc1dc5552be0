' Runs a departure board: the user picks a timetable CSV and the board's five rows show the next
' departures after the current minute, coloured from a separate colour table. A clock timer flags
' rows whose time is this minute or the next, and a blink timer flashes a departure notice on the
' flagged rows. The clock timer also redraws the board at second 30 of each minute. When auto mode
' is on, the clock tick steps a small state machine that checks and starts the program file named
' by the first row. Another timer watches the serial port list and times out an unanswered
' connection, and under Mono a further timer polls the port. Flags and counters live in label
' texts such as "0" and "1", compared with numbers through implicit conversion.
Imports System.IO
Imports System.Text
Imports Microsoft.VisualBasic.FileIO

Partial Public Class Form1

    ''' <summary>
    ''' Sets the starting state. The colour table is read here, before any board draw, because 電光表示
    ''' takes every row colour from DSP2. Lb_zikoku set to "0" means no timetable has been chosen
    ''' yet, which keeps the clock tick from redrawing the board.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'マクロ用
        DKクリア()
        DKクリア２()
        電光カラー１読込()
        電光ネーム()
        時刻リスト()
        Lb_zikoku.Text = 0
        DKF_B1.Text = 0

        DK_aF1.Text = 0
        DK_aF2.Text = 0
        DK_aF3.Text = 0

        'マクロ関連
        F_zidou.Text = 0
        Tx_zidou.Text = "停　止"
        Tx_zidou.ForeColor = Color.Red
        ' Images are loaded through Application.StartupPath. The zikoku_d, option_d and program
        ' folders are opened by relative path, so they resolve against the current working
        ' directory.
        Bt_zidou.Image = System.Drawing.Image.FromFile(Application.StartupPath + "/images/off2.gif")
        F_zidou.Text = 0

        'USART関連
        COM_Bt.Image = System.Drawing.Image.FromFile(Application.StartupPath + "/images/off2.gif")
        Lb_COM1.Text = 0
        Lb_COM2.Text = 0
        Lb_COM3.Text = 0
        COM_C1.Text = 0
        COM_F1.Text = 0
        F_Tx1.Text = 0
        Com_Tx.Text = "停　止"
        Com_Tx.ForeColor = Color.Red
        Bt_P1a.Text = "P1分岐"
        Bt_P1b.Text = "P1直進"
        Bt_P2a.Text = "P2分岐"
        Bt_P2b.Text = "P2直進"
        Bt_P1a.BackColor = Color.White
        Bt_P1b.BackColor = Color.White
        Bt_P2a.BackColor = Color.White
        Bt_P2b.BackColor = Color.White
        初期値1()
        '------------------------------------------------------------------------------
        With CBox2
            .Items.Add("0")
            .Items.Add("2")
            .Items.Add("4")
            .Items.Add("6")
            .Items.Add("8")
            .Items.Add("10")
            .Items.Add("12")
            .Items.Add("14")
            .Items.Add("16")
            .Items.Add("18")
            .Items.Add("20")
            .Items.Add("22")
            .Items.Add("24")
            .Items.Add("26")
            .Items.Add("28")
            .Items.Add("30")
            .Items.Add("32")
            .Items.Add("34")
            .Items.Add("36")
            .Items.Add("38")
            .Items.Add("40")

            ' DropDownList allows only the listed values; index 0 preselects "0".
            .DropDownStyle = ComboBoxStyle.DropDownList
            .SelectedIndex = 0
        End With
        '------------------------------------------------------------------------------
        With CBox3
            .Items.Add("1")
            .Items.Add("2")
            .Items.Add("3")
            .Items.Add("4")
            .Items.Add("5")
            .Items.Add("6")
            .Items.Add("7")
            .Items.Add("8")
            .Items.Add("9")
            .Items.Add("10")
            .Items.Add("20")
            .Items.Add("30")
            .Items.Add("40")
            .Items.Add("50")
            .Items.Add("60")
            .Items.Add("70")
            .Items.Add("80")
            .Items.Add("90")
            .Items.Add("100")
            .Items.Add("150")
            .Items.Add("200")

            .DropDownStyle = ComboBoxStyle.DropDownList
            ' Index 2 preselects "3".
            .SelectedIndex = 2
        End With
        '------------------------------------------------------------------------------
        With CBox10
            .Items.Add("50")
            .Items.Add("100")
            .Items.Add("150")
            .Items.Add("200")
            .Items.Add("250")
            .Items.Add("300")

            .DropDownStyle = ComboBoxStyle.DropDownList
            ' Index 1 preselects "100".
            .SelectedIndex = 1
        End With
        '------------------------------------------------------------------------------
        ChBox1.Checked = True
        TopMost = True
    End Sub

    ''' <summary>
    ''' Each tick shows the clock, flags the five board rows for the departure notice, redraws the
    ''' board once a minute, and steps the auto-run state machine when F_zidou is 1.
    ''' </summary>
    Private Sub Timer1_Zikoku_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1_Zikoku.Tick
        Lb_time1.Text = Now.ToString("HH:mm:ss")

        Dim Dk1Za, Dk2Za, Dk3Za, Dk4Za, Dk5Za, S_timeX As String
        Dim S_times As String
        S_times = Now.ToString("HH:mm:ss")
        Lb_time2.Text = Now.ToString("HH:mm")
        Dim S_time1, S_time2 As String
        S_time1 = Now.ToString("HH:mm")
        S_time2 = S_time1 + ":30"
        ' Computes the next minute. At 23:59 Minute becomes 60 and resets to 0, and Hour becomes
        ' 24 and wraps to 0. PadLeft then gives "00:00", the same zero-padded HH:mm form as the
        ' row times, so the strings can be compared for equality.
        Dim Hour As Integer = S_time1.Substring(0, 2)
        Dim Minute As Integer = S_time1.Substring(3, 2)
        Minute += 1
        If Minute = 60 Then
            Minute = 0
            Hour += 1
        End If
        If Hour = 24 Then Hour = 0
        Dim s1, s2 As String
        s1 = Hour
        s2 = Minute
        s1 = s1.PadLeft(2, "0")
        s2 = s2.PadLeft(2, "0")
        Dim S_time3 As String
        S_time3 = s1 + ":" + s2
        LB_T4.Text = S_time3
        S_timeX = S_time3


        ' Row times are column 0 of the timetable as placed by 電光表示. A row is flagged from the
        ' start of the minute before its time and through its own minute. For a row at 08:20, the
        ' flag is set from 08:19:00, and the redraw at 08:20:30 drops that row from the board.
        Dk1Za = DK_1_2.Text
        Dk2Za = DK_2_2.Text
        Dk3Za = DK_3_2.Text
        Dk4Za = DK_4_2.Text
        Dk5Za = DK_5_2.Text

        If Dk1Za = S_timeX Then
            DK_aF1.Text = 1
        Else
            If Dk1Za = S_time1 Then
                DK_aF1.Text = 1
            Else
                DK_aF1.Text = 0
                ' Clearing the notice here stops it at once instead of waiting for the blink
                ' timer's clearing half.
                DK_1_5.Text = ""
            End If
        End If
        If Dk2Za = S_timeX Then
            DK_aF2.Text = 1
        Else
            If Dk2Za = S_time1 Then
                DK_aF2.Text = 1
            Else
                DK_aF2.Text = 0
                DK_2_5.Text = ""
            End If
        End If
        If Dk3Za = S_timeX Then
            DK_aF3.Text = 1
        Else
            If Dk3Za = S_time1 Then
                DK_aF3.Text = 1
            Else
                DK_aF3.Text = 0
                DK_3_5.Text = ""
            End If
        End If
        If Dk4Za = S_timeX Then
            DK_aF4.Text = 1
        Else
            If Dk4Za = S_time1 Then
                DK_aF4.Text = 1
            Else
                DK_aF4.Text = 0
                DK_4_5.Text = ""
            End If
        End If
        If Dk5Za = S_timeX Then
            DK_aF5.Text = 1
        Else
            If Dk5Za = S_time1 Then
                DK_aF5.Text = 1
            Else
                DK_aF5.Text = 0
                DK_5_5.Text = ""
            End If
        End If


        ' Redraws once a minute, only after a timetable has been chosen. Both strings are
        ' HH:mm:ss, so a tick must fall within second 30 exactly for the redraw to happen.
        If Lb_zikoku.Text = "0" Then
        Else
            If S_times = S_time2 Then 電光表示()
        End If

        'マクロ関連
        If F_zidou.Text = 1 Then
            ' Au_F1 holds the state: 0 waits for row 1's departure minute, 1 prepares, 2 runs, and
            ' 3 waits out the minute after a failure. Au_Cnt1 counts ticks spent in state 1.
            If Au_F1.Text = 0 Then
                If Dk1Za = S_time1 Then
                    ' Row 1's time is kept in DK1a so that state 3 can tell when this minute is
                    ' over. A program name of "0" skips auto start and leaves the state at 0.
                    DK1a.Text = Dk1Za
                    Dim s As String
                    s = TxD_1_5.Text
                    If s = "0" Then Exit Sub
                    Au_F1.Text = 1
                    Au_Cnt1.Text = 0
                    Au_PGNo1.Text = 0
                End If
            ElseIf Au_F1.Text = 1 Then
                Dim scount As Integer
                scount = Au_Cnt1.Text
                ' Tick 0 checks that program\name exists, tick 10 loads the file, and tick 20 sets
                ' AutoStartF and moves to state 2. Counting from 0, tick 20 is the 21st tick spent
                ' in state 1.
                If scount = 0 Then
                    Try
                        Dim x1 As String
                        x1 = TxD_1_5.Text
                        Dim fpath1 As String = "program\" + x1
                        ' The constructor throws when the file cannot be opened, which is the case
                        ' the Catch reports. The parser is closed at once without reading.
                        Dim objPrsr As New TextFieldParser(fpath1, System.Text.Encoding.GetEncoding("Shift_JIS"))

                        objPrsr.Close()
                        Tx_Auto1.Text = x1 + " を展開"
                        Tx_Auto1.ForeColor = Color.Blue
                    Catch ex As Exception
                        Au_F1.Text = "3"
                        Dim s As String
                        s = TxD_1_5.Text
                        Tx_Auto1.Text = s + " は programフォルダ内にありませんでした"
                        Tx_Auto1.ForeColor = Color.Red
                    End Try
                ElseIf scount = 10 Then
                    自動運転ファイル展開()
                    ' A program that failed to load or checked NG is in state 3, with its message.
                    If Au_F1.Text = 3 Then Exit Sub
                    Dim s As String
                    s = TxD_1_5.Text
                    Tx_Auto1.Text = s + " は記述OK"
                    Tx_Auto1.ForeColor = Color.Blue
                ElseIf scount = 20 Then
                    AutoStartF.Text = 1
                    Au_F1.Text = 2
                    Dim x As String
                    x = TxD_1_5.Text
                    Tx_Auto1.Text = x + " で運転中"
                    Tx_Auto1.ForeColor = Color.Blue
                End If
                ' The counter rises on every state-1 tick, so ticks between 0, 10 and 20 only
                ' wait. After a failure at tick 0, the next tick finds state 3.
                scount = scount + 1
                Au_Cnt1.Text = scount
            ElseIf Au_F1.Text = 2 Then
            ElseIf Au_F1.Text = 3 Then
                ' State 3 holds while the clock still shows the saved departure minute, so a
                ' failed program is not retried within that minute. The first tick of the next
                ' minute returns to state 0.
                Dim wk As String
                wk = DK1a.Text
                If wk = S_time1 Then
                Else
                    Au_F1.Text = 0
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each tick flips DKF_B1. One tick clears all five notice labels and the next writes the
    ''' notice into the flagged rows, so flagged rows blink at half the timer's rate.
    ''' </summary>
    Private Sub Timer2_Zikoku_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2_Zikoku.Tick
        If DKF_B1.Text = 0 Then
            DK_1_5.Text = ""
            DK_2_5.Text = ""
            DK_3_5.Text = ""
            DK_4_5.Text = ""
            DK_5_5.Text = ""

            DKF_B1.Text = 1
        ElseIf DKF_B1.Text = 1 Then
            If DK_aF1.Text = 1 Then
                DK_1_5.Text = "● まもなく電車が発車します"
                DK_1_5.ForeColor = Color.FromArgb(255, 100, 50)
            End If
            If DK_aF2.Text = 1 Then
                DK_2_5.Text = "● まもなく電車が発車します"
                DK_2_5.ForeColor = Color.FromArgb(255, 100, 50)
            End If
            If DK_aF3.Text = 1 Then
                DK_3_5.Text = "● まもなく電車が発車します"
                DK_3_5.ForeColor = Color.FromArgb(255, 100, 50)
            End If
            If DK_aF4.Text = 1 Then
                DK_4_5.Text = "● まもなく電車が発車します"
                DK_4_5.ForeColor = Color.FromArgb(255, 100, 50)
            End If
            If DK_aF5.Text = 1 Then
                DK_5_5.Text = "● まもなく電車が発車します"
                DK_5_5.ForeColor = Color.FromArgb(255, 100, 50)
            End If
            DKF_B1.Text = 0
        End If
    End Sub
    '------------------------------------------------------------------------------
    Private Sub 時刻リスト()
        ' Lists every file in zikoku_d. DisplayMember "Name" shows FileInfo.Name, so DK_List.Text
        ' later yields the bare file name that 時刻データ読込１ joins to the folder.
        DK_List.Items.Clear()
        Dim dir2 As New System.IO.DirectoryInfo("zikoku_d")
        DK_List.DisplayMember = "Name"
        DK_List.Items.AddRange(dir2.GetFiles())
    End Sub

    Private Sub Bt_DKList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_DKList.Click
        時刻リスト()
    End Sub

    ''' <summary>
    ''' A click with nothing selected does nothing. Otherwise the chosen file name is stored, the
    ''' file is loaded, and the board is drawn at once rather than at the next :30.
    ''' </summary>
    Private Sub DK_List_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DK_List.MouseClick
        Dim su As Integer = DK_List.SelectedIndex
        If su = -1 Then Exit Sub
        Dim s As String = DK_List.Text
        Lb_zikoku.Text = s
        時刻データ読込１()
        電光表示()
    End Sub
    '------------------------------------------------------------------------------
    Private Sub 電光表示()
        ' sp_a holds the row count set by 時刻データ読込１, so max is the last row index. For example, "3"
        ' gives rows 0 to 2.
        Dim s3 As String = sp_a.Text
        s3 = s3 - 1
        Dim max As Integer = s3

        Dim sw As Byte = 0
        Dim s1 As String = Lb_time2.Text

        DKクリア()

        Dim r As Integer, r2 As String
        Dim y1, y2, y3, y4, y5 As Byte
        For r = 0 To max
            r2 = DSP1(r, 0)
            ' Times compare as strings, and zero-padded HH:mm sorts like time. At 08:15, a row
            ' "08:20" passes and a row "08:15" does not. Rows must be in time order for the slots
            ' to hold the next five departures. Rows past the fifth match no branch and are
            ' skipped.
            If s1 < r2 Then
                If sw = 0 Then '１段目
                    DK_1_1.Text = DSP1(r, 1)
                    ' Column 2 is converted to a Byte and used as a row index into DSP2, whose
                    ' columns 1 to 3 give red, green and blue.
                    y1 = DSP1(r, 2)
                    DK_1_1.ForeColor = Color.FromArgb(DSP2(y1, 1), DSP2(y1, 2), DSP2(y1, 3))
                    DK_1_2.Text = DSP1(r, 0)
                    DK_1_3.Text = DSP1(r, 3)
                    DK_1_4.Text = DSP1(r, 4)
                    ' Only the first slot records column 5, the program name read by the auto-run
                    ' state machine.
                    TxD_1_5.Text = DSP1(r, 5)
                    sw = sw + 1
                ElseIf sw = 1 Then '２段目
                    DK_2_1.Text = DSP1(r, 1)
                    y2 = DSP1(r, 2)
                    DK_2_1.ForeColor = Color.FromArgb(DSP2(y2, 1), DSP2(y2, 2), DSP2(y2, 3))
                    DK_2_2.Text = DSP1(r, 0)
                    DK_2_3.Text = DSP1(r, 3)
                    DK_2_4.Text = DSP1(r, 4)
                    sw = sw + 1
                ElseIf sw = 2 Then '3段目
                    DK_3_1.Text = DSP1(r, 1)
                    y3 = DSP1(r, 2)
                    DK_3_1.ForeColor = Color.FromArgb(DSP2(y3, 1), DSP2(y3, 2), DSP2(y3, 3))
                    DK_3_2.Text = DSP1(r, 0)
                    DK_3_3.Text = DSP1(r, 3)
                    DK_3_4.Text = DSP1(r, 4)
                    sw = sw + 1
                ElseIf sw = 3 Then '4段目
                    DK_4_1.Text = DSP1(r, 1)
                    y4 = DSP1(r, 2)
                    DK_4_1.ForeColor = Color.FromArgb(DSP2(y4, 1), DSP2(y4, 2), DSP2(y4, 3))
                    DK_4_2.Text = DSP1(r, 0)
                    DK_4_3.Text = DSP1(r, 3)
                    DK_4_4.Text = DSP1(r, 4)
                    sw = sw + 1
                ElseIf sw = 4 Then '5段目
                    DK_5_1.Text = DSP1(r, 1)
                    y5 = DSP1(r, 2)
                    DK_5_1.ForeColor = Color.FromArgb(DSP2(y5, 1), DSP2(y5, 2), DSP2(y5, 3))
                    DK_5_2.Text = DSP1(r, 0)
                    DK_5_3.Text = DSP1(r, 3)
                    DK_5_4.Text = DSP1(r, 4)
                    sw = sw + 1
                End If
            End If
        Next
    End Sub
    '------------------------------------------------------------------------------
    Private Sub DKクリア()
        DK_1_1.Text = ""
        DK_1_2.Text = ""
        DK_1_3.Text = ""
        DK_1_4.Text = ""
        DK_2_1.Text = ""
        DK_2_2.Text = ""
        DK_2_3.Text = ""
        DK_2_4.Text = ""
        DK_3_1.Text = ""
        DK_3_2.Text = ""
        DK_3_3.Text = ""
        DK_3_4.Text = ""
        DK_4_1.Text = ""
        DK_4_2.Text = ""
        DK_4_3.Text = ""
        DK_4_4.Text = ""
        DK_5_1.Text = ""
        DK_5_2.Text = ""
        DK_5_3.Text = ""
        DK_5_4.Text = ""
    End Sub

    Private Sub DKクリア２()
        DK_1_5.Text = ""
        DK_2_5.Text = ""
        DK_3_5.Text = ""
        DK_4_5.Text = ""
        DK_5_5.Text = ""
    End Sub
    '------------------------------------------------------------------------------
    Private Sub 時刻データ読込１()
        ' Reads the CSV in two passes. The first pass counts records and takes the last record's
        ' field count into sp_a and sp_b. The second pass sizes DSP1 and copies the fields. For
        ' example, 3 lines of 6 fields give sp_a 3, sp_b 6 and DSP1(2,5). Every record needs at
        ' least as many fields as the last one, or stCsv(ix) throws; extra fields are dropped.
        Dim s1 As String
        s1 = Lb_zikoku.Text
        Dim fpath As String = "zikoku_d\" + s1
        Dim objPrsr As New TextFieldParser(fpath, System.Text.Encoding.GetEncoding("Shift_JIS"))
        Dim stCsv() As String
        Dim w_a As Integer
        Dim w_b As Integer
        Dim w_c As Integer
        With objPrsr
            .SetDelimiters(",")
            w_a = 0
            w_b = 0
            'まずデータの縦横のサイズを取得する
            Try
                While Not objPrsr.EndOfData
                    stCsv = objPrsr.ReadFields()
                    ' Overwritten for every record, so the last record sets the column count.
                    w_b = stCsv.Length
                    w_a += 1
                End While
            Finally
                objPrsr.Close()
            End Try
        End With

        sp_a.Text = w_a
        sp_b.Text = w_b
        w_a = w_a - 1
        w_b = w_b - 1

        ReDim DSP1(w_a, w_b)

        w_c = 0
        ' A new parser is needed because TextFieldParser reads forward only and the first one is
        ' already closed.
        objPrsr = New TextFieldParser(fpath, System.Text.Encoding.GetEncoding("Shift_JIS"))
        objPrsr.SetDelimiters(",")
        Try
            While Not objPrsr.EndOfData
                stCsv = objPrsr.ReadFields()
                For ix = 0 To w_b
                    DSP1(w_c, ix) = stCsv(ix)
                Next
                w_c = w_c + 1
            End While
        Finally
            objPrsr.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same two-pass scheme to load option_d\DK_color.txt into DSP2, with its counts shown
    ''' in DK_C1a and DK_C1b. Its row numbers are the colour indexes used in column 2 of the
    ''' timetable.
    ''' </summary>
    Private Sub 電光カラー１読込()
        Dim fpath As String = "option_d\DK_color.txt"
        Dim objPrsr As New TextFieldParser(fpath, System.Text.Encoding.GetEncoding("Shift_JIS"))
        Dim stCsv() As String
        Dim w_a As Integer
        Dim w_b As Integer
        Dim w_c As Integer
        With objPrsr
            .SetDelimiters(",")
            w_a = 0
            w_b = 0
            'まずデータの縦横のサイズを取得する
            Try
                While Not objPrsr.EndOfData
                    stCsv = objPrsr.ReadFields()
                    w_b = stCsv.Length
                    w_a += 1
                End While
            Finally
                objPrsr.Close()
            End Try
        End With

        DK_C1a.Text = w_a
        DK_C1b.Text = w_b
        w_a = w_a - 1
        w_b = w_b - 1

        ReDim DSP2(w_a, w_b)

        w_c = 0
        objPrsr = New TextFieldParser(fpath, System.Text.Encoding.GetEncoding("Shift_JIS"))
        objPrsr.SetDelimiters(",")
        Try
            While Not objPrsr.EndOfData
                stCsv = objPrsr.ReadFields()
                For ix = 0 To w_b
                    DSP2(w_c, ix) = stCsv(ix)
                Next
                w_c = w_c + 1
            End While
        Finally
            objPrsr.Close()
        End Try
    End Sub

    Private Sub 電光ネーム()
        Tx_DKname2.Text = ""
        Dim fpath As String = "option_d\DK_name.txt"
        ' The whole file goes into Tx_DKname2 unchanged, line breaks included.
        Tx_DKname2.Text = System.IO.File.ReadAllText(fpath, System.Text.Encoding.GetEncoding("Shift-JIS"))
    End Sub

    ''' <summary>
    ''' Lb_COM1 keeps the previous tick's port count, and the list is rebuilt only when that count
    ''' changes. If one port is swapped for another and the count stays the same, the list is left
    ''' as it is. Lb_COM2 ends up holding the last name enumerated.
    ''' </summary>
    Private Sub Timer3_COM_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3_COM.Tick
        Dim i, j As Integer
        Dim cfind() As String
        ' Holds up to 31 names, indexes 0 to 30.
        ReDim cfind(30)
        Dim v1 As Integer = 0
        Dim com5 As Integer = 0

        com5 = Lb_COM1.Text

        For Each proc As String In My.Computer.Ports.SerialPortNames
            Lb_COM2.Text = proc
            cfind(v1) = Lb_COM2.Text
            v1 = v1 + 1
        Next

        Lb_COM1.Text = v1

        If com5 = v1 Then '前の回数と取得した回数が一緒
        Else
            If v1 = 0 Then '取得ゼロ

                COM_List.Items.Clear()

            Else

                COM_List.Items.Clear()
                For j = 0 To v1 - 1
                    COM_List.Items.Add(cfind(j))
                Next

            End If
        End If

        ' COM_C1 rises on each tick while COM_F1 is 1. Counting from the 0 set when the port
        ' opens, the sixth tick shows the error and clears COM_F1 and F_Tx1, which stops the
        ' count.
        If COM_F1.Text = 1 Then
            i = COM_C1.Text
            i = i + 1
            COM_C1.Text = i
            If COM_C1.Text = 6 Then
                MsgBox("基板との通信ができませんでした" + vbCrLf + "接続を確認して下さい", MsgBoxStyle.OkOnly, "通信エラー")
                COM_F1.Text = 0
                F_Tx1.Text = 0
            End If
        End If

    End Sub
    '------------------------------------------------------------------------------
    Private Sub COM_List_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles COM_List.MouseClick
        ' The chosen name is kept in Lb_COM3 for COM_Bt_Click to open.
        Lb_COM3.Text = COM_List.Text
    End Sub

    ''' <summary>
    ''' Requires a port selection. When the port is closed, this opens the Lb_COM3 port at 9600 baud
    ''' with no parity. When it is already open, this only clears F_Tx1 and does not close the port.
    ''' </summary>
    Private Sub COM_Bt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COM_Bt.Click

        If COM_List.SelectedIndex = -1 Then
            MsgBox("接続先のCOMポートを選択してください", MsgBoxStyle.OkOnly, "COMポートエラー")
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Then
            SerialPort1.PortName = Lb_COM3.Text
            SerialPort1.BaudRate = "9600"
            SerialPort1.Parity = IO.Ports.Parity.None

            Try
                F_Tx1.Text = 1
                SerialPort1.Open()
                COM_Bt.Image = System.Drawing.Image.FromFile(Application.StartupPath + "/images/on2.gif")
                Com_Tx.Text = Lb_COM3.Text + " で通信中"
                Com_Tx.ForeColor = Color.Blue
                ' COM_F1 at 1 with COM_C1 at 0 starts the timeout counted by Timer3_COM_Tick.
                COM_F1.Text = 1
                COM_C1.Text = 0
            Catch ex As Exception
                MessageBox.Show(ex.Message, "エラー")
                COM_Bt.Image = System.Drawing.Image.FromFile(Application.StartupPath + "/images/off2.gif")
            End Try
        Else
            If SerialPort1.IsOpen = True Then
                F_Tx1.Text = 0
            End If
        End If

    End Sub

    Private Sub Timer4_USART_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4_USART.Tick
        ' Mono never raises DataReceived, so waiting bytes are handed on from here.
        If Type.GetType("Mono.Runtime") IsNot Nothing AndAlso SerialPort1.IsOpen AndAlso SerialPort1.BytesToRead > 0 Then
            ' The handler receives Nothing as its event arguments on this path, so it must not
            ' read them.
            SerialPort1_DataReceived(SerialPort1, Nothing)
        End If
    End Sub

End Class
