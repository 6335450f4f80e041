' Lets the user edit status colours, list font, refresh interval and duration fields held in
' My.Settings, and applies them to the Main form. Loading fills the font list, sets translated
' captions and lays out the controls from their resulting widths, then copies settings into the
' controls. Colour and font controls update the preview as they change; nothing is stored until
' SaveSettings writes My.Settings and pushes colours, font and timer interval to Main. When
' startPath does not end in "Debug", each routine skips errors with On Error Resume Next.
Imports TSSFL.Utility.General

Public Class Options

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles MyBase.Load
        If Not startPath Like "*Debug" Then On Error Resume Next
        cbFontName.Items.Clear()
        For Each ff As FontFamily In New System.Drawing.Text.InstalledFontCollection().Families
            cbFontName.Items.Add(ff.Name)
        Next
        ' Captions are set and positions computed before settings fill the controls.
        LoadLangText()
        LoadSettings()
    End Sub

    Private Sub LoadSettings()
        If Not startPath Like "*Debug" Then On Error Resume Next
        With My.Settings
            ' Colours are stored as ARGB integers, written with ToArgb in SaveSettings and read
            ' back here.
            bStarted.ForeColor = Color.FromArgb(.started)
            bPaused.ForeColor = Color.FromArgb(.paused)
            bFinished.ForeColor = Color.FromArgb(.finished)
            bWait.ForeColor = Color.FromArgb(.wait)
            cbFontName.Text = .font_name
            nudSize.Value = .font_size
            nudRef.Value = .refresh
            nudY.Value = .years
            nudM.Value = .months
            nudW.Value = .weeks
            nudD.Value = .days
            nudH.Value = .hours
            nudMi.Value = .minutes
            Dim ff As New FontFamily(cbFontName.Text)
            ' Points become pixels at 96 per 72, so size 12 gives 12 / 72 * 96 = 16 px; families
            ' without a Regular style fall back to Italic.
            lPreview.Font = New Font(ff, nudSize.Value / 72 * 96, _
            CInt(IIf(ff.IsStyleAvailable(FontStyle.Regular), _
            FontStyle.Regular, FontStyle.Italic)), GraphicsUnit.Pixel)
        End With
    End Sub
    Private Sub Options_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles bStarted.Click, bPaused.Click, bFinished.Click, cbFontName.SelectedIndexChanged, _
    nudSize.ValueChanged, bWait.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        Dim c As Control = CType(sender, Control)
        ' Handlers are told apart by control name, so renaming a control silently breaks its case.
        Select Case c.Name
            Case "bStarted", "bPaused", "bFinished", "bWait"
                Using cd As New ColorDialog
                    cd.Color = c.ForeColor : cd.AllowFullOpen = False
                    ' Only OK applies the colour: a cancelled dialog may still hold a clicked swatch.
                    If cd.ShowDialog() = DialogResult.OK Then c.ForeColor = cd.Color
                End Using
            Case "cbFontName", "nudSize"
                ' An empty font name or zero size leaves the preview unchanged instead of building
                ' a font from it.
                If cbFontName.Text.Length > 0 AndAlso nudSize.Value > 0 Then
                    Dim ff As New FontFamily(cbFontName.Text)
                    lPreview.Font = New Font(ff, nudSize.Value / 72 * 96, _
                    CInt(IIf(ff.IsStyleAvailable(FontStyle.Regular), _
                    FontStyle.Regular, FontStyle.Italic)), GraphicsUnit.Pixel)
                End If
        End Select
    End Sub

    Private Sub SaveSettings()
        If Not startPath Like "*Debug" Then On Error Resume Next
        With My.Settings
            .started = bStarted.ForeColor.ToArgb() : .paused = bPaused.ForeColor.ToArgb()
            .wait = bWait.ForeColor.ToArgb()
            .finished = bFinished.ForeColor.ToArgb()
            .font_name = cbFontName.Text : .font_size = nudSize.Value : .refresh = nudRef.Value
            .years = nudY.Value : .months = nudM.Value : .weeks = nudW.Value
            .days = nudD.Value : .hours = nudH.Value : .minutes = nudMi.Value
            .Save()
            ' Each row's colour follows the localized status text in column 2; any text other than
            ' paused, finished2 or wait gets the started colour.
            For Each l As ListViewItem In Main.tlv.Items
                If l.SubItems(2).Text = LangText("paused") Then
                    l.ForeColor = Color.FromArgb(.paused)
                ElseIf l.SubItems(2).Text = LangText("finished2") Then
                    l.ForeColor = Color.FromArgb(.finished)
                ElseIf l.SubItems(2).Text = LangText("wait") Then
                    l.ForeColor = Color.FromArgb(.wait)
                Else
                    l.ForeColor = Color.FromArgb(.started)
                End If
                ' SetCounter runs only for rows whose status is paused or finished2.
                If InStrings(l.SubItems(2).Text, New String() {LangText("paused"), LangText("finished2")}) Then
                    SetCounter(l)
                End If
            Next
            Dim ff As New FontFamily(cbFontName.Text)
            With Main
                ' The same 96/72 scaling in pixels as the preview.
                .tlv.Font = New Font(ff, nudSize.Value / 72 * 96, CInt(IIf(ff.IsStyleAvailable(FontStyle.Regular), FontStyle.Regular, FontStyle.Italic)), GraphicsUnit.Pixel)
                ' Both lists and lTestHeight share one font before AdjustAreasSize runs.
                .tlvS.Font = .tlv.Font
                .lTestHeight.Font = .tlv.Font
                .AdjustAreasSize()
                ' The refresh setting is in seconds and the timer takes milliseconds, so 5 becomes
                ' 5000.
                .t.Interval = My.Settings.refresh * 1000
            End With
        End With
    End Sub

    Private Sub bSC_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles bSC.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        SaveSettings() : Close()
    End Sub

    Private Sub bRestore_Click(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles bRestore.Click
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' Defaults pass through the controls and are saved and applied to Main; the dialog stays
        ' open.
        InitSettings() : LoadSettings() : SaveSettings()
    End Sub

    Private Sub LoadLangText()
        If Not startPath Like "*Debug" Then On Error Resume Next
        ' AccessibleDescription holds the language key; controls with an empty key keep their
        ' design-time text.
        Text = LangText(AccessibleDescription)
        For Each c As Control In Controls
            If c.AccessibleDescription IsNot Nothing AndAlso _
               c.AccessibleDescription.Length > 0 Then _
            c.Text = LangText(c.AccessibleDescription)
        Next
        ' The font-name and colour labels are right-aligned to the wider of the two: with widths
        ' 60 and 80, w is 80 and lFN.Left is BS + 20.
        Dim w As Integer = lFN.Width
        If lFC.Width > w Then w = lFC.Width
        lFN.Left = BS + (w - lFN.Width) : lFC.Left = BS + (w - lFC.Width)
        cbFontName.Left = 18 + w : bWait.Left = cbFontName.Left : lPreview.Left = bWait.Left
        ' Each colour button starts one pixel inside the previous one, so neighbouring borders
        ' overlap.
        bStarted.Left = bWait.Left + bWait.Width - 1
        bPaused.Left = bStarted.Left + bStarted.Width - 1
        bFinished.Left = bPaused.Left + bPaused.Width - 1
        ' The size box's right edge lines up with the right edge of bFinished.
        nudSize.Left = bFinished.Left + bFinished.Width - nudSize.Width
        lPreview.Width = bFinished.Left + bFinished.Width - lPreview.Left
        lFS.Left = nudSize.Left - BS - lFS.Width
        cbFontName.Width = lFS.Left - BS - cbFontName.Left
        ' Each duration label and its box are chained left to right, BS apart, after lPre.
        lYear.Left = lPre.Left + lPre.Width + BS : nudY.Left = lYear.Left + lYear.Width + BS
        lMonth.Left = nudY.Left + nudY.Width + BS : nudM.Left = lMonth.Left + lMonth.Width + BS
        lWeek.Left = nudM.Left + nudM.Width + BS : nudW.Left = lWeek.Left + lWeek.Width + BS
        lDay.Left = nudW.Left + nudW.Width + BS : nudD.Left = lDay.Left + lDay.Width + BS
        lHour.Left = nudD.Left + nudD.Width + BS : nudH.Left = lHour.Left + lHour.Width + BS
        lMin.Left = nudH.Left + nudH.Width + BS : nudMi.Left = lMin.Left + lMin.Width + BS
        nudRef.Left = lRef.Left + lRef.Width + BS
        ' The form width is the farther right edge of the preview and the minutes box.
        w = lPreview.Left + lPreview.Width
        If nudMi.Left + nudMi.Width > w Then w = nudMi.Left + nudMi.Width
        ClientSize = New Size(w + BS, bCancel.Top + bCancel.Height + BS)
        ' bCancel is right-aligned, with bSC and bRestore stacked leftward BS apart.
        bCancel.Left = w - bCancel.Width
        bSC.Left = bCancel.Left - BS - bSC.Width
        bRestore.Left = bSC.Left - BS - bRestore.Width
        lT1.Width = ClientSize.Width : lT2.Width = lT1.Width
    End Sub

End Class
