Imports System.Xml

<TestFixture>
Public Class CountersTests
    <Test>
    Public Sub CountersShowEachSpanAtTheSetPrecisionAndTheStatisticsAddUp()
        Dim main As Main = StartFresh()
        ' A custom range reaching 60 days back takes in the held task, which started 2,100,000
        ' seconds (about 24 days) ago.
        main.rbCustom.Checked = True
        main.dtpFrom.Value = Today.AddDays(-60)
        main.bGo.PerformClick()
        WriteTasks(main, TaskXml("T0", "Held", "P", -2100000, lastPaused:=-100000), TaskXml("T1", "Done", "F", -50000, ended:=-46400),
                   TaskXml("T2", "Later", "W", Nothing), TaskXml("T3", "Run", "S", -60))
        ' Lets the counters tick before they are read; 1.2 seconds keeps the running task between
        ' 60 and 65 seconds.
        Pump(1.2)

        Dim held As ListViewItem = main.tlv.Items.Find("T0", False)(0)
        ' T0 ran from -2,100,000 to -100,000, which is 2,000,000 seconds: 33,333.3 minutes, 555.6
        ' hours and 23.1 days.
        Assert.AreEqual({"0.063", "0.76", "3.3", "23.1", "555.6", "33,333.3", "2,000,000"},
                        Enumerable.Range(5, 7).Select(Function(i) held.SubItems(i).Text).ToArray())
        ' T1 ended 3,600 seconds after its start, running from -50,000 to -46,400.
        Assert.AreEqual("3,600", main.tlv.Items.Find("T1", False)(0).SubItems(11).Text)
        Assert.That(CLng(main.tlv.Items.Find("T3", False)(0).SubItems(11).Text), Iz.InRange(60, 65))

        StringAssert.Contains("4 task(s) >> 1 Waiting | 1 Started | 1 Paused | 1 Finished", main.lStatistics.Text)
        Dim sum As Long = main.tlv.Items.Cast(Of ListViewItem).Where(Function(l) l.SubItems(11).Text <> "").Sum(Function(l) CLng(l.SubItems(11).Text))
        ' Row 0 of tlvS holds the sum of the seconds column, and row 1 holds that sum divided over
        ' the four tasks, both formatted with thousands separators.
        Assert.AreEqual(Format(sum, "#,0"), main.tlvS.Items(0).SubItems(7).Text)
        Assert.AreEqual(Format(sum / 4, "#,0"), main.tlvS.Items(1).SubItems(7).Text)
    End Sub

    <Test>
    Public Sub AWaitingTaskWhosePlannedStartHasComeIsStartedOnATick()
        Dim main As Main = StartFresh()
        WriteTasks(main, TaskXml("T0", "Soon", "W", 1))
        Assert.AreEqual(LangText("wait"), main.tlv.Items(0).SubItems(2).Text)
        Pump(2.5)
        Assert.AreEqual(LangText("started2"), main.tlv.Items(0).SubItems(2).Text)
        Assert.AreEqual(My.Settings.started, main.tlv.Items(0).ForeColor.ToArgb())
        Dim doc As New XmlDocument : doc.Load(tasksFile)
        Assert.AreEqual("S", doc("EWTC_TASKS")("T0").GetAttribute("status"))
        StringAssert.Contains("0 Waiting | 1 Started", main.lStatistics.Text)
    End Sub

    <Test>
    Public Sub TheSavedRefreshIntervalIsInForceFromTheStart()
        StartFresh()
        My.Settings.refresh = 10 : My.Settings.Save()
        CloseMain()
        My.Settings.Reload()
        ' A saved refresh of 10 is expected in the restarted form as 10000 in t.Interval, a factor
        ' of 1000.
        Assert.AreEqual(10000, Start().t.Interval)
    End Sub
End Class
