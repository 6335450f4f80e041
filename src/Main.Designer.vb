Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim lvi_11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Sum", "0", "0", "0", "0", "0", "0", "0"}, -1, System.Drawing.Color.Blue, System.Drawing.Color.Empty, Nothing)
        Dim lvi_12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"Average", "0", "0", "0", "0", "0", "0", "0"}, -1, System.Drawing.Color.Green, System.Drawing.Color.Empty, Nothing)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.ilTV = New System.Windows.Forms.ImageList(Me.components)
        Me.ts = New System.Windows.Forms.ToolStrip()
        Me.tsddbCategories = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiAddCate = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEditCate = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDelCate = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsddbTasks = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiAddTask = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEditTask = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDelTask = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiPause = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiContinue = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiStop = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiTCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsddbTools = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiBR = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOpt = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsddbLang = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsddbHelp = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHVT = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSupport = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiODL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiHome = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAllFree = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCHome = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiHTrans = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiRecommend = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCheckVersion = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiHFB = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHTwitter = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbDonate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.tsc = New System.Windows.Forms.ToolStripContainer()
        Me.sc1 = New System.Windows.Forms.SplitContainer()
        Me.tv = New System.Windows.Forms.TreeView()
        Me.cmsTV = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAddCate2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEditCate2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDelCate2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.scRight = New System.Windows.Forms.SplitContainer()
        Me.pFilter = New System.Windows.Forms.Panel()
        Me.cbWait = New System.Windows.Forms.CheckBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lFilter = New System.Windows.Forms.Label()
        Me.bGo = New System.Windows.Forms.Button()
        Me.rbCustom = New System.Windows.Forms.RadioButton()
        Me.lSub = New System.Windows.Forms.Label()
        Me.dtpTo = New System.Windows.Forms.DateTimePicker()
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker()
        Me.rbWeek = New System.Windows.Forms.RadioButton()
        Me.rbYesAndToday = New System.Windows.Forms.RadioButton()
        Me.cbFinished = New System.Windows.Forms.CheckBox()
        Me.cbPaused = New System.Windows.Forms.CheckBox()
        Me.cbStarted = New System.Windows.Forms.CheckBox()
        Me.tbName = New System.Windows.Forms.TextBox()
        Me.bMore = New System.Windows.Forms.Button()
        Me.lStart = New System.Windows.Forms.Label()
        Me.lTask = New System.Windows.Forms.Label()
        Me.lStatus = New System.Windows.Forms.Label()
        Me.tlv = New TSSFL.UIControl.TListView()
        Me.chWork = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chCate = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chStatus = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chBegan = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chFinished = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chYears = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chMonths = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chWeeks = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chDays = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chHours = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chMinutes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSeconds = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmsTLV = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAddTask2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEditTask2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDelTask2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiPause2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiContinue2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiStop2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmiTCopy2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pStatistics = New System.Windows.Forms.Panel()
        Me.lTestHeight = New System.Windows.Forms.Label()
        Me.tlvS = New TSSFL.UIControl.TListView()
        Me.chItem = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSYears = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSMonths = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSWeeks = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSDays = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSHours = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSMinutes = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.chSSeconds = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmsS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiSCopy2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.lStatistics = New System.Windows.Forms.Label()
        Me.t = New System.Windows.Forms.Timer(Me.components)
        Me.lProgress = New System.Windows.Forms.Label()
        Me.ts.SuspendLayout()
        Me.tsc.ContentPanel.SuspendLayout()
        Me.tsc.TopToolStripPanel.SuspendLayout()
        Me.tsc.SuspendLayout()
        Me.sc1.Panel1.SuspendLayout()
        Me.sc1.Panel2.SuspendLayout()
        Me.sc1.SuspendLayout()
        Me.cmsTV.SuspendLayout()
        Me.scRight.Panel1.SuspendLayout()
        Me.scRight.Panel2.SuspendLayout()
        Me.scRight.SuspendLayout()
        Me.pFilter.SuspendLayout()
        Me.cmsTLV.SuspendLayout()
        Me.pStatistics.SuspendLayout()
        Me.cmsS.SuspendLayout()
        Me.SuspendLayout()
        '
        'ilTV
        '
        Me.ilTV.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilTV.ImageSize = New System.Drawing.Size(32, 32)
        Me.ilTV.TransparentColor = System.Drawing.Color.Transparent
        '
        'ts
        '
        Me.ts.Dock = System.Windows.Forms.DockStyle.None
        Me.ts.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.ts.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsddbCategories, Me.tsddbTasks, Me.tsddbTools, Me.tsddbLang, Me.tsddbHelp, Me.tsbDonate})
        Me.ts.Location = New System.Drawing.Point(3, 0)
        Me.ts.Name = "ts"
        Me.ts.Size = New System.Drawing.Size(714, 55)
        Me.ts.TabIndex = 0
        '
        'tsddbCategories
        '
        Me.tsddbCategories.AccessibleDescription = "cates"
        Me.tsddbCategories.AccessibleName = "cates_tip2"
        Me.tsddbCategories.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAddCate, Me.tsmiEditCate, Me.tsmiDelCate})
        Me.tsddbCategories.Image = Global.My.Resources.Resources.categories48
        Me.tsddbCategories.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsddbCategories.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddbCategories.Name = "tsddbCategories"
        Me.tsddbCategories.Size = New System.Drawing.Size(124, 52)
        Me.tsddbCategories.Text = "Categories"
        '
        'tsmiAddCate
        '
        Me.tsmiAddCate.AccessibleDescription = "add2"
        Me.tsmiAddCate.Image = Global.My.Resources.Resources.add_cate32
        Me.tsmiAddCate.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiAddCate.Name = "tsmiAddCate"
        Me.tsmiAddCate.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.tsmiAddCate.Size = New System.Drawing.Size(174, 38)
        Me.tsmiAddCate.Text = "Add..."
        '
        'tsmiEditCate
        '
        Me.tsmiEditCate.AccessibleDescription = "edit2"
        Me.tsmiEditCate.Image = Global.My.Resources.Resources.edit_cate32
        Me.tsmiEditCate.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiEditCate.Name = "tsmiEditCate"
        Me.tsmiEditCate.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.E), System.Windows.Forms.Keys)
        Me.tsmiEditCate.Size = New System.Drawing.Size(174, 38)
        Me.tsmiEditCate.Text = "Edit..."
        '
        'tsmiDelCate
        '
        Me.tsmiDelCate.AccessibleDescription = "del"
        Me.tsmiDelCate.Image = Global.My.Resources.Resources.del_cate32
        Me.tsmiDelCate.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiDelCate.Name = "tsmiDelCate"
        Me.tsmiDelCate.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Delete), System.Windows.Forms.Keys)
        Me.tsmiDelCate.Size = New System.Drawing.Size(174, 38)
        Me.tsmiDelCate.Text = "Delete"
        '
        'tsddbTasks
        '
        Me.tsddbTasks.AccessibleDescription = "tasks2"
        Me.tsddbTasks.AccessibleName = "tasks_tip"
        Me.tsddbTasks.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAddTask, Me.tsmiEditTask, Me.tsmiDelTask, Me.ToolStripSeparator2, Me.tsmiPause, Me.tsmiContinue, Me.tsmiStop, Me.ToolStripSeparator7, Me.tsmiTCopy, Me.tsmiSCopy})
        Me.tsddbTasks.Image = Global.My.Resources.Resources.tasks48
        Me.tsddbTasks.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsddbTasks.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddbTasks.Name = "tsddbTasks"
        Me.tsddbTasks.Size = New System.Drawing.Size(97, 52)
        Me.tsddbTasks.Text = "Tasks"
        '
        'tsmiAddTask
        '
        Me.tsmiAddTask.AccessibleDescription = "add2"
        Me.tsmiAddTask.Image = Global.My.Resources.Resources.add_task32
        Me.tsmiAddTask.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiAddTask.Name = "tsmiAddTask"
        Me.tsmiAddTask.ShortcutKeyDisplayString = "Ctrl+N"
        Me.tsmiAddTask.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.tsmiAddTask.Size = New System.Drawing.Size(231, 38)
        Me.tsmiAddTask.Text = "Add..."
        '
        'tsmiEditTask
        '
        Me.tsmiEditTask.AccessibleDescription = "edit2"
        Me.tsmiEditTask.AccessibleName = "dclick"
        Me.tsmiEditTask.Image = Global.My.Resources.Resources.edit_task32
        Me.tsmiEditTask.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiEditTask.Name = "tsmiEditTask"
        Me.tsmiEditTask.ShortcutKeyDisplayString = "Double-click"
        Me.tsmiEditTask.Size = New System.Drawing.Size(231, 38)
        Me.tsmiEditTask.Text = "Edit..."
        '
        'tsmiDelTask
        '
        Me.tsmiDelTask.AccessibleDescription = "del"
        Me.tsmiDelTask.Image = Global.My.Resources.Resources.del_task32
        Me.tsmiDelTask.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiDelTask.Name = "tsmiDelTask"
        Me.tsmiDelTask.ShortcutKeyDisplayString = "Del"
        Me.tsmiDelTask.Size = New System.Drawing.Size(231, 38)
        Me.tsmiDelTask.Text = "Delete"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(228, 6)
        '
        'tsmiPause
        '
        Me.tsmiPause.AccessibleDescription = "pause"
        Me.tsmiPause.Image = Global.My.Resources.Resources.pause32
        Me.tsmiPause.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiPause.Name = "tsmiPause"
        Me.tsmiPause.ShortcutKeyDisplayString = ""
        Me.tsmiPause.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.tsmiPause.Size = New System.Drawing.Size(231, 38)
        Me.tsmiPause.Text = "Pause"
        '
        'tsmiContinue
        '
        Me.tsmiContinue.AccessibleDescription = "cont_start"
        Me.tsmiContinue.Image = Global.My.Resources.Resources.continue32
        Me.tsmiContinue.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiContinue.Name = "tsmiContinue"
        Me.tsmiContinue.ShortcutKeyDisplayString = ""
        Me.tsmiContinue.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.tsmiContinue.Size = New System.Drawing.Size(231, 38)
        Me.tsmiContinue.Text = "Continue/Start"
        '
        'tsmiStop
        '
        Me.tsmiStop.AccessibleDescription = "stop"
        Me.tsmiStop.Image = Global.My.Resources.Resources.stop32
        Me.tsmiStop.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiStop.Name = "tsmiStop"
        Me.tsmiStop.ShortcutKeyDisplayString = ""
        Me.tsmiStop.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.tsmiStop.Size = New System.Drawing.Size(231, 38)
        Me.tsmiStop.Text = "Stop"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(228, 6)
        '
        'tsmiTCopy
        '
        Me.tsmiTCopy.AccessibleDescription = "copy_tasks"
        Me.tsmiTCopy.Image = Global.My.Resources.Resources.copy32
        Me.tsmiTCopy.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiTCopy.Name = "tsmiTCopy"
        Me.tsmiTCopy.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.tsmiTCopy.Size = New System.Drawing.Size(231, 38)
        Me.tsmiTCopy.Text = "Copy tasks"
        '
        'tsmiSCopy
        '
        Me.tsmiSCopy.AccessibleDescription = "copy_s"
        Me.tsmiSCopy.Image = Global.My.Resources.Resources.copy32
        Me.tsmiSCopy.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiSCopy.Name = "tsmiSCopy"
        Me.tsmiSCopy.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
            Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.tsmiSCopy.Size = New System.Drawing.Size(231, 38)
        Me.tsmiSCopy.Text = "Copy statistics"
        '
        'tsddbTools
        '
        Me.tsddbTools.AccessibleDescription = "tools"
        Me.tsddbTools.AccessibleName = "tools_t"
        Me.tsddbTools.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiBR, Me.tsmiOpt})
        Me.tsddbTools.Image = Global.My.Resources.Resources.tools48
        Me.tsddbTools.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsddbTools.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddbTools.Name = "tsddbTools"
        Me.tsddbTools.Size = New System.Drawing.Size(97, 52)
        Me.tsddbTools.Text = "Tools"
        '
        'tsmiBR
        '
        Me.tsmiBR.AccessibleDescription = "back_restore"
        Me.tsmiBR.Image = Global.My.Resources.Resources.backup32
        Me.tsmiBR.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiBR.Name = "tsmiBR"
        Me.tsmiBR.ShortcutKeyDisplayString = ""
        Me.tsmiBR.Size = New System.Drawing.Size(199, 38)
        Me.tsmiBR.Text = "Back up/restore data"
        '
        'tsmiOpt
        '
        Me.tsmiOpt.AccessibleDescription = "options"
        Me.tsmiOpt.Image = Global.My.Resources.Resources.options32
        Me.tsmiOpt.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiOpt.Name = "tsmiOpt"
        Me.tsmiOpt.ShortcutKeyDisplayString = ""
        Me.tsmiOpt.Size = New System.Drawing.Size(199, 38)
        Me.tsmiOpt.Text = "Options"
        '
        'tsddbLang
        '
        Me.tsddbLang.AccessibleDescription = "lang_tip"
        Me.tsddbLang.AccessibleName = "set_lang"
        Me.tsddbLang.Image = Global.My.Resources.Resources.lang48
        Me.tsddbLang.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsddbLang.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddbLang.Name = "tsddbLang"
        Me.tsddbLang.Size = New System.Drawing.Size(120, 52)
        Me.tsddbLang.Text = "Language"
        '
        'tsddbHelp
        '
        Me.tsddbHelp.AccessibleDescription = "help_btn"
        Me.tsddbHelp.AccessibleName = "help"
        Me.tsddbHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiHelp, Me.tsmiHVT, Me.tsmiSupport, Me.tsmiODL, Me.ToolStripSeparator3, Me.tsmiHome, Me.tsmiAllFree, Me.tsmiCHome, Me.ToolStripSeparator6, Me.tsmiHTrans, Me.ToolStripSeparator9, Me.tsmiRecommend, Me.tsmiCheckVersion, Me.ToolStripSeparator4, Me.tsmiHFB, Me.tsmiHTwitter, Me.ToolStripSeparator5, Me.tsmiAbout})
        Me.tsddbHelp.Image = Global.My.Resources.Resources.help48
        Me.tsddbHelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsddbHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsddbHelp.Name = "tsddbHelp"
        Me.tsddbHelp.Size = New System.Drawing.Size(93, 52)
        Me.tsddbHelp.Text = "Help"
        Me.tsddbHelp.ToolTipText = "Help."
        '
        'tsmiHelp
        '
        Me.tsmiHelp.AccessibleDescription = "online_help"
        Me.tsmiHelp.Name = "tsmiHelp"
        Me.tsmiHelp.ShortcutKeyDisplayString = "F1"
        Me.tsmiHelp.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.tsmiHelp.Size = New System.Drawing.Size(328, 22)
        Me.tsmiHelp.Text = "Online Help"
        '
        'tsmiHVT
        '
        Me.tsmiHVT.AccessibleDescription = "video_t2"
        Me.tsmiHVT.Name = "tsmiHVT"
        Me.tsmiHVT.Size = New System.Drawing.Size(328, 22)
        Me.tsmiHVT.Text = "Video tutorial"
        '
        'tsmiSupport
        '
        Me.tsmiSupport.AccessibleDescription = "support"
        Me.tsmiSupport.Name = "tsmiSupport"
        Me.tsmiSupport.Size = New System.Drawing.Size(328, 22)
        Me.tsmiSupport.Text = "Request support"
        '
        'tsmiODL
        '
        Me.tsmiODL.AccessibleDescription = "data_folder"
        Me.tsmiODL.Name = "tsmiODL"
        Me.tsmiODL.Size = New System.Drawing.Size(328, 22)
        Me.tsmiODL.Text = "Open Database Location (for Technical Support)"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(325, 6)
        '
        'tsmiHome
        '
        Me.tsmiHome.AccessibleDescription = "prod_home"
        Me.tsmiHome.Name = "tsmiHome"
        Me.tsmiHome.Size = New System.Drawing.Size(328, 22)
        Me.tsmiHome.Text = "Product Homepage"
        '
        'tsmiAllFree
        '
        Me.tsmiAllFree.AccessibleDescription = "all_free"
        Me.tsmiAllFree.Name = "tsmiAllFree"
        Me.tsmiAllFree.Size = New System.Drawing.Size(328, 22)
        Me.tsmiAllFree.Text = "View all our freeware"
        '
        'tsmiCHome
        '
        Me.tsmiCHome.AccessibleDescription = "comp_home"
        Me.tsmiCHome.Name = "tsmiCHome"
        Me.tsmiCHome.Size = New System.Drawing.Size(328, 22)
        Me.tsmiCHome.Text = "Company Homepage"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(325, 6)
        '
        'tsmiHTrans
        '
        Me.tsmiHTrans.AccessibleDescription = "translate"
        Me.tsmiHTrans.Name = "tsmiHTrans"
        Me.tsmiHTrans.Size = New System.Drawing.Size(328, 22)
        Me.tsmiHTrans.Text = "Help us translate it"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(325, 6)
        '
        'tsmiRecommend
        '
        Me.tsmiRecommend.AccessibleDescription = "recommend_menu"
        Me.tsmiRecommend.Name = "tsmiRecommend"
        Me.tsmiRecommend.Size = New System.Drawing.Size(328, 22)
        Me.tsmiRecommend.Text = "Recommend to Friends"
        '
        'tsmiCheckVersion
        '
        Me.tsmiCheckVersion.AccessibleDescription = "check_new"
        Me.tsmiCheckVersion.Name = "tsmiCheckVersion"
        Me.tsmiCheckVersion.Size = New System.Drawing.Size(328, 22)
        Me.tsmiCheckVersion.Text = "Check Latest Version"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(325, 6)
        '
        'tsmiHFB
        '
        Me.tsmiHFB.AccessibleDescription = "facebook_menu"
        Me.tsmiHFB.Name = "tsmiHFB"
        Me.tsmiHFB.Size = New System.Drawing.Size(328, 22)
        Me.tsmiHFB.Text = "Find Us on Facebook"
        '
        'tsmiHTwitter
        '
        Me.tsmiHTwitter.AccessibleDescription = "twitter_menu"
        Me.tsmiHTwitter.Name = "tsmiHTwitter"
        Me.tsmiHTwitter.Size = New System.Drawing.Size(328, 22)
        Me.tsmiHTwitter.Text = "Find Us on Twitter"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(325, 6)
        '
        'tsmiAbout
        '
        Me.tsmiAbout.Name = "tsmiAbout"
        Me.tsmiAbout.Size = New System.Drawing.Size(328, 22)
        Me.tsmiAbout.Text = "About Easy Work Time Calculator"
        '
        'tsbDonate
        '
        Me.tsbDonate.AccessibleDescription = "donation"
        Me.tsbDonate.AccessibleName = "donate"
        Me.tsbDonate.Image = Global.My.Resources.Resources.donate48
        Me.tsbDonate.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDonate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDonate.Name = "tsbDonate"
        Me.tsbDonate.Size = New System.Drawing.Size(149, 52)
        Me.tsbDonate.Text = "Make a donation"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(207, 6)
        '
        'tsc
        '
        Me.tsc.ContentPanel.Controls.Add(Me.sc1)
        Me.tsc.ContentPanel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tsc.ContentPanel.Size = New System.Drawing.Size(1236, 544)
        Me.tsc.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tsc.Location = New System.Drawing.Point(0, 0)
        Me.tsc.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.tsc.Name = "tsc"
        Me.tsc.Size = New System.Drawing.Size(1236, 599)
        Me.tsc.TabIndex = 7
        Me.tsc.Text = "ToolStripContainer1"
        '
        'tsc.TopToolStripPanel
        '
        Me.tsc.TopToolStripPanel.Controls.Add(Me.ts)
        '
        'sc1
        '
        Me.sc1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.sc1.Location = New System.Drawing.Point(0, 0)
        Me.sc1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.sc1.Name = "sc1"
        '
        'sc1.Panel1
        '
        Me.sc1.Panel1.Controls.Add(Me.tv)
        '
        'sc1.Panel2
        '
        Me.sc1.Panel2.Controls.Add(Me.scRight)
        Me.sc1.Size = New System.Drawing.Size(1236, 544)
        Me.sc1.SplitterDistance = 236
        Me.sc1.TabIndex = 0
        Me.sc1.Text = "SplitContainer1"
        '
        'tv
        '
        Me.tv.AccessibleDescription = ""
        Me.tv.ContextMenuStrip = Me.cmsTV
        Me.tv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tv.HideSelection = False
        Me.tv.ImageIndex = 0
        Me.tv.ImageList = Me.ilTV
        Me.tv.Indent = 25
        Me.tv.Location = New System.Drawing.Point(0, 0)
        Me.tv.Name = "tv"
        Me.tv.SelectedImageIndex = 0
        Me.tv.ShowNodeToolTips = True
        Me.tv.Size = New System.Drawing.Size(236, 544)
        Me.tv.TabIndex = 4
        '
        'cmsTV
        '
        Me.cmsTV.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsTV.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAddCate2, Me.tsmiEditCate2, Me.tsmiDelCate2})
        Me.cmsTV.Name = "cmsTV"
        Me.cmsTV.Size = New System.Drawing.Size(175, 118)
        '
        'tsmiAddCate2
        '
        Me.tsmiAddCate2.AccessibleDescription = "add2"
        Me.tsmiAddCate2.Image = Global.My.Resources.Resources.add_cate32
        Me.tsmiAddCate2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiAddCate2.Name = "tsmiAddCate2"
        Me.tsmiAddCate2.ShortcutKeyDisplayString = "Ctrl+A"
        Me.tsmiAddCate2.Size = New System.Drawing.Size(174, 38)
        Me.tsmiAddCate2.Text = "Add..."
        '
        'tsmiEditCate2
        '
        Me.tsmiEditCate2.AccessibleDescription = "edit2"
        Me.tsmiEditCate2.Image = Global.My.Resources.Resources.edit_cate32
        Me.tsmiEditCate2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiEditCate2.Name = "tsmiEditCate2"
        Me.tsmiEditCate2.ShortcutKeyDisplayString = "Ctrl+E"
        Me.tsmiEditCate2.Size = New System.Drawing.Size(174, 38)
        Me.tsmiEditCate2.Text = "Edit..."
        '
        'tsmiDelCate2
        '
        Me.tsmiDelCate2.AccessibleDescription = "del"
        Me.tsmiDelCate2.Image = Global.My.Resources.Resources.del_cate32
        Me.tsmiDelCate2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiDelCate2.Name = "tsmiDelCate2"
        Me.tsmiDelCate2.ShortcutKeyDisplayString = "Ctrl+Del"
        Me.tsmiDelCate2.Size = New System.Drawing.Size(174, 38)
        Me.tsmiDelCate2.Text = "Delete"
        '
        'scRight
        '
        Me.scRight.Dock = System.Windows.Forms.DockStyle.Fill
        Me.scRight.IsSplitterFixed = True
        Me.scRight.Location = New System.Drawing.Point(0, 0)
        Me.scRight.Name = "scRight"
        Me.scRight.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scRight.Panel1
        '
        Me.scRight.Panel1.Controls.Add(Me.pFilter)
        Me.scRight.Panel1.Controls.Add(Me.tlv)
        '
        'scRight.Panel2
        '
        Me.scRight.Panel2.Controls.Add(Me.pStatistics)
        Me.scRight.Size = New System.Drawing.Size(996, 544)
        Me.scRight.SplitterDistance = 429
        Me.scRight.TabIndex = 6008
        '
        'pFilter
        '
        Me.pFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pFilter.Controls.Add(Me.cbWait)
        Me.pFilter.Controls.Add(Me.Label5)
        Me.pFilter.Controls.Add(Me.lFilter)
        Me.pFilter.Controls.Add(Me.bGo)
        Me.pFilter.Controls.Add(Me.rbCustom)
        Me.pFilter.Controls.Add(Me.lSub)
        Me.pFilter.Controls.Add(Me.dtpTo)
        Me.pFilter.Controls.Add(Me.dtpFrom)
        Me.pFilter.Controls.Add(Me.rbWeek)
        Me.pFilter.Controls.Add(Me.rbYesAndToday)
        Me.pFilter.Controls.Add(Me.cbFinished)
        Me.pFilter.Controls.Add(Me.cbPaused)
        Me.pFilter.Controls.Add(Me.cbStarted)
        Me.pFilter.Controls.Add(Me.tbName)
        Me.pFilter.Controls.Add(Me.bMore)
        Me.pFilter.Controls.Add(Me.lStart)
        Me.pFilter.Controls.Add(Me.lTask)
        Me.pFilter.Controls.Add(Me.lStatus)
        Me.pFilter.Location = New System.Drawing.Point(0, 0)
        Me.pFilter.Name = "pFilter"
        Me.pFilter.Size = New System.Drawing.Size(963, 91)
        Me.pFilter.TabIndex = 1000
        '
        'cbWait
        '
        Me.cbWait.AccessibleDescription = "wait1"
        Me.cbWait.AutoSize = True
        Me.cbWait.Checked = True
        Me.cbWait.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbWait.Location = New System.Drawing.Point(125, 13)
        Me.cbWait.Name = "cbWait"
        Me.cbWait.Size = New System.Drawing.Size(50, 19)
        Me.cbWait.TabIndex = 103
        Me.cbWait.Text = "&Wait"
        Me.cbWait.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(-1, 45)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(2500, 1)
        Me.Label5.TabIndex = 111
        '
        'lFilter
        '
        Me.lFilter.AccessibleDescription = "quick_filter"
        Me.lFilter.AutoSize = True
        Me.lFilter.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Pixel)
        Me.lFilter.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lFilter.Location = New System.Drawing.Point(9, 15)
        Me.lFilter.Name = "lFilter"
        Me.lFilter.Size = New System.Drawing.Size(71, 15)
        Me.lFilter.TabIndex = 101
        Me.lFilter.Text = "Quick Filter"
        '
        'bGo
        '
        Me.bGo.AccessibleDescription = "go"
        Me.bGo.AutoSize = True
        Me.bGo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bGo.Location = New System.Drawing.Point(810, 55)
        Me.bGo.Name = "bGo"
        Me.bGo.Size = New System.Drawing.Size(60, 27)
        Me.bGo.TabIndex = 119
        Me.bGo.Text = "&Go ->"
        Me.bGo.UseVisualStyleBackColor = True
        '
        'rbCustom
        '
        Me.rbCustom.AccessibleDescription = "cust_s_time"
        Me.rbCustom.AutoSize = True
        Me.rbCustom.Location = New System.Drawing.Point(183, 59)
        Me.rbCustom.Name = "rbCustom"
        Me.rbCustom.Size = New System.Drawing.Size(124, 19)
        Me.rbCustom.TabIndex = 115
        Me.rbCustom.Text = "Custom Sta&rt Time"
        Me.rbCustom.UseVisualStyleBackColor = True
        '
        'lSub
        '
        Me.lSub.AutoSize = True
        Me.lSub.Location = New System.Drawing.Point(546, 61)
        Me.lSub.Name = "lSub"
        Me.lSub.Size = New System.Drawing.Size(12, 15)
        Me.lSub.TabIndex = 117
        Me.lSub.Text = "-"
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = ""
        Me.dtpTo.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpTo.Enabled = False
        Me.dtpTo.Location = New System.Drawing.Point(559, 57)
        Me.dtpTo.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(216, 23)
        Me.dtpTo.TabIndex = 118
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = ""
        Me.dtpFrom.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpFrom.Enabled = False
        Me.dtpFrom.Location = New System.Drawing.Point(306, 57)
        Me.dtpFrom.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(216, 23)
        Me.dtpFrom.TabIndex = 116
        '
        'rbWeek
        '
        Me.rbWeek.AccessibleDescription = "last_week"
        Me.rbWeek.AutoSize = True
        Me.rbWeek.Location = New System.Drawing.Point(667, 13)
        Me.rbWeek.Name = "rbWeek"
        Me.rbWeek.Size = New System.Drawing.Size(78, 19)
        Me.rbWeek.TabIndex = 109
        Me.rbWeek.Text = "&Last Week"
        Me.rbWeek.UseVisualStyleBackColor = True
        '
        'rbYesAndToday
        '
        Me.rbYesAndToday.AccessibleDescription = "yes_today"
        Me.rbYesAndToday.AutoSize = True
        Me.rbYesAndToday.Checked = True
        Me.rbYesAndToday.Location = New System.Drawing.Point(512, 13)
        Me.rbYesAndToday.Name = "rbYesAndToday"
        Me.rbYesAndToday.Size = New System.Drawing.Size(135, 19)
        Me.rbYesAndToday.TabIndex = 108
        Me.rbYesAndToday.TabStop = True
        Me.rbYesAndToday.Text = "&Yesterday and Today"
        Me.rbYesAndToday.UseVisualStyleBackColor = True
        '
        'cbFinished
        '
        Me.cbFinished.AccessibleDescription = "finished1"
        Me.cbFinished.AutoSize = True
        Me.cbFinished.Checked = True
        Me.cbFinished.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFinished.Location = New System.Drawing.Point(345, 13)
        Me.cbFinished.Name = "cbFinished"
        Me.cbFinished.Size = New System.Drawing.Size(70, 19)
        Me.cbFinished.TabIndex = 106
        Me.cbFinished.Text = "&Finished"
        Me.cbFinished.UseVisualStyleBackColor = True
        '
        'cbPaused
        '
        Me.cbPaused.AccessibleDescription = "paused1"
        Me.cbPaused.AutoSize = True
        Me.cbPaused.Checked = True
        Me.cbPaused.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbPaused.Location = New System.Drawing.Point(268, 13)
        Me.cbPaused.Name = "cbPaused"
        Me.cbPaused.Size = New System.Drawing.Size(64, 19)
        Me.cbPaused.TabIndex = 105
        Me.cbPaused.Text = "&Paused"
        Me.cbPaused.UseVisualStyleBackColor = True
        '
        'cbStarted
        '
        Me.cbStarted.AccessibleDescription = "started1"
        Me.cbStarted.AutoSize = True
        Me.cbStarted.Checked = True
        Me.cbStarted.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbStarted.Location = New System.Drawing.Point(190, 13)
        Me.cbStarted.Name = "cbStarted"
        Me.cbStarted.Size = New System.Drawing.Size(63, 19)
        Me.cbStarted.TabIndex = 104
        Me.cbStarted.Text = "&Started"
        Me.cbStarted.UseVisualStyleBackColor = True
        '
        'tbName
        '
        Me.tbName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbName.Location = New System.Drawing.Point(76, 57)
        Me.tbName.Name = "tbName"
        Me.tbName.Size = New System.Drawing.Size(103, 23)
        Me.tbName.TabIndex = 114
        '
        'bMore
        '
        Me.bMore.AccessibleDescription = "more1"
        Me.bMore.AutoSize = True
        Me.bMore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.bMore.Location = New System.Drawing.Point(761, 9)
        Me.bMore.Name = "bMore"
        Me.bMore.Size = New System.Drawing.Size(61, 27)
        Me.bMore.TabIndex = 110
        Me.bMore.Text = "&More..."
        Me.bMore.UseVisualStyleBackColor = True
        '
        'lStart
        '
        Me.lStart.AccessibleDescription = "start_time"
        Me.lStart.AutoSize = True
        Me.lStart.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lStart.Location = New System.Drawing.Point(428, 15)
        Me.lStart.Name = "lStart"
        Me.lStart.Size = New System.Drawing.Size(61, 15)
        Me.lStart.TabIndex = 107
        Me.lStart.Text = "Start Time"
        '
        'lTask
        '
        Me.lTask.AccessibleDescription = "task_name"
        Me.lTask.AutoSize = True
        Me.lTask.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lTask.Location = New System.Drawing.Point(9, 61)
        Me.lTask.Name = "lTask"
        Me.lTask.Size = New System.Drawing.Size(63, 15)
        Me.lTask.TabIndex = 113
        Me.lTask.Text = "&task Name"
        '
        'lStatus
        '
        Me.lStatus.AccessibleDescription = "status"
        Me.lStatus.AutoSize = True
        Me.lStatus.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lStatus.Location = New System.Drawing.Point(79, 15)
        Me.lStatus.Name = "lStatus"
        Me.lStatus.Size = New System.Drawing.Size(39, 15)
        Me.lStatus.TabIndex = 102
        Me.lStatus.Text = "Status"
        '
        'tlv
        '
        Me.tlv.AllowColumnReorder = True
        Me.tlv.BackColor = System.Drawing.SystemColors.Window
        Me.tlv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chWork, Me.chCate, Me.chStatus, Me.chBegan, Me.chFinished, Me.chYears, Me.chMonths, Me.chWeeks, Me.chDays, Me.chHours, Me.chMinutes, Me.chSeconds})
        Me.tlv.ContextMenuStrip = Me.cmsTLV
        Me.tlv.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlv.FullRowSelect = True
        Me.tlv.GridLines = True
        Me.tlv.HideSelection = False
        Me.tlv.Location = New System.Drawing.Point(0, 96)
        Me.tlv.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlv.Name = "tlv"
        Me.tlv.ShowItemToolTips = True
        Me.tlv.Size = New System.Drawing.Size(964, 259)
        Me.tlv.TabIndex = 118
        Me.tlv.UseCompatibleStateImageBehavior = False
        Me.tlv.View = System.Windows.Forms.View.Details
        '
        'chWork
        '
        Me.chWork.Name = "chWork"
        Me.chWork.Tag = "160"
        Me.chWork.Text = "Task"
        Me.chWork.Width = 160
        '
        'chCate
        '
        Me.chCate.Name = "chCate"
        Me.chCate.Tag = "100"
        Me.chCate.Text = "Category"
        Me.chCate.Width = 100
        '
        'chStatus
        '
        Me.chStatus.Name = "chStatus"
        Me.chStatus.Tag = "120"
        Me.chStatus.Text = "Status"
        Me.chStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chStatus.Width = 120
        '
        'chBegan
        '
        Me.chBegan.Name = "chBegan"
        Me.chBegan.Tag = "174"
        Me.chBegan.Text = "Start Time"
        Me.chBegan.Width = 174
        '
        'chFinished
        '
        Me.chFinished.Name = "chFinished"
        Me.chFinished.Tag = "174"
        Me.chFinished.Text = "End Time"
        Me.chFinished.Width = 174
        '
        'chYears
        '
        Me.chYears.Name = "chYears"
        Me.chYears.Tag = "45"
        Me.chYears.Text = "Years"
        Me.chYears.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chYears.Width = 45
        '
        'chMonths
        '
        Me.chMonths.Name = "chMonths"
        Me.chMonths.Tag = "68"
        Me.chMonths.Text = "Months"
        Me.chMonths.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chMonths.Width = 68
        '
        'chWeeks
        '
        Me.chWeeks.Name = "chWeeks"
        Me.chWeeks.Tag = "70"
        Me.chWeeks.Text = "Weeks"
        Me.chWeeks.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chDays
        '
        Me.chDays.Name = "chDays"
        Me.chDays.Tag = "50"
        Me.chDays.Text = "Days"
        Me.chDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chDays.Width = 50
        '
        'chHours
        '
        Me.chHours.Name = "chHours"
        Me.chHours.Tag = "60"
        Me.chHours.Text = "Hours"
        Me.chHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chMinutes
        '
        Me.chMinutes.Name = "chMinutes"
        Me.chMinutes.Tag = "59"
        Me.chMinutes.Text = "Minutes"
        Me.chMinutes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chMinutes.Width = 59
        '
        'chSeconds
        '
        Me.chSeconds.Name = "chSeconds"
        Me.chSeconds.Tag = "70"
        Me.chSeconds.Text = "Seconds"
        Me.chSeconds.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chSeconds.Width = 70
        '
        'cmsTLV
        '
        Me.cmsTLV.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsTLV.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAddTask2, Me.tsmiEditTask2, Me.tsmiDelTask2, Me.ToolStripMenuItem2, Me.tsmiPause2, Me.tsmiContinue2, Me.tsmiStop2, Me.ToolStripSeparator1, Me.tsmiTCopy2})
        Me.cmsTLV.Name = "cms"
        Me.cmsTLV.Size = New System.Drawing.Size(212, 282)
        '
        'tsmiAddTask2
        '
        Me.tsmiAddTask2.AccessibleDescription = "add2"
        Me.tsmiAddTask2.Image = Global.My.Resources.Resources.add_task32
        Me.tsmiAddTask2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiAddTask2.Name = "tsmiAddTask2"
        Me.tsmiAddTask2.ShortcutKeyDisplayString = "Ctrl+N"
        Me.tsmiAddTask2.Size = New System.Drawing.Size(211, 38)
        Me.tsmiAddTask2.Text = "Add..."
        '
        'tsmiEditTask2
        '
        Me.tsmiEditTask2.AccessibleDescription = "edit2"
        Me.tsmiEditTask2.AccessibleName = "dclick"
        Me.tsmiEditTask2.Image = Global.My.Resources.Resources.edit_task32
        Me.tsmiEditTask2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiEditTask2.Name = "tsmiEditTask2"
        Me.tsmiEditTask2.ShortcutKeyDisplayString = "Double-click"
        Me.tsmiEditTask2.Size = New System.Drawing.Size(211, 38)
        Me.tsmiEditTask2.Text = "Edit..."
        '
        'tsmiDelTask2
        '
        Me.tsmiDelTask2.AccessibleDescription = "del"
        Me.tsmiDelTask2.Image = Global.My.Resources.Resources.del_task32
        Me.tsmiDelTask2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiDelTask2.Name = "tsmiDelTask2"
        Me.tsmiDelTask2.ShortcutKeyDisplayString = "Del"
        Me.tsmiDelTask2.Size = New System.Drawing.Size(211, 38)
        Me.tsmiDelTask2.Text = "Delete"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(208, 6)
        '
        'tsmiPause2
        '
        Me.tsmiPause2.AccessibleDescription = "pause"
        Me.tsmiPause2.Image = Global.My.Resources.Resources.pause32
        Me.tsmiPause2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiPause2.Name = "tsmiPause2"
        Me.tsmiPause2.ShortcutKeyDisplayString = "Ctrl+P"
        Me.tsmiPause2.Size = New System.Drawing.Size(211, 38)
        Me.tsmiPause2.Text = "Pause"
        '
        'tsmiContinue2
        '
        Me.tsmiContinue2.AccessibleDescription = "cont_start"
        Me.tsmiContinue2.Image = Global.My.Resources.Resources.continue32
        Me.tsmiContinue2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiContinue2.Name = "tsmiContinue2"
        Me.tsmiContinue2.ShortcutKeyDisplayString = "Ctrl+C"
        Me.tsmiContinue2.Size = New System.Drawing.Size(211, 38)
        Me.tsmiContinue2.Text = "Continue/Start"
        '
        'tsmiStop2
        '
        Me.tsmiStop2.AccessibleDescription = "stop"
        Me.tsmiStop2.Image = Global.My.Resources.Resources.stop32
        Me.tsmiStop2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiStop2.Name = "tsmiStop2"
        Me.tsmiStop2.ShortcutKeyDisplayString = "Ctrl+S"
        Me.tsmiStop2.Size = New System.Drawing.Size(211, 38)
        Me.tsmiStop2.Text = "Stop"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(208, 6)
        '
        'tsmiTCopy2
        '
        Me.tsmiTCopy2.AccessibleDescription = "copy_tasks"
        Me.tsmiTCopy2.Image = Global.My.Resources.Resources.copy32
        Me.tsmiTCopy2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiTCopy2.Name = "tsmiTCopy2"
        Me.tsmiTCopy2.ShortcutKeyDisplayString = "Ctrl+Alt+T"
        Me.tsmiTCopy2.Size = New System.Drawing.Size(211, 38)
        Me.tsmiTCopy2.Text = "Copy tasks"
        '
        'pStatistics
        '
        Me.pStatistics.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pStatistics.Controls.Add(Me.lTestHeight)
        Me.pStatistics.Controls.Add(Me.tlvS)
        Me.pStatistics.Controls.Add(Me.lStatistics)
        Me.pStatistics.Location = New System.Drawing.Point(0, 0)
        Me.pStatistics.Name = "pStatistics"
        Me.pStatistics.Size = New System.Drawing.Size(811, 149)
        Me.pStatistics.TabIndex = 6007
        '
        'lTestHeight
        '
        Me.lTestHeight.AutoSize = True
        Me.lTestHeight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lTestHeight.Font = New System.Drawing.Font("Segoe UI", 13.3!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lTestHeight.Location = New System.Drawing.Point(229, 153)
        Me.lTestHeight.Name = "lTestHeight"
        Me.lTestHeight.Size = New System.Drawing.Size(51, 21)
        Me.lTestHeight.TabIndex = 203
        Me.lTestHeight.Text = "Label1"
        Me.lTestHeight.Visible = False
        '
        'tlvS
        '
        Me.tlvS.BackColor = System.Drawing.SystemColors.Window
        Me.tlvS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tlvS.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.chItem, Me.chSYears, Me.chSMonths, Me.chSWeeks, Me.chSDays, Me.chSHours, Me.chSMinutes, Me.chSSeconds})
        Me.tlvS.ContextMenuStrip = Me.cmsS
        Me.tlvS.Font = New System.Drawing.Font("Segoe UI", 13.3!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.tlvS.FullRowSelect = True
        Me.tlvS.GridLines = True
        Me.tlvS.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.tlvS.HideSelection = False
        Me.tlvS.Items.AddRange(New System.Windows.Forms.ListViewItem() {lvi_11, lvi_12})
        Me.tlvS.Location = New System.Drawing.Point(-1, 33)
        Me.tlvS.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.tlvS.Name = "tlvS"
        Me.tlvS.ShowItemToolTips = True
        Me.tlvS.Size = New System.Drawing.Size(964, 74)
        Me.tlvS.TabIndex = 202
        Me.tlvS.UseCompatibleStateImageBehavior = False
        Me.tlvS.View = System.Windows.Forms.View.Details
        '
        'chItem
        '
        Me.chItem.Name = "chItem"
        Me.chItem.Tag = "80"
        Me.chItem.Text = ""
        Me.chItem.Width = 80
        '
        'chSYears
        '
        Me.chSYears.Name = "chSYears"
        Me.chSYears.Tag = "113"
        Me.chSYears.Text = "Years"
        Me.chSYears.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chSYears.Width = 113
        '
        'chSMonths
        '
        Me.chSMonths.Name = "chSMonths"
        Me.chSMonths.Tag = "114"
        Me.chSMonths.Text = "Months"
        Me.chSMonths.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chSMonths.Width = 114
        '
        'chSWeeks
        '
        Me.chSWeeks.Name = "chSWeeks"
        Me.chSWeeks.Tag = "122"
        Me.chSWeeks.Text = "Weeks"
        Me.chSWeeks.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chSWeeks.Width = 122
        '
        'chSDays
        '
        Me.chSDays.Name = "chSDays"
        Me.chSDays.Tag = "105"
        Me.chSDays.Text = "Days"
        Me.chSDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chSDays.Width = 105
        '
        'chSHours
        '
        Me.chSHours.Name = "chSHours"
        Me.chSHours.Tag = "111"
        Me.chSHours.Text = "Hours"
        Me.chSHours.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chSHours.Width = 111
        '
        'chSMinutes
        '
        Me.chSMinutes.Name = "chSMinutes"
        Me.chSMinutes.Tag = "113"
        Me.chSMinutes.Text = "Minutes"
        Me.chSMinutes.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chSMinutes.Width = 113
        '
        'chSSeconds
        '
        Me.chSSeconds.Name = "chSSeconds"
        Me.chSSeconds.Tag = "113"
        Me.chSSeconds.Text = "Seconds"
        Me.chSSeconds.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.chSSeconds.Width = 113
        '
        'cmsS
        '
        Me.cmsS.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.cmsS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSCopy2})
        Me.cmsS.Name = "cms"
        Me.cmsS.Size = New System.Drawing.Size(233, 42)
        '
        'tsmiSCopy2
        '
        Me.tsmiSCopy2.AccessibleDescription = "copy_s"
        Me.tsmiSCopy2.Image = Global.My.Resources.Resources.copy32
        Me.tsmiSCopy2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsmiSCopy2.Name = "tsmiSCopy2"
        Me.tsmiSCopy2.ShortcutKeyDisplayString = "Ctrl+Alt+C"
        Me.tsmiSCopy2.Size = New System.Drawing.Size(232, 38)
        Me.tsmiSCopy2.Text = "Copy Statistics"
        '
        'lStatistics
        '
        Me.lStatistics.AutoSize = True
        Me.lStatistics.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lStatistics.Location = New System.Drawing.Point(9, 9)
        Me.lStatistics.Name = "lStatistics"
        Me.lStatistics.Size = New System.Drawing.Size(274, 15)
        Me.lStatistics.TabIndex = 201
        Me.lStatistics.Text = "Statistics for ? Task(s): ? Started ? Paused ? Finished"
        '
        't
        '
        Me.t.Enabled = True
        Me.t.Interval = 1000
        '
        'lProgress
        '
        Me.lProgress.AutoSize = True
        Me.lProgress.BackColor = System.Drawing.Color.Maroon
        Me.lProgress.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lProgress.Font = New System.Drawing.Font("Segoe UI", 25.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lProgress.ForeColor = System.Drawing.Color.Lime
        Me.lProgress.Location = New System.Drawing.Point(366, 280)
        Me.lProgress.Name = "lProgress"
        Me.lProgress.Size = New System.Drawing.Size(259, 38)
        Me.lProgress.TabIndex = 6002
        Me.lProgress.Text = "Testing, please wait..."
        Me.lProgress.Visible = False
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1236, 599)
        Me.Controls.Add(Me.lProgress)
        Me.Controls.Add(Me.tsc)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Easy Work Time Calculator"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ts.ResumeLayout(False)
        Me.ts.PerformLayout()
        Me.tsc.ContentPanel.ResumeLayout(False)
        Me.tsc.TopToolStripPanel.ResumeLayout(False)
        Me.tsc.TopToolStripPanel.PerformLayout()
        Me.tsc.ResumeLayout(False)
        Me.tsc.PerformLayout()
        Me.sc1.Panel1.ResumeLayout(False)
        Me.sc1.Panel2.ResumeLayout(False)
        Me.sc1.ResumeLayout(False)
        Me.cmsTV.ResumeLayout(False)
        Me.scRight.Panel1.ResumeLayout(False)
        Me.scRight.Panel2.ResumeLayout(False)
        Me.scRight.ResumeLayout(False)
        Me.pFilter.ResumeLayout(False)
        Me.pFilter.PerformLayout()
        Me.cmsTLV.ResumeLayout(False)
        Me.pStatistics.ResumeLayout(False)
        Me.pStatistics.PerformLayout()
        Me.cmsS.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
