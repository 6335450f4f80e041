Imports System.Xml

<TestFixture>
Public Class CategoriesTests

    ''' <summary>Opens the category dialog from the menu, types the text, picks the parent and saves; returns the messages shown.</summary>
    Private Function SaveCategory(main As Main, item As String, text As String, Optional parent As String = Nothing) As List(Of String)
        ' My.Forms.CateEditor returns the default instance, so the editor filled in here is the
        ' same form that the menu item opens.
        Dim editor As CateEditor = My.Forms.CateEditor
        ' Answering wraps the whole dialog round, so the list it returns covers every message from
        ' opening to closing, including the refusals raised by the save button.
        Return Answering(Sub() InDialog(editor, Sub() Click(main.tsddbCategories, item),
            Sub()
                editor.tbText.Text = text
                ' Nodes.Find with True searches every level by node Name, and indexing (0) throws
                ' when no node has that name, so a wrong parent path fails the test at once.
                If parent IsNot Nothing Then editor.tv.SelectedNode = editor.tv.Nodes.Find(parent, True)(0)
                editor.bSC.PerformClick()
                ' A refused save leaves the dialog showing, which the refusal test relies on;
                ' cancelling then closes it so the round can finish.
                If editor.Visible Then editor.bCancel.PerformClick()
            End Sub))
    End Function

    ''' <summary>
    ''' Reads the file afresh on each call, so the asserts see what the program wrote to disk.
    ''' </summary>
    Private Function Load(file As String) As XmlDocument
        Dim doc As New XmlDocument : doc.Load(file) : Return doc
    End Function

    ''' <summary>
    ''' The add, edit and delete menu items act on the node selected here.
    ''' </summary>
    Private Sub SelectNode(main As Main, name As String)
        main.tv.SelectedNode = main.tv.Nodes.Find(name, True)(0)
    End Sub

    <Test>
    Public Sub AddEditMoveAndDeleteACategory()
        Dim main As Main = StartFresh()
        ' The sample data leaves C0 with children C0 and C1, so a category added under C0 gets the
        ' next name, C2, both in the XML path and in the node Name.
        CollectionAssert.IsEmpty(SaveCategory(main, "tsmiAddCate", "Clients"))
        Assert.AreEqual("Clients", Load(catesFile).SelectSingleNode("/EWTC_CATES/C0/C2").Attributes("text").Value)
        Assert.AreEqual("Clients", main.tv.Nodes.Find("C0/C2", True)(0).Text)
        ' The dialog keeps its own copy of the nodes, and that copy must also hold C0/C2 so that
        ' later parent picks can find it.
        Assert.AreEqual("Clients", My.Forms.CateEditor.tv.Nodes.Find("C0/C2", True)(0).Text)

        SelectNode(main, "C0/C2")
        ' Editing with parent C0/C1 moves the category: C0/C2 disappears, and the category becomes
        ' the first child, C0/C1/C0, under the new text.
        CollectionAssert.IsEmpty(SaveCategory(main, "tsmiEditCate", "Key clients", "C0/C1"))
        Dim cates As XmlDocument = Load(catesFile)
        Assert.IsNull(cates.SelectSingleNode("/EWTC_CATES/C0/C2"))
        Assert.AreEqual("Key clients", cates.SelectSingleNode("/EWTC_CATES/C0/C1/C0").Attributes("text").Value)
        Assert.AreEqual("Key clients", main.tv.Nodes.Find("C0/C1/C0", True)(0).Text)

        SelectNode(main, "C0/C0")
        ' Deleting asks once for confirmation, and answering Yes goes ahead.
        CollectionAssert.AreEqual({LangText("del_cate")}, Answering(Sub() Click(main.tsddbCategories, "tsmiDelCate"), DialogResult.Yes))
        Assert.IsNull(Load(catesFile).SelectSingleNode("/EWTC_CATES/C0/C0"))
        ' T0 now carries the root path /C0/, and the selection falls back to C0.
        Assert.AreEqual("/C0/", Load(tasksFile)("EWTC_TASKS")("T0").GetAttribute("cate"))
        Assert.AreEqual("C0", main.tv.SelectedNode.Name)
    End Sub

    Private Function Listed(main As Main, name As String) As String()
        SelectNode(main, name)
        ' Names are sorted so the asserts do not depend on the list's own order.
        Return main.tlv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).OrderBy(Function(t) t).ToArray()
    End Function

    <Test>
    Public Sub ACategoryListsDeletesAndMovesItsOwnTasksAndSubcategories()
        Dim main As Main = StartFresh()
        SelectNode(main, "C0/C0") : SaveCategory(main, "tsmiAddCate", "Alpha")
        ' Alpha becomes C0/C0/C0, and Beta and Gamma below it become C0/C0/C0/C0 and C0/C0/C0/C1,
        ' the paths that the tasks written next point at.
        SelectNode(main, "C0/C0/C0") : SaveCategory(main, "tsmiAddCate", "Beta") : SaveCategory(main, "tsmiAddCate", "Gamma")
        WriteTasks(main, TaskXml("T0", "Gamma task", "S", -60, path:="C0/C0/C0/C1"), TaskXml("T1", "Life task", "S", -60, path:="C0/C1"),
                   TaskXml("T2", "Beta task", "S", -60, path:="C0/C0/C0/C0"))
        Assert.AreEqual({"Life task"}, Listed(main, "C0/C1"))
        ' Selecting a category also lists the tasks of its subcategories.
        Assert.AreEqual({"Beta task", "Gamma task"}, Listed(main, "C0/C0/C0"))

        SelectNode(main, "C0/C1")
        Answering(Sub() Click(main.tsddbCategories, "tsmiDelCate"), DialogResult.Yes)
        Dim tasks As XmlDocument = Load(tasksFile)
        ' Deleting C0/C1 moves only its own task, T1, to /C0/, while T0, which sits elsewhere,
        ' keeps its path.
        Assert.AreEqual({"/C0/", "/C0/C0/C0/C1/"}, {tasks("EWTC_TASKS")("T1").GetAttribute("cate"), tasks("EWTC_TASKS")("T0").GetAttribute("cate")})

        SelectNode(main, "C0/C0/C0")
        ' With C0/C1 gone, Alpha moved under C0 takes the free name C1 and its children follow, so
        ' Gamma's task becomes /C0/C1/C1/.
        CollectionAssert.IsEmpty(SaveCategory(main, "tsmiEditCate", "Alpha", "C0"))
        Assert.AreEqual({"Beta", "Gamma"}, main.tv.Nodes.Find("C0/C1", True)(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
        Assert.AreEqual("/C0/C1/C1/", Load(tasksFile)("EWTC_TASKS")("T0").GetAttribute("cate"))
        Dim all As String() = Nothing
        ' Listing the root raises no messages.
        CollectionAssert.IsEmpty(Answering(Sub() all = Listed(main, "C0")))
        Assert.AreEqual({"Beta task", "Gamma task", "Life task"}, all)
        Assert.AreEqual({"Beta task", "Gamma task"}, Listed(main, "C0/C1"))
    End Sub

    <Test>
    Public Sub SaveAndAddKeepsTheDialogOpenForTheNextCategory()
        Dim main As Main = StartFresh()
        Dim editor As CateEditor = My.Forms.CateEditor
        Dim openAfterAdd As Boolean
        InDialog(editor, Sub() Click(main.tsddbCategories, "tsmiAddCate"),
            Sub()
                editor.tbText.Text = "One"
                editor.bSA.PerformClick()
                openAfterAdd = editor.Visible
                editor.tbText.Text = "Two"
                editor.bSC.PerformClick()
            End Sub)
        Assert.IsTrue(openAfterAdd)
        Assert.IsFalse(editor.Visible)
        Assert.AreEqual({"One", "Two"}, {main.tv.Nodes.Find("C0/C2", True)(0).Text, main.tv.Nodes.Find("C0/C3", True)(0).Text})
    End Sub

    <Test>
    Public Sub RefusesEmptyTextAQuoteADuplicateASixthLevelAndDeletingTheRoot()
        Dim main As Main = StartFresh()
        CollectionAssert.AreEqual({LangText("fill_text")}, SaveCategory(main, "tsmiAddCate", " "))
        CollectionAssert.AreEqual({LangText("ewtc_quote")}, SaveCategory(main, "tsmiAddCate", "Say ""hi"""))
        CollectionAssert.AreEqual({LangText("dup_cate")}, SaveCategory(main, "tsmiAddCate", "life"))
        ' A count of three means none of the three refused texts was saved.
        Assert.AreEqual(3, main.tv.GetNodeCount(True))

        Dim name As String = "C0"
        ' Levels 1 to 4 build C0/C2, C0/C2/C0, C0/C2/C0/C0 and C0/C2/C0/C0/C0; the first takes C2
        ' because C0 already has two children, and each later one is a first child.
        For level As Integer = 1 To 4
            CollectionAssert.IsEmpty(SaveCategory(main, "tsmiAddCate", "Level " & level))
            name &= If(level = 1, "/C2", "/C0")
            SelectNode(main, name)
        Next
        ' The menu click alone is refused under the fifth-level node, so the count stays at 3 + 4
        ' = 7.
        CollectionAssert.AreEqual({LangText("max_level")}, Answering(Sub() Click(main.tsddbCategories, "tsmiAddCate")))
        Assert.AreEqual(7, main.tv.GetNodeCount(True))

        SelectNode(main, "C0")
        ' The root cannot be deleted, and its XML element is still there afterwards.
        CollectionAssert.AreEqual({LangText("root_cate")}, Answering(Sub() Click(main.tsddbCategories, "tsmiDelCate")))
        Assert.IsNotNull(Load(catesFile).SelectSingleNode("/EWTC_CATES/C0"))
    End Sub
End Class
