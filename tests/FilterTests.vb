''' <summary>
''' Checks how the status boxes, the date ranges and a name part narrow the task list, using a
''' running task, a waiting task with no start, and tasks whose starts sit at fixed noons one, three
''' and ten days back. StartWithTasks builds that set on a fresh start, and Listed returns the shown
''' names sorted so the asserts ignore list order. The second test checks that clearing every status
''' box, or a From date after To, is refused with a message and leaves the list as it was.
''' </summary>
<TestFixture>
Public Class FilterTests

    ''' <summary>Seconds from now to noon of the day this many days back.</summary>
    Private Function NoonDaysAgo(days As Integer) As Integer
        ' The result is negative for past noons: at 15:00, one day back is 27 hours earlier,
        ' giving -97,200 seconds.
        Return CInt((Today.AddDays(-days).AddHours(12) - Now).TotalSeconds)
    End Function

    Private Function Listed(main As Main) As String()
        Return main.tlv.Items.Cast(Of ListViewItem).Select(Function(l) l.Text).OrderBy(Function(n) n).ToArray()
    End Function

    Private Function StartWithTasks() As Main
        Dim main As Main = StartFresh()
        WriteTasks(main, TaskXml("T0", "Alpha", "S", -60), TaskXml("T1", "Beta", "P", NoonDaysAgo(1), lastPaused:=NoonDaysAgo(1) + 60),
                   TaskXml("T2", "Gamma", "F", NoonDaysAgo(3), ended:=NoonDaysAgo(3) + 60), TaskXml("T3", "Delta", "W", Nothing),
                   TaskXml("T4", "Omega", "S", NoonDaysAgo(10)))
        Return main
    End Function

    <Test>
    Public Sub StatusBoxesDateRangesAndNamePartFilterTheList()
        Dim main As Main = StartWithTasks()
        ' By default Gamma, three days back, and Omega, ten days back, are left out, while Delta,
        ' which has no start, is listed; the week range then adds Gamma.
        Assert.AreEqual({"Alpha", "Beta", "Delta"}, Listed(main))
        main.cbStarted.Checked = False
        Assert.AreEqual({"Beta", "Delta"}, Listed(main))
        main.cbStarted.Checked = True
        main.rbWeek.Checked = True
        Assert.AreEqual({"Alpha", "Beta", "Delta", "Gamma"}, Listed(main))

        main.bMore.PerformClick()
        main.rbCustom.Checked = True
        main.dtpFrom.Value = Today.AddDays(-11)
        main.dtpTo.Value = Today.AddDays(-9)
        main.bGo.PerformClick()
        ' Omega's start, ten days back, falls between 11 and 9 days back, and Delta, which has no
        ' start, passes this range too.
        Assert.AreEqual({"Delta", "Omega"}, Listed(main))

        main.dtpFrom.Value = Today.AddDays(-30)
        main.dtpTo.Value = Today
        ' The name part matches regardless of case, so MEG finds Omega.
        main.tbName.Text = "MEG"
        main.bGo.PerformClick()
        Assert.AreEqual({"Omega"}, Listed(main))
    End Sub

    <Test>
    Public Sub NoStatusCheckedAndFromAfterToAreRefused()
        Dim main As Main = StartWithTasks()
        main.cbWait.Checked = False
        main.cbPaused.Checked = False
        main.cbFinished.Checked = False
        ' Unchecking the last status box is refused with task_filter, and the box is checked
        ' again.
        CollectionAssert.AreEqual({LangText("task_filter")}, Answering(Sub() main.cbStarted.Checked = False))
        Assert.IsTrue(main.cbStarted.Checked)
        Assert.AreEqual({"Alpha"}, Listed(main))

        main.rbCustom.Checked = True
        main.dtpFrom.Value = Today
        main.dtpTo.Value = Today.AddDays(-1)
        CollectionAssert.AreEqual({LangText("invalid_date1")}, Answering(Sub() main.bGo.PerformClick()))
        Assert.AreEqual({"Alpha"}, Listed(main))
    End Sub
End Class
