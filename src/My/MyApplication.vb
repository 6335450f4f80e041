' At startup, finds the program folder, loads the chosen interface language, makes sure the
' per-user data folder holds a categories file and a tasks file (writing localized defaults on
' first run), applies settings upgrades or first-run settings, and finally queues the update check
' onto the UI thread. The language document must load before the default files are written,
' because their text comes from LangText.
Imports System.Xml, TSSFL
Imports Microsoft.VisualBasic.FileIO.FileSystem

Namespace My
Partial Friend Class MyApplication
    
    Private Sub Me_Startup(sender As Object, e As Microsoft.VisualBasic.ApplicationServices.StartupEventArgs) Handles Me.Startup
        ' Any failing step, such as a missing language file, is skipped and startup carries on.
        On Error Resume Next
        startPath = System.AppDomain.CurrentDomain.BaseDirectory
        ' BaseDirectory ends with a separator, so "C:\App\" becomes "C:\App" and later joins add
        ' their own "\".
        startPath = startPath.Substring(0, startPath.Length - 1)

        ' The ini file is read only when no language is stored, and saving it means later starts
        ' skip the ini.
        If My.Settings.lang.Length < 1 Then
            My.Settings.lang = Utility.TFile.ReadIni(startPath + "\lang.ini", "Language", "lang")
            My.Settings.Save()
        End If
        xd.Load(startPath + "\langs\" & My.Settings.lang & ".xml")
        xeL = xd.Item("LANG_TEXT")

        catesFile = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\ZALVINIA\"
        ' The EFN subfolder is created whether or not the parent folder already existed.
        If Not DirectoryExists(catesFile) Then
            CreateDirectory(catesFile)
            CreateDirectory(catesFile + EFN)
        ElseIf Not DirectoryExists(catesFile + EFN) Then
            CreateDirectory(catesFile + EFN)
        End If
        tasksFile = catesFile + EFN + "\tasks.xml"
        ' catesFile held the folder until this point, so tasksFile must be built from it first.
        catesFile += EFN + "\categories.xml"

        If Not IO.File.Exists(catesFile) Then
            Dim doc As New XmlDocument
            ' Localized text is escaped because quotes or ampersands would break the attribute
            ' values.
            doc.LoadXml("<?xml version=""1.0"" encoding=""utf-8""?><EWTC_CATES><C0 text=""" & Security.SecurityElement.Escape(LangText("cates")) & """ tooltip=""" & Security.SecurityElement.Escape(LangText("cates_tip")) & """ icon=""0""><C0 text=""" & Security.SecurityElement.Escape(LangText("comp_p")) & """ tooltip=""" & Security.SecurityElement.Escape(LangText("comp_p_tip")) & """ icon=""1""></C0><C1 text=""" & Security.SecurityElement.Escape(LangText("life")) & """ tooltip=""" & Security.SecurityElement.Escape(LangText("life_t")) & """ icon=""2""></C1></C0></EWTC_CATES>")
            doc.Save(catesFile)
        End If
        If Not IO.File.Exists(tasksFile) Then
            ' The sample task is marked started five hours ago.
            Dim sampleBegan As Date = Now.AddHours(-5)
            Dim doc As New XmlDocument
            doc.LoadXml("<?xml version=""1.0"" encoding=""utf-8""?><EWTC_TASKS><T0 cate=""/C0/C0/"" name=""" & Security.SecurityElement.Escape(LangText("sample_task")) & """ tooltip=""" & Security.SecurityElement.Escape(LangText("sample_task_tip")) & """ status=""S"" began=""" & Format(sampleBegan, "yyyy-MM-dd HH:mm:ss") & """ ended=""-"" paused=""0"" last-paused=""-"" /></EWTC_TASKS>")
            doc.Save(tasksFile)
        End If

        UpgradeSettings()
        ' An empty font name marks settings that were never initialized.
        If My.Settings.font_name.Length < 1 Then
            InitSettings()
        End If

        ' Mono's Windows Forms cannot show the check's message box from a thread of its own, so the
        ' check is posted to this thread and runs once the main window's message loop has started.
        Dim ui As New Windows.Forms.WindowsFormsSynchronizationContext()
        ui.Post(AddressOf CheckLatestVerOnStartup, Nothing)
    End Sub

    Private Sub CheckLatestVerOnStartup(state As Object)
        ' A start folder ending in Debug lets version-check errors surface; elsewhere they are
        ' suppressed so a failed check cannot stop the program.
        If startPath Like "*Debug" Then
            On Error GoTo 0
        Else
            On Error Resume Next
        End If
        CheckLatestVer(True)
    End Sub
End Class
End Namespace
