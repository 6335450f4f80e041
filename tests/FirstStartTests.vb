Imports System.IO
Imports System.Xml

<TestFixture>
Public Class FirstStartTests
    <Test>
    Public Sub FirstStartWritesSampleDataAndListsTheSampleTask()
        Dim ver As String = Path.Combine(TempUserFolders.Root, "ver.txt")
        Directory.CreateDirectory(TempUserFolders.Root)
        File.WriteAllText(ver, "9.0")
        My.Settings.u_ver = New Uri(ver).AbsoluteUri
        My.Application.StartAsProgram()

        Dim cates As New XmlDocument : cates.Load(catesFile)
        Assert.AreEqual(2, cates("EWTC_CATES")("C0").ChildNodes.Count)
        Dim tasks As New XmlDocument : tasks.Load(tasksFile)
        Assert.AreEqual("S", tasks("EWTC_TASKS")("T0").GetAttribute("status"))

        My.Forms.Main.Show()
        With My.Forms.Main
            Assert.AreEqual(3, .tv.GetNodeCount(True))
            Assert.AreEqual("Sample task", .tlv.Items(0).Text)
            Assert.AreEqual("5", .tlv.Items(0).SubItems(9).Text)
            Assert.AreEqual(.tlv.Items(0).SubItems(11).Text, .tlvS.Items(0).SubItems(7).Text)
            StringAssert.Contains("1 task(s) >> 0 Waiting | 1 Started", .lStatistics.Text)
            .Close()
        End With
    End Sub
End Class
