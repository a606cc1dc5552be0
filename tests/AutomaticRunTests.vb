Imports System.Reflection
Imports System.Text

' Automatic runs: a due train's program file is checked, listed and run step by step.
<TestFixture>
Public Class AutomaticRunTests
    Inherits FormFixture

    ''' <summary>
    ''' Every file Write creates, kept so that the TearDown deletes it after each test; folders made
    ''' on the way are left in place.
    ''' </summary>
    Private written As New List(Of String)

    ' The MCI entry Form1 plays through (the stand-in here).
    Private Declare Auto Function mciSendString Lib "winmm.dll" (command As String, buffer As StringBuilder, size As Integer, hwndCallback As IntPtr) As Integer

    <TearDown>
    Public Sub DeleteWritten()
        ' File.Delete does not throw for a file that is already gone, so a test that deletes or
        ' never runs its files still tears down.
        For Each file In written
            IO.File.Delete(file)
        Next
    End Sub

    Private Sub Write(file As String, ParamArray lines() As String)
        ' WriteAllLines needs the folder to exist, and a fresh output folder may lack program or
        ' MP3.
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        ' Each ParamArray entry becomes one line of the file, in Shift_JIS.
        IO.File.WriteAllLines(file, lines, Encoding.GetEncoding("Shift_JIS"))
        written.Add(file)
    End Sub

    ' Turns automatic mode on with the board's first train due now and running the given
    ' program, then ticks the clock until the program is checked (tick 2), listed (12) and
    ' started (22).
    Private Sub Due(program As String, ticks As Integer)
        ' On a fresh form, automatic mode is off (停止), so this click turns it on; the same click
        ' later turns it off again.
        CallPrivate(form, "Bt_zidou_Click")
        ' Puts the program and the current minute on the first departure line, so the clock ticks
        ' find that train due at once.
        form.TxD_1_5.Text = program
        form.DK_1_2.Text = Now.ToString("HH:mm")
        Tick(form, "Timer1_Zikoku_Tick", ticks)
    End Sub

    Private Function CurrentStep() As String
        ' Au_PGNo1 holds the number of the program step being run, as text.
        Return form.Au_PGNo1.Text
    End Function

    <Test>
    Public Sub ListingMarksEachBadLineAndProgramNGIsNotRun()
        ' A good pw line, an unknown command, a pw whose value is not a number, and a good d line,
        ' so every kind of listing mark shows.
        Write(Path.Combine("program", "bad_test.txt"), "pw,50", "zz,1", "pw,abc", "d,0")
        Due("bad_test.txt", 22)
        Dim listing = form.Tx_Program.Lines
        ' Listing entry n holds program line n, as a four-digit number, the command and its
        ' meaning.
        Assert.That(listing(1), [Is].EqualTo("0001 : pw【パワー 50】　"))
        Assert.That(listing(2), [Is].EqualTo("0002 : zz【xx不明xx 1】　※記述エラー"))
        ' A value that is not a number is listed as a comma-separation error, and the command
        ' itself is dropped.
        Assert.That(listing(3), [Is].EqualTo("0003 : ※ ,(ｶﾝﾏ) 区切ｴﾗｰ"))
        Assert.That(listing(4), [Is].EqualTo("0004 : d 【前進=0 /後退=1 0】　"))
        ' One bad line is enough to refuse the whole program: AutoStartF stays 0, so no step ever
        ' runs.
        Assert.That(form.Tx_PGok.Text, [Is].EqualTo("プログラムNG"))
        Assert.That(form.Tx_Auto1.Text, [Is].EqualTo("bad_test.txt は 記述エラーにより読込できませんでした"))
        Assert.That(form.AutoStartF.Text, [Is].EqualTo("0"))
    End Sub

    <Test>
    Public Sub LinesOfAnyFieldCountAreListedAndRun()
        ' A three-field line, whose extra field is ignored, and a bare ";" line with no value,
        ' which is listed as an empty comment.
        Write(Path.Combine("program", "fields_test.txt"), "pw,5,slowly", "d,1", ";")
        Due("fields_test.txt", 22)
        Dim listing = form.Tx_Program.Lines
        Assert.That(listing(1), [Is].EqualTo("0001 : pw【パワー 5】　"))
        Assert.That(listing(3), [Is].EqualTo("0003 : ; 【コメント 】　"))
        Assert.That(form.Tx_PGok.Text, [Is].EqualTo("プログラムOK"))
        ' pw ramps one unit a tick, so five ticks reach 5 and the rest take d, the comment and the
        ' end of the run.
        Tick(form, "Timer6_Tx_Tick", 8)
        Assert.That(form.Lb_PowA.Text, [Is].EqualTo("5"))
        Assert.That(form.Tx_Auto1.Text, [Is].EqualTo("fields_test.txt は 自動運転終了"))
    End Sub

    <Test>
    Public Sub TimeOfDayStepWaitsForTheClock()
        ' The target time is only two seconds away and carries seconds, so the td step waits on
        ' the real clock.
        Dim at = Now.AddSeconds(2)
        Write(Path.Combine("program", "td_test.txt"), "td," & at.ToString("HH:mm:ss"))
        Due("td_test.txt", 22)
        Tick(form, "Timer6_Tx_Tick")
        ' Still at step 0 on the first tick, because the time has not come.
        Assert.That(CurrentStep(), [Is].EqualTo("0"))
        ' The loop is bounded at one second past the target, so it ends even if the run never
        ' finishes, and it leaves early once AutoStartF drops to 0; the Sleep lets the clock move.
        While Now < at.AddSeconds(1) AndAlso form.AutoStartF.Text = "1"
            Tick(form, "Timer6_Tx_Tick")
            Threading.Thread.Sleep(100)
        End While
        Assert.That(form.Tx_Auto1.Text, [Is].EqualTo("td_test.txt は 自動運転終了"))
    End Sub

    <Test>
    Public Sub RunGoesThroughEveryStepToTheEnd()
        ' The MP3 holds only text; the test checks only that m opens it under the alias.
        Write(Path.Combine("MP3", "run_test.mp3"), "not really sound")
        ' One line for each command, in an order where each step's effect can be seen before the
        ' next.
        Write(Path.Combine("program", "run_test.txt"),
              ";,start", "t,3", "hz,3", "ps,1", "pw,3", "d,1", "pi,a1", "s,1", "m,run_test.mp3", "ps,0", "pw,50")
        ' Using disposes the line even when an assertion fails, which stops socat and removes its
        ' folder.
        Using line As New BoardLine()
            line.Connect(form)
            Due("run_test.txt", 22)
            Assert.That(form.Tx_PGok.Text, [Is].EqualTo("プログラムOK"))
            Assert.That(form.Tx_Auto1.Text, [Is].EqualTo("run_test.txt で運転中"))

            Tick(form, "Timer6_Tx_Tick")
            Assert.That(CurrentStep(), [Is].EqualTo("1"))
            ' After one tick onto step 1 and three more, t,3 still holds the run at step 1.
            Tick(form, "Timer6_Tx_Tick", 3)
            Assert.That(CurrentStep(), [Is].EqualTo("1"), "t waits its ticks")
            Tick(form, "Timer6_Tx_Tick", 3)
            ' Three more ticks finish t and run hz and ps, so the run is at pw, step 4.
            Assert.That(CurrentStep(), [Is].EqualTo("4"))
            Assert.That(form.Lb_PowB.Text, [Is].EqualTo("2"))

            Dim powers As New List(Of String)
            ' ps,1 made pw ramp, so each tick adds one: 1, 2, 3.
            For i = 1 To 3
                Tick(form, "Timer6_Tx_Tick")
                powers.Add(form.Lb_PowA.Text)
            Next
            Assert.That(powers, [Is].EqualTo({"1", "2", "3"}), "pw steps by one a tick")
            Tick(form, "Timer6_Tx_Tick", 2)
            ' d,1 sets the direction bit, bit 5 of the command byte.
            Assert.That(form.bit4_5.Text, [Is].EqualTo("1"))

            Tick(form, "Timer6_Tx_Tick", 3)
            Assert.That(form.Rbit11_2.Text, [Is].EqualTo("1"))
            ' pi,a1 marks the point busy (Rbit11_2) and the run stays on step 6 until the board
            ' reports it.
            Assert.That(CurrentStep(), [Is].EqualTo("6"), "pi waits for the point")
            ' Status 4 is bit 2, the point-moved bit, which clears the busy flag and lets pi
            ' finish.
            line.SendFrame(form, 4, 0, 0)
            Tick(form, "Timer6_Tx_Tick", 2)
            Assert.That(CurrentStep(), [Is].EqualTo("7"), "s waits for its sensor")
            ' Status 1 is bit 0, sensor S1, the one s,1 is waiting for.
            line.SendFrame(form, 1, 0, 0)
            Assert.That(CloseMessageBox(Sub() Tick(form, "Timer6_Tx_Tick", 2)), [Is].Null)
            Assert.That(form.Au_music.Text, [Is].EqualTo("run_test.mp3"))
            Dim aliasName = GetType(Form1).GetField("aliasName", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form)
            ' MCI answers 0 only when the command succeeds, so stopping by the form's alias proves
            ' that the m step opened the file under it.
            Assert.That(mciSendString("stop " & aliasName, Nothing, 0, IntPtr.Zero), [Is].EqualTo(0), "m opened the MP3 under its alias")
            Tick(form, "Timer6_Tx_Tick", 2)
            ' After ps,0, pw sets the power in one step rather than ramping.
            Assert.That(form.Lb_PowA.Text, [Is].EqualTo("50"), "pw at once after ps 0")
            Assert.That(form.Tx_Auto1.Text, [Is].EqualTo("run_test.txt は 自動運転終了"))
            Assert.That(form.AutoStartF.Text, [Is].EqualTo("0"))
        End Using
    End Sub

    <Test>
    Public Sub MissingMp3DoesNotStopTheRun()
        ' missing.mp3 is never written, so the m step has no file to play.
        Write(Path.Combine("program", "mute_test.txt"), "m,missing.mp3", ";,end")
        Due("mute_test.txt", 22)
        Assert.That(CloseMessageBox(Sub() Tick(form, "Timer6_Tx_Tick", 2)), [Is].Null)
        Assert.That(form.Tx_Auto1.Text, [Is].EqualTo("mute_test.txt は 自動運転終了"))
    End Sub

    <Test>
    Public Sub MissingProgramFileIsReported()
        ' Two ticks reach the check stage, where the missing file is reported.
        Due("missing.txt", 2)
        Assert.That(form.Tx_Auto1.Text, [Is].EqualTo("missing.txt は programフォルダ内にありませんでした"))
        Assert.That(form.Tx_Auto1.ForeColor, [Is].EqualTo(Color.Red))
    End Sub

    <Test>
    Public Sub TurningAutomaticModeOffEndsTheRun()
        ' t,100 keeps the run going long enough to stop it partway through.
        Write(Path.Combine("program", "stop_test.txt"), "pw,3", "t,100")
        Due("stop_test.txt", 22)
        Tick(form, "Timer6_Tx_Tick", 5)
        Assert.That(form.Lb_PowA.Text, [Is].EqualTo("3"))
        Assert.That(form.Au_C1.Text, [Is].EqualTo("1"))
        ' The second click turns automatic mode off, which cuts the power to 0 at once.
        CallPrivate(form, "Bt_zidou_Click")
        Assert.That(form.Lb_PowA.Text, [Is].EqualTo("0"))
        Assert.That(form.Tx_zidou.Text, [Is].EqualTo("停　止"))
        Assert.That(form.Au_F1.Text, [Is].EqualTo("3"), "the run has ended, so a later train can start one")
        ' With the run ended, more transmit ticks leave Au_C1 where it was.
        Tick(form, "Timer6_Tx_Tick", 2)
        Assert.That(form.Au_C1.Text, [Is].EqualTo("1"))
    End Sub

End Class
