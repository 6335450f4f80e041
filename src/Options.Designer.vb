<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Options
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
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

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.bSC = New System.Windows.Forms.Button
        Me.bRestore = New System.Windows.Forms.Button
        Me.bCancel = New System.Windows.Forms.Button
        Me.ilTLV = New System.Windows.Forms.ImageList(Me.components)
        Me.bFinished = New System.Windows.Forms.Button
        Me.bPaused = New System.Windows.Forms.Button
        Me.bStarted = New System.Windows.Forms.Button
        Me.lFC = New System.Windows.Forms.Label
        Me.nudSize = New System.Windows.Forms.NumericUpDown
        Me.cbFontName = New System.Windows.Forms.ComboBox
        Me.lFS = New System.Windows.Forms.Label
        Me.lFN = New System.Windows.Forms.Label
        Me.nudMi = New System.Windows.Forms.NumericUpDown
        Me.lMin = New System.Windows.Forms.Label
        Me.nudH = New System.Windows.Forms.NumericUpDown
        Me.lHour = New System.Windows.Forms.Label
        Me.nudD = New System.Windows.Forms.NumericUpDown
        Me.lDay = New System.Windows.Forms.Label
        Me.nudW = New System.Windows.Forms.NumericUpDown
        Me.lWeek = New System.Windows.Forms.Label
        Me.nudM = New System.Windows.Forms.NumericUpDown
        Me.lMonth = New System.Windows.Forms.Label
        Me.nudY = New System.Windows.Forms.NumericUpDown
        Me.lYear = New System.Windows.Forms.Label
        Me.lPre = New System.Windows.Forms.Label
        Me.nudRef = New System.Windows.Forms.NumericUpDown
        Me.lRef = New System.Windows.Forms.Label
        Me.bWait = New System.Windows.Forms.Button
        Me.lT1 = New System.Windows.Forms.Label
        Me.lT2 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lPreview = New System.Windows.Forms.Label
        CType(Me.nudSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMi, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudH, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudW, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudRef, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'bSC
        '
        Me.bSC.AccessibleDescription = "save_close"
        Me.bSC.AutoSize = True
        Me.bSC.Location = New System.Drawing.Point(451, 287)
        Me.bSC.Name = "bSC"
        Me.bSC.Size = New System.Drawing.Size(120, 27)
        Me.bSC.TabIndex = 28
        Me.bSC.Text = "Save && &close"
        Me.bSC.UseVisualStyleBackColor = True
        '
        'bRestore
        '
        Me.bRestore.AccessibleDescription = "restore_s"
        Me.bRestore.AutoSize = True
        Me.bRestore.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bRestore.Location = New System.Drawing.Point(322, 287)
        Me.bRestore.Name = "bRestore"
        Me.bRestore.Size = New System.Drawing.Size(120, 27)
        Me.bRestore.TabIndex = 27
        Me.bRestore.Text = "&Restore"
        Me.bRestore.UseVisualStyleBackColor = True
        '
        'bCancel
        '
        Me.bCancel.AccessibleDescription = "cancel"
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bCancel.Location = New System.Drawing.Point(580, 287)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(75, 27)
        Me.bCancel.TabIndex = 29
        Me.bCancel.Text = "Cancel"
        Me.bCancel.UseVisualStyleBackColor = True
        '
        'ilTLV
        '
        Me.ilTLV.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilTLV.ImageSize = New System.Drawing.Size(32, 32)
        Me.ilTLV.TransparentColor = System.Drawing.Color.Transparent
        '
        'bFinished
        '
        Me.bFinished.AccessibleDescription = "ftasks"
        Me.bFinished.AutoSize = True
        Me.bFinished.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.bFinished.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bFinished.Location = New System.Drawing.Point(507, 140)
        Me.bFinished.Name = "bFinished"
        Me.bFinished.Size = New System.Drawing.Size(125, 27)
        Me.bFinished.TabIndex = 9
        Me.bFinished.Text = "Finished tas&ks"
        Me.bFinished.UseVisualStyleBackColor = True
        '
        'bPaused
        '
        Me.bPaused.AccessibleDescription = "ptasks"
        Me.bPaused.AutoSize = True
        Me.bPaused.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.bPaused.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bPaused.Location = New System.Drawing.Point(383, 140)
        Me.bPaused.Name = "bPaused"
        Me.bPaused.Size = New System.Drawing.Size(125, 27)
        Me.bPaused.TabIndex = 8
        Me.bPaused.Text = "Pa&used tasks"
        Me.bPaused.UseVisualStyleBackColor = True
        '
        'bStarted
        '
        Me.bStarted.AccessibleDescription = "stasks"
        Me.bStarted.AutoSize = True
        Me.bStarted.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.bStarted.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bStarted.ForeColor = System.Drawing.Color.Black
        Me.bStarted.Location = New System.Drawing.Point(260, 140)
        Me.bStarted.Name = "bStarted"
        Me.bStarted.Size = New System.Drawing.Size(124, 27)
        Me.bStarted.TabIndex = 7
        Me.bStarted.Text = "S&tarted tasks"
        Me.bStarted.UseVisualStyleBackColor = True
        '
        'lFC
        '
        Me.lFC.AccessibleDescription = "fcolor"
        Me.lFC.AutoSize = True
        Me.lFC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lFC.Location = New System.Drawing.Point(17, 146)
        Me.lFC.Name = "lFC"
        Me.lFC.Size = New System.Drawing.Size(106, 15)
        Me.lFC.TabIndex = 5
        Me.lFC.Text = "Foreground Colors"
        '
        'nudSize
        '
        Me.nudSize.Location = New System.Drawing.Point(616, 37)
        Me.nudSize.Maximum = New Decimal(New Integer() {72, 0, 0, 0})
        Me.nudSize.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudSize.Name = "nudSize"
        Me.nudSize.Size = New System.Drawing.Size(37, 23)
        Me.nudSize.TabIndex = 4
        Me.nudSize.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'cbFontName
        '
        Me.cbFontName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbFontName.FormattingEnabled = True
        Me.cbFontName.Location = New System.Drawing.Point(106, 37)
        Me.cbFontName.Name = "cbFontName"
        Me.cbFontName.Size = New System.Drawing.Size(414, 23)
        Me.cbFontName.TabIndex = 2
        '
        'lFS
        '
        Me.lFS.AccessibleDescription = "font_size2"
        Me.lFS.AutoSize = True
        Me.lFS.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lFS.Location = New System.Drawing.Point(541, 41)
        Me.lFS.Name = "lFS"
        Me.lFS.Size = New System.Drawing.Size(54, 15)
        Me.lFS.TabIndex = 3
        Me.lFS.Text = "Font Si&ze"
        Me.lFS.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lFN
        '
        Me.lFN.AccessibleDescription = "font_name2"
        Me.lFN.AutoSize = True
        Me.lFN.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lFN.Location = New System.Drawing.Point(22, 41)
        Me.lFN.Name = "lFN"
        Me.lFN.Size = New System.Drawing.Size(66, 15)
        Me.lFN.TabIndex = 1
        Me.lFN.Text = "F&ont Name"
        '
        'nudMi
        '
        Me.nudMi.Location = New System.Drawing.Point(613, 213)
        Me.nudMi.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.nudMi.Name = "nudMi"
        Me.nudMi.Size = New System.Drawing.Size(31, 23)
        Me.nudMi.TabIndex = 23
        Me.nudMi.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lMin
        '
        Me.lMin.AccessibleDescription = "mins4"
        Me.lMin.AutoSize = True
        Me.lMin.Location = New System.Drawing.Point(551, 217)
        Me.lMin.Name = "lMin"
        Me.lMin.Size = New System.Drawing.Size(50, 15)
        Me.lMin.TabIndex = 22
        Me.lMin.Text = "M&inutes"
        '
        'nudH
        '
        Me.nudH.Location = New System.Drawing.Point(511, 213)
        Me.nudH.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.nudH.Name = "nudH"
        Me.nudH.Size = New System.Drawing.Size(31, 23)
        Me.nudH.TabIndex = 21
        Me.nudH.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lHour
        '
        Me.lHour.AccessibleDescription = "hours3"
        Me.lHour.AutoSize = True
        Me.lHour.Location = New System.Drawing.Point(461, 217)
        Me.lHour.Name = "lHour"
        Me.lHour.Size = New System.Drawing.Size(39, 15)
        Me.lHour.TabIndex = 20
        Me.lHour.Text = "&Hours"
        '
        'nudD
        '
        Me.nudD.Location = New System.Drawing.Point(421, 213)
        Me.nudD.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.nudD.Name = "nudD"
        Me.nudD.Size = New System.Drawing.Size(31, 23)
        Me.nudD.TabIndex = 19
        Me.nudD.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lDay
        '
        Me.lDay.AccessibleDescription = "days3"
        Me.lDay.AutoSize = True
        Me.lDay.Location = New System.Drawing.Point(377, 217)
        Me.lDay.Name = "lDay"
        Me.lDay.Size = New System.Drawing.Size(32, 15)
        Me.lDay.TabIndex = 18
        Me.lDay.Text = "&Days"
        '
        'nudW
        '
        Me.nudW.Location = New System.Drawing.Point(337, 213)
        Me.nudW.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.nudW.Name = "nudW"
        Me.nudW.Size = New System.Drawing.Size(31, 23)
        Me.nudW.TabIndex = 17
        Me.nudW.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lWeek
        '
        Me.lWeek.AccessibleDescription = "weeks3"
        Me.lWeek.AutoSize = True
        Me.lWeek.Location = New System.Drawing.Point(282, 217)
        Me.lWeek.Name = "lWeek"
        Me.lWeek.Size = New System.Drawing.Size(41, 15)
        Me.lWeek.TabIndex = 16
        Me.lWeek.Text = "&Weeks"
        '
        'nudM
        '
        Me.nudM.Location = New System.Drawing.Point(242, 213)
        Me.nudM.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.nudM.Name = "nudM"
        Me.nudM.Size = New System.Drawing.Size(31, 23)
        Me.nudM.TabIndex = 15
        Me.nudM.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lMonth
        '
        Me.lMonth.AccessibleDescription = "months1"
        Me.lMonth.AutoSize = True
        Me.lMonth.Location = New System.Drawing.Point(184, 217)
        Me.lMonth.Name = "lMonth"
        Me.lMonth.Size = New System.Drawing.Size(48, 15)
        Me.lMonth.TabIndex = 14
        Me.lMonth.Text = "Mo&nths"
        '
        'nudY
        '
        Me.nudY.Location = New System.Drawing.Point(143, 213)
        Me.nudY.Maximum = New Decimal(New Integer() {9, 0, 0, 0})
        Me.nudY.Name = "nudY"
        Me.nudY.Size = New System.Drawing.Size(32, 23)
        Me.nudY.TabIndex = 13
        Me.nudY.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lYear
        '
        Me.lYear.AccessibleDescription = "years4"
        Me.lYear.AutoSize = True
        Me.lYear.Location = New System.Drawing.Point(94, 217)
        Me.lYear.Name = "lYear"
        Me.lYear.Size = New System.Drawing.Size(35, 15)
        Me.lYear.TabIndex = 12
        Me.lYear.Text = "Ye&ars"
        '
        'lPre
        '
        Me.lPre.AccessibleDescription = "precision"
        Me.lPre.AutoSize = True
        Me.lPre.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lPre.Location = New System.Drawing.Point(9, 217)
        Me.lPre.Name = "lPre"
        Me.lPre.Size = New System.Drawing.Size(55, 15)
        Me.lPre.TabIndex = 11
        Me.lPre.Text = "Precision"
        '
        'nudRef
        '
        Me.nudRef.Location = New System.Drawing.Point(223, 245)
        Me.nudRef.Maximum = New Decimal(New Integer() {60, 0, 0, 0})
        Me.nudRef.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudRef.Name = "nudRef"
        Me.nudRef.Size = New System.Drawing.Size(36, 23)
        Me.nudRef.TabIndex = 25
        Me.nudRef.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'lRef
        '
        Me.lRef.AccessibleDescription = "refresh_s"
        Me.lRef.AutoSize = True
        Me.lRef.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.lRef.Location = New System.Drawing.Point(9, 249)
        Me.lRef.Name = "lRef"
        Me.lRef.Size = New System.Drawing.Size(156, 15)
        Me.lRef.TabIndex = 24
        Me.lRef.Text = "Refresh frequency (seconds)"
        '
        'bWait
        '
        Me.bWait.AccessibleDescription = "wtasks"
        Me.bWait.AutoSize = True
        Me.bWait.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.bWait.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.bWait.Location = New System.Drawing.Point(137, 140)
        Me.bWait.Name = "bWait"
        Me.bWait.Size = New System.Drawing.Size(124, 27)
        Me.bWait.TabIndex = 6
        Me.bWait.Text = "&Wait tasks"
        Me.bWait.UseVisualStyleBackColor = True
        '
        'lT1
        '
        Me.lT1.AccessibleDescription = "list_appearance"
        Me.lT1.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.lT1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lT1.Font = New System.Drawing.Font("Segoe UI", 15.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lT1.ForeColor = System.Drawing.Color.White
        Me.lT1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lT1.Location = New System.Drawing.Point(0, 0)
        Me.lT1.Name = "lT1"
        Me.lT1.Size = New System.Drawing.Size(670, 28)
        Me.lT1.TabIndex = 0
        Me.lT1.Text = "Default appearance of tasks listing"
        Me.lT1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lT2
        '
        Me.lT2.AccessibleDescription = "counts_set"
        Me.lT2.BackColor = System.Drawing.Color.FromArgb(CType(CType(26, Byte), Integer), CType(CType(65, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.lT2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lT2.Font = New System.Drawing.Font("Segoe UI", 15.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.lT2.ForeColor = System.Drawing.Color.White
        Me.lT2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lT2.Location = New System.Drawing.Point(0, 176)
        Me.lT2.Name = "lT2"
        Me.lT2.Size = New System.Drawing.Size(670, 28)
        Me.lT2.TabIndex = 10
        Me.lT2.Text = "Counts settings"
        Me.lT2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(-2, 277)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(800, 1)
        Me.Label2.TabIndex = 26
        '
        'lPreview
        '
        Me.lPreview.AccessibleDescription = "preview_font"
        Me.lPreview.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lPreview.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.lPreview.ForeColor = System.Drawing.Color.Green
        Me.lPreview.Location = New System.Drawing.Point(9, 69)
        Me.lPreview.Name = "lPreview"
        Me.lPreview.Size = New System.Drawing.Size(602, 62)
        Me.lPreview.TabIndex = 47
        Me.lPreview.Text = "Preview - Hello, friend!"
        Me.lPreview.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Options
        '
        Me.AccessibleDescription = "options"
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.bCancel
        Me.ClientSize = New System.Drawing.Size(667, 323)
        Me.Controls.Add(Me.lPreview)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lT2)
        Me.Controls.Add(Me.lT1)
        Me.Controls.Add(Me.bWait)
        Me.Controls.Add(Me.bFinished)
        Me.Controls.Add(Me.bPaused)
        Me.Controls.Add(Me.bStarted)
        Me.Controls.Add(Me.lFC)
        Me.Controls.Add(Me.nudSize)
        Me.Controls.Add(Me.cbFontName)
        Me.Controls.Add(Me.lFS)
        Me.Controls.Add(Me.lFN)
        Me.Controls.Add(Me.nudMi)
        Me.Controls.Add(Me.lMin)
        Me.Controls.Add(Me.nudH)
        Me.Controls.Add(Me.lHour)
        Me.Controls.Add(Me.nudD)
        Me.Controls.Add(Me.lDay)
        Me.Controls.Add(Me.nudW)
        Me.Controls.Add(Me.lWeek)
        Me.Controls.Add(Me.nudM)
        Me.Controls.Add(Me.lMonth)
        Me.Controls.Add(Me.nudY)
        Me.Controls.Add(Me.lYear)
        Me.Controls.Add(Me.lPre)
        Me.Controls.Add(Me.nudRef)
        Me.Controls.Add(Me.lRef)
        Me.Controls.Add(Me.bCancel)
        Me.Controls.Add(Me.bSC)
        Me.Controls.Add(Me.bRestore)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Options"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        CType(Me.nudSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMi, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudH, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudW, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudRef, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents bSC As System.Windows.Forms.Button
    Friend WithEvents bRestore As System.Windows.Forms.Button
    Friend WithEvents bCancel As System.Windows.Forms.Button
    Friend WithEvents ilTLV As System.Windows.Forms.ImageList
    Friend WithEvents bFinished As System.Windows.Forms.Button
    Friend WithEvents bPaused As System.Windows.Forms.Button
    Friend WithEvents bStarted As System.Windows.Forms.Button
    Friend WithEvents lFC As System.Windows.Forms.Label
    Friend WithEvents nudSize As System.Windows.Forms.NumericUpDown
    Friend WithEvents cbFontName As System.Windows.Forms.ComboBox
    Friend WithEvents lFS As System.Windows.Forms.Label
    Friend WithEvents lFN As System.Windows.Forms.Label
    Friend WithEvents nudMi As System.Windows.Forms.NumericUpDown
    Friend WithEvents lMin As System.Windows.Forms.Label
    Friend WithEvents nudH As System.Windows.Forms.NumericUpDown
    Friend WithEvents lHour As System.Windows.Forms.Label
    Friend WithEvents nudD As System.Windows.Forms.NumericUpDown
    Friend WithEvents lDay As System.Windows.Forms.Label
    Friend WithEvents nudW As System.Windows.Forms.NumericUpDown
    Friend WithEvents lWeek As System.Windows.Forms.Label
    Friend WithEvents nudM As System.Windows.Forms.NumericUpDown
    Friend WithEvents lMonth As System.Windows.Forms.Label
    Friend WithEvents nudY As System.Windows.Forms.NumericUpDown
    Friend WithEvents lYear As System.Windows.Forms.Label
    Friend WithEvents lPre As System.Windows.Forms.Label
    Friend WithEvents nudRef As System.Windows.Forms.NumericUpDown
    Friend WithEvents lRef As System.Windows.Forms.Label
    Friend WithEvents bWait As System.Windows.Forms.Button
    Friend WithEvents lT1 As System.Windows.Forms.Label
    Friend WithEvents lT2 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lPreview As System.Windows.Forms.Label
End Class
