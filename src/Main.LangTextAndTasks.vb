' Form code that puts the interface into the current language and that shows and maintains the
' task list of the selected category. LoadLangText reads translation keys from each item's
' AccessibleDescription and AccessibleName and turns them into text through SelfService.LangText;
' it then lays out the filter bar again and rebuilds the language menu. LoadTasks reads the task
' XML file into the list view. The timer then moves waiting tasks to started once their start time
' passes, writing each change back to the same file and refreshing counters and statistics. Mouse,
' context menu and double-click handlers all pass their commands to TSDDB_DropDownItemClicked, so
' the toolbar, the menus and the list share one dispatcher.
Option Explicit On

Imports System.Xml
Imports TSSFL.UIControl
Imports TSSFL.Utility

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toolbar whose buttons and drop-down buttons LoadLangText walks to translate; tt is the
    ''' tooltip that tlv_MouseMove shows over task rows.
    ''' </summary>
    Friend WithEvents ts As ToolStrip
    Friend WithEvents tt As ToolTip

#Region " Variables "

#End Region

#Region " Page Templates "

#Region " Methods "

    Public Sub LoadLangText()
        '// Translate all menu items
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        tsmiAbout.Text = SelfService.LangText("about") & EFN
        For Each tsi As Object In ts.Items
            If TypeOf tsi Is ToolStripButton Then
                Dim tsb As ToolStripButton = tsi
                If tsb.AccessibleDescription IsNot Nothing Then
                    ' AccessibleDescription holds the LangText key for the visible text, and
                    ' AccessibleName holds the key for the tooltip. An empty or missing key leaves
                    ' the designer text in place.
                    If tsb.AccessibleDescription.Length > 0 Then tsb.Text = SelfService.LangText(tsb.AccessibleDescription)
                End If
                If tsb.AccessibleName IsNot Nothing Then
                    If tsb.AccessibleName.Length > 0 Then tsb.ToolTipText = SelfService.LangText(tsb.AccessibleName)
                End If
            End If
            If TypeOf tsi Is ToolStripDropDownButton Then
                Dim tsddb As ToolStripDropDownButton = tsi
                If tsddb.AccessibleDescription IsNot Nothing Then
                    If tsddb.AccessibleDescription.Length > 0 Then tsddb.Text = SelfService.LangText(tsddb.AccessibleDescription)
                End If
                If tsddb.AccessibleName IsNot Nothing Then
                    If tsddb.AccessibleName.Length > 0 Then tsddb.ToolTipText = SelfService.LangText(tsddb.AccessibleName)
                End If
                ' Only one level of drop-down items is visited, so menu items nested deeper are
                ' not reached by this loop.
                For Each tsmi As Object In tsddb.DropDownItems
                    If TypeOf tsmi Is ToolStripMenuItem Then
                        Dim _tsmi As ToolStripMenuItem = tsmi
                        If _tsmi.AccessibleDescription IsNot Nothing Then
                            If _tsmi.AccessibleDescription.Length > 0 Then _tsmi.Text = SelfService.LangText(_tsmi.AccessibleDescription)
                        End If
                        If _tsmi.AccessibleName IsNot Nothing Then
                            ' On menu items the second key fills ShortcutKeyDisplayString rather
                            ' than a tooltip, so the shortcut hint shown beside the item is
                            ' translated too.
                            If _tsmi.AccessibleName.Length > 0 Then _tsmi.ShortcutKeyDisplayString = SelfService.LangText(_tsmi.AccessibleName)
                        End If
                    End If
                Next
            End If
        Next
        tsmiSCopy2.Text = SelfService.LangText(tsmiSCopy2.AccessibleDescription)

        For Each tsi As Object In cmsTV.Items
            If TypeOf tsi Is ToolStripMenuItem Then
                Dim tsmi As ToolStripMenuItem = tsi
                If tsmi.AccessibleDescription IsNot Nothing Then
                    If tsmi.AccessibleDescription.Length > 0 Then tsmi.Text = SelfService.LangText(tsmi.AccessibleDescription)
                End If
            End If
        Next

        For Each tsi As Object In cmsTLV.Items
            If TypeOf tsi Is ToolStripMenuItem Then
                Dim tsmi As ToolStripMenuItem = tsi
                If tsmi.AccessibleDescription IsNot Nothing Then
                    If tsmi.AccessibleDescription.Length > 0 Then tsmi.Text = SelfService.LangText(tsmi.AccessibleDescription)
                End If
                If tsmi.AccessibleName IsNot Nothing Then
                    If tsmi.AccessibleName.Length > 0 Then tsmi.ShortcutKeyDisplayString = SelfService.LangText(tsmi.AccessibleName)
                End If
            End If
        Next
        For Each tsi As Object In tsmiTCopy2.DropDownItems
            If TypeOf tsi Is ToolStripMenuItem Then
                Dim tsmi As ToolStripMenuItem = tsi
                If tsmi.AccessibleDescription IsNot Nothing Then
                    If tsmi.AccessibleDescription.Length > 0 Then tsmi.Text = SelfService.LangText(tsmi.AccessibleDescription)
                End If
            End If
        Next

        '// Translate all controls in filter panel
        For Each c As Control In pFilter.Controls
            If c.AccessibleDescription IsNot Nothing Then
                If c.AccessibleDescription.Length > 0 Then c.Text = SelfService.LangText(c.AccessibleDescription)
            End If
        Next

        '// Translate all column headers in the TListView
        With tlv.Columns
            ' Header texts are set from scratch, which also drops any sort arrow that
            ' tlv_ColumnClick appended.
            .Item("chWork").Text = SelfService.LangText("task")
            .Item("chCate").Text = SelfService.LangText("categ")
            .Item("chStatus").Text = SelfService.LangText("status")
            .Item("chBegan").Text = SelfService.LangText("start_time")
            .Item("chFinished").Text = SelfService.LangText("end_time")
            .Item("chYears").Text = SelfService.LangText("years1")
            .Item("chMonths").Text = SelfService.LangText("month1")
            .Item("chWeeks").Text = SelfService.LangText("weeks2")
            .Item("chDays").Text = SelfService.LangText("days2")
            .Item("chHours").Text = SelfService.LangText("hours2")
            .Item("chMinutes").Text = SelfService.LangText("mins3")
            .Item("chSeconds").Text = SelfService.LangText("secs1")
        End With
        '// Translate all column headers in the TListView with summing
        With tlvS.Columns
            .Item("chSYears").Text = SelfService.LangText("years1")
            .Item("chSMonths").Text = SelfService.LangText("month1")
            .Item("chSWeeks").Text = SelfService.LangText("weeks2")
            .Item("chSDays").Text = SelfService.LangText("days2")
            .Item("chSHours").Text = SelfService.LangText("hours2")
            .Item("chSMinutes").Text = SelfService.LangText("mins3")
            .Item("chSSeconds").Text = SelfService.LangText("secs1")
        End With
        ' tlvS must already hold at least two rows: row 0 is the sum row and row 1 is the average
        ' row.
        tlvS.Items.Item(0).Text = SelfService.LangText("sum1")
        tlvS.Items.Item(1).Text = SelfService.LangText("average1")

        '// Set manually the location of the filter components, versus clearer code
        lStatus.Left = lFilter.Left + lFilter.Width + BS
        cbWait.Left = lStatus.Left + lStatus.Width + BS
        cbStarted.Left = cbWait.Left + cbWait.Width + BS
        cbPaused.Left = cbStarted.Left + cbStarted.Width + BS
        cbFinished.Left = cbPaused.Left + cbPaused.Width + BS
        lStart.Left = cbFinished.Left + cbFinished.Width + BS
        rbYesAndToday.Left = lStart.Left + lStart.Width + BS
        rbWeek.Left = rbYesAndToday.Left + rbYesAndToday.Width + BS
        bMore.Left = rbWeek.Left + rbWeek.Width + BS
        tbName.Left = lTask.Left + lTask.Width + BS
        rbCustom.Left = tbName.Left + tbName.Width + BS
        dtpFrom.Left = rbCustom.Left + rbCustom.Width + BS
        lSub.Left = dtpFrom.Left + dtpFrom.Width + BS
        dtpTo.Left = lSub.Left + lSub.Width + BS
        bGo.Left = dtpTo.Left + dtpTo.Width + BS

        With tsddbLang
            ' The menu is cleared and refilled on every call, so all language entries start
            ' unchecked and the check below marks exactly one.
            .DropDownItems.Clear()
            .DropDownItems.Add(DE)
            .DropDownItems.Add(EN)
            .DropDownItems.Add(ES)
            .DropDownItems.Add(IT)
            .DropDownItems.Add(NL)
            .DropDownItems.Add(PL)
            .DropDownItems.Add(PT_BR)
            .DropDownItems.Add(SL)
            .DropDownItems.Add(TR)
            .DropDownItems.Add(RU)
            .DropDownItems.Add(SC)
            .DropDownItems.Add(TC)
            .DropDownItems.Add("-")
            .DropDownItems.Add(SelfService.LangText("translate"))
        End With

        '// Set check for the selected translation language
        Dim known As Boolean
        ' The saved language code is matched against the entry whose text is that language's
        ' label. The first match is checked and the search stops.
        For Each tsmi As Object In tsddbLang.DropDownItems
            If TypeOf tsmi Is ToolStripMenuItem Then
                Dim _tsmi As ToolStripMenuItem = tsmi
                If (My.Settings.lang = "en" AndAlso _tsmi.Text = EN) OrElse
                    (My.Settings.lang = "nl" AndAlso _tsmi.Text = NL) OrElse
                    (My.Settings.lang = "it" AndAlso _tsmi.Text = IT) OrElse
                    (My.Settings.lang = "es" AndAlso _tsmi.Text = ES) OrElse
                    (My.Settings.lang = "de" AndAlso _tsmi.Text = DE) OrElse
                    (My.Settings.lang = "tr" AndAlso _tsmi.Text = TR) OrElse
                    (My.Settings.lang = "ru" AndAlso _tsmi.Text = RU) OrElse
                    (My.Settings.lang = "pl" AndAlso _tsmi.Text = PL) OrElse
                    (My.Settings.lang = "sl" AndAlso _tsmi.Text = SL) OrElse
                    (My.Settings.lang = "sc" AndAlso _tsmi.Text = SC) OrElse
                    (My.Settings.lang = "pt_br" AndAlso _tsmi.Text = PT_BR) OrElse
                    (My.Settings.lang = "tc" AndAlso _tsmi.Text = TC) Then
                    _tsmi.Checked = True
                    known = True
                    Exit For
                End If
            End If
        Next
        ' An unknown or empty saved code falls back to checking the EN entry.
        If Not known Then
            For Each tsmi As Object In tsddbLang.DropDownItems
                If TypeOf tsmi Is ToolStripMenuItem Then
                    Dim _tsmi As ToolStripMenuItem = tsmi
                    If _tsmi.Text = EN Then
                        _tsmi.Checked = True
                        Exit For
                    End If
                End If
            Next
        End If
    End Sub

