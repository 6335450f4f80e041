Imports System.Xml

<TestFixture>
Public Class FirstStartTests
    <Test>
    Public Sub FirstStartWritesSampleDataAndListsTheSampleTask()
        Dim main As Main = StartFresh()

        Dim cates As New XmlDocument : cates.Load(catesFile)
        ' The sample data gives C0 two child categories, three nodes in all, and one started task.
        Assert.AreEqual(2, cates("EWTC_CATES")("C0").ChildNodes.Count)
        Dim tasks As New XmlDocument : tasks.Load(tasksFile)
        Assert.AreEqual("S", tasks("EWTC_TASKS")("T0").GetAttribute("status"))

        Assert.AreEqual(3, main.tv.GetNodeCount(True))
        Assert.AreEqual("Sample task", main.tlv.Items(0).Text)
        Assert.AreEqual("5", main.tlv.Items(0).SubItems(9).Text)
        ' With a single task, the statistics sum equals that task's seconds.
        Assert.AreEqual(main.tlv.Items(0).SubItems(11).Text, main.tlvS.Items(0).SubItems(7).Text)
        StringAssert.Contains("1 task(s) >> 0 Waiting | 1 Started", main.lStatistics.Text)
    End Sub
End Class
