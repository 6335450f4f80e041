' Sets up the main window when it loads. It restores the font, column order and widths, the
' splitter position and the refresh interval from user settings, and builds the category tree with
' its icons. It then stacks the right-hand areas, sets a default date range and runs one refresh
' at once. AdjustAreasSize sizes the filter panel, the task list and the statistics list against
' each other. Selecting a category node reloads its tasks and then applies the current filter
' again. The control fields declared at the end are the ones these methods use.
Imports Microsoft.Win32

Imports TSSFL
Imports TSSFL.UIControl

Partial Public Class Main
    Inherits System.Windows.Forms.Form


    Private Sub Me_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Outside a path ending in "Debug", any error in a step is skipped and loading carries on,
        ' so a bad setting cannot stop the window from opening.
        If Not startPath Like "*Debug" Then On Error Resume Next '20211217

        LoadLangText()

        ' The image list is filled before the tree is built, so the nodes can take their icons
        ' from it.
        LoadImageListForCategories(ilTV)
        LoadCategories(tv)

        Dim ff As New FontFamily(My.Settings.font_name)

        ' The point size is converted to pixels at 96 DPI, so 9 pt becomes 9 / 72 * 96 = 12 px.
        ' Italic is used when the family has no Regular style.
        tlv.Font = New Font(ff, My.Settings.font_size / 72 * 96, IIf(ff.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic), GraphicsUnit.Pixel)
        tlvS.Font = tlv.Font '20211217
        ' This label shares the list's font, so AdjustAreasSize can use its height as one text
        ' line.
        lTestHeight.Font = tlv.Font '同上

        With My.Settings

            ' Setting one column's DisplayIndex shifts the other columns. A second pass lets every
            ' column settle at its stored position.
            For j As Integer = 1 To 2
                tlv.Columns("chWork").DisplayIndex = .order_work
                tlv.Columns("chCate").DisplayIndex = .order_cate
                tlv.Columns("chStatus").DisplayIndex = .order_status
                tlv.Columns("chBegan").DisplayIndex = .order_began
                tlv.Columns("chFinished").DisplayIndex = .order_finished
                tlv.Columns("chYears").DisplayIndex = .order_years
                tlv.Columns("chMonths").DisplayIndex = .order_months
                tlv.Columns("chWeeks").DisplayIndex = .order_weeks
                tlv.Columns("chDays").DisplayIndex = .order_days
                tlv.Columns("chHours").DisplayIndex = .order_hours
                tlv.Columns("chMinutes").DisplayIndex = .order_minutes
                tlv.Columns("chSeconds").DisplayIndex = .order_seconds
            Next

            tlv.Columns("chWork").Width = .width_work
            tlv.Columns("chCate").Width = .width_cate
            tlv.Columns("chStatus").Width = .width_status
            tlv.Columns("chBegan").Width = .width_began
            tlv.Columns("chFinished").Width = .width_finished
            tlv.Columns("chYears").Width = .width_years
            tlv.Columns("chMonths").Width = .width_months
            tlv.Columns("chWeeks").Width = .width_weeks
            tlv.Columns("chDays").Width = .width_days
            tlv.Columns("chHours").Width = .width_hours
            tlv.Columns("chMinutes").Width = .width_minutes
            tlv.Columns("chSeconds").Width = .width_seconds

            tlvS.Columns("chItem").Width = .width_s_item
            tlvS.Columns("chSYears").Width = .width_s_years
            tlvS.Columns("chSMonths").Width = .width_s_months
            tlvS.Columns("chSWeeks").Width = .width_s_weeks
            tlvS.Columns("chSDays").Width = .width_s_days
            tlvS.Columns("chSHours").Width = .width_s_hours
            tlvS.Columns("chSMinutes").Width = .width_s_minutes
            tlvS.Columns("chSSeconds").Width = .width_s_seconds


            sc1.SplitterDistance = .splitter_distance
            ' The setting is in seconds and the timer takes milliseconds, so 5 becomes 5000.
            t.Interval = .refresh * 1000
        End With

        With tlv.Columns(3)
            ' The arrow marks column 3 as sorted descending, which matches the comparer set just
            ' below.
            .Text += " ▼"
        End With

        tlv.ListViewItemSorter = _
            New ListViewItemComparer(3, SortOrder.Descending)

        AdjustAreasSize()

        dtpFrom.Value = Now.AddDays(-1)
        dtpTo.Value = Now
        ' Calls the tick handler directly so the data shows now, without waiting a full timer
        ' interval.
        t_Tick(Me, New EventArgs)
    End Sub



    ''' <summary>
    ''' Lays out the right pane from top to bottom. The filter panel ends BS below the More button,
    ''' the task list fills the top panel under it, and the statistics list sits in the bottom
    ''' panel.
    ''' </summary>
    Public Sub AdjustAreasSize()
        If Not startPath Like "*Debug" Then On Error Resume Next '20211217

        pFilter.Width = scRight.Panel2.Width
        tlv.Width = pFilter.Width
        pStatistics.Width = pFilter.Width
        pFilter.Height = bMore.Top + bMore.Height + BS
        ' Starts the task list one pixel higher so its border overlaps the filter panel's border.
        tlv.Top = pFilter.Top + pFilter.Height - 1 '20211217

        ' Sets the height to 3.6 text lines measured on lTestHeight, so a 20 px label gives 72 px.
        tlvS.Height = lTestHeight.Height * 3.6 '20211217
        pStatistics.Height = tlvS.Top + tlvS.Height '20211217
        tlvS.Width = pStatistics.Width
        ' Moves the splitter so the bottom panel is exactly as tall as the statistics panel. This
        ' has to happen before the next line reads Panel1's height.
        scRight.SplitterDistance = scRight.Height - pStatistics.Height - scRight.SplitterWidth
        tlv.Height = scRight.Panel1.Height - tlv.Top
    End Sub


    Private Sub tv_AfterSelect(sender As System.Object, e As System.Windows.Forms.TreeViewEventArgs) Handles tv.AfterSelect
        If Not startPath Like "*Debug" Then On Error Resume Next '20211217

        ' The node's Name is the key for its tasks. The filter runs after loading because it works
        ' on the freshly loaded list.
        LoadTasks(e.Node.Name)
        Filter()
    End Sub


#Region "Work Item 選單的建立"

    Friend WithEvents ilTV As System.Windows.Forms.ImageList
    Friend WithEvents sc1 As System.Windows.Forms.SplitContainer


#End Region

#Region "Menu Strip"

    Friend WithEvents tsmiRecommend As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCheckVersion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiHFB As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHTwitter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lProgress As System.Windows.Forms.Label
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiSCopy2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmiSCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsddbTools As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiBR As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiOpt As System.Windows.Forms.ToolStripMenuItem

#End Region
    ''' <summary>
    ''' This label is used only as a ruler for the height of one line of text in the list font.
    ''' </summary>
    Friend WithEvents lTestHeight As System.Windows.Forms.Label
    Friend WithEvents pFilter As System.Windows.Forms.Panel
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lFilter As System.Windows.Forms.Label
    Friend WithEvents bGo As System.Windows.Forms.Button
    Friend WithEvents rbCustom As System.Windows.Forms.RadioButton
    Friend WithEvents lSub As System.Windows.Forms.Label
    Friend WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Friend WithEvents rbWeek As System.Windows.Forms.RadioButton
    Friend WithEvents rbYesAndToday As System.Windows.Forms.RadioButton
    Friend WithEvents cbFinished As System.Windows.Forms.CheckBox
    Friend WithEvents cbPaused As System.Windows.Forms.CheckBox
    Friend WithEvents cbStarted As System.Windows.Forms.CheckBox
    Friend WithEvents tbName As System.Windows.Forms.TextBox
    Friend WithEvents bMore As System.Windows.Forms.Button
    Friend WithEvents lStart As System.Windows.Forms.Label
    Friend WithEvents lTask As System.Windows.Forms.Label
    Friend WithEvents lStatus As System.Windows.Forms.Label
    Friend WithEvents cbWait As System.Windows.Forms.CheckBox
    Friend WithEvents tsmiAllFree As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents tsbDonate As System.Windows.Forms.ToolStripButton
End Class
