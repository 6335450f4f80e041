Imports System.Reflection

''' <summary>Sorting, copying, the task tooltip and the layout kept between starts.</summary>
<TestFixture>
Public Class ListTests

    Private Sub Raise(control As Control, method As String, args As EventArgs)
        ' Looks up the protected handler by name and exact argument type and invokes it, raising
        ' the event the way the control itself would.
        control.GetType().GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing).Invoke(control, {args})
    End Sub

    Private Function Order(main As Main) As String()
        Return main.tlv.Items.Cast(Of ListViewItem).Select(Function(l) l.Text).ToArray()
    End Function

    <Test>
    Public Sub ClickingAColumnSortsByItAndClickingAgainReverses()
        Dim main As Main = StartFresh()
        main.rbCustom.Checked = True
        main.dtpFrom.Value = Today.AddDays(-500)
        main.bGo.PerformClick()
        ' The seconds run 900, 1,000 and 50, and the starts lie 400 days, 40 days and 100 seconds
        ' back.
        WriteTasks(main, TaskXml("T0", "Nine hundred", "P", -400 * 86400, lastPaused:=-400 * 86400 + 900),
                   TaskXml("T1", "Thousand", "P", -40 * 86400, lastPaused:=-40 * 86400 + 1000),
                   TaskXml("T2", "Fifty", "P", -100, lastPaused:=-50))
        Raise(main.tlv, "OnColumnClick", New ColumnClickEventArgs(11))
        ' The sort goes by value: sorted as text, 1,000 would come before 50 and 900.
        Assert.AreEqual({"Fifty", "Nine hundred", "Thousand"}, Order(main))
        ' The clicked header gains an arrow, ▲ for ascending, and a second click reverses the
        ' order to ▼.
        StringAssert.EndsWith(" ▲", main.tlv.Columns(11).Text)
        Raise(main.tlv, "OnColumnClick", New ColumnClickEventArgs(11))
        Assert.AreEqual({"Thousand", "Nine hundred", "Fifty"}, Order(main))
        StringAssert.EndsWith(" ▼", main.tlv.Columns(11).Text)
        ' Column 3 sorts by start time, oldest first, and the arrow leaves column 11.
        Raise(main.tlv, "OnColumnClick", New ColumnClickEventArgs(3))
        Assert.AreEqual({"Nine hundred", "Thousand", "Fifty"}, Order(main))
        Assert.IsFalse(main.tlv.Columns(11).Text.Contains("▼"))
    End Sub

    <Test>
    Public Sub AStartAndAReloadListTheTasksInTheOrderTheHeaderArrowShows()
        Dim main As Main = StartFresh()
        WriteTasks(main, TaskXml("T0", "Middle", "P", -3600, lastPaused:=-60), TaskXml("T1", "Never", "W", Nothing),
                   TaskXml("T2", "Newest", "S", -100), TaskXml("T3", "Oldest", "F", -20000, ended:=-10000))
        CloseMain()
        main = Start()
        ' After a restart the list runs newest start first, and Never, which has no start, comes
        ' last.
        Assert.AreEqual({"Newest", "Middle", "Oldest", "Never"}, Order(main))
        ' Selecting another node and then going back reloads the list, which keeps the same order.
        main.tv.SelectedNode = main.tv.Nodes(0).Nodes(0)
        main.tv.SelectedNode = main.tv.Nodes(0)
        Assert.AreEqual({"Newest", "Middle", "Oldest", "Never"}, Order(main))
        Raise(main.tlv, "OnColumnClick", New ColumnClickEventArgs(3))
        ' Clicking column 3 reverses the order and puts Never first, in line with the comparer
        ' sorting an unset time first.
        Assert.AreEqual({"Never", "Oldest", "Middle", "Newest"}, Order(main))
    End Sub

    <Test>
    Public Sub CopyPutsTheTasksAndTheStatisticsOnTheClipboard()
        Dim main As Main = StartFresh()
        ' Alpha paused after 60 seconds, while Beta is waiting and has no seconds.
        WriteTasks(main, TaskXml("T0", "Alpha", "P", -120, lastPaused:=-60), TaskXml("T1", "Beta", "W", Nothing))
        Pump(1.2)
        CollectionAssert.AreEqual({LangText("copied_tasks")}, Answering(Sub() Click(main.tsddbTasks, "tsmiTCopy")))
        Dim lines As String() = Clipboard.GetText().Split({vbNewLine}, StringSplitOptions.RemoveEmptyEntries)
        ' Removing empty entries leaves the header line plus one line per task.
        Assert.AreEqual(3, lines.Length)
        StringAssert.StartsWith("Task" & vbTab & "Category" & vbTab & "Status", lines(0))
        StringAssert.StartsWith("Alpha" & vbTab & "Categories" & vbTab & "Paused", lines(1))
        StringAssert.EndsWith(vbTab & "60", lines(1))

        CollectionAssert.AreEqual({LangText("copy_statistics")}, Answering(Sub() Click(main.tsddbTasks, "tsmiSCopy")))
        lines = Clipboard.GetText().Split({vbNewLine}, StringSplitOptions.None)
        Assert.AreEqual(main.lStatistics.Text, lines(0))
        StringAssert.StartsWith("Sum: ", lines(1))
        StringAssert.EndsWith("60 Seconds", lines(1))
        ' The third line is the average: 60 seconds over the two tasks gives 30.
        StringAssert.EndsWith("30 Seconds", lines(2))
    End Sub

    <Test>
    Public Sub HoveringATaskShowsItsTooltip()
        Dim main As Main = StartFresh()
        Dim item As ListViewItem = main.tlv.Items(0)
        ' The mouse is placed 2 pixels inside the item's label so that the hit test lands on it.
        Dim spot As Rectangle = item.GetBounds(ItemBoundsPortion.Label)
        Raise(main.tlv, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, spot.X + 2, spot.Y + 2, 0))
        Assert.AreEqual("Sample task", main.tt.ToolTipTitle)
        ' The tip being shown is read from a private field of ToolTip, tooltip_window, to check
        ' its text and that it is visible.
        Dim tip As Control = CType(GetType(ToolTip).GetField("tooltip_window", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(main.tt), Control)
        Assert.AreEqual(item.ToolTipText, tip.Text)
        Assert.IsTrue(tip.Visible)
    End Sub

    <Test>
    Public Sub ColumnOrderWidthsAndSplitterComeBackAtTheNextStart()
        Dim main As Main = StartFresh()
        ' The column order, the widths and the splitter are changed here and expected back after a
        ' close, a settings reload and a fresh start.
        main.tlv.Columns("chWork").DisplayIndex = 4
        main.tlv.Columns("chCate").Width = 222
        main.tlvS.Columns("chItem").Width = 99
        main.sc1.SplitterDistance = 300
        ' The list fills the second panel of scRight.
        Assert.AreEqual(main.scRight.Panel2.Width, main.tlv.Width)
        CloseMain()
        My.Settings.Reload()
        main = Start()
        Assert.AreEqual(4, main.tlv.Columns("chWork").DisplayIndex)
        Assert.AreEqual(222, main.tlv.Columns("chCate").Width)
        Assert.AreEqual(99, main.tlvS.Columns("chItem").Width)
        Assert.AreEqual(300, main.sc1.SplitterDistance)
    End Sub
End Class
