Imports System.Xml

<TestFixture>
Public Class LanguageTests
    <Test>
    Public Sub SwitchRelabelsStatusCellsAndColumnsAndIsLoadedAtTheNextStart()
        Dim main As Main = StartFresh()
        ' Switching relabels the existing status cells and column headers in place.
        Click(main.tsddbLang, "Deutsch")
        Assert.AreEqual("Gestartet", main.tlv.Items(0).SubItems(2).Text)
        Assert.AreEqual("Aufgabe", main.tlv.Columns("chWork").Text)

        ' The choice survives a close, a settings reload and a fresh start.
        CloseMain()
        My.Settings.Reload()
        main = Start()
        Assert.AreEqual("Aufgabe", main.tlv.Columns("chWork").Text)
        Assert.AreEqual("Gestartet", main.tlv.Items(0).SubItems(2).Text)
    End Sub

    <Test>
    Public Sub EveryLanguageInTheMenuHasATextForEveryKey()
        Dim main As Main = StartFresh()
        Dim keys As New XmlDocument : keys.Load(IO.Path.Combine(startPath, "langs", "en.xml"))
        ' The first twelve menu entries are taken as the languages, and the asserts below expect
        ' the last of them to have the code tc.
        Dim names As String() = main.tsddbLang.DropDownItems.OfType(Of ToolStripMenuItem).Select(Function(i) i.Text).Take(12).ToArray()
        For Each name As String In names
            Click(main.tsddbLang, name)
            StringAssert.EndsWith(My.Settings.lang & ".xml", xd.BaseURI)
            For Each key As XmlElement In keys("LANG_TEXT").ChildNodes.OfType(Of XmlElement)
                ' A text equal to its key name counts as a missing translation.
                Assert.AreNotEqual(key.Name, LangText(key.Name), name)
            Next
        Next
        Assert.AreEqual("tc", My.Settings.lang)
    End Sub
End Class
