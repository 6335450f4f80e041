Imports System.Xml

<TestFixture>
Public Class TasksTests

    ''' <summary>Opens the task dialog from the menu, fills it and saves; returns the messages shown.</summary>
    Private Function SaveTask(main As Main, item As String, name As String, Optional start As RadioButton = Nothing,
                              Optional planned As Date = Nothing, Optional category As String = Nothing) As List(Of String)
        ' The fill action writes into this default instance, and InDialog waits until it is
        ' visible.
        Dim editor As TaskEditor = My.Forms.TaskEditor
        ' Answering wraps InDialog so that message boxes raised by saving are collected while the
        ' modal dialog is open.
        Return Answering(Sub() InDialog(editor, Sub() Click(main.tsddbTasks, item),
            Sub()
                editor.tbTask.Text = name
                If start IsNot Nothing Then start.Checked = True
                ' A Date left at its default equals Nothing, so only a given time is set; the date
                ' picker and the time picker both get it.
                If planned <> Nothing Then editor.dtpD.Value = planned : editor.dtpT.Value = planned
                If category IsNot Nothing Then editor.tv.SelectedNode = editor.tv.Nodes.Find(category, True)(0)
                editor.bSC.PerformClick()
                ' A refused save leaves the editor open, and Cancel closes it so the modal call
                ' returns.
                If editor.Visible Then editor.bCancel.PerformClick()
            End Sub))
    End Function

    Private Function Task(id As String) As XmlElement
        Dim doc As New XmlDocument : doc.Load(tasksFile) : Return doc("EWTC_TASKS")(id)
    End Function

    <Test>
    Public Sub AddWithEachStartThenEditAndDelete()
        Dim main As Main = StartFresh()
        Dim editor As TaskEditor = My.Forms.TaskEditor
        Dim planned As Date = Today.AddDays(2).AddHours(10)
        ' T0 already exists after a fresh start, so these three tasks become T1, T2 and T3; with
        ' no start button chosen, the default start gives status S.
        CollectionAssert.IsEmpty(SaveTask(main, "tsmiAddTask", "Instant"))
        CollectionAssert.IsEmpty(SaveTask(main, "tsmiAddTask", "Manual", editor.rbManual))
        CollectionAssert.IsEmpty(SaveTask(main, "tsmiAddTask", "Planned", editor.rbPlan, planned))
        Assert.AreEqual("S", Task("T1").GetAttribute("status"))
        ' A manual start leaves the task waiting with began set to "-".
        Assert.AreEqual({"W", "-"}, {Task("T2").GetAttribute("status"), Task("T2").GetAttribute("began")})
        ' A planned start stores the planned time as began, in the file's date format.
        Assert.AreEqual({"W", Format(planned, "yyyy-MM-dd HH:mm:ss")}, {Task("T3").GetAttribute("status"), Task("T3").GetAttribute("began")})
        Assert.AreEqual("/C0/", Task("T1").GetAttribute("cate"))

        main.tlv.Items.Find("T1", False)(0).Selected = True
        ' The category node is found by its key "C0/C1" among all descendants, and the saved path
        ' wraps it in slashes.
        CollectionAssert.IsEmpty(SaveTask(main, "tsmiEditTask", "Renamed", category:="C0/C1"))
        Assert.AreEqual({"Renamed", "/C0/C1/"}, {Task("T1").GetAttribute("name"), Task("T1").GetAttribute("cate")})

        main.tlv.Items.Find("T1", False)(0).Selected = True
        ' Deleting asks del_tasks_p first, and answering Yes removes the task from the file and
        ' from the list.
        CollectionAssert.AreEqual({LangText("del_tasks_p")}, Answering(Sub() Click(main.tsddbTasks, "tsmiDelTask"), DialogResult.Yes))
        Assert.IsNull(Task("T1"))
        Assert.IsEmpty(main.tlv.Items.Find("T1", False))
    End Sub

    <Test>
    Public Sub RefusesAnEmptyNameAQuoteAndAPlannedTimeInThePastButNotInALaterEdit()
        Dim main As Main = StartFresh()
        Dim editor As TaskEditor = My.Forms.TaskEditor
        CollectionAssert.AreEqual({LangText("fill_task")}, SaveTask(main, "tsmiAddTask", "  "))
        CollectionAssert.AreEqual({LangText("ewtc_quote1")}, SaveTask(main, "tsmiAddTask", "Say ""hi"""))
        CollectionAssert.AreEqual({LangText("plan_less")}, SaveTask(main, "tsmiAddTask", "Late", editor.rbPlan, Now.AddDays(-1)))
        ' All three saves were refused, so no T1 was written.
        Assert.IsNull(Task("T1"))

        main.tlv.Items.Find("T0", False)(0).Selected = True
        ' Editing the existing T0 with only a new name saves with no message.
        CollectionAssert.IsEmpty(SaveTask(main, "tsmiEditTask", "Renamed"))
        Assert.AreEqual("Renamed", Task("T0").GetAttribute("name"))
    End Sub
End Class
