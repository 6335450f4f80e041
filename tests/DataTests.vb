Imports System.IO
Imports System.Xml

''' <summary>Back up and restore, and the options dialog.</summary>
<TestFixture>
Public Class DataTests

    <Test>
    Public Sub BackUpCopiesBothFilesAndRestoreBringsThemBackAndReloads()
        Dim main As Main = StartFresh()
        Dim backup As String = Path.Combine(TempUserFolders.Root, "backup")
        Directory.CreateDirectory(backup)
        FolderToPick = backup
        ' Answering Yes to the first question takes the backup branch, and both copies must then
        ' match the originals byte for byte.
        CollectionAssert.AreEqual({LangText("back_restore2"), LangText("backed_up_ok")}, Answering(Sub() Click(main.tsddbTools, "tsmiBR"), DialogResult.Yes))
        FileAssert.AreEqual(catesFile, Path.Combine(backup, "categories.xml"))
        FileAssert.AreEqual(tasksFile, Path.Combine(backup, "tasks.xml"))

        Dim cates As New XmlDocument : cates.Load(catesFile)
        ' Emptying C0, writing an empty task list and clearing the nodes leave the restore as the
        ' only way the three nodes and the one task can come back.
        cates("EWTC_CATES")("C0").RemoveAll()
        cates.Save(catesFile)
        File.WriteAllText(tasksFile, "<EWTC_TASKS />")
        main.tv.Nodes.Clear()
        ' Answering No to the first question picks restore, and Yes confirms the overwrite;
        ' tasks.xml then equals the backup and the list reloads without a restart.
        CollectionAssert.AreEqual({LangText("back_restore2"), LangText("override1"), LangText("restored_ok")},
                                  Answering(Sub() Click(main.tsddbTools, "tsmiBR"), DialogResult.No, DialogResult.Yes))
        FileAssert.AreEqual(Path.Combine(backup, "tasks.xml"), tasksFile)
        Assert.AreEqual(3, main.tv.GetNodeCount(True))
        Assert.AreEqual(1, main.tlv.Items.Count)

        ' With tasks.xml missing from the backup, the same answers end in no_task1, and the
        ' current tasks file is left as it was.
        File.Delete(Path.Combine(backup, "tasks.xml"))
        File.WriteAllText(tasksFile, "<EWTC_TASKS />")
        CollectionAssert.AreEqual({LangText("back_restore2"), LangText("override1"), LangText("no_task1")},
                                  Answering(Sub() Click(main.tsddbTools, "tsmiBR"), DialogResult.No, DialogResult.Yes))
        Assert.AreEqual("<EWTC_TASKS />", File.ReadAllText(tasksFile))
    End Sub

    <Test>
    Public Sub OptionsSaveAndCloseAppliesToTheListAndRestoreDefaultsBringsThemBack()
        Dim main As Main = StartFresh()
        WriteTasks(main, TaskXml("T0", "Held", "P", -20000, lastPaused:=-20000 + 5400))
        Dim options As Options = My.Forms.Options
        Dim font As String = Nothing, wait As Integer = My.Settings.wait, preview As Single, reopened As Single
        InDialog(options, Sub() Click(main.tsddbTools, "tsmiOpt"),
            Sub()
                ' ColorAnswer sets how the color dialog is answered; as the asserts show, the
                ' first pick sets the paused color to Color.Blue, while Cancel leaves the waiting
                ' color unchanged.
                Answering(Sub() options.bPaused.PerformClick())
                ColorAnswer = DialogResult.Cancel
                Answering(Sub() options.bWait.PerformClick())
                ColorAnswer = DialogResult.OK
                font = options.cbFontName.Items(0).ToString()
                options.cbFontName.Text = font
                options.nudSize.Value = 12
                ' The preview is read before saving, to show that it follows the size at once.
                preview = options.lPreview.Font.SizeInPoints
                options.nudH.Value = 3
                options.nudRef.Value = 5
                options.bSC.PerformClick()
            End Sub)
        ' After Save and Close the settings hold the new values, and the open main form already
        ' uses them.
        Assert.AreEqual({Color.Blue.ToArgb(), wait, 12, 3, 5}, {My.Settings.paused, My.Settings.wait, My.Settings.font_size, My.Settings.hours, My.Settings.refresh})
        Assert.AreEqual(font, My.Settings.font_name)
        Assert.AreEqual(Color.Blue.ToArgb(), main.tlv.Items(0).ForeColor.ToArgb())
        ' A font size of 12 points is 16 at 96 per inch: 12 / 72 * 96.
        Assert.AreEqual(16, main.tlv.Font.Size)
        Assert.AreEqual(font, main.tlv.Font.Name)
        ' Column 9 holds hours, so 5,400 seconds between start and pause give 1.5.
        Assert.AreEqual("1.5", main.tlv.Items(0).SubItems(9).Text)
        Assert.AreEqual(5000, main.t.Interval)

        InDialog(options, Sub() Click(main.tsddbTools, "tsmiOpt"),
            Sub()
                reopened = options.lPreview.Font.SizeInPoints
                ' Restoring the defaults takes effect even though the dialog is then cancelled, as
                ' the asserted defaults below show.
                options.bRestore.PerformClick()
                options.bCancel.PerformClick()
            End Sub)
        ' The reopened dialog previews the saved size, 12, before the restore.
        Assert.AreEqual({12, 12}, {preview, reopened})
        Assert.AreEqual({-16472592, 10, 1, 1}, {My.Settings.paused, My.Settings.font_size, My.Settings.hours, My.Settings.refresh})
        Assert.AreEqual(CSng(10 / 72 * 96), main.tlv.Font.Size)
        Assert.AreEqual(1000, main.t.Interval)
    End Sub
End Class
