<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CateEditor
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.l1 = New System.Windows.Forms.Label()
        Me.l2 = New System.Windows.Forms.Label()
        Me.l3 = New System.Windows.Forms.Label()
        Me.tbText = New System.Windows.Forms.TextBox()
        Me.tbTooltip = New System.Windows.Forms.TextBox()
        Me.bSC = New System.Windows.Forms.Button()
        Me.bSA = New System.Windows.Forms.Button()
        Me.bCancel = New System.Windows.Forms.Button()
        Me.tlv = New TSSFL.UIControl.TListView()
        Me.ilTLV = New System.Windows.Forms.ImageList(Me.components)
        Me.tv = New System.Windows.Forms.TreeView()
        Me.lCate = New System.Windows.Forms.Label()
        Me.pb = New System.Windows.Forms.PictureBox()
        CType(Me.pb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'l1
        '
        Me.l1.AccessibleDescription = "text1"
        Me.l1.AutoSize = True
        Me.l1.Location = New System.Drawing.Point(274, 13)
        Me.l1.Name = "l1"
        Me.l1.Size = New System.Drawing.Size(29, 15)
        Me.l1.TabIndex = 0
        Me.l1.Text = "&Text"
        Me.l1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'l2
        '
        Me.l2.AccessibleDescription = "tooltip1"
        Me.l2.AutoSize = True
        Me.l2.Location = New System.Drawing.Point(258, 42)
        Me.l2.Name = "l2"
        Me.l2.Size = New System.Drawing.Size(45, 15)
        Me.l2.TabIndex = 2
        Me.l2.Text = "T&ooltip"
        Me.l2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'l3
        '
        Me.l3.AccessibleDescription = "icon"
        Me.l3.AutoSize = True
        Me.l3.Location = New System.Drawing.Point(273, 76)
        Me.l3.Name = "l3"
        Me.l3.Size = New System.Drawing.Size(30, 15)
        Me.l3.TabIndex = 4
        Me.l3.Text = "Icon"
        Me.l3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tbText
        '
        Me.tbText.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbText.Location = New System.Drawing.Point(312, 9)
        Me.tbText.Name = "tbText"
        Me.tbText.Size = New System.Drawing.Size(289, 23)
        Me.tbText.TabIndex = 1
        '
        'tbTooltip
        '
        Me.tbTooltip.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tbTooltip.Location = New System.Drawing.Point(312, 42)
        Me.tbTooltip.Name = "tbTooltip"
        Me.tbTooltip.Size = New System.Drawing.Size(289, 23)
        Me.tbTooltip.TabIndex = 3
        '
        'bSC
        '
        Me.bSC.AccessibleDescription = "save_close"
        Me.bSC.AutoSize = True
        Me.bSC.Location = New System.Drawing.Point(397, 377)
        Me.bSC.Name = "bSC"
        Me.bSC.Size = New System.Drawing.Size(120, 27)
        Me.bSC.TabIndex = 7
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
        Me.bSA.TabIndex = 6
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
        Me.bCancel.TabIndex = 8
        Me.bCancel.Text = "Cancel"
        Me.bCancel.UseVisualStyleBackColor = True
        '
        'tlv
        '
        Me.tlv.FullRowSelect = True
        Me.tlv.HideSelection = False
        Me.tlv.LargeImageList = Me.ilTLV
        Me.tlv.Location = New System.Drawing.Point(312, 76)
        Me.tlv.MultiSelect = False
        Me.tlv.Name = "tlv"
        Me.tlv.Size = New System.Drawing.Size(289, 292)
        Me.tlv.TabIndex = 35
        Me.tlv.TileSize = New System.Drawing.Size(40, 40)
        Me.tlv.UseCompatibleStateImageBehavior = False
        Me.tlv.View = System.Windows.Forms.View.Tile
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
        Me.tv.TabIndex = 36
        '
        'lCate
        '
        Me.lCate.AccessibleDescription = "parent_cate"
        Me.lCate.AutoSize = True
        Me.lCate.Location = New System.Drawing.Point(9, 9)
        Me.lCate.Name = "lCate"
        Me.lCate.Size = New System.Drawing.Size(90, 15)
        Me.lCate.TabIndex = 37
        Me.lCate.Text = "Parent category"
        Me.lCate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'pb
        '
        Me.pb.Location = New System.Drawing.Point(271, 100)
        Me.pb.Name = "pb"
        Me.pb.Size = New System.Drawing.Size(32, 32)
        Me.pb.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pb.TabIndex = 38
        Me.pb.TabStop = False
        '
        'CateEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.bCancel
        Me.ClientSize = New System.Drawing.Size(611, 412)
        Me.Controls.Add(Me.pb)
        Me.Controls.Add(Me.lCate)
        Me.Controls.Add(Me.tv)
        Me.Controls.Add(Me.tlv)
        Me.Controls.Add(Me.bCancel)
        Me.Controls.Add(Me.bSC)
        Me.Controls.Add(Me.bSA)
        Me.Controls.Add(Me.tbTooltip)
        Me.Controls.Add(Me.tbText)
        Me.Controls.Add(Me.l3)
        Me.Controls.Add(Me.l2)
        Me.Controls.Add(Me.l1)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "CateEditor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Category editor"
        CType(Me.pb, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents l1 As Label
    Friend WithEvents l2 As Label
    Friend WithEvents l3 As Label
    Friend WithEvents tbText As TextBox
    Friend WithEvents tbTooltip As TextBox
    Friend WithEvents bSC As Button
    Friend WithEvents bSA As Button
    Friend WithEvents bCancel As Button
    Friend WithEvents tlv As TSSFL.UIControl.TListView
    Friend WithEvents ilTLV As ImageList
    Friend WithEvents tv As TreeView
    Friend WithEvents lCate As Label
    Friend WithEvents pb As PictureBox
End Class