#End Region

#End Region

#Region " Custom events "

    '// Treeview MouseClick event
    Private Sub tv_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tv.MouseClick
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        ' A right click first selects the node under the pointer, so the context menu acts on that
        ' node and not on the previously selected one.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Dim tn As TreeNode = tv.GetNodeAt(e.X, e.Y)
            If tn IsNot Nothing Then tv.SelectedNode = tn
        End If
    End Sub

    '// Context menu ItemClicked event
    Private Sub cmsTV_ItemClicked(sender As Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles cmsTV.ItemClicked, cmsTLV.ItemClicked, cmsS.ItemClicked
        ' One handler serves all three context menus. It hides all of them and passes the clicked
        ' item on to the toolbar's dispatcher, so each command exists in one place.
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        cmsTV.Visible = False
        cmsTLV.Visible = False
        cmsS.Visible = False
        TSDDB_DropDownItemClicked(sender, e)
    End Sub

    ''' <summary>
    ''' Rebuilds tlv from the XML file, one row per task under the category path cate, including its
    ''' subcategories. Any failure, such as an unreadable file or a category with no tree node, ends
    ''' the load and shows a message naming the file.
    ''' </summary>
    Private Sub LoadTasks(cate As String)
        '/// Loads all tasks from the selected category
        Dim doc As New XmlDocument()
        ' date2 keeps its previous value when a date is "-", so it is only read where date1 has
        ' been checked first.
        Dim cate1, status1, date1 As String, date2 As Date, xml2 As XmlNodeList, tlvi As ListViewItem
        Try
            tlv.Items.Clear()
            doc.Load(Declarer.tasksFile)
            ' Categories are stored in the cate attribute as whole paths wrapped in slashes, so
            ' paths starting with "/name/" are the category's own tasks and its subcategories'.
            xml2 = doc("EWTC_TASKS").SelectNodes("*[starts-with(@cate, '/" & cate & "/')]")
            For Each xml1 As XmlNode In xml2
                status1 = xml1.Attributes("status").Value
                date1 = xml1.Attributes("began").Value
                If Not date1 = "-" Then
                    ' Dates are read by position: characters 0-3 give the year, 5-6 the month, 8-9
                    ' the day, 11-12 the hour, 14-15 the minute and 17-18 the second. The
                    ' characters between them are not read, and "-" means no date is set.
                    date2 = New Date(date1.Substring(0, 4), date1.Substring(5, 2), date1.Substring(8, 2),
                                                                date1.Substring(11, 2), date1.Substring(14, 2), date1.Substring(17, 2))
                End If
                '// Set work from waiting to started
                If status1 = "W" AndAlso Not date1 = "-" AndAlso DateTime.Compare(date2, Now) <= 0 Then
                    DirectCast(xml1, XmlElement).SetAttribute("status", "S")
                    status1 = "S"
                    doc.Save(Declarer.tasksFile)
                End If

                '// Process status
                status1 = IIf(status1 = "S", SelfService.LangText("started2"), IIf(status1 = "F", SelfService.LangText("finished2"), IIf(status1 = "W", SelfService.LangText("wait"), SelfService.LangText("paused")))).ToString
                '// Insert new listview item
                tlvi = tlv.Items.Add(xml1.Attributes("name").Value)
                ' The row name is the XML element name, which t_Tick later uses to find the same
                ' element in the file.
                tlvi.Name = xml1.Name
                tlvi.ToolTipText = xml1.Attributes("tooltip").Value
                '// Add item subitems
                cate1 = xml1.Attributes("cate").Value
                ' Strips the slash at each end of the stored path: "/a/b/" becomes "a/b". That
                ' string is both the key searched for in the tree and the subitem tag.
                cate1 = cate1.Substring(1, cate1.Length - 2)
                ' Shows the text of the first tree node whose key equals the path, searched at
                ' every level. If no node matches, indexing the empty result throws and the catch
                ' below reports it.
                tlvi.SubItems.Add(tv.Nodes.Find(cate1, True)(0).Text)
                ' Cell tags keep raw values behind the displayed text. Cell 1 holds the category
                ' path, cell 2 the last-paused value and cells 3 and 4 the unformatted start and
                ' end strings. The row tag holds the paused value.
                tlvi.SubItems(1).Tag = cate1
                tlvi.SubItems.Add(status1)
                tlvi.SubItems(2).Tag = xml1.Attributes("last-paused").Value
                If Not date1 = "-" Then
                    ' The date is shown in the short date format of the current culture, followed
                    ' by the time and the abbreviated weekday.
                    tlvi.SubItems.Add(Format(date2, "d") & " " & Format(date2, "HH:mm:ss (ddd)"))
                Else : tlvi.SubItems.Add(xml1.Attributes("began").Value)
                End If
                tlvi.SubItems(3).Tag = xml1.Attributes("began").Value
                date1 = xml1.Attributes("ended").Value
                If Not date1 = "-" Then
                    date2 = New Date(date1.Substring(0, 4), date1.Substring(5, 2), date1.Substring(8, 2),
                                     date1.Substring(11, 2), date1.Substring(14, 2), date1.Substring(17, 2))
                    tlvi.SubItems.Add(Format(date2, "d") & " " & Format(date2, "HH:mm:ss (ddd)"))
                Else : tlvi.SubItems.Add(xml1.Attributes("ended").Value)
                End If
                tlvi.SubItems(4).Tag = xml1.Attributes("ended").Value
                tlvi.Tag = xml1.Attributes("paused").Value
                '// Add sum columns, but with empty text
                tlvi.SubItems.Add("")
                tlvi.SubItems.Add("")
                tlvi.SubItems.Add("")
                tlvi.SubItems.Add("")
                tlvi.SubItems.Add("")
                tlvi.SubItems.Add("")
                tlvi.SubItems.Add("")
                '// Set the counters of paused and finished tasks
                If General.InStrings(tlvi.SubItems(2).Text, {SelfService.LangText("paused"), SelfService.LangText("finished2")}) Then SelfService.SetCounter(tlvi)

                If tlvi.SubItems(2).Text = SelfService.LangText("paused") Then
                    ' Row colours come from ARGB values kept in the settings, one for each status.
                    tlvi.ForeColor = Color.FromArgb(My.Settings.paused)
                ElseIf tlvi.SubItems(2).Text = SelfService.LangText("finished2") Then
                    tlvi.ForeColor = Color.FromArgb(My.Settings.finished)
                ElseIf tlvi.SubItems(2).Text = SelfService.LangText("wait") Then
                    tlvi.ForeColor = Color.FromArgb(My.Settings.wait)
                Else : tlvi.ForeColor = Color.FromArgb(My.Settings.started)
                End If

            Next
            ' Each row was placed as it was added, before its cells were filled, so the list is
            ' sorted again now that they are.
            tlv.Sort()
        Catch ex As Exception : MsgBox(SelfService.LangText("inter_err") & ex.Message & ControlChars.NewLine & SelfService.LangText("check_data") & Declarer.tasksFile, MsgBoxStyle.Exclamation)
        End Try
    End Sub

#End Region

#Region " Timer events "

    '// Started tasks
    Private Sub t_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t.Tick
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        '// Cycle all works and convert started/waiting task
        Dim began As String, beganAt As Date
        For Each tlvi As ListViewItem In tlv.Items
            ' Status is recognised by its translated text, so the rows must carry the text
            ' LangText gives for the current language.
            If tlvi.SubItems(2).Text = SelfService.LangText("wait") Then
                ' The raw start string stored by LoadTasks in the cell tag is parsed here, because
                ' the displayed text is formatted for the culture.
                began = tlvi.SubItems(3).Tag.ToString
                If Not began = "-" Then
                    beganAt = New Date(began.Substring(0, 4), began.Substring(5, 2), began.Substring(8, 2),
                                                                began.Substring(11, 2), began.Substring(14, 2), began.Substring(17, 2))
                    If DateTime.Compare(beganAt, Now) <= 0 Then
                        Dim doc As New XmlDocument
                        doc.Load(Declarer.tasksFile)
                        ' The file is reloaded on every switch, and the task element is found
                        ' under the root by the row's Name.
                        DirectCast(doc("EWTC_TASKS")(tlvi.Name), XmlElement).SetAttribute("status", "S")
                        tlvi.SubItems(2).Text = SelfService.LangText("started2")
                        tlvi.ForeColor = Color.FromArgb(My.Settings.started)
                        doc.Save(Declarer.tasksFile)
                    End If
                End If
            End If
            ' This also covers rows switched to started earlier in the same tick.
            If tlvi.SubItems(2).Text = SelfService.LangText("started2") Then SelfService.SetCounter(tlvi)
        Next
        SelfService.UpdateStatistics()
    End Sub
#End Region

#Region " TListView column click event, for sorting "

    ''' <summary>
    ''' Each click removes the arrows from all headers and then flips the order. Any order other
    ''' than Ascending, including none, becomes Ascending. The clicked header gets an arrow for the
    ''' new direction.
    ''' </summary>
    Private Sub tlv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles tlv.ColumnClick
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        '// Sort all columnheaders
        For Each clh As ColumnHeader In tlv.Columns
            clh.Text = clh.Text.Replace(" ▼", "").Replace(" ▲", "")
        Next
        If tlv.Sorting = Windows.Forms.SortOrder.Ascending Then
            tlv.Sorting = Windows.Forms.SortOrder.Descending
            tlv.Columns.Item(e.Column).Text &= " ▼"
        Else
            tlv.Sorting = Windows.Forms.SortOrder.Ascending
            tlv.Columns.Item(e.Column).Text &= " ▲"
        End If

        '// Sort column based on the listview sorting
        tlv.ListViewItemSorter = New ListViewItemComparer(e.Column, tlv.Sorting)
    End Sub

#End Region

#Region " More info about a work in the TListView without opening the task window "

    Private Sub tlv_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles tlv.MouseMove
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        Dim info As ListViewHitTestInfo = tlv.HitTest(e.X, e.Y)
        ' The tooltip is shown again only when the pointer has really moved, so repeated move
        ' events at the same spot do not reshow it.
        If Not _lastPos = e.Location Then
            If Not info.Item Is Nothing AndAlso Not info.SubItem Is Nothing Then
                tt.ToolTipTitle = info.Item.Text
                ' Over a row, the task's own tooltip is shown 3 pixels below and right of the
                ' pointer for 6000 milliseconds, titled with the task name. Elsewhere the tooltip
                ' text is cleared.
                tt.Show(info.Item.ToolTipText, info.Item.ListView, e.X + 3, e.Y + 3, 6000)
            Else
                tt.SetToolTip(tlv, String.Empty)
            End If
        End If
        _lastPos = e.Location
    End Sub

#End Region

#Region " Open an existing task if ps DoubleClick "

    Private Sub tlv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlv.DoubleClick
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next
        '// Add a task, or edit the selected one
        If tlv.SelectedItems.Count < 1 Then TSDDB_DropDownItemClicked(tlv, New ToolStripItemClickedEventArgs(tsmiAddTask)) Else TSDDB_DropDownItemClicked(tlv, New ToolStripItemClickedEventArgs(tsmiEditTask))
    End Sub

#End Region

End Class
