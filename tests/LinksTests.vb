Imports System.IO
Imports System.Reflection
Imports System.Threading

''' <summary>Links go through OpenRes to the explorer stand-in in stubs/, which logs each address.</summary>
<TestFixture>
Public Class LinksTests
    Private _log As String

    <SetUp>
    Public Sub LogToTemp()
        _log = Path.Combine(TempUserFolders.Root, "explorer.log")
        ' Deleting any earlier log keeps lines from earlier tests out of Opened.
        If File.Exists(_log) Then File.Delete(_log)
        Environment.SetEnvironmentVariable("EXPLORER_LOG", _log)
    End Sub

    ''' <summary>The addresses explorer was handed, once count of them have arrived (or after 5 s).</summary>
    Private Function Opened(count As Integer) As String()
        Dim lines As String() = {}
        ' Polls up to 100 times at 50 ms, 5 seconds in all, because the opened process writes the
        ' log on its own time; fewer lines than count are returned as they are, and the asserts
        ' then fail on them.
        For i As Integer = 1 To 100
            If File.Exists(_log) Then lines = File.ReadAllLines(_log)
            If lines.Length >= count Then Exit For
            Thread.Sleep(50)
        Next
        Return lines
    End Function

    <Test>
    Public Sub HelpDonateAndTranslateHandTheLanguagesOwnAddressOrTheDefault()
        Dim main As Main = StartFresh()
        ' Deutsch has its own help page and the default donation page, Español falls back to the
        ' default help page, and 简体中文 has its own donation page.
        Click(main.tsddbLang, "Deutsch")
        Click(main.tsddbHelp, "tsmiHelp")
        main.tsbDonate.PerformClick()
        Click(main.tsddbLang, "Español")
        Click(main.tsddbHelp, "tsmiHelp")
        Click(main.tsddbLang, "简体中文")
        main.tsbDonate.PerformClick()
        ' The translate entry opens its page without changing the language, which stays sc.
        Click(main.tsddbLang, LangText("translate"))
        Assert.AreEqual("sc", My.Settings.lang)
        ' AreEquivalent ignores order, because the five openings may reach the log in any order.
        CollectionAssert.AreEquivalent({My.Settings.u_help_de, My.Settings.u_pp, My.Settings.u_help, My.Settings.u_pp_sc, My.Settings.u_translate}, Opened(5))
    End Sub

    <Test>
    Public Sub OpenDataFolderHandsTheFolderThatHoldsTasksXml()
        Dim main As Main = StartFresh()
        Click(main.tsddbHelp, "tsmiODL")
        FileAssert.Exists(Path.Combine(Opened(1).Single(), "tasks.xml"))
    End Sub

    <Test>
    Public Sub AboutShowsTheVersionAndItsLogosAndDonateLinkOpenTheirPages()
        Dim main As Main = StartFresh()
        Dim version As String = Nothing
        ' The About box blocks inside Click, so a timer on the same message loop does the work
        ' once the box is visible and then closes it to let Click return.
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                If Not My.Forms.About.Visible Then Return
                timer.Stop()
                With My.Forms.About
                    version = .lVer.Text
                    ' OnClick and OnLinkClicked are protected, so reflection raises the clicks a
                    ' user would make.
                    Dim click As MethodInfo = GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance)
                    click.Invoke(.pbProdLogo, {EventArgs.Empty})
                    click.Invoke(.pbCompLogo, {EventArgs.Empty})
                    GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(.llDonate, {New LinkLabelLinkClickedEventArgs(.llDonate.Links(0))})
                    .Close()
                End With
            End Sub
        timer.Start()
        Click(main.tsddbHelp, "tsmiAbout")
        timer.Dispose()
        Assert.AreEqual("Version 9.0 (Build 069)", version)
        CollectionAssert.AreEquivalent({My.Settings.u_home, My.Settings.u_company, My.Settings.u_pp}, Opened(3))
    End Sub

    <Test>
    Public Sub SilentCheckAtStartAsksOnlyAboutANewerVersion()
        StartFresh()
        ' With the default version source, the silent check at start shows nothing.
        CollectionAssert.IsEmpty(Answering(Sub() Pump(0.5)))
        CloseMain()
        ' A path beside the temp file with no file behind it makes the source unreadable, and the
        ' silent check stays quiet about that too.
        My.Settings.u_ver = TempFile("ver.txt", "9.0").Replace("ver.txt", "missing.txt")
        Start()
        CollectionAssert.IsEmpty(Answering(Sub() Pump(0.5)))
        CloseMain()
        My.Settings.u_ver = TempFile("ver.txt", "9.1")
        Start()
        ' Only the newer 9.1 brings new_ver_found, and answering Cancel opens nothing, so no log
        ' is written.
        CollectionAssert.AreEqual({LangText("new_ver_found")}, Answering(Sub() Pump(0.5), DialogResult.Cancel))
        Assert.IsFalse(File.Exists(_log))
    End Sub

    <Test>
    Public Sub CheckFromTheMenuSaysNoNewVersionAsksForANewOneAndReportsNoConnection()
        Dim main As Main = StartFresh()
        Dim check As Action = Sub() Click(main.tsddbHelp, "tsmiCheckVersion")
        My.Settings.u_ver = TempFile("ver.txt", "9.0")
        CollectionAssert.AreEqual({LangText("no_new_ver")}, Answering(check))
        My.Settings.u_ver = TempFile("ver.txt", "9.1")
        CollectionAssert.AreEqual({LangText("new_ver_found")}, Answering(check, DialogResult.Cancel))
        My.Settings.u_ver = TempFile("ver.txt", "9.0").Replace("ver.txt", "missing.txt")
        ' An unreadable source reports cannot_connect, checked as a prefix, and the main form is
        ' left enabled afterwards.
        StringAssert.StartsWith(LangText("cannot_connect"), Answering(check).Single())
        Assert.IsTrue(main.Enabled)
        Assert.IsFalse(File.Exists(_log))
    End Sub
End Class
