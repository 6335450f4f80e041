' Shared helpers for the task timer: an online version check, elapsed-time cells for task rows,
' totals and per-task averages built from those cells, localized text lookup, category loading
' from XML, busy prompts, default settings and opening links. SetCounter writes a row's seconds
' cell from timestamps kept in sub-item tags. UpdateStatistics then sums those cells over all
' rows, so it should run after the rows are refreshed. LangText supplies the visible strings used
' here and falls back to the key itself. Most routines turn on On Error Resume Next unless the
' start path ends in Debug, so failing steps are skipped silently outside debug runs.
Imports TSSFL.ActionCenter
Imports TSSFL.EasyGetUri
Friend Module SelfService

    ''' <summary>
    ''' Downloads a short version string and compares it as plain text with MAIN_VER. The silent
    ''' flag hides only the up-to-date and failure messages, so a found update is still offered.
    ''' Accepting opens the updates page and the installer link, then exits the application.
    ''' </summary>
    Sub CheckLatestVer(Optional ByVal silent As Boolean = False)
        Dim lv As String = String.Empty
        Using wc As New Net.WebClient : With wc
            ' Built once because both the bad-reply branch and the exception handler show the same
            ' message.
            Dim cannotConnect As String = LangText("cannot_connect") & vbNewLine & vbNewLine & LangText("set_proxy")
            Try
                lv = .DownloadString(My.Settings.u_ver)
                ' A reply of 3 to 9 characters counts as a version. Any value other than MAIN_VER is
                ' offered as an update; shorter or longer replies are reported as a connection
                ' failure.
                If lv.Length > 2 AndAlso lv.Length < 10 Then
                    ' Any difference counts, so a server value lower than MAIN_VER also triggers
                    ' the prompt.
                    If lv <> MAIN_VER Then
                        If MsgBox(LangText("new_ver_found"), MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.MsgBoxSetForeground) = MsgBoxResult.Ok Then
                            OpenRes(My.Settings.u_updates)
                            OpenRes(My.Settings.u_installer)
                            Application.Exit()
                        End If
                    Else
                        If Not silent Then MsgBox(LangText("no_new_ver"), MsgBoxStyle.Information)
                    End If
                Else
                    If Not silent Then MsgBox(cannotConnect, MsgBoxStyle.Exclamation)
                End If
            Catch ex As Exception
                ' Download or network errors land here, and nothing is retried.
                If Not silent Then MsgBox(cannotConnect, MsgBoxStyle.Exclamation)
            End Try
        End With : End Using
    End Sub

    ''' <summary>
    ''' Recomputes the elapsed-time cells of one task row. The start comes from the Tag of sub-item
    ''' 3. The end is the Tag of sub-item 2 for paused rows, the Tag of sub-item 4 for finished
    ''' rows, and the current time otherwise. The seconds held in the item's own Tag are subtracted
    ''' from that span.
    ''' </summary>
    Sub SetCounter(ByRef l As ListViewItem)
        ' Outside a path ending in Debug, failing statements are skipped one by one instead of
        ' raising.
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' BeginUpdate and EndUpdate bracket the seven cell writes so the list repaints only once.
        Main.tlv.BeginUpdate()
        Dim t, s As String
        Dim dtS, dtE As Date
        s = l.SubItems(3).Tag.ToString
        ' Timestamps are fixed-width text: a four-digit year at offset 0, then two-digit month,
        ' day, hour, minute and second at offsets 5, 8, 11, 14 and 17, each after one separator.
        dtS = New Date(s.Substring(0, 4), s.Substring(5, 2), s.Substring(8, 2), s.Substring(11, 2), s.Substring(14, 2), s.Substring(17, 2))
        Dim diffT As Long
        If l.SubItems(2).Text = LangText("paused") Then
            t = l.SubItems(2).Tag.ToString
            dtE = New Date(t.Substring(0, 4), t.Substring(5, 2), t.Substring(8, 2), t.Substring(11, 2), t.Substring(14, 2), t.Substring(17, 2))
            ' Example: start 10:00:00, pause 12:30:00 and Tag 1800 give 9000 - 1800 = 7200
            ' seconds.
            diffT = Math.Abs(DateDiff(DateInterval.Second, dtS, dtE)) - CLng(l.Tag)
        ElseIf l.SubItems(2).Text = LangText("finished2") Then
            t = l.SubItems(4).Tag.ToString
            dtE = New Date(t.Substring(0, 4), t.Substring(5, 2), t.Substring(8, 2), t.Substring(11, 2), t.Substring(14, 2), t.Substring(17, 2))
            diffT = Math.Abs(DateDiff(DateInterval.Second, dtS, dtE)) - CLng(l.Tag)
        Else
            diffT = Math.Abs(DateDiff(DateInterval.Second, dtS, Now)) - CLng(l.Tag)
        End If
        ' Sub-item 11 holds whole seconds, and sub-items 10 down to 5 hold the same span in
        ' minutes, hours, days, weeks, months and years, matching the order_ defaults in
        ' InitSettings.
        l.SubItems(11).Text = Format(diffT, "#,0")

        ' StrDup sets the optional decimal places from each unit's setting. With minutes = 1 the
        ' format is "#,0.#", so 7200 seconds shows as 120 minutes.
        l.SubItems(10).Text = Format(diffT / 60, "#,0." & StrDup(My.Settings.minutes, "#"))
        l.SubItems(9).Text = Format(diffT / 3600, "#,0." & StrDup(My.Settings.hours, "#"))
        l.SubItems(8).Text = Format(diffT / 3600 / 24, "#,0." & StrDup(My.Settings.days, "#"))
        l.SubItems(7).Text = Format(diffT / 3600 / 24 / 7, "#,0." & StrDup(My.Settings.weeks, "#"))
        ' A month is taken as 30.4375 days, one twelfth of the 365.25-day year used below.
        l.SubItems(6).Text = Format(diffT / 3600 / 24 / 30.4375, "#,0." & StrDup(My.Settings.months, "#"))
        l.SubItems(5).Text = Format(diffT / 3600 / 24 / 365.25, "#,0." & StrDup(My.Settings.years, "#"))
        Main.tlv.EndUpdate()
    End Sub

    ''' <summary>
    ''' Counts rows by status text and fills the statistics list. Row 0 gets the total tracked time
    ''' and row 1 the average per task, each in seven units. The values come from the seconds cells
    ''' written by SetCounter, so they are only as current as those cells.
    ''' </summary>
    Sub UpdateStatistics()
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        Dim lsS As TSSFL.UIControl.TListView = Main.tlvS
        Dim n_t As Integer = Main.tlv.Items.Count
        Dim n_wait, n_start, n_paused, n_fi As Integer
        Dim allT As Long
        For Each l As ListViewItem In Main.tlv.Items
            ' Seconds cells that are not numeric are left out of the total.
            If IsNumeric(l.SubItems(11).Text) Then allT += CLng(l.SubItems(11).Text)
            ' A row whose status matches none of the four texts still counts in n_t but in no
            ' status bucket.
            Select Case l.SubItems(2).Text
                Case LangText("started2")
                    n_start += 1
                Case LangText("paused")
                    n_paused += 1
                Case LangText("finished2")
                    n_fi += 1
                Case LangText("wait")
                    n_wait += 1
            End Select
        Next
        With Main
            .lStatistics.Text = LangText("statistics1") & n_t & " " & LangText("tasks") & " >> " & n_wait & " " & LangText("wait") & " | " & n_start & " " & LangText("started2") & " | " & n_paused & " " & LangText("paused") & " | " & n_fi & " " & LangText("finished2")
            lsS.Items(0).SubItems(1).Text = Format(allT / 3600 / 24 / 365.25, ("#,0." & StrDup(My.Settings.years, "#")))
            lsS.Items(0).SubItems(2).Text = Format(allT / 3600 / 24 / 30.4375, ("#,0." & StrDup(My.Settings.months, "#")))
            lsS.Items(0).SubItems(3).Text = Format(allT / 3600 / 24 / 7, ("#,0." & StrDup(My.Settings.weeks, "#")))
            lsS.Items(0).SubItems(4).Text = Format(allT / 3600 / 24, ("#,0." & StrDup(My.Settings.days, "#")))
            lsS.Items(0).SubItems(5).Text = Format(allT / 3600, ("#,0." & StrDup(My.Settings.hours, "#")))
            lsS.Items(0).SubItems(6).Text = Format(allT / 60, ("#,0." & StrDup(My.Settings.minutes, "#")))
            lsS.Items(0).SubItems(7).Text = Format(allT, "#,0")
            ' An empty list shows zeros instead of dividing by a task count of zero.
            If Main.tlv.Items.Count < 1 Then
                lsS.Items(1).SubItems(1).Text = "0"
                lsS.Items(1).SubItems(2).Text = "0"
                lsS.Items(1).SubItems(3).Text = "0"
                lsS.Items(1).SubItems(4).Text = "0"
                lsS.Items(1).SubItems(5).Text = "0"
                lsS.Items(1).SubItems(6).Text = "0"
                lsS.Items(1).SubItems(7).Text = "0"
            Else
                ' Averages divide by all rows, not only finished ones. For example, allT = 7200
                ' with three tasks gives 0.67 hours, shown as 0.7 when hours = 1.
                lsS.Items(1).SubItems(1).Text = Format(allT / 3600 / 24 / 365.25 / n_t, ("#,0." & StrDup(My.Settings.years, "#")))
                lsS.Items(1).SubItems(2).Text = Format(allT / 3600 / 24 / 30.4375 / n_t, ("#,0." & StrDup(My.Settings.months, "#")))
                lsS.Items(1).SubItems(3).Text = Format(allT / 3600 / 24 / 7 / n_t, ("#,0." & StrDup(My.Settings.weeks, "#")))
                lsS.Items(1).SubItems(4).Text = Format(allT / 3600 / 24 / n_t, ("#,0." & StrDup(My.Settings.days, "#")))
                lsS.Items(1).SubItems(5).Text = Format(allT / 3600 / n_t, ("#,0." & StrDup(My.Settings.hours, "#")))
                lsS.Items(1).SubItems(6).Text = Format(allT / 60 / n_t, ("#,0." & StrDup(My.Settings.minutes, "#")))
                lsS.Items(1).SubItems(7).Text = Format(allT / n_t, "#,0")
            End If
        End With
    End Sub

    ''' <summary>
    ''' Runs once per settings store: Upgrade pulls values from an earlier installed version, then
    ''' the flag and install date are saved so later starts skip this block.
    ''' </summary>
    Sub UpgradeSettings()
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        If My.Settings.upgraded = False Then
            My.Settings.Upgrade()
            My.Settings.upgraded = True
            My.Settings.install_date = Today
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Looks up the lowercased key in Declarer.xeL and returns its text attribute. Unknown keys
    ''' return the key unchanged, so the UI shows the raw key rather than a blank.
    ''' </summary>
    Public Function LangText(ByVal entry As String) As String
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        If Declarer.xeL(entry.ToLower) IsNot Nothing Then
            LangText = Declarer.xeL(entry.ToLower).GetAttribute("text")
        Else
            LangText = entry
        End If
    End Function

    ''' <summary>
    ''' Disposes the secondary forms and clears their default instances so their next use builds
    ''' fresh ones in the current language. Main stays open and relabels itself through
    ''' LoadLangText.
    ''' </summary>
    Sub ReloadInterfacesWithLang()
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        About.Dispose()
        About = Nothing
        CateEditor.Dispose()
        CateEditor = Nothing
        TaskEditor.Dispose()
        TaskEditor = Nothing
        Options.Dispose()
        Options = Nothing
        Main.LoadLangText()
    End Sub

    ''' <summary>
    ''' Clears the list, then adds c001 to c049 in order, so index 0 holds c001 and index 48 holds
    ''' c049. LoadCategories uses icon attributes as image indices, which match this order when this
    ''' list backs the tree.
    ''' </summary>
    Sub LoadImageListForCategories(ByRef il As ImageList)
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        il.Images.Clear()
        il.Images.Add(My.Resources.c001)
        il.Images.Add(My.Resources.c002)
        il.Images.Add(My.Resources.c003)
        il.Images.Add(My.Resources.c004)
        il.Images.Add(My.Resources.c005)
        il.Images.Add(My.Resources.c006)
        il.Images.Add(My.Resources.c007)
        il.Images.Add(My.Resources.c008)
        il.Images.Add(My.Resources.c009)
        il.Images.Add(My.Resources.c010)

        il.Images.Add(My.Resources.c011)
        il.Images.Add(My.Resources.c012)
        il.Images.Add(My.Resources.c013)
        il.Images.Add(My.Resources.c014)
        il.Images.Add(My.Resources.c015)
        il.Images.Add(My.Resources.c016)
        il.Images.Add(My.Resources.c017)
        il.Images.Add(My.Resources.c018)
        il.Images.Add(My.Resources.c019)
        il.Images.Add(My.Resources.c020)

        il.Images.Add(My.Resources.c021)
        il.Images.Add(My.Resources.c022)
        il.Images.Add(My.Resources.c023)
        il.Images.Add(My.Resources.c024)
        il.Images.Add(My.Resources.c025)
        il.Images.Add(My.Resources.c026)
        il.Images.Add(My.Resources.c027)
        il.Images.Add(My.Resources.c028)
        il.Images.Add(My.Resources.c029)
        il.Images.Add(My.Resources.c030)

        il.Images.Add(My.Resources.c031)
        il.Images.Add(My.Resources.c032)
        il.Images.Add(My.Resources.c033)
        il.Images.Add(My.Resources.c034)
        il.Images.Add(My.Resources.c035)
        il.Images.Add(My.Resources.c036)
        il.Images.Add(My.Resources.c037)
        il.Images.Add(My.Resources.c038)
        il.Images.Add(My.Resources.c039)
        il.Images.Add(My.Resources.c040)

        il.Images.Add(My.Resources.c041)
        il.Images.Add(My.Resources.c042)
        il.Images.Add(My.Resources.c043)
        il.Images.Add(My.Resources.c044)
        il.Images.Add(My.Resources.c045)
        il.Images.Add(My.Resources.c046)
        il.Images.Add(My.Resources.c047)
        il.Images.Add(My.Resources.c048)
        il.Images.Add(My.Resources.c049)
    End Sub

    ''' <summary>
    ''' Rebuilds the tree from the categories XML, reading up to five levels below the EWTC_CATES
    ''' root; deeper elements are not loaded. Each node's Name is the slash-joined path of element
    ''' names, and that path is the key used to find the parent at the next level.
    ''' </summary>
    Sub LoadCategories(ByRef tv As TreeView)
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        tv.Nodes.Clear()
        Dim n As TreeNode
        Dim x As New Xml.XmlDocument
        ' With no resolver, external DTDs and entities named in the file are not fetched.
        x.XmlResolver = Nothing
        x.Load(Declarer.catesFile)
        For Each xe As Xml.XmlNode In x("EWTC_CATES").ChildNodes
            ' Every element needs text, icon and tooltip attributes; icon serves as both the
            ' normal and the selected image index.
            n = New TreeNode(xe.Attributes("text").Value, xe.Attributes("icon").Value, xe.Attributes("icon").Value)
            n.ToolTipText = xe.Attributes("tooltip").Value
            tv.Nodes.Add(n)
            ' The Name is set right after Add, and the child loop's key lookups depend on it.
            n.Name = xe.Name
            For Each xe2 As Xml.XmlNode In xe.ChildNodes
                n = New TreeNode(xe2.Attributes("text").Value, xe2.Attributes("icon").Value, xe2.Attributes("icon").Value)
                n.ToolTipText = xe2.Attributes("tooltip").Value
                tv.Nodes(xe.Name).Nodes.Add(n)
                n.Name = n.Parent.Name & "/" & xe2.Name
                For Each xe3 As Xml.XmlNode In xe2.ChildNodes
                    n = New TreeNode(xe3.Attributes("text").Value, xe3.Attributes("icon").Value, xe3.Attributes("icon").Value)
                    n.ToolTipText = xe3.Attributes("tooltip").Value
                    tv.Nodes(xe.Name).Nodes(xe.Name & "/" & xe2.Name).Nodes.Add(n)
                    n.Name = n.Parent.Name & "/" & xe3.Name
                    For Each xe4 As Xml.XmlNode In xe3.ChildNodes
                        n = New TreeNode(xe4.Attributes("text").Value, xe4.Attributes("icon").Value, xe4.Attributes("icon").Value)
                        n.ToolTipText = xe4.Attributes("tooltip").Value
                        tv.Nodes(xe.Name).Nodes(xe.Name & "/" & xe2.Name).Nodes(xe.Name & "/" & xe2.Name & "/" & xe3.Name).Nodes.Add(n)
                        n.Name = n.Parent.Name & "/" & xe4.Name
                        For Each xe5 As Xml.XmlNode In xe4.ChildNodes
                            n = New TreeNode(xe5.Attributes("text").Value, xe5.Attributes("icon").Value, xe5.Attributes("icon").Value)
                            n.ToolTipText = xe5.Attributes("tooltip").Value
                            tv.Nodes(xe.Name).Nodes(xe.Name & "/" & xe2.Name).Nodes(xe.Name & "/" & xe2.Name & "/" & xe3.Name).Nodes(xe.Name & "/" & xe2.Name & "/" & xe3.Name & "/" & xe4.Name).Nodes.Add(n)
                            n.Name = n.Parent.Name & "/" & xe5.Name
                        Next
                    Next
                Next
            Next

        Next
        tv.ExpandAll()
        ' Selects the first top-level node and gives the tree focus.
        tv.SelectedNode = tv.Nodes(0)
        tv.Select()
    End Sub

    ''' <summary>
    ''' Shows a centred busy label over a disabled form; call AfterPrompt when the work ends.
    ''' Refresh repaints at once rather than waiting for the message loop.
    ''' </summary>
    Sub WaitPrompt(ByVal prompt As String, ByRef f As Form, ByRef l As Label)
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        Cursor.Current = Cursors.WaitCursor
        f.Enabled = False
        l.Visible = True
        l.Text = prompt
        ' Centring uses the label's current size. A 400x300 client area with a 200x20 label places
        ' the label at 100,140.
        l.Location = New Point(CInt((f.ClientSize.Width - l.Width) / 2), CInt((f.ClientSize.Height - l.Height) / 2))
        l.BringToFront()
        f.Refresh()
    End Sub

    ''' <summary>
    ''' Undoes WaitPrompt: restores the cursor, hides the label and re-enables the form.
    ''' </summary>
    Sub AfterPrompt(ByRef f As Form, ByRef l As Label)
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        Cursor.Current = Cursors.Default
        l.Visible = False
        f.Enabled = True
    End Sub

    ''' <summary>
    ''' Resets every setting listed here to a built-in default and saves. Column order follows the
    ''' sub-item indices SetCounter writes, from work at 0 to seconds at 11.
    ''' </summary>
    Sub InitSettings()
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        With My.Settings
            .wait = -8275195
            .started = -16777216
            .paused = -16472592
            .finished = -830939

            .font_name = "Segoe UI"
            .font_size = 10

            .refresh = 1
            .years = 3
            .months = 2
            .weeks = 1
            .days = 1
            .hours = 1
            .minutes = 1

            .order_work = 0
            .order_cate = 1
            .order_status = 2
            .order_began = 3
            .order_finished = 4
            .order_years = 5
            .order_months = 6
            .order_weeks = 7
            .order_days = 8
            .order_hours = 9
            .order_minutes = 10
            .order_seconds = 11

            ' Default widths are read from each column header's Tag, so those tags must hold the
            ' widths before this runs.
            .width_work = Main.tlv.Columns("chWork").Tag
            .width_cate = Main.tlv.Columns("chCate").Tag
            .width_status = Main.tlv.Columns("chStatus").Tag
            .width_began = Main.tlv.Columns("chBegan").Tag
            .width_finished = Main.tlv.Columns("chFinished").Tag
            .width_years = Main.tlv.Columns("chYears").Tag
            .width_months = Main.tlv.Columns("chMonths").Tag
            .width_weeks = Main.tlv.Columns("chWeeks").Tag
            .width_days = Main.tlv.Columns("chDays").Tag
            .width_hours = Main.tlv.Columns("chHours").Tag
            .width_minutes = Main.tlv.Columns("chMinutes").Tag
            .width_seconds = Main.tlv.Columns("chSeconds").Tag

            .width_s_item = Main.tlvS.Columns("chItem").Tag
            .width_s_years = Main.tlvS.Columns("chSYears").Tag
            .width_s_months = Main.tlvS.Columns("chSMonths").Tag
            .width_s_weeks = Main.tlvS.Columns("chSWeeks").Tag
            .width_s_days = Main.tlvS.Columns("chSDays").Tag
            .width_s_hours = Main.tlvS.Columns("chSHours").Tag
            .width_s_minutes = Main.tlvS.Columns("chSMinutes").Tag
            .width_s_seconds = Main.tlvS.Columns("chSSeconds").Tag

            .splitter_distance = 200

            .Save()
        End With

    End Sub

    ''' <summary>
    ''' Hands a path or link to explorer. Double quotes inside it are removed so the argument can be
    ''' wrapped in a single pair of quotes on the command line.
    ''' </summary>
    Sub OpenRes(ByVal uri As String)
        If Not Declarer.startPath Like "*Debug" Then
            On Error Resume Next
        End If
        Shell("explorer """ & Replace(uri, """", "") & """", AppWinStyle.NormalFocus)
    End Sub
End Module
