Imports System.Globalization
Imports System.Xml

<TestFixture>
Public Class StatusTests

    ''' <summary>
    ''' Reloads tasks.xml from disk on each call, so the asserts check what the program saved rather
    ''' than what it shows; the element indexer gives Nothing when no element with that id is left.
    ''' </summary>
    Private Function Task(id As String) As XmlElement
        Dim doc As New XmlDocument : doc.Load(tasksFile) : Return doc("EWTC_TASKS")(id)
    End Function

    ''' <summary>
    ''' Parses the same "yyyy-MM-dd HH:mm:ss" form that TaskXml writes, so a time set during the
    ''' test comes out as a small positive number.
    ''' </summary>
    Private Function SecondsAgo(time As String) As Double
        Return (Now - Date.ParseExact(time, "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)).TotalSeconds
    End Function

    ''' <summary>
    ''' Clears the selection first so each menu action applies to one task only; Find with False
    ''' matches item names at the top level.
    ''' </summary>
    Private Sub SelectOnly(main As Main, id As String)
        main.tlv.SelectedItems.Clear()
        main.tlv.Items.Find(id, False)(0).Selected = True
    End Sub

    <Test>
    Public Sub PauseContinueStartAndStopAreSaved()
        Dim main As Main = StartFresh()
        ' T0 started an hour ago, T1 has been paused for 90 seconds after 30 earlier paused
        ' seconds, and T2 waits with no start time.
        WriteTasks(main, TaskXml("T0", "Run", "S", -3600), TaskXml("T1", "Held", "P", -7200, lastPaused:=-90, paused:=30), TaskXml("T2", "Later", "W", Nothing))

        SelectOnly(main, "T0") : Click(main.tsddbTasks, "tsmiPause")
        Assert.AreEqual("P", Task("T0").GetAttribute("status"))
        Assert.That(SecondsAgo(Task("T0").GetAttribute("last-paused")), Iz.InRange(0, 5))
        ' Column 2 holds the status text in the current language.
        Assert.AreEqual(LangText("paused"), main.tlv.Items.Find("T0", False)(0).SubItems(2).Text)

        SelectOnly(main, "T1") : Click(main.tsddbTasks, "tsmiContinue")
        Assert.AreEqual({"S", "-"}, {Task("T1").GetAttribute("status"), Task("T1").GetAttribute("last-paused")})
        ' Continuing adds the current pause to the total: 30 stored plus about 90 since
        ' last-paused gives about 120, with five seconds allowed for the test's own run time.
        Assert.That(CInt(Task("T1").GetAttribute("paused")), Iz.InRange(120, 125))

        ' Continue on a waiting task starts it, so began becomes now.
        SelectOnly(main, "T2") : Click(main.tsddbTasks, "tsmiContinue")
        Assert.AreEqual("S", Task("T2").GetAttribute("status"))
        Assert.That(SecondsAgo(Task("T2").GetAttribute("began")), Iz.InRange(0, 5))

        SelectOnly(main, "T1") : Click(main.tsddbTasks, "tsmiStop")
        Assert.AreEqual("F", Task("T1").GetAttribute("status"))
        Assert.That(SecondsAgo(Task("T1").GetAttribute("ended")), Iz.InRange(0, 5))
    End Sub

    <Test>
    Public Sub RefusesWithNothingSelectedNoTaskOrNoTaskInTheRightState()
        Dim main As Main = StartFresh()
        main.tlv.SelectedItems.Clear()
        ' With nothing selected, Pause is refused with the sel_task message.
        CollectionAssert.AreEqual({LangText("sel_task")}, Answering(Sub() Click(main.tsddbTasks, "tsmiPause")))

        WriteTasks(main, TaskXml("T0", "Done", "F", -7200, ended:=-3600))
        SelectOnly(main, "T0")
        ' A finished task is refused by every action, each with its own message, and its status
        ' stays F.
        CollectionAssert.AreEqual({LangText("started_p")}, Answering(Sub() Click(main.tsddbTasks, "tsmiPause")))
        CollectionAssert.AreEqual({LangText("paused_c")}, Answering(Sub() Click(main.tsddbTasks, "tsmiContinue")))
        CollectionAssert.AreEqual({LangText("started_s")}, Answering(Sub() Click(main.tsddbTasks, "tsmiStop")))
        Assert.AreEqual("F", Task("T0").GetAttribute("status"))

        ' An empty task list makes Stop report no_task instead of sel_task.
        WriteTasks(main)
        CollectionAssert.AreEqual({LangText("no_task")}, Answering(Sub() Click(main.tsddbTasks, "tsmiStop")))
    End Sub
End Class
