Imports System.Text

' The departure board: choosing a timetable fills the five lines; due trains are flagged.
<TestFixture>
Public Class DepartureBoardTests
    Inherits FormFixture

    ''' <summary>
    ''' Written in zikoku_d by Choose and deleted after each test.
    ''' </summary>
    Private Const Timetable As String = "board_test.csv"

    <SetUp>
    Public Sub StartClock()
        ' One clock tick fills Lb_time2, which Choose and Minutes read.
        Tick(form, "Timer1_Zikoku_Tick")
    End Sub

    <TearDown>
    Public Sub DeleteTimetable()
        File.Delete(Path.Combine("zikoku_d", Timetable))
    End Sub

    ' Writes a timetable whose rows leave the given minutes after the board's clock, then
    ' chooses it in the list as a click does.
    Private Sub Choose(ParamArray rows() As String)
        Dim clock = DateTime.ParseExact(form.Lb_time2.Text, "HH:mm", Nothing)
        ' Offsets run from -3 to +30 minutes, so the test is skipped rather than failed near
        ' midnight: at 23:45, +30 would give 00:15.
        Assume.That(clock.Hour * 60 + clock.Minute, [Is].InRange(10, 23 * 60 + 30), "times would wrap past midnight")
        Dim lines = rows.Select(Function(row)
                                    Dim fields = row.Split(","c)
                                    ' The first field is a minute offset from the board's clock
                                    ' and is replaced with its HH:mm time.
                                    fields(0) = clock.AddMinutes(CInt(fields(0))).ToString("HH:mm")
                                    Return String.Join(",", fields)
                                End Function)
        File.WriteAllLines(Path.Combine("zikoku_d", Timetable), lines, Encoding.GetEncoding("Shift_JIS"))
        ' The list is reloaded first so that it holds the file just written.
        CallPrivate(form, "Bt_DKList_Click")
        form.DK_List.SelectedIndex = form.DK_List.FindStringExact(Timetable)
        CallPrivate(form, "DK_List_MouseClick")
    End Sub

    Private Function Minutes(offset As Integer) As String
        Return DateTime.ParseExact(form.Lb_time2.Text, "HH:mm", Nothing).AddMinutes(offset).ToString("HH:mm")
    End Function

    <Test>
    Public Sub ChoosingTimetableFillsFiveLinesInFileOrder()
        ' The rows at -3 and 0 minutes have already left and are not shown; the five after them
        ' fill the board and the +12 row is left out.
        Choose("-3,回送,0,車庫,3番線,0",
               "0,発車済,0,車庫,3番線,0",
               "2,急行,1,北山,1番線,run.txt",
               "4,快速,4,西浜,2番線,0",
               "6,普通,0,東町,1番線,0",
               "8,特急,3,南港,2番線,0",
               "10,各停,2,中町,3番線,0",
               "12,最終,1,北山,1番線,0")

        Dim names = {form.DK_1_1, form.DK_2_1, form.DK_3_1, form.DK_4_1, form.DK_5_1}
        Dim times = {form.DK_1_2, form.DK_2_2, form.DK_3_2, form.DK_4_2, form.DK_5_2}
        Assert.That(names.Select(Function(box) box.Text), [Is].EqualTo({"急行", "快速", "普通", "特急", "各停"}))
        Assert.That(times.Select(Function(box) box.Text), [Is].EqualTo({Minutes(2), Minutes(4), Minutes(6), Minutes(8), Minutes(10)}))
        ' Colours are compared by ToArgb, because Color equality also compares names and so would
        ' fail for equal values made in different ways.
        Assert.That(names.Select(Function(box) box.ForeColor.ToArgb()),
                    [Is].EqualTo({Color.FromArgb(255, 60, 60), Color.FromArgb(80, 140, 255), Color.FromArgb(255, 255, 255),
                                  Color.FromArgb(255, 160, 0), Color.FromArgb(60, 220, 60)}.Select(Function(c) c.ToArgb())))
        Assert.That(form.DK_1_3.Text, [Is].EqualTo("北山"))
        Assert.That(form.DK_1_4.Text, [Is].EqualTo("1番線"))
        Assert.That(form.DK_5_3.Text, [Is].EqualTo("中町"))
        Assert.That(form.DK_5_4.Text, [Is].EqualTo("3番線"))
        ' The sixth field of the first shown row is its program file.
        Assert.That(form.TxD_1_5.Text, [Is].EqualTo("run.txt"))
    End Sub

    <Test>
    Public Sub DepartureInNextMinuteIsFlaggedAndItsNoticeBlinks()
        Choose("1,普通,0,東町,1番線,0", "30,快速,4,西浜,2番線,0")
        Tick(form, "Timer1_Zikoku_Tick")
        ' The train one minute away is flagged; the one 30 minutes away is not.
        Assert.That(form.DK_aF1.Text, [Is].EqualTo("1"))
        Assert.That(form.DK_aF2.Text, [Is].EqualTo("0"))

        ' The notice blinks on each second tick: empty, shown, empty, and only on the flagged
        ' line.
        Tick(form, "Timer2_Zikoku_Tick")
        Assert.That(form.DK_1_5.Text, [Is].Empty)
        Tick(form, "Timer2_Zikoku_Tick")
        Assert.That(form.DK_1_5.Text, [Is].EqualTo("● まもなく電車が発車します"))
        Assert.That(form.DK_2_5.Text, [Is].Empty)
        Tick(form, "Timer2_Zikoku_Tick")
        Assert.That(form.DK_1_5.Text, [Is].Empty)
    End Sub

    <Test>
    Public Sub ListShowsBareNamesAndClickWithoutChoiceLoadsNothing()
        form.DK_List.SelectedIndex = -1
        CallPrivate(form, "DK_List_MouseClick")
        ' With nothing chosen, the click loads no timetable.
        Assert.That(form.Lb_zikoku.Text, [Is].EqualTo("0"))

        form.DK_List.SelectedIndex = form.DK_List.FindStringExact("sample.csv")
        Assert.That(form.DK_List.SelectedIndex, [Is].Not.EqualTo(-1))
        ' The items are FileInfo objects, yet the list shows just the file name.
        Assert.That(form.DK_List.Text, [Is].EqualTo("sample.csv"))
    End Sub

End Class
