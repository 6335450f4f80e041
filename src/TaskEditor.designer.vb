<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TaskEditor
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
        Me.l1 = New System.Windows.Forms.Label()
        Me.l2 = New System.Windows.Forms.Label()
        Me.l3 = New System.Windows.Forms.Label()
        Me.tbTask = New System.Windows.Forms.TextBox()
        Me.tbTooltip = New System.Windows.Forms.TextBox()
        Me.bSC = New System.Windows.Forms.Button()
        Me.bSA = New System.Windows.Forms.Button()
        Me.bCancel = New System.Windows.Forms.Button()
        Me.ilTLV = New System.Windows.Forms.ImageList(Me.components)
        Me.tv = New System.Windows.Forms.TreeView()
        Me.lCate = New System.Windows.Forms.Label()
        Me.rbInstant = New System.Windows.Forms.RadioButton()
        Me.rbManual = New System.Windows.Forms.RadioButton()
        Me.rbPlan = New System.Windows.Forms.RadioButton()
        Me.dtpD = New System.Windows.Forms.DateTimePicker()
        Me.dtpT = New System.Windows.Forms.DateTimePicker()
        Me.SuspendLayout()
        '
        'l1
        '
        Me.l1.AccessibleDescription = "task1"
        Me.l1.AutoSize = True
        Me.l1.Location = New System.Drawing.Point(274, 13)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(31, 15)
        Me.l1.TabIndex = 2
        Me.l1.Text = "&Task"
        Me.l1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'l2
        '
        Me.l2.AccessibleDescription = "tooltip1"
        Me.l2.AutoSize = True
        Me.l2.Location = New System.Drawing.Point(258, 42)
        Me.l2.Name = "l2"
        Me.l2.Size = New System.Drawing.Size(45, 15)
        Me.l2.TabIndex = 4
        Me.l2.Text = "T&ooltip"
        Me.l2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'l3
        '
        Me.l3.AccessibleDescription = "start_time"
        Me.l3.AutoSize = True
        Me.l3.Location = New System.Drawing.Point(273, 76)
        Me.l3.Name = "l3"
        Me.l3.Size = New System.Drawing.Size(58, 15)
        Me.l3.TabIndex = 6
        Me.l3.Text = "Start time"
        Me.l3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbTask
        '
        Me.tbTask.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTask.Location = New System.Drawing.Point(312, 9)
        Me.tbTask.Name = "tbTask"
        Me.tbTask.Size = New System.Drawing.Size(319, 23)
        Me.tbTask.TabIndex = 3
        '
        'tbTooltip
        '
        Me.tbTooltip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTooltip.Location = New System.Drawing.Point(312, 42)
        Me.tbTooltip.Name = "tbTooltip"
        Me.tbTooltip.Size = New System.Drawing.Size(319, 23)
        Me.tbTooltip.TabIndex = 5
        '
        'bSC
        '
        Me.bSC.AccessibleDescription = "save_close"
        Me.bSC.AutoSize = True
        Me.bSC.Location = New System.Drawing.Point(397, 377)
        Me.bSC.Name = "bSC"
        Me.bSC.Size = New System.Drawing.Size(120, 27)
        Me.bSC.TabIndex = 13
        Me.bSC.Text = "Save && &close"
        Me.bSC.UseVisualStyleBackColor = True
        '
        'bSA
        '
        Me.bSA.AccessibleDescription = "save_add"
        Me.bSA.AutoSize = True
        Me.bSA.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.bSA.Location = New System.Drawing.Point(268, 377)
        Me.bSA.Name = "bSA"
        Me.bSA.Size = New System.Drawing.Size(120, 27)
        Me.bSA.TabIndex = 12
        Me.bSA.Text = "Sa&ve && add"
        Me.bSA.UseVisualStyleBackColor = True
        '
        'bCancel
        '
        Me.bCancel.AccessibleDescription = "cancel"
        Me.bCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bCancel.Location = New System.Drawing.Point(526, 377)
        Me.bCancel.Name = "bCancel"
        Me.bCancel.Size = New System.Drawing.Size(75, 27)
        Me.bCancel.TabIndex = 14
        Me.bCancel.Text = "Cancel"
        Me.bCancel.UseVisualStyleBackColor = True
        '
        'ilTLV
        '
        Me.ilTLV.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.ilTLV.ImageSize = New System.Drawing.Size(32, 32)
        Me.ilTLV.TransparentColor = System.Drawing.Color.Transparent
        '
        'tv
        '
        Me.tv.AccessibleDescription = ""
        Me.tv.HideSelection = False
        Me.tv.ImageIndex = 0
        Me.tv.ImageList = Me.ilTLV
        Me.tv.Indent = 25
        Me.tv.Location = New System.Drawing.Point(9, 33)
        Me.tv.Name = "tv"
        Me.tv.SelectedImageIndex = 0
        Me.tv.ShowNodeToolTips = True
        Me.tv.Size = New System.Drawing.Size(240, 335)
        Me.tv.TabIndex = 1
        '
        'lCate
        '
        Me.lCate.AccessibleDescription = "categ"
        Me.lCate.AutoSize = True
        Me.lCate.Location = New System.Drawing.Point(9, 9)
        Me.lCate.Name = "lCate"
        Me.lCate.Size = New System.Drawing.Size(55, 15)
        Me.lCate.TabIndex = 0
        Me.lCate.Text = "Category"
        Me.lCate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rbInstant
        '
        Me.rbInstant.AccessibleDescription = "instant"
        Me.rbInstant.AutoSize = True
        Me.rbInstant.Location = New System.Drawing.Point(337, 74)
        Me.rbInstant.Name = "rbInstant"
        Me.rbInstant.Size = New System.Drawing.Size(61, 19)
        Me.rbInstant.TabIndex = 7
        Me.rbInstant.Text = "&Instant"
        Me.rbInstant.UseVisualStyleBackColor = True
        '
        'rbManual
        '
        Me.rbManual.AccessibleDescription = "manual1"
        Me.rbManual.AutoSize = True
        Me.rbManual.Checked = True
        Me.rbManual.Location = New System.Drawing.Point(337, 102)
        Me.rbManual.Name = "rbManual"
        Me.rbManual.Size = New System.Drawing.Size(65, 19)
        Me.rbManual.TabIndex = 8
        Me.rbManual.TabStop = True
        Me.rbManual.Text = "&Manual"
        Me.rbManual.UseVisualStyleBackColor = True
        '
        'rbPlan
        '
        Me.rbPlan.AccessibleDescription = "plan"
        Me.rbPlan.AutoSize = True
        Me.rbPlan.Location = New System.Drawing.Point(337, 130)
        Me.rbPlan.Name = "rbPlan"
        Me.rbPlan.Size = New System.Drawing.Size(48, 19)
        Me.rbPlan.TabIndex = 9
        Me.rbPlan.Text = "&Plan"
        Me.rbPlan.UseVisualStyleBackColor = True
        '
        'dtpD
        '
        Me.dtpD.CustomFormat = ""
        Me.dtpD.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.dtpD.Location = New System.Drawing.Point(327, 158)
        Me.dtpD.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dtpD.Name = "dtpD"
        Me.dtpD.Size = New System.Drawing.Size(170, 23)
        Me.dtpD.TabIndex = 10
        '
        'dtpT
        '
        Me.dtpT.CustomFormat = "HH:mm:ss"
        Me.dtpT.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpT.Location = New System.Drawing.Point(526, 158)
        Me.dtpT.Margin = New System.Windows.Forms.Padding(2, 3, 2, 3)
        Me.dtpT.Name = "dtpT"
        Me.dtpT.ShowUpDown = True
        Me.dtpT.Size = New System.Drawing.Size(75, 23)
        Me.dtpT.TabIndex = 11
        '
        'TaskEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.bCancel
        Me.ClientSize = New System.Drawing.Size(641, 412)
        Me.Controls.Add(Me.dtpT)
        Me.Controls.Add(Me.dtpD)
        Me.Controls.Add(Me.rbPlan)
        Me.Controls.Add(Me.rbManual)
        Me.Controls.Add(Me.rbInstant)
        Me.Controls.Add(Me.lCate)
        Me.Controls.Add(Me.tv)
        Me.Controls.Add(Me.bCancel)
        Me.Controls.Add(Me.bSC)
        Me.Controls.Add(Me.bSA)
        Me.Controls.Add(Me.tbTooltip)
        Me.Controls.Add(Me.tbTask)
        Me.Controls.Add(Me.l3)
        Me.Controls.Add(Me.l2)
        Me.Controls.Add(Me.l1)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "TaskEditor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Task editor"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents l1 As System.Windows.Forms.Label
    Friend WithEvents l2 As System.Windows.Forms.Label
    Friend WithEvents l3 As System.Windows.Forms.Label
    Friend WithEvents tbTask As System.Windows.Forms.TextBox
    Friend WithEvents tbTooltip As System.Windows.Forms.TextBox
    Friend WithEvents bSC As System.Windows.Forms.Button
    Friend WithEvents bSA As System.Windows.Forms.Button
    Friend WithEvents bCancel As System.Windows.Forms.Button
    Friend WithEvents ilTLV As System.Windows.Forms.ImageList
    Friend WithEvents tv As System.Windows.Forms.TreeView
    Friend WithEvents lCate As System.Windows.Forms.Label
    Friend WithEvents rbInstant As System.Windows.Forms.RadioButton
    Friend WithEvents rbManual As System.Windows.Forms.RadioButton
    Friend WithEvents rbPlan As System.Windows.Forms.RadioButton
    Friend WithEvents dtpD As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpT As System.Windows.Forms.DateTimePicker
End Class
