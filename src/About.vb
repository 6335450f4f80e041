' About dialog that fills its captions and tooltips with translated text when built, and opens a
' language-specific web address when either logo is clicked. The donate link reuses the main
' form's donate button.
Partial Public Class About
    Private Sub Pictures_Click(ByVal sender As Object, ByVal e As EventArgs) Handles pbProdLogo.Click, pbCompLogo.Click
        ' When the start path does not end in "Debug", errors are skipped silently, so a failed
        ' open does nothing.
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        If CType(sender, PictureBox).Name = "pbCompLogo" Then

            ' Languages other than de, fr, sc and tc fall back to the default company address.
            Select Case My.Settings.lang
                Case "de"
                    OpenRes(My.Settings.u_company_de)
                Case "fr"
                    OpenRes(My.Settings.u_company_fr)
                Case "sc"
                    OpenRes(My.Settings.u_company_sc)
                Case "tc"
                    OpenRes(My.Settings.u_company_tc)
                Case Else
                    OpenRes(My.Settings.u_company)
            End Select

        Else

            ' Any sender other than pbCompLogo is treated as the product logo.
            Select Case My.Settings.lang
                Case "de"
                    OpenRes(My.Settings.u_home_de)
                Case "fr"
                    OpenRes(My.Settings.u_home_fr)
                Case "sc"
                    OpenRes(My.Settings.u_home_sc)
                Case "tc"
                    OpenRes(My.Settings.u_home_tc)
                Case Else
                    OpenRes(My.Settings.u_home)
            End Select

        End If
    End Sub

    Public Sub New()
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        ' 此为设计器所必需的。
        InitializeComponent()

        ' 在 InitializeComponent() 调用之后添加任何初始化。
        LoadLangText()
    End Sub

    Private Sub LoadLangText()
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        Me.Text = LangText("about") & EFN
        lMember.Text = LangText("ph_solution")
        lVer.Text = LangText("version") & MAIN_VER & " (" & LangText("build") & BUILD_VER & ")"
        lCopyright.Text = LangText("copyright") & COPYRIGHT & " ZaldaNor Software Limited. " & LangText("rights")

        tt.SetToolTip(pbCompLogo, LangText("comp_home"))
        tt.SetToolTip(pbProdLogo, LangText("prod_home"))
        ' The lookup key is read from the link's AccessibleDescription, so the designer chooses
        ' the text.
        llDonate.Text = "# " & LangText(llDonate.AccessibleDescription) & " #"
        ' Right-aligns the logo 3 pixels inside p; for example, with p 400 wide and the logo 64
        ' wide, Left becomes 333.
        pbCompLogo.Left = p.Width - pbCompLogo.Width - 3
    End Sub

    Private Sub llDonate_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles llDonate.LinkClicked
        ' Clicking the main form's button keeps one donate behavior for both places.
        My.Forms.Main.tsbDonate.PerformClick()
    End Sub
End Class
