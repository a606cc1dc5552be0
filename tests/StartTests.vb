''' <summary>
''' Checks the form as it opens: the station name 中央駅, sample.csv among the FileInfo items of the
''' timetable list, automatic mode showing 停止 and the window kept on top, then that ChBox1 switches
''' TopMost off and back on.
''' </summary>
<TestFixture>
Public Class StartTests
    Inherits FormFixture

    <Test>
    Public Sub StartShowsStationNameAndTimetableList()
        Assert.That(form.Visible)
        Assert.That(form.Tx_DKname2.Text, [Is].EqualTo("中央駅"))
        Assert.That(form.DK_List.Items.Cast(Of FileInfo).Select(Function(f) f.Name), Has.Member("sample.csv"))
        Assert.That(form.Tx_zidou.Text, [Is].EqualTo("停　止"))
        Assert.That(form.TopMost)
    End Sub

    <Test>
    Public Sub FrontCheckBoxSwitchesTopMost()
        form.ChBox1.Checked = False
        Assert.That(form.TopMost, [Is].False)
        form.ChBox1.Checked = True
        Assert.That(form.TopMost, [Is].True)
    End Sub

End Class
