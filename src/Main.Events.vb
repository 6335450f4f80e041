' Handles the main form's menu, layout and filter events: it switches the interface language,
' opens help and web resources, saves list column layout on close, expands or collapses the filter
' panel, and filters the task list. The task list tlv keeps each item's status as translated text
' in sub-item 2, so both the language switch and FilterTasks compare against LangText results. The
' _loading flag is raised while InitializeComponent runs so filter handlers do nothing during
' construction. Most handlers turn on On Error Resume Next unless startPath ends in "Debug", so
' outside a debug build a failing statement is skipped and the handler continues.
Imports System.Security.Cryptography
Imports System.Media
Imports Microsoft.Win32
Imports TSSFL
Imports ListView = System.Windows.Forms.ListView
Imports System.Runtime.InteropServices

Partial Public Class Main
    Inherits Form

#Region "Self events interpreter."

    Private Sub tsddbLang_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsddbLang.DropDownItemClicked
        ' Like "*Debug" matches only a startPath that ends in "Debug"; in any other folder, errors
        ' are skipped rather than raised.
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        tsddbLang.HideDropDown()
        ' Kept so the reload below runs only when the chosen item actually changes the language.
        Dim oldlang As String = My.Settings.lang
        Select Case e.ClickedItem.Text
            Case EN : My.Settings.lang = "en"
            Case NL : My.Settings.lang = "nl"
            Case DE : My.Settings.lang = "de"
            Case IT : My.Settings.lang = "it"
            Case SL : My.Settings.lang = "sl"
            Case PL : My.Settings.lang = "pl"
            Case TR : My.Settings.lang = "tr"
            Case PT_BR : My.Settings.lang = "pt_br"
            Case RU : My.Settings.lang = "ru"
            Case ES : My.Settings.lang = "es"
            Case SC : My.Settings.lang = "sc"
            Case TC : My.Settings.lang = "tc"
            ' The translate item opens a resource but leaves lang unchanged, so oldlang equals
            ' lang and no reload happens.
            Case LangText("translate") : OpenRes(My.Settings.u_translate)
        End Select
        My.Settings.Save()
        If oldlang <> My.Settings.lang Then
            ' The old status texts must be read before the new XML is loaded, because afterwards
            ' LangText returns the new language and the list's existing texts could no longer be
            ' recognised.
            Dim oldStarted As String = LangText("started2"), oldPaused As String = LangText("paused"),
                oldFinished As String = LangText("finished2"), oldWait As String = LangText("wait")

            ' Loads e.g. startPath\langs\de.xml and takes its LANG_TEXT element as the source for
            ' later LangText lookups.
            xd.Load($"{startPath}\langs\{My.Settings.lang}.xml")
            xeL = xd("LANG_TEXT")
            ReloadInterfacesWithLang()

            Dim newStarted As String = LangText("started2"), newPaused As String = LangText("paused"),
                newFinished As String = LangText("finished2"), newWait As String = LangText("wait")

            ' Rewrites only the four known status texts; any other text in sub-item 2 is left as
            ' it is.
            For Each ltmp As ListViewItem In tlv.Items
                Select Case ltmp.SubItems(2).Text
                    Case oldStarted : ltmp.SubItems(2).Text = newStarted
                    Case oldPaused : ltmp.SubItems(2).Text = newPaused
                    Case oldFinished : ltmp.SubItems(2).Text = newFinished
                    Case oldWait : ltmp.SubItems(2).Text = newWait
                End Select
            Next
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on the item's Name rather than its Text, so the choice does not depend on the
    ''' current language.
    ''' </summary>
    Private Sub tsddbHelp_DropDownItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsddbHelp.DropDownItemClicked
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        tsddbHelp.HideDropDown()
        Select Case e.ClickedItem.Name
            Case "tsmiHelp"
                ' Only de, fr, sc and tc have their own address; every other language falls back
                ' to the default setting.
                Select Case My.Settings.lang
                    Case "de" : OpenRes(My.Settings.u_help_de)
                    Case "fr" : OpenRes(My.Settings.u_help_fr)
                    Case "sc" : OpenRes(My.Settings.u_help_sc)
                    Case "tc" : OpenRes(My.Settings.u_help_tc)
                    Case Else : OpenRes(My.Settings.u_help)
                End Select
            Case "tsmiHVT"
                OpenRes(My.Settings.u_ytb)
            Case "tsmiSupport"
                Select Case My.Settings.lang
                    Case "de" : OpenRes(My.Settings.u_support_de)
                    Case "fr" : OpenRes(My.Settings.u_support_fr)
                    Case "sc" : OpenRes(My.Settings.u_support_sc)
                    Case "tc" : OpenRes(My.Settings.u_support_tc)
                    Case Else : OpenRes(My.Settings.u_support)
                End Select
            Case "tsmiODL"
                ' Opens the folder that contains the tasks file, not the file itself.
                OpenRes(New IO.FileInfo(tasksFile).DirectoryName)
            Case "tsmiHome"
                Select Case My.Settings.lang
                    Case "de" : OpenRes(My.Settings.u_home_de)
                    Case "fr" : OpenRes(My.Settings.u_home_fr)
                    Case "sc" : OpenRes(My.Settings.u_home_sc)
                    Case "tc" : OpenRes(My.Settings.u_home_tc)
                    Case Else : OpenRes(My.Settings.u_home)
                End Select
            Case "tsmiAllFree"
                Select Case My.Settings.lang
                    Case "de" : OpenRes(My.Settings.u_free_de)
                    Case "fr" : OpenRes(My.Settings.u_free_fr)
                    Case "sc" : OpenRes(My.Settings.u_free_sc)
                    Case "tc" : OpenRes(My.Settings.u_free_tc)
                    Case Else : OpenRes(My.Settings.u_free)
                End Select
            Case "tsmiCHome"
                Select Case My.Settings.lang
                    Case "de" : OpenRes(My.Settings.u_company_de)
                    Case "fr" : OpenRes(My.Settings.u_company_fr)
                    Case "sc" : OpenRes(My.Settings.u_company_sc)
                    Case "tc" : OpenRes(My.Settings.u_company_tc)
                    Case Else : OpenRes(My.Settings.u_company)
                End Select
            Case "tsmiHTrans" : OpenRes(My.Settings.u_translate)
            Case "tsmiCheckVersion"
                ' The wait prompt is shown before the check and removed after it, so it stays up
                ' for the whole call.
                WaitPrompt(LangText("checking_new"), Me, lProgress)
                CheckLatestVer(False)
                AfterPrompt(Me, lProgress)
            Case "tsmiRecommend"
                Select Case My.Settings.lang
                    Case "de" : OpenRes(My.Settings.u_recommend_de)
                    Case "fr" : OpenRes(My.Settings.u_recommend_fr)
                    Case "sc" : OpenRes(My.Settings.u_recommend_sc)
                    Case "tc" : OpenRes(My.Settings.u_recommend_tc)
                    Case Else : OpenRes(My.Settings.u_recommend)
                End Select
            Case "tsmiHFB" : OpenRes(My.Settings.u_facebook)
            Case "tsmiHTwitter" : OpenRes(My.Settings.u_twitter)
            Case "tsmiAbout" : About.ShowDialog()
        End Select
    End Sub

    ''' <summary>
    ''' F1 on the form opens the same language-specific help page as the help menu item.
    ''' </summary>
    Private Sub Me_HelpRequested(ByVal sender As Object, ByVal hlpevent As System.Windows.Forms.HelpEventArgs) Handles Me.HelpRequested
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        Select Case My.Settings.lang
            Case "de" : OpenRes(My.Settings.u_help_de)
            Case "fr" : OpenRes(My.Settings.u_help_fr)
            Case "sc" : OpenRes(My.Settings.u_help_sc)
            Case "tc" : OpenRes(My.Settings.u_help_tc)
            Case Else : OpenRes(My.Settings.u_help)
        End Select
    End Sub

    Private Sub Me_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Column layout is saved when the form closes, so the next start can restore order and
        ' widths.
        SaveOrderSize()
    End Sub

    ''' <summary>
    ''' Stores each tlv column's DisplayIndex (its position after user reordering) and width, the
    ''' tlvS column widths and the splitter position into settings, looking each column up by its
    ''' key name.
    ''' </summary>
    Private Sub SaveOrderSize()
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        With My.Settings
            'Order
            .order_work = tlv.Columns.Item("chWork").DisplayIndex
            .order_cate = tlv.Columns.Item("chCate").DisplayIndex
            .order_status = tlv.Columns.Item("chStatus").DisplayIndex
            .order_began = tlv.Columns.Item("chBegan").DisplayIndex
            .order_finished = tlv.Columns.Item("chFinished").DisplayIndex
            .order_years = tlv.Columns.Item("chYears").DisplayIndex
            .order_months = tlv.Columns.Item("chMonths").DisplayIndex
            .order_weeks = tlv.Columns.Item("chWeeks").DisplayIndex
            .order_days = tlv.Columns.Item("chDays").DisplayIndex
            .order_hours = tlv.Columns.Item("chHours").DisplayIndex
            .order_minutes = tlv.Columns.Item("chMinutes").DisplayIndex
            .order_seconds = tlv.Columns.Item("chSeconds").DisplayIndex
            'Size
            .width_work = tlv.Columns.Item("chWork").Width
            .width_cate = tlv.Columns.Item("chCate").Width
            .width_status = tlv.Columns.Item("chStatus").Width
            .width_began = tlv.Columns.Item("chBegan").Width
            .width_finished = tlv.Columns.Item("chFinished").Width
            .width_years = tlv.Columns.Item("chYears").Width
            .width_months = tlv.Columns.Item("chMonths").Width
            .width_weeks = tlv.Columns.Item("chWeeks").Width
            .width_days = tlv.Columns.Item("chDays").Width
            .width_hours = tlv.Columns.Item("chHours").Width
            .width_minutes = tlv.Columns.Item("chMinutes").Width
            .width_seconds = tlv.Columns.Item("chSeconds").Width
            .width_s_item = tlvS.Columns.Item("chItem").Width
            .width_s_years = tlvS.Columns.Item("chSYears").Width
            .width_s_months = tlvS.Columns.Item("chSMonths").Width
            .width_s_weeks = tlvS.Columns.Item("chSWeeks").Width
            .width_s_days = tlvS.Columns.Item("chSDays").Width
            .width_s_hours = tlvS.Columns.Item("chSHours").Width
            .width_s_minutes = tlvS.Columns.Item("chSMinutes").Width
            .width_s_seconds = tlvS.Columns.Item("chSSeconds").Width

            .splitter_distance = sc1.SplitterDistance
            .Save()
        End With
        My.Settings.Save()
    End Sub

    Private Sub bMore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bMore.Click
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' The panel's state is read from the button's own text, so it relies on the text being set
        ' from LangText("more1") or LangText("less") in the current language.
        If bMore.Text = LangText("more1") Then
            ' Expanded height reaches the bottom of bGo plus the BS margin; collapsed height stops
            ' under bMore.
            pFilter.Height = bGo.Top + bGo.Height + BS
            bMore.Text = LangText("less")
        Else
            pFilter.Height = bMore.Top + bMore.Height + BS
            bMore.Text = LangText("more1")
        End If
        ' The list is placed one pixel up so it overlaps the panel's bottom edge, and it fills the
        ' rest of Panel1.
        tlv.Top = pFilter.Top + pFilter.Height - 1
        tlv.Height = scRight.Panel1.Height - tlv.Top
    End Sub

    Private Sub bGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bGo.Click
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Rejects a range whose start is after its end before anything changes; equal values are
        ' allowed.
        If dtpFrom.Value > dtpTo.Value Then
            MsgBox(LangText("invalid_date1"), MsgBoxStyle.Information)
            Return
        End If
        ' bMore_Click toggles the panel, so when the panel is expanded, showing "less", this
        ' collapses it before filtering.
        bMore_Click(sender, e)
        Filter()
    End Sub

    ''' <summary>
    ''' Fires for both checking and unchecking either button; when neither is checked, the manual
    ''' date range becomes active and gets focus.
    ''' </summary>
    Private Sub rbBegan_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbWeek.CheckedChanged, _
        rbYesAndToday.CheckedChanged
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Skips filtering while InitializeComponent sets initial values.
        If _loading Then Return
        If rbWeek.Checked OrElse rbYesAndToday.Checked Then
            Filter()
            dtpFrom.Enabled = False
            dtpTo.Enabled = False
        Else
            dtpFrom.Enabled = True
            dtpTo.Enabled = True
            dtpFrom.Select()
        End If
    End Sub

    Private Sub Status_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPaused.CheckedChanged, _
       cbFinished.CheckedChanged, cbStarted.CheckedChanged, cbWait.CheckedChanged
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        If _loading Then Return
        Filter()
    End Sub

    Private _lastPos As Point = New Point(-1, -1)
    ''' <summary>
    ''' True only during construction; CheckedChanged handlers check it so designer-set values do
    ''' not trigger Filter.
    ''' </summary>
    Private _loading As Boolean

