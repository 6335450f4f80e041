Imports System.IO
Imports System.Reflection

''' <summary>
''' Points the data folder and user.config at a temp folder before anything reads them.
''' </summary>
<SetUpFixture>
Public Class TempUserFolders
    Public Shared Root As String = Path.Combine(Path.GetTempPath(), "apptests-" & Process.GetCurrentProcess().Id)

    <OneTimeSetUp>
    Public Sub PointAtTemp()
        Environment.SetEnvironmentVariable("XDG_CONFIG_HOME", Path.Combine(Root, "config"))
        Environment.SetEnvironmentVariable("XDG_DATA_HOME", Path.Combine(Root, "data"))
        Dim stubs As String = Path.GetFullPath(Path.Combine(TestContext.CurrentContext.TestDirectory, "..", "..", "..", "..", "stubs"))
        Environment.SetEnvironmentVariable("PATH", stubs & Path.PathSeparator & Environment.GetEnvironmentVariable("PATH"))
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveTemp()
        Program.CloseMain()
        If Directory.Exists(Root) Then Directory.Delete(Root, True)
    End Sub
End Class

''' <summary>
''' Starts the program the way Run does, and answers the message boxes it shows.
''' </summary>
Public Module Program

    ''' <summary>Raises Startup, then shows the main window.</summary>
    Public Function Start() As Main
        My.Application.StartAsProgram()
        My.Forms.Main.Show()
        Return My.Forms.Main
    End Function

    ''' <summary>A first start: no data folder, settings at their defaults, the version text "9.0".</summary>
    Public Function StartFresh() As Main
        CloseMain()
        Dim config As String = Path.Combine(TempUserFolders.Root, "config")
        If Directory.Exists(config) Then Directory.Delete(config, True)
        My.Settings.Reset()
        My.Settings.u_ver = TempFile("ver.txt", "9.0")
        Return Start()
    End Function

    Public Sub CloseMain()
        If Application.OpenForms.OfType(Of Main).Any() Then My.Forms.Main.Close()
    End Sub

    ''' <summary>Writes a file in the temp folder and returns its file:// address.</summary>
    Public Function TempFile(name As String, text As String) As String
        Directory.CreateDirectory(TempUserFolders.Root)
        Dim file As String = Path.Combine(TempUserFolders.Root, name)
        IO.File.WriteAllText(file, text)
        Return New Uri(file).AbsoluteUri
    End Function

    ''' <summary>The folder that Answering picks in a folder dialog.</summary>
    Public FolderToPick As String

    ''' <summary>How Answering closes a colour dialog, after it picks blue there.</summary>
    Public ColorAnswer As DialogResult = DialogResult.OK

    ''' <summary>
    ''' Runs act and answers each message box it opens with the next answer (OK when none is left);
    ''' returns the texts the boxes showed.
    ''' </summary>
    Public Function Answering(act As Action, ParamArray answers() As DialogResult) As List(Of String)
        Dim shown As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim browser As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "DialogForm" AndAlso f.Visible)
                If browser IsNot Nothing Then
                    Dim owner As Object = browser.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(browser)
                    If TypeOf owner Is ColorDialog Then CType(owner, ColorDialog).Color = Color.Blue : browser.DialogResult = ColorAnswer : Return
                    CType(owner, FolderBrowserDialog).SelectedPath = FolderToPick
                    browser.DialogResult = DialogResult.OK
                    Return
                End If
                Dim box As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
                If box Is Nothing Then Return
                shown.Add(CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box)))
                box.DialogResult = If(shown.Count <= answers.Length, answers(shown.Count - 1), DialogResult.OK)
            End Sub
        timer.Start()
        Try
            act()
        Finally
            timer.Dispose()
        End Try
        Return shown
    End Function

    ''' <summary>Runs open, which shows dialog modally, and fills the dialog once it is on screen.</summary>
    Public Sub InDialog(dialog As Form, open As Action, fill As Action)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                If Not dialog.Visible Then Return
                timer.Stop()
                fill()
            End Sub
        timer.Start()
        Try
            open()
        Finally
            timer.Dispose()
        End Try
    End Sub

    ''' <summary>Writes these task elements as tasks.xml and lists them, as selecting the root does.</summary>
    Public Sub WriteTasks(main As Main, ParamArray tasks() As String)
        IO.File.WriteAllText(tasksFile, "<?xml version=""1.0"" encoding=""utf-8""?><EWTC_TASKS>" & String.Join("", tasks) & "</EWTC_TASKS>")
        main.tv.SelectedNode = Nothing
        main.tv.SelectedNode = main.tv.Nodes(0)
    End Sub

    ''' <summary>A task element in the category at path, the root by default; times are seconds from now, Nothing for "-".</summary>
    Public Function TaskXml(id As String, name As String, status As String, began As Integer?, Optional ended As Integer? = Nothing,
                            Optional lastPaused As Integer? = Nothing, Optional paused As Integer = 0, Optional path As String = "C0") As String
        Dim time As Func(Of Integer?, String) = Function(s) If(s.HasValue, Format(Now.AddSeconds(s.Value), "yyyy-MM-dd HH:mm:ss"), "-")
        Return $"<{id} cate=""/{path}/"" name=""{name}"" tooltip=""{name} tip"" status=""{status}"" began=""{time(began)}"" ended=""{time(ended)}"" paused=""{paused}"" last-paused=""{time(lastPaused)}"" />"
    End Function

    ''' <summary>Lets the program run, its timer ticking, for this many seconds.</summary>
    Public Sub Pump(seconds As Double)
        Dim until As Date = Now.AddSeconds(seconds)
        Do While Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Clicks the drop-down item with this text or name, as a user does.</summary>
    Public Sub Click(button As ToolStripDropDownItem, item As String)
        button.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = item OrElse i.Name = item).PerformClick()
    End Sub
End Module

Namespace My
    Partial Friend Class MyApplication
        ''' <summary>Raises Startup as Run does, without entering the message loop.</summary>
        Friend Sub StartAsProgram()
            OnStartup(New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New String() {})))
        End Sub
    End Class
End Namespace
