<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class About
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
        Me.components = New System.ComponentModel.Container
        Me.p = New System.Windows.Forms.Panel
        Me.llDonate = New System.Windows.Forms.LinkLabel
        Me.pbCompLogo = New System.Windows.Forms.PictureBox
        Me.lMember = New System.Windows.Forms.Label
        Me.bOK = New System.Windows.Forms.Button
        Me.lCopyright = New System.Windows.Forms.Label
        Me.lVer = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.pbProdLogo = New System.Windows.Forms.PictureBox
        Me.tt = New System.Windows.Forms.ToolTip(Me.components)
        Me.p.SuspendLayout()
        CType(Me.pbCompLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbProdLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'p
        '
        Me.p.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p.Controls.Add(Me.llDonate)
        Me.p.Controls.Add(Me.pbCompLogo)
        Me.p.Controls.Add(Me.lMember)
        Me.p.Controls.Add(Me.bOK)
        Me.p.Controls.Add(Me.lCopyright)
        Me.p.Controls.Add(Me.lVer)
        Me.p.Controls.Add(Me.Label1)
        Me.p.Controls.Add(Me.pbProdLogo)
        Me.p.Location = New System.Drawing.Point(9, 9)
        Me.p.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.p.Name = "p"
        Me.p.Size = New System.Drawing.Size(696, 144)
        Me.p.TabIndex = 2
        '
        'llDonate
        '
        Me.llDonate.AccessibleDescription = "donate"
        Me.llDonate.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.llDonate.AutoSize = True
        Me.llDonate.Font = New System.Drawing.Font("Segoe UI", 15.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.llDonate.LinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        Me.llDonate.Location = New System.Drawing.Point(137, 113)
        Me.llDonate.Name = "llDonate"
        Me.llDonate.Size = New System.Drawing.Size(277, 21)
        Me.llDonate.TabIndex = 15
        Me.llDonate.TabStop = True
        Me.llDonate.Text = "# Donate to this 100% free software! #"
        Me.llDonate.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.llDonate.VisitedLinkColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(102, Byte), Integer), CType(CType(204, Byte), Integer))
        '
        'pbCompLogo
        '
        Me.pbCompLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbCompLogo.Image = Global.My.Resources.Resources.tsslogo
        Me.pbCompLogo.Location = New System.Drawing.Point(554, 2)
        Me.pbCompLogo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.pbCompLogo.Name = "pbCompLogo"
        Me.pbCompLogo.Size = New System.Drawing.Size(132, 60)
        Me.pbCompLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbCompLogo.TabIndex = 10
        Me.pbCompLogo.TabStop = False
        Me.tt.SetToolTip(Me.pbCompLogo, "Visits our homepage.")
        '
        'lMember
        '
        Me.lMember.AutoSize = True
        Me.lMember.Location = New System.Drawing.Point(137, 41)
        Me.lMember.Name = "lMember"
        Me.lMember.Size = New System.Drawing.Size(285, 15)
        Me.lMember.TabIndex = 11
        Me.lMember.Text = "Member of ZaldaNor Software Personal/Home Solution"
        '
        'bOK
        '
        Me.bOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.bOK.Location = New System.Drawing.Point(468, 1000)
        Me.bOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.bOK.Name = "bOK"
        Me.bOK.Size = New System.Drawing.Size(56, 27)
        Me.bOK.TabIndex = 8
        Me.bOK.Text = "OK"
        Me.bOK.UseVisualStyleBackColor = True
        '
        'lCopyright
        '
        Me.lCopyright.AutoSize = True
        Me.lCopyright.Location = New System.Drawing.Point(137, 89)
        Me.lCopyright.Name = "lCopyright"
        Me.lCopyright.Size = New System.Drawing.Size(69, 15)
        Me.lCopyright.TabIndex = 5
        Me.lCopyright.Text = "Copyright..."
        '
        'lVer
        '
        Me.lVer.AutoSize = True
        Me.lVer.Location = New System.Drawing.Point(137, 65)
        Me.lVer.Name = "lVer"
        Me.lVer.Size = New System.Drawing.Size(55, 15)
        Me.lVer.TabIndex = 4
        Me.lVer.Text = "Version..."
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 16.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.Label1.Location = New System.Drawing.Point(137, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(212, 23)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Easy Work Time Calculator"
        '
        'pbProdLogo
        '
        Me.pbProdLogo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.pbProdLogo.Image = Global.My.Resources.Resources.logo128
        Me.pbProdLogo.Location = New System.Drawing.Point(0, 0)
        Me.pbProdLogo.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.pbProdLogo.Name = "pbProdLogo"
        Me.pbProdLogo.Size = New System.Drawing.Size(128, 128)
        Me.pbProdLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbProdLogo.TabIndex = 0
        Me.pbProdLogo.TabStop = False
        Me.tt.SetToolTip(Me.pbProdLogo, "Visits product homepage.")
        '
        'tt
        '
        Me.tt.IsBalloon = True
        '
        'About
        '
        Me.AcceptButton = Me.bOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.bOK
        Me.ClientSize = New System.Drawing.Size(714, 162)
        Me.Controls.Add(Me.p)
        Me.Font = New System.Drawing.Font("Segoe UI", 11.9!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Pixel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Margin = New System.Windows.Forms.Padding(3, 5, 3, 5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "About"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "About Easy Work Time Calculator"
        Me.p.ResumeLayout(False)
        Me.p.PerformLayout()
        CType(Me.pbCompLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbProdLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pbProdLogo As System.Windows.Forms.PictureBox
    Friend WithEvents p As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lVer As System.Windows.Forms.Label
    Friend WithEvents lCopyright As System.Windows.Forms.Label
    Friend WithEvents bOK As System.Windows.Forms.Button
    Friend WithEvents tt As System.Windows.Forms.ToolTip
    Friend WithEvents pbCompLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lMember As System.Windows.Forms.Label
    Friend WithEvents llDonate As System.Windows.Forms.LinkLabel
End Class