#End Region

#Region "Form."

    Public Sub New()
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Must be raised before InitializeComponent and cleared after, since that call can raise
        ' the CheckedChanged events.
        _loading = True
        InitializeComponent()
        _loading = False
    End Sub

    Private Sub tbName_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles tbName.GotFocus
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Selecting all text on focus lets a typed name replace the old one.
        tbName.SelectAll()
    End Sub

    Private Sub sc1_SplitterMoved(ByVal sender As Object, ByVal e As System.Windows.Forms.SplitterEventArgs) Handles sc1.SplitterMoved
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        ' Resizes the areas after the splitter moves; the splitter position itself is stored only
        ' on close.
        AdjustAreasSize()
    End Sub

    Private Sub Me_SizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.SizeChanged
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        AdjustAreasSize()
    End Sub

    Private Sub Me_KeyUp(sender As Object, e As KeyEventArgs) Handles Me.KeyUp
        If Not startPath Like "*Debug" Then
            On Error Resume Next
        End If
        Select Case e.KeyCode
            Case Keys.Delete
                ' Delete removes the selected task by sending the delete menu item through the
                ' dropdown handler as if it were clicked, except while typing in the name box,
                ' where Delete must edit text.
                If Not tbName.Focused Then
                    TSDDB_DropDownItemClicked(tlv, New ToolStripItemClickedEventArgs(tsmiDelTask))
                End If
        End Select
    End Sub

