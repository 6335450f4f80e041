Imports System.IO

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
    End Sub

    <OneTimeTearDown>
    Public Sub RemoveTemp()
        If Directory.Exists(Root) Then Directory.Delete(Root, True)
    End Sub
End Class

Namespace My
    Partial Friend Class MyApplication
        ''' <summary>Raises Startup as Run does, without entering the message loop.</summary>
        Friend Sub StartAsProgram()
            OnStartup(New ApplicationServices.StartupEventArgs(New ObjectModel.ReadOnlyCollection(Of String)(New String() {})))
        End Sub
    End Class
End Namespace
