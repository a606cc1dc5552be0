' Loads a comma-separated automatic-run program into the two-dimensional string array DSP3, checks
' and lists its lines, and then runs it one step per call, keeping all run state in form controls.
' 自動運転ファイル展開 reads the file named in TxD_1_5 and stores the line count in Pro_a. It sets Au_ok,
' Tx_PGok and, on failure, Au_F1 from the check. 自動運転実行 reads the step whose index is in Au_PGNo1
' and either carries it out or waits on it, raising the index only when the step is done, so a
' waiting step is tried again on the next call. When the index reaches Pro_a the run ends:
' AutoStartF is cleared and Au_F1 is set to 3.
Partial Public Class Form1

    'マルチメデイア（MIDI等）を再生するためのWin32APIを再生させる(2)

    'DSP3 宣言

    '*******************************************************
    ' 変数HZ選択
    '*******************************************************
    Private Sub Hz4()
        ' Hz4, Hz5 and Hz6 each colour only their own button Lime and the other five White, then
        ' write 4, 10 or 20 to Lb_PowB; an hz step of 4, 5 or 6 calls the matching one.
        Bt_HZ1.BackColor = Color.White
        Bt_HZ2.BackColor = Color.White
        Bt_HZ3.BackColor = Color.White
        Bt_HZ4.BackColor = Color.Lime
        Bt_HZ5.BackColor = Color.White
        Bt_HZ6.BackColor = Color.White
        Lb_PowB.Text = 4
    End Sub

    Private Sub Hz5()
        ' Same pattern as Hz4, for the fifth button and the value 10.
        Bt_HZ1.BackColor = Color.White
        Bt_HZ2.BackColor = Color.White
        Bt_HZ3.BackColor = Color.White
        Bt_HZ4.BackColor = Color.White
        Bt_HZ6.BackColor = Color.White
        Bt_HZ5.BackColor = Color.Lime
        Lb_PowB.Text = 10
    End Sub


    Private Sub Hz6()
        ' Same pattern as Hz4, for the sixth button and the value 20.
        Bt_HZ1.BackColor = Color.White
        Bt_HZ2.BackColor = Color.White
        Bt_HZ3.BackColor = Color.White
        Bt_HZ4.BackColor = Color.White
        Bt_HZ5.BackColor = Color.White
        Bt_HZ6.BackColor = Color.Lime
        Lb_PowB.Text = 20
    End Sub


    '*******************************************************
    '　自動 SW
    '*******************************************************
    Private Sub Bt_zidou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Bt_zidou.Click
        '自動運転
        If F_zidou.Text = 0 Then
            ' Switching on only sets F_zidou to 1 and updates the display; it neither loads nor
            ' starts a program. The switch images are read from the images folder under the
            ' executable's directory. If F_zidou holds any value other than 0 or 1, neither branch
            ' runs.
            Bt_zidou.Image = Image.FromFile(Application.StartupPath & "/images/on2.gif")
            F_zidou.Text = 1
            Tx_zidou.Text = "自動運転"
            Tx_zidou.ForeColor = Color.Blue

        ElseIf F_zidou.Text = 1 Then
            Bt_zidou.Image = Image.FromFile(Application.StartupPath & "/images/off2.gif")
            F_zidou.Text = 0
            Tx_zidou.Text = "停　止"
            Tx_zidou.ForeColor = Color.Red
            '電力
            Lb_PowA.Text = 0
            ' Stopping also sets the power label to 0 and clears AutoStartF, and ends the run in
            ' state 3, so the next due train can start one.
            AutoStartF.Text = 0
            Au_F1.Text = 3

        End If


    End Sub

    '*******************************************************
    '　自動運転用テキストファイル　展開
    '*******************************************************
    Private Sub 自動運転ファイル展開()
        Dim colcount As Integer
        Dim rowcount As Integer
        Dim cnt As Integer

        Dim reader As FileIO.TextFieldParser = Nothing
        Dim ary() As String
        Dim myFileName As String
        Dim myfilename1 As String

        Try
            myfilename1 = TxD_1_5.Text
            ' The relative path resolves against the current directory, and the file is read as
            ' Shift_JIS.
            myFileName = "program\" & myfilename1

            reader = New FileIO.TextFieldParser(myFileName, System.Text.Encoding.GetEncoding("Shift_JIS"))
            reader.SetDelimiters(New String() {","})
            colcount = 0
            rowcount = 0

            ' This first pass only sizes the array; no fields are kept.
            While Not reader.EndOfData
                ary = reader.ReadFields()

                If ary.Length > rowcount Then rowcount = ary.Length
                ' colcount counts lines and rowcount keeps the largest field count of any line,
                ' so DSP3 is indexed (line, field).
                colcount += 1

            End While

            reader.Close()

            ' Pro_a keeps the line count, which 自動運転実行 treats as the end of the run, and Pro_b
            ' keeps the widest line's field count.
            Pro_a.Text = colcount
            Pro_b.Text = rowcount
            colcount -= 1
            rowcount -= 1

            ' Upper bounds are inclusive, hence the decrements: a 10-line file whose longest line has
            ' 2 fields gives DSP3(9, 1).
            ReDim DSP3(colcount, rowcount)

            cnt = 0

            ' TextFieldParser reads only forward, so the file is opened again, and this pass fills
            ' DSP3 row by row in file order.
            reader = New FileIO.TextFieldParser(myFileName, System.Text.Encoding.GetEncoding("Shift_JIS"))
            reader.SetDelimiters(New String() {","})

            While Not reader.EndOfData
                ary = reader.ReadFields()
                ' Every line is read for rowcount + 1 fields, and those a shorter line lacks are
                ' left empty.
                For i = 0 To rowcount
                    DSP3(cnt, i) = If(i < ary.Length, ary(i), "")
                Next
                cnt += 1
            End While

            reader.Close()

            ' Tx_Program is rebuilt as a listing: a file header, then one numbered line per
            ' program line.
            Tx_Program.Text = ""
            Tx_Program.AppendText("ﾌｧｲﾙ : " & TxD_1_5.Text)
            Tx_Program.AppendText(System.Environment.NewLine)

            Dim kaig As String
            Dim stbf1 As String
            Dim setu As String
            Dim stbf2 As String
            Dim namae As String
            Dim juti As String
            Dim kage As Integer

            ' Au_ok starts at 0, and any bad line sets it to 1. cnt gives each listed line a
            ' 1-based number, so DSP3 row 0 is shown as 0001.
            Au_ok.Text = 0
            cnt = 1

            For j = 0 To colcount

                stbf1 = cnt
                kaig = stbf1.PadLeft(4, "0")
                ' setu is the error mark appended to a listing line; it stays empty for a good
                ' line.
                setu = ""

                ' Any exception on one line, such as a missing field 1 or a non-numeric or empty
                ' value where a number is compared, is reported as a comma error, and checking
                ' goes on with the next line.
                Try

                    ' namae stays at this label only for a key that matches none of the branches
                    ' below.
                    namae = "xx不明xx"
                    juti = ""

                    ' If no line has a second field, DSP3 has only column 0, so DSP3(j, 1) throws
                    ' and every line is listed as a comma error.
                    If DSP3(j, 0) = "pw" Then
                        '--------------------------------------
                        If DSP3(j, 1) <= 100 Then
                            '-------------------------------------
                        Else
                            setu = "※記述エラー"
                            Au_ok.Text = 1
                        End If
                        namae = "パワー"

                    ElseIf DSP3(j, 0) = "t" Then
                        namae = "時間"
                        ' The step counts whole ticks from 0, so it must be a whole number.
                        If DSP3(j, 1) >= 0 And DSP3(j, 1) Mod 1 = 0 Then
                            '--------------------------------------
                        Else
                            setu = "※記述エラー"
                            Au_ok.Text = 1
                        End If

                    ElseIf DSP3(j, 0) = "td" Then
                        namae = "時刻"
                        ' Only the length is checked, so 12:30:00 passes with 8 characters. The
                        ' run step compares this text with the clock in HH:mm:ss form.
                        kage = DSP3(j, 1).Length
                        If kage = 8 Then
                        Else
                            setu = "※記述エラー"
                            Au_ok.Text = 1
                        End If

                    ElseIf DSP3(j, 0) = "d" Then
                        namae = "前進=0 /後退=1"
                        If DSP3(j, 1) = "1" Then
                            '--------------------------------------
                        ElseIf DSP3(j, 1) = "0" Then
                            '--------------------------------------
                        Else
                            setu = "※記述エラー"
                            Au_ok.Text = 1
                        End If

                    ElseIf DSP3(j, 0) = "pi" Then
                        namae = "電ポ(a=分 b=直)"
                        ' The values a and b also pass here, but the run step issues a point
                        ' command only for a1, b1, a2 and b2.
                        If DSP3(j, 1) = "a1" Then
                            '--------------------------------------
                        ElseIf DSP3(j, 1) = "b1" Then
                            '--------------------------------------
                        ElseIf DSP3(j, 1) = "a2" Then
                            '--------------------------------------
                        ElseIf DSP3(j, 1) = "b2" Then
                            '--------------------------------------
                        ElseIf DSP3(j, 1) = "a" Then
                            '--------------------------------------
                        ElseIf DSP3(j, 1) = "b" Then
                            '--------------------------------------
                        Else
                            setu = "※記述エラー"
                            Au_ok.Text = 1
                        End If

                    ElseIf DSP3(j, 0) = "s" Then
                        namae = "検知"
                        If DSP3(j, 1) = "1" Then
                            '--------------------------------------
                        ElseIf DSP3(j, 1) = "2" Then
                            '--------------------------------------
                        Else
                            setu = "※記述エラー"
                            Au_ok.Text = 1
                        End If

                    ElseIf DSP3(j, 0) = "ps" Then
                        namae = "加速/減速率"
                        ' Any number of 0 or more passes; the run step tests only whether it is 0.
                        If DSP3(j, 1) >= 0 Then
                            '--------------------------------------
                        Else
                            setu = "※記述エラー"
                            Au_ok.Text = 1
                        End If

                    ElseIf DSP3(j, 0) = "m" Then
                        ' The file name is not checked here; it is only tried when the step runs.
                        namae = "MP3再生"

                    ElseIf DSP3(j, 0) = ";" Then
                        namae = "コメント"
                        ' Field 1 is cleared, so the listing shows only the label and not the
                        ' comment text.
                        DSP3(j, 1) = ""

                    ElseIf DSP3(j, 0) = "hz" Then
                        namae = "PWM周波数"
                        If DSP3(j, 1) = "1" Then
                            '--------------------------------------
                        ElseIf DSP3(j, 1) = "2" Then
                            '--------------------------------------
                        ElseIf DSP3(j, 1) = "3" Then
                            '--------------------------------------
                        ElseIf DSP3(j, 1) = "4" Then
                            '--------------------------------------
                        ElseIf DSP3(j, 1) = "5" Then
                            '--------------------------------------
                        ElseIf DSP3(j, 1) = "6" Then
                            '--------------------------------------
                        Else
                            setu = "※記述エラー"
                            Au_ok.Text = 1
                        End If

                    Else
                        ' Any other key is marked as an error, and its listing keeps the unknown
                        ' label.
                        setu = "※記述エラー"
                        Au_ok.Text = 1
                    End If

                    stbf2 = DSP3(j, 0)
                    ' The key is padded to two characters so that one-letter keys line up with
                    ' two-letter ones, e.g. t becomes "t ".
                    juti = stbf2.PadRight(2, " ")

                    Tx_Program.AppendText(kaig & " : " & juti & "【" & namae & " " & DSP3(j, 1) & "】　" & setu)
                    Tx_Program.AppendText(System.Environment.NewLine)

                    cnt += 1


                    '******************************************************************************************************
                Catch ex As Exception

                    ' The listing line keeps its number even on error, so numbers still match file
                    ' lines.
                    Tx_Program.AppendText(kaig & " : ※ ,(ｶﾝﾏ) 区切ｴﾗｰ")
                    Tx_Program.AppendText(System.Environment.NewLine)
                    Au_ok.Text = 1
                    cnt += 1

                End Try
                '******************************************************************************************************
            Next

            ' Au_F1 is changed only for NG here; an OK program leaves it as it was.
            If Au_ok.Text = 0 Then
                Tx_PGok.ForeColor = Color.Blue
                Tx_PGok.Text = "プログラムOK"
            Else
                Tx_PGok.ForeColor = Color.Red
                Tx_PGok.Text = "プログラムNG"
                ' A program with a bad line is not run.
                Au_F1.Text = "3"
                Tx_Auto1.Text = TxD_1_5.Text & " は 記述エラーにより読込できませんでした"
                Tx_Auto1.ForeColor = Color.Red
            End If


        Catch ex As Exception
            ' The parser that failed is closed here.
            If reader IsNot Nothing Then reader.Close()
            ' This path covers failures outside the per-line checks, such as a missing file.
            ' Tx_PGok is left unchanged.
            Au_F1.Text = "3"
            Dim file1 As String = TxD_1_5.Text
            '******************************************************************************************************
            Tx_Auto1.Text = file1 & " は 記述エラーにより読込できませんでした"
            Tx_Auto1.ForeColor = Color.Red
        End Try

    End Sub

    '*******************************************************
    '　自動運転用テキストファイル　実行
    '*******************************************************
    Private Sub 自動運転実行()
        Dim kosuu As Integer
        ' Au_PGNo1 holds the zero-based index of the current program line. Au_Tx1 shows it as the
        ' 1-based four-digit number used in the listing, so index 4 is shown as 0005.
        kosuu = Au_PGNo1.Text


        '----------------------------------------------------------------

        Dim stbf1 As String
        Dim kaig As String
        stbf1 = kosuu + 1
        kaig = stbf1.PadLeft(4, "0")
        Au_Tx1.Text = kaig

        Dim je1 As String
        Dim je2 As String
        ' Only fields 0 and 1 of a line are used by any step.
        je1 = DSP3(kosuu, 0)
        je2 = DSP3(kosuu, 1)

        '**   t = 時間 秒
        If je1 = "t" Then
            Dim Zk As Integer

            ' Au_C1 counts calls spent on this step. With t,3 the calls that find 0, 1 and 2 only
            ' count up, and the call that finds 3 advances and resets the count, so the step lasts
            ' four calls.
            Zk = Au_C1.Text
            '**   時間 秒完了
            If je2 = Zk Then
                kosuu = kosuu + 1
                Au_PGNo1.Text = kosuu
                Zk = 0
                Au_C1.Text = Zk
            Else
                Zk = Zk + 1
                Au_C1.Text = Zk
            End If

            '**   hz = PWM周波数
        ElseIf je1 = "hz" Then
            ' je2 is text, and VB converts it for the numeric comparison. The load check accepts
            ' only 1 to 6; any other value would leave the index unchanged.
            If je2 = 1 Then
                Call Hz1()
                kosuu = kosuu + 1
                Au_PGNo1.Text = kosuu
            ElseIf je2 = 2 Then
                Call Hz2()
                kosuu = kosuu + 1
                Au_PGNo1.Text = kosuu
            ElseIf je2 = 3 Then
                Call Hz3()
                kosuu = kosuu + 1
                Au_PGNo1.Text = kosuu
            ElseIf je2 = 4 Then
                Call Hz4()
                kosuu = kosuu + 1
                Au_PGNo1.Text = kosuu
            ElseIf je2 = 5 Then
                Call Hz5()
                kosuu = kosuu + 1
                Au_PGNo1.Text = kosuu
            ElseIf je2 = 6 Then
                Call Hz6()
                kosuu = kosuu + 1
                Au_PGNo1.Text = kosuu
            End If

            '**   pw = パワー
        ElseIf je1 = "pw" Then
            Dim su1 As Integer
            ' su1 is the current power taken from Lb_PowA. It is the start point of the ramp, and
            ' it is the value compared with the target.
            su1 = Lb_PowA.Text
            ' With Au_Tx2 at 0 the power jumps to the target at once. With 1 it moves one unit per
            ' call and advances only on the call that finds it equal; from 5 to a target of 8, the
            ' calls give 6, 7 and 8, and a fourth call advances.
            If Au_Tx2.Text = 0 Then
                Lb_PowA.Text = je2
                kosuu = kosuu + 1
                Au_PGNo1.Text = kosuu
                '** pwでの加算/減算はps の値に準じる
            ElseIf Au_Tx2.Text = 1 Then
                If je2 = su1 Then
                    '*******************************************
                    Lb_PowA.Text = su1
                    kosuu = kosuu + 1
                    Au_PGNo1.Text = kosuu
                    '*******************************************

                ElseIf je2 > su1 Then
                    '*******************************************
                    su1 = su1 + 1
                    Lb_PowA.Text = su1
                    '*******************************************

                ElseIf je2 < su1 Then
                    '*******************************************
                    su1 = su1 - 1
                    Lb_PowA.Text = su1
                    '*******************************************
                End If

            End If

            '**   d = 前進=0 /後退=1 設定
        ElseIf je1 = "d" Then
            If je2 = 0 Then
                '**   前進 設定
                bit4_5.Text = 0
                kosuu = kosuu + 1
                Au_PGNo1.Text = kosuu

            ElseIf je2 = 1 Then
                '**   後退 設定
                bit4_5.Text = 1
                kosuu = kosuu + 1
                Au_PGNo1.Text = kosuu
            End If

            '**   ps = 加速/減速率 設定
        ElseIf je1 = "ps" Then
            ' Any nonzero value selects ramping. The ramp always moves one unit per call, whatever
            ' the value.
            If je2 = 0 Then
                Au_Tx2.Text = 0
                kosuu = kosuu + 1
                Au_PGNo1.Text = kosuu
            Else
                Au_Tx2.Text = 1
                kosuu = kosuu + 1
                Au_PGNo1.Text = kosuu
            End If

            '**   pi = 電ポ設定(a=分 b=直)
        ElseIf je1 = "pi" Then
            ' This step has two phases. The first call that finds Rbit11_2 at 0 sets au_pf and
            ' issues the point command. Later calls wait for Rbit11_2 to read 0, then advance and
            ' clear au_pf, so the next pi starts in the first phase again.
            If au_pf.Text = 0 Then
                If Rbit11_2.Text = 0 Then
                    au_pf.Text = 1
                    ' For a or b no point routine is called, but au_pf is still set, so the step
                    ' advances once Rbit11_2 reads 0.
                    If je2 = "a1" Then
                        '**   電ポ設定 = a1
                        Call P1a()
                    ElseIf je2 = "b1" Then
                        '**   電ポ設定 = b1
                        Call P1b()
                    ElseIf je2 = "a2" Then
                        '**   電ポ設定 = a2
                        Call P2a()
                    ElseIf je2 = "b2" Then
                        '**   電ポ設定 = b2
                        Call P2b()
                    End If
                End If

            ElseIf au_pf.Text = 1 Then
                If Rbit11_2.Text = 0 Then
                    kosuu = kosuu + 1
                    Au_PGNo1.Text = kosuu
                    au_pf.Text = 0
                End If
            End If

            '**   m = MP3再生
        ElseIf je1 = "m" Then
            ' Au_music passes the file name to プログラム再生, which reads it from there.
            Au_music.Text = je2

            Try
                ' The current alias is stopped and closed first, so the following open can reuse
                ' the same alias name.
                Call 音楽１停止()
                Call プログラム再生()
                kosuu = kosuu + 1
                Au_PGNo1.Text = kosuu

            Catch ex As Exception
                ' On an exception the index is not raised, the power is set to 0 and AutoStartF is
                ' cleared. The switch image is set to off, but F_zidou is left unchanged.
                Lb_PowA.Text = 0
                AutoStartF.Text = 0
                Bt_zidou.Image = Image.FromFile(Application.StartupPath & "/images/off2.gif")
                MsgBox("MP3ファイルが取込みできませんでした", , "エラー")
            End Try

            '**   s = 検知
        ElseIf je1 = "s" Then
            ' The step waits until the chosen sensor input, bit_S1 or bit_S2, reads 1.
            If je2 = "1" Then
                If bit_S1.Text = 1 Then
                    kosuu = kosuu + 1
                    Au_PGNo1.Text = kosuu
                End If
            ElseIf je2 = "2" Then
                If bit_S2.Text = 1 Then
                    kosuu = kosuu + 1
                    Au_PGNo1.Text = kosuu
                End If
            End If

            '**   td = 時刻
        ElseIf je1 = "td" Then
            ' The step waits until the clock reads the given HH:mm:ss.
            If je2 = Now.ToString("HH:mm:ss") Then
                kosuu = kosuu + 1
                Au_PGNo1.Text = kosuu
            End If

            '**   ;  コメント
        ElseIf je1 = ";" Then
            kosuu = kosuu + 1
            Au_PGNo1.Text = kosuu

        End If

        '----------------------------------------------------------------

        Au_Tx3.Text = Au_C1.Text

        Dim kosuu2 As Integer
        kosuu2 = Pro_a.Text

        ' kosuu equals Pro_a only after the last line has advanced. For a 10-line file this is
        ' index 10, one past the last row of DSP3.
        If kosuu = kosuu2 Then
            AutoStartF.Text = 0
            Dim file1 As String
            file1 = TxD_1_5.Text
            Tx_Auto1.Text = file1 & " は 自動運転終了"
            Tx_Auto1.ForeColor = Color.Blue
            Au_F1.Text = 3

        End If

    End Sub
    '*******************************************************
    '　ChBox1 ChangeイベントでTopMost設定
    '*******************************************************
    Private Sub ChBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ChBox1.CheckedChanged
        ' TopMost follows the check box, keeping the form above other windows while it is checked.
        If ChBox1.Checked Then
            Me.TopMost = True
        Else
            Me.TopMost = False
        End If
    End Sub


    '*******************************************************
    '　音楽再生
    '*******************************************************
    Private Sub プログラム再生()
        Dim MP3name As String
        MP3name = Au_music.Text

        Dim openCmd As String
        Dim playCmd As String

        Dim str3 As String
        ' Double quotes are removed from the name because the path is put inside quotes in the MCI
        ' command; the file is looked up in the MP3 folder.
        str3 = "MP3\" & MP3name.Replace(Chr(34), "")

        '開く
        openCmd = "open " & Chr(34) & str3 & Chr(34) & " alias " & aliasName

        ' A nonzero MCI return means the open failed. The routine then returns without playing and
        ' without throwing, so the calling step still advances.
        If mciSendString(openCmd, Nothing, 0, IntPtr.Zero) <> 0 Then
            Return
        End If

        '再生
        playCmd = "play " & aliasName
        mciSendString(playCmd, Nothing, 0, IntPtr.Zero)

    End Sub

    Private Sub 音楽１停止()
        Dim closeCmd As String
        ' Both commands ignore their results, so stopping when nothing is open has no effect on
        ' the caller.
        closeCmd = "stop " & aliasName
        mciSendString(closeCmd, Nothing, 0, IntPtr.Zero)
        closeCmd = "close " & aliasName
        mciSendString(closeCmd, Nothing, 0, IntPtr.Zero)
    End Sub

    '*******************************************************
    '　デリゲート
    '*******************************************************
    Public Delegate Sub MyDelegate(ByVal intData As Integer)
    ''' <summary>
    ''' Next to MyDelegate, which takes one Integer, this type takes no arguments.
    ''' </summary>
    Public Delegate Sub MyDelegate2()

End Class