#End Region

#Region "Filter."

    ''' <summary>
    ''' Reloads the full task list for the selected tree node, then removes each item that fails the
    ''' date, status or name test, so every call starts from the complete list.
    ''' </summary>
    Private Sub FilterTasks(ByVal began As Date, ByVal ended As Date, Optional ByVal status As String = "", Optional name As String = "")
        LoadTasks(tv.SelectedNode.Name)
        With tlv
            ' Iterates over a copied array because removing items from Items while enumerating it
            ' directly would fail.
            For Each lvi As ListViewItem In .Items.Cast(Of ListViewItem).ToArray()
                ' The began tag holds "-" for a task not yet begun, and such a task passes the
                ' date test. Otherwise it is a fixed-layout text with year at characters 0 to 3
                ' and month, day, hour, minute and second in two-character fields starting at 5,
                ' 8, 11, 14 and 17.
                Dim strDateBegan As String = lvi.SubItems(3).Tag.ToString
                If strDateBegan <> "-" Then
                    Dim lvtagB As Date = New Date(strDateBegan.Substring(0, 4), strDateBegan.Substring(5, 2), strDateBegan.Substring(8, 2), strDateBegan.Substring(11, 2), strDateBegan.Substring(14, 2), strDateBegan.Substring(17, 2))
                    ' Both bounds are inclusive: a start exactly equal to began or ended is kept.
                    If lvtagB < began OrElse lvtagB > ended Then
                        lvi.Remove()
                        Continue For
                    End If
                End If
                ' status is a set of letters, W, P, F and S, one for each status to keep; e.g.
                ' "PF" keeps paused and finished items and removes waiting and started ones. An
                ' item whose text matches none of the four is kept, and an empty status keeps
                ' every item.
                If status.Length > 0 Then
                    ' Status is matched by translated text, so the list and LangText must use the same
                    ' language.
                    Select Case lvi.SubItems(2).Text
                        Case LangText("wait")
                            If Not status.Contains("W") Then
                                lvi.Remove()
                                Continue For
                            End If
                        Case LangText("paused")
                            If Not status.Contains("P") Then
                                lvi.Remove()
                                Continue For
                            End If
                        Case LangText("finished2")
                            If Not status.Contains("F") Then
                                lvi.Remove()
                                Continue For
                            End If
                        Case LangText("started2")
                            If Not status.Contains("S") Then
                                lvi.Remove()
                                Continue For
                            End If
                    End Select
                End If
                If name.Length > 0 Then
                    ' The name test is a case-insensitive substring test; *, ?, # and [ are
                    ' matched as typed.
                    If Not lvi.Text.ToLower.Contains(name.ToLower) Then
                        lvi.Remove()
                        Continue For
                    End If
                End If
            Next
        End With
    End Sub

#End Region


End Class
