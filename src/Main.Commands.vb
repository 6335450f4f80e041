' Handles clicks from the categories, tasks and tools drop-down buttons in one handler that
' branches on the clicked item's name, where most commands have a twin item whose name ends in
' "2". It closes the menus, checks the task list for the commands that need tasks, loads the tasks
' XML, then runs the matching case. Status commands change both the list row (text, colour, tags)
' and the task element with the row's Name, then save the file. Deleting a category edits the
' categories file and the tasks file, and backup or restore copies both files.
Imports System.Xml
Imports System.IO
Imports System.Runtime.InteropServices
Imports TSSFL.Utility
Imports System.ComponentModel
Imports Microsoft.VisualBasic.FileIO

Partial Public Class Main
    Inherits System.Windows.Forms.Form

#Region "Utilities Events"
    '瑞士军刀类事件
    Private Sub TSDDB_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsddbCategories.DropDownItemClicked, tsddbTasks.DropDownItemClicked, tsddbTools.DropDownItemClicked
        ' When startPath does not end in "Debug", a runtime error in this handler skips to the
        ' next statement instead of being raised.
        If startPath Like "*Debug" = False Then On Error Resume Next
        ' All three menus are closed first, so no drop-down stays open behind the dialogs and
        ' message boxes that follow.
        tsddbCategories.HideDropDown()
        tsddbTasks.HideDropDown()
        tsddbTools.HideDropDown()
        '信息是否为空的判断
        If InStrings(e.ClickedItem.Name, _
                "tsmiEditTask", "tsmiEditTask2", _
                "tsmiDelTask", "tsmiDelTask2", "tsmiPause", "tsmiPause2", _
                "tsmiContinue", "tsmiContinue2", "tsmiStop", "tsmiStop2", _
                "tsmiTCopy", "tsmiTCopy2") Then
            ' Edit, delete, pause, continue, stop and copy need at least one task row; with an
            ' empty list the handler stops here.
            If tlv.Items.Count < 1 Then
                MsgBox(LangText("no_task"), MsgBoxStyle.Information) : Exit Sub
            End If
        End If
        ' Copy is left out of this second check because it copies every row, selected or not.
        If InStrings(e.ClickedItem.Name, _
                "tsmiEditTask", "tsmiEditTask2", _
                "tsmiDelTask", "tsmiDelTask2", "tsmiPause", "tsmiPause2", _
                "tsmiContinue", "tsmiContinue2", "tsmiStop", "tsmiStop2") Then
            If tlv.SelectedItems.Count < 1 Then
                MsgBox(LangText("sel_task"), MsgBoxStyle.Information) : Exit Sub
            End If
        End If
        ' The tasks document is loaded once for every command. Only the cases that change tasks
        ' save it back.
        Dim xd As New XmlDocument() : xd.Load(tasksFile)
        Select Case e.ClickedItem.Name
            Case "tsmiAddCate", "tsmiAddCate2"
                ' The root node is level 0, so this check allows new categories under nodes up to
                ' level 3 and stops nesting below that.
                If tv.SelectedNode.Level >= 4 Then
                    MsgBox(LangText("max_level"), MsgBoxStyle.Information) : Return
                End If
                ' Tag is set before ShowDialog so the dialog can tell which command opened it: the
                ' add items use "A" and the edit items use "E".
                CateEditor.Tag = "A" : CateEditor.ShowDialog(Me)
            Case "tsmiEditCate", "tsmiEditCate2"
                CateEditor.Tag = "E" : CateEditor.ShowDialog(Me)
            Case "tsmiDelCate", "tsmiDelCate2"
                Dim oldNode As TreeNode = tv.SelectedNode
                ' A level-0 node is the root category and is never deleted.
                If oldNode.Level = 0 Then
                    MsgBox(LangText("root_cate"), MsgBoxStyle.Information)
                    Exit Sub
                ElseIf MsgBox(LangText("del_cate"), _
                    MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes _
                    Then
                    ' The node's Name is added to "/EWTC_CATES/" as an XPath, so a category's name
                    ' is also its path in the categories file. The element is removed from its
                    ' parent's element and the file is saved before the tasks are moved.
                    Dim xD1 As New XmlDocument : xD1.Load(catesFile)
                    Dim xNC As XmlNode = _
                        xD1.SelectSingleNode("/EWTC_CATES/" & _
                            tv.SelectedNode.Parent.Name)
                    xNC.RemoveChild(
                        xD1.SelectSingleNode("/EWTC_CATES/" & oldNode.Name))
                    xD1.Save(catesFile)
                    ' Every task whose cate path starts with the deleted path is moved to the
                    ' parent, including tasks in deeper subcategories. For example, "/a/b/c/"
                    ' starts with "/a/b/" and becomes "/a/".
                    Dim xNL As XmlNodeList = xd("EWTC_TASKS"). _
                        SelectNodes("*[starts-with(@cate, '/" & oldNode.Name & "/')]")
                    ' Each matched task gets the parent's path wrapped in slashes, which matches
                    ' the form the starts-with test expects.
                    For Each xNT As XmlNode In xNL
                        CType(xNT, XmlElement).SetAttribute( _
                            "cate", "/" & _
                            tv.SelectedNode.Parent.Name & "/")
                    Next
                    xd.Save(tasksFile)
                    ' The tree is rebuilt from the file, so the selection goes back to the deleted
                    ' category's parent, found by name anywhere in the new tree.
                    LoadCategories(tv)
                    tv.SelectedNode = _
                             tv.Nodes.Find(oldNode.Parent.Name, True)(0)
                End If
            Case "tsmiAddTask", "tsmiAddTask2"
                TaskEditor.Tag = "A" : TaskEditor.ShowDialog(Me)
            Case "tsmiEditTask", "tsmiEditTask2"
                TaskEditor.Tag = "E" : TaskEditor.ShowDialog(Me)
            Case "tsmiDelTask", "tsmiDelTask2"
                If MsgBox(LangText("del_tasks_p"), _
                    MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) <> _
                                MsgBoxResult.Yes Then _
                            Exit Sub
                ' Each selected row's Name is also its task element's name, so the element and the
                ' row are removed together. The file is saved once after the loop.
                For Each d As ListViewItem In tlv.SelectedItems
                    xd("EWTC_TASKS").RemoveChild(xd("EWTC_TASKS")(d.Name))
                    d.Remove()
                Next
                xd.Save(tasksFile)
            Case "tsmiPause", "tsmiPause2"
                Dim flag As Boolean = False
                For Each d As ListViewItem In tlv.SelectedItems
                    ' The status column's localized text is the state that gets checked. A task
                    ' can be paused only while it reads as started.
                    If d.SubItems(2).Text = LangText("started2") Then
                        ' The pause moment goes into the status cell's Tag and the "last-paused"
                        ' attribute in yyyy-MM-dd HH:mm:ss form. Continue reads this exact layout
                        ' back.
                        d.SubItems(2).Text = LangText("paused") : d.SubItems(2).Tag = _
                        Format(Now, "yyyy-MM-dd HH:mm:ss")
                        d.ForeColor = Color.FromArgb(My.Settings.paused)
                        xd("EWTC_TASKS")(d.Name).SetAttribute("status", "P")
                        xd("EWTC_TASKS")(d.Name).SetAttribute("last-paused", _
                        d.SubItems(2).Tag.ToString())
                        flag = True
                    End If
                Next
                ' If no selected task was running, nothing changed, so the message is shown and
                ' the file is not saved.
                If flag = False Then MsgBox(LangText("started_p"), _
                    MsgBoxStyle.Information) : Exit Sub
                xd.Save(tasksFile)
            Case "tsmiContinue", "tsmiContinue2"
                Dim flag As Boolean = False
                For Each d As ListViewItem In tlv.SelectedItems
                    If d.SubItems(2).Text = LangText("paused") Then
                        d.SubItems(2).Text = LangText("started2")
                        ' The stored pause time is read by fixed character positions: year 0–3,
                        ' month 5–6, day 8–9, hour 11–12, minute 14–15 and second 17–18. This
                        ' matches the format written by the pause case.
                        Dim lastPaused As String = d.SubItems(2).Tag.ToString()
                        Dim pausedAt As DateTime = _
                        New DateTime(CInt(lastPaused.Substring(0, 4)), CInt(lastPaused.Substring(5, 2)), _
                                     CInt(lastPaused.Substring(8, 2)), CInt(lastPaused.Substring(11, 2)), _
                                     CInt(lastPaused.Substring(14, 2)), CInt(lastPaused.Substring(17, 2)))
                        ' The row Tag builds up the total paused seconds. For example, a Tag of
                        ' 120 and a pause that began 30 seconds ago give 150, which is also
                        ' written to the "paused" attribute. Abs keeps the added amount from being
                        ' negative.
                        d.Tag = CLng(d.Tag) + Math.Abs(DateDiff(DateInterval.Second, _
                                    pausedAt, Now))
                        ' "-" marks that the row has no pause in progress.
                        d.SubItems(2).Tag = "-"
                        d.ForeColor = Color.FromArgb(My.Settings.started)
                        xd("EWTC_TASKS")(d.Name).SetAttribute("status", "S")
                        xd("EWTC_TASKS")(d.Name).SetAttribute("paused", d.Tag.ToString())
                        xd("EWTC_TASKS")(d.Name).SetAttribute("last-paused", "-")
                        flag = True
                    End If
                    ' A waiting task with "-" in its start column has never begun. Continue starts
                    ' it and records the start time in the row and in the "began" attribute.
                    If d.SubItems(2).Text = LangText("wait") AndAlso _
                        d.SubItems(3).Text = "-" Then
                        d.SubItems(2).Text = LangText("started2")
                        ' The column shows the short date and the day name, while the Tag keeps
                        ' the sortable form that is also stored in the XML.
                        d.SubItems(3).Text = Format(Now, "d") & " " & Format(Now, "HH:mm:ss (ddd)")
                        d.SubItems(3).Tag = Format(Now, "yyyy-MM-dd HH:mm:ss")
                        d.ForeColor = Color.FromArgb(My.Settings.started)
                        xd("EWTC_TASKS")(d.Name).SetAttribute("status", "S")
                        xd("EWTC_TASKS")(d.Name).SetAttribute("began", Format(Now, "yyyy-MM-dd HH:mm:ss"))
                        flag = True
                    End If
                Next
                If flag = False Then MsgBox(LangText("paused_c"), _
                    MsgBoxStyle.Information) : Exit Sub
                xd.Save(tasksFile)
            Case "tsmiStop", "tsmiStop2"
                Dim flag As Boolean = False
                For Each d As ListViewItem In tlv.SelectedItems
                    ' Only tasks that read as started can be finished. Paused or waiting tasks are
                    ' left as they are.
                    If d.SubItems(2).Text = LangText("started2") Then
                        d.SubItems(2).Text = LangText("finished2")
                        d.SubItems(4).Text = Format(Now, "d") & " " & Format(Now, "HH:mm:ss (ddd)")
                        d.SubItems(4).Tag = Format(Now, "yyyy-MM-dd HH:mm:ss")
                        d.ForeColor = Color.FromArgb(My.Settings.finished)
                        xd("EWTC_TASKS")(d.Name).SetAttribute("status", "F")
                        xd("EWTC_TASKS")(d.Name).SetAttribute("ended", d.SubItems(4).Tag.ToString())
                        flag = True
                    End If
                Next
                If flag = False Then MsgBox(LangText("started_s"), _
                    MsgBoxStyle.Information) : Exit Sub
                xd.Save(tasksFile)
            Case "tsmiTCopy", "tsmiTCopy2"
                ' The text is tab-separated: first a row of column headers, then one line per
                ' task. Each line's trailing tab is replaced by a newline.
                Clipboard.Clear()
                Dim ct As String = String.Empty
                For Each ch As ColumnHeader In tlv.Columns
                    ct += ch.Text + vbTab
                Next
                ct = ct.Substring(0, ct.Length - 1) + vbNewLine
                ' ie is the last column index, so each row gives as many cells as there are
                ' headers.
                Dim ie As Integer = tlv.Columns.Count - 1
                For Each li As ListViewItem In tlv.Items
                    For i As Integer = 0 To ie
                        ct += li.SubItems(i).Text + vbTab
                    Next
                    ct = ct.Substring(0, ct.Length - 1) + vbNewLine
                Next
                Clipboard.SetText(ct)
                MsgBox(LangText("copied_tasks"), MsgBoxStyle.Information)
            Case "tsmiSCopy", "tsmiSCopy2"
                Clipboard.Clear()
                Dim ct As String = String.Empty
                ' Row 0 of the statistics list holds the sum and row 1 holds the average.
                ' Sub-items 1 to 7 are years, months, weeks, days, hours, minutes and seconds.
                ct = lStatistics.Text + vbNewLine
                With tlvS.Items(0)
                    ct += LangText("sum2") & .SubItems(1).Text & " " & _
                            LangText("years1") + ", " & .SubItems(2).Text & " " & _
                            LangText("month1") + ", " & .SubItems(3).Text & " " & _
                            LangText("weeks2") + ", " & .SubItems(4).Text & " " & _
                            LangText("days2") + ", " & .SubItems(5).Text & " " & _
                            LangText("hours2") + ", " & .SubItems(6).Text & " " & _
                            LangText("mins3") + ", " & .SubItems(7).Text & " " & _
                            LangText("secs1") + vbNewLine
                End With
                With tlvS.Items(1)
                    ct += LangText("average2") & .SubItems(1).Text & " " & _
                            LangText("years1") + ", " & .SubItems(2).Text & " " & _
                            LangText("month1") + ", " & .SubItems(3).Text & " " & _
                            LangText("weeks2") + ", " & .SubItems(4).Text & " " & _
                            LangText("days2") + ", " & .SubItems(5).Text & " " & _
                            LangText("hours2") + ", " & .SubItems(6).Text & " " & _
                            LangText("mins3") + ", " & .SubItems(7).Text & " " & _
                            LangText("secs1")
                End With
                Clipboard.SetText(ct)
                MsgBox(LangText("copy_statistics"), MsgBoxStyle.Information)
            ' The single prompt chooses the action: Yes backs up, No restores, and Cancel leaves.
            Case "tsmiBR"
                Dim mrBR As MsgBoxResult = _
                    MsgBox(LangText("back_restore2"), _
                            MsgBoxStyle.YesNoCancel + MsgBoxStyle.Information)
                If mrBR = MsgBoxResult.Cancel Then
                    Exit Sub
                End If
                Dim fbdB As New FolderBrowserDialog
                If mrBR = MsgBoxResult.Yes Then
                    fbdB.Description = LangText("for_back")
                    fbdB.ShowNewFolderButton = True : fbdB.ShowDialog()
                    ' An empty SelectedPath means no folder was chosen, so nothing is copied.
                    If fbdB.SelectedPath.Length < 1 Then _
                        Exit Sub
                    Dim fiB As New FileInfo(catesFile)
                    ' Both files keep their own names in the chosen folder, and any copies already
                    ' there are overwritten.
                    fiB.CopyTo(fbdB.SelectedPath & "\" & fiB.Name, True)
                    fiB = New FileInfo(tasksFile)
                    fiB.CopyTo(fbdB.SelectedPath & "\" & fiB.Name, True)
                    MsgBox(LangText("backed_up_ok"), MsgBoxStyle.Information)
                Else
                    fbdB.Description = LangText("for_restore")
                    fbdB.ShowDialog()
                    If fbdB.SelectedPath.Length < 1 Then _
                        Exit Sub
                    If MsgBox(LangText("override1"), _
                              MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel) = MsgBoxResult.Yes Then
                        ' A restore goes ahead only when both categories.xml and tasks.xml exist
                        ' in the folder. Otherwise neither data file is touched.
                        If FileIO.FileSystem.FileExists(fbdB.SelectedPath & _
                                "\categories.xml") AndAlso _
                            FileIO.FileSystem.FileExists(fbdB.SelectedPath & _
                                "\tasks.xml") Then
                            Dim fiB As New FileInfo(fbdB.SelectedPath & "\categories.xml")
                            fiB.CopyTo(catesFile, True)
                            fiB = New FileInfo(fbdB.SelectedPath & "\tasks.xml")
                            fiB.CopyTo(tasksFile, True)
                            ' Only the category tree is reloaded directly after the restore.
                            LoadCategories(tv)
                            MsgBox(LangText("restored_ok"), MsgBoxStyle.Information)
                        Else
                            MsgBox(LangText("no_task1"), MsgBoxStyle.Information)
                        End If
                    End If
                End If
            Case "tsmiOpt"
                ' Options opens modally, owned by this form.
                Options.ShowDialog(Me)
        End Select
    End Sub
#End Region
End Class
