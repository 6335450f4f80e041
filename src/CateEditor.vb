''' <summary>
''' Dialog that adds a category, or edits the one selected in the main window's tree, depending on
''' whether its Tag is "A". On load it fills the icon list and a copy of the category tree, in which
''' the selected node is the parent the category goes under. Saving runs CheckCate first. SaveCate
''' then rewrites the categories XML file, and the tasks file too when a category moves, and reloads
''' both trees. Buttons_Click then either closes the form or resets it to add another category.
''' </summary>
Public Class CateEditor

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Unless startPath ends in "Debug", runtime errors here are skipped and execution goes on
        ' with the next statement; every handler uses the same switch.
        If startPath Like "*Debug" = False Then On Error Resume Next
        LoadLangText() : LoadImageListForCategories(ilTLV) : LoadCategories(tv)
        tlv.Items.Clear()
        ' One item per image, so an item's index equals its image index, which is what gets saved
        ' as the icon attribute.
        For i As Integer = 0 To ilTLV.Images.Count - 1
            tlv.Items.Add("", i)
        Next
        tv.Enabled = True : lCate.Enabled = True
        If Me.Tag.ToString = "A" Then
            Me.Text = LangText("add_cate") : tbText.Text = "" : tbTooltip.Text = "" : tlv.Items(0).Selected = True
            ' Both trees use the same node names, so Find by name maps the main tree's selection
            ' onto this copy.
            tv.SelectedNode = tv.Nodes.Find(Main.tv.SelectedNode.Name, True)(0)
        Else
            With Main.tv.SelectedNode
                Me.Text = LangText("edit_cate") & .Text : tbText.Text = .Text : tbTooltip.Text = .ToolTipText : tlv.Items(.ImageIndex).Selected = True
                ' A top-level category has no parent to choose, so the tree is locked, and
                ' CheckCate reads tv.Enabled to skip its duplicate check.
                If Main.tv.SelectedNode.Level = 0 Then
                    tv.Enabled = False : lCate.Enabled = False
                Else
                    tv.SelectedNode = tv.Nodes.Find(.Parent.Name, True)(0)
                End If
            End With
        End If
        tbText.Select() : End Sub

    Private Sub tlv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tlv.SelectedIndexChanged
        If startPath Like "*Debug" = False Then On Error Resume Next
        pb.Image = ilTLV.Images(tlv.SelectedItems(0).Index) : End Sub

    Private Sub LoadLangText()
        If startPath Like "*Debug" = False Then On Error Resume Next
        For Each ct As Control In Controls
            If Not ct.AccessibleDescription Is Nothing AndAlso ct.AccessibleDescription.Length > 0 Then ct.Text = LangText(ct.AccessibleDescription)
        Next
        ' Labels are right-aligned to the widest one: with widths 40, 60 and 50, lblW is 60 and l1
        ' starts 20 pixels further right.
        Dim lblW As Integer = l1.Width
        If l2.Width > lblW Then lblW = l2.Width
        If l3.Width > lblW Then lblW = l3.Width
        l1.Left = tv.Left + tv.Width + BS + (lblW - l1.Width)
        l2.Left = tv.Left + tv.Width + BS + (lblW - l2.Width)
        l3.Left = tv.Left + tv.Width + BS + (lblW - l3.Width)
        tbText.Left = l1.Left + l1.Width + BS
        tbTooltip.Left = tbText.Left : tlv.Left = tbText.Left : pb.Left = tlv.Left - BS - pb.Width : ClientSize = New Size(tlv.Left + tlv.Width + BS, ClientSize.Height)
        bCancel.Left = ClientSize.Width - BS - bCancel.Width : bSC.Left = bCancel.Left - BS - bSC.Width : bSA.Left = bSC.Left - BS - bSA.Width
    End Sub

    Private Sub Editor_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles tbText.GotFocus, tbTooltip.GotFocus
        If startPath Like "*Debug" = False Then On Error Resume Next
        CType(sender, TextBox).SelectAll() : End Sub

    Private Function CheckCate() As Boolean
        If startPath Like "*Debug" = False Then On Error Resume Next
        CheckCate = False
        If tbText.Text.Trim.Length < 1 Then
            MsgBox(LangText("fill_text"), 64) : tbText.Select() : Exit Function
        ElseIf tbText.Text.Contains("""") OrElse tbTooltip.Text.Contains("""") Then
            MsgBox(LangText("ewtc_quote"), 64) : tbText.Select() : Exit Function
        Else
            ' Text is compared trimmed and case-insensitive against the chosen parent's children.
            ' In add mode any match fails. When editing, a match passes only when it is the edited
            ' category itself, with the same text and an unchanged parent.
            For Each trd As TreeNode In tv.SelectedNode.Nodes
                If trd.Text.ToLower.Trim = tbText.Text.ToLower.Trim Then
                    If Me.Tag.ToString = "A" Then
                    ElseIf tv.Enabled = True Then
                        If tbText.Text.ToLower.Trim <> Main.tv.SelectedNode.Text.ToLower.Trim OrElse tv.SelectedNode.Name <> Main.tv.SelectedNode.Parent.Name Then
                        Else : Continue For : End If
                    Else : Continue For : End If : MsgBox(LangText("dup_cate"), 64) : tbText.Select() : Exit Function
                End If
            Next
        End If
        Return True
    End Function

    Private Sub Buttons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bSC.Click, bSA.Click
        If startPath Like "*Debug" = False Then On Error Resume Next
        ' The Else belongs to the inner If: after a successful save bSA resets the form to add
        ' mode under the same parent, bSC closes it, and a failed save leaves it open.
        With CType(sender, Control) : If SaveCate() Then If .Name = "bSA" Then Me.Text = LangText("add_cate") : tbText.Text = "" : tbTooltip.Text = "" : tlv.Items(0).Selected = True : tbText.Select() : Me.Tag = "A" Else Close()
        End With
    End Sub

    'cName parent cate
    'OR
    'cName cate
    Private Function SaveCate() As Boolean
        Try
            If Not CheckCate() Then Return False
            Dim sn As TreeNode = tv.SelectedNode, x As New Xml.XmlDocument : x.Load(catesFile)
            ' Node names are slash-separated element paths under EWTC_CATES, such as C0/C2, so
            ' they serve directly as XPath.
            Dim cate As Xml.XmlNode = x.SelectSingleNode("/EWTC_CATES/" & sn.Name), res As Boolean = False, moved As Xml.XmlNode = Nothing
            If Me.Tag.ToString = "A" Then
Loop1:
                Dim title As String = String.Empty
                ' The new name is one past the last child's number: a last child of C4 gives C5,
                ' and no children gives C0.
                If cate.HasChildNodes Then : title = "C" & CInt(cate.LastChild.Name.Substring(1)) + 1
                Else : title = "C0" : End If
                cate.AppendChild(x.CreateElement(title)) : With CType(cate(title), Xml.XmlElement)
                    .SetAttribute("text", tbText.Text.Trim)
                    .SetAttribute("tooltip", tbTooltip.Text.Trim)
                    .SetAttribute("icon", tlv.SelectedItems(0).Index.ToString)
                End With
                If res Then
                    ' A moved category takes its subcategories along, and its tasks and theirs
                    ' get the new path.
                    While moved.HasChildNodes : cate(title).AppendChild(moved.FirstChild) : End While
                    Dim xt As New Xml.XmlDocument : xt.Load(tasksFile)
                    ' Main.tv still holds the old node here because the trees reload afterwards.
                    ' With old name C0/C1, new parent C0/C3 and title C2, a task cate of /C0/C1/C4
                    ' becomes /C0/C3/C2/C4.
                    For Each xe As Xml.XmlElement In xt("EWTC_TASKS").SelectNodes("*[starts-with(@cate, '/" & Main.tv.SelectedNode.Name & "/')]")
                        xe.SetAttribute("cate", "/" & sn.Name & "/" & title & xe.GetAttribute("cate").Substring(Main.tv.SelectedNode.Name.Length + 1))
                    Next : xt.Save(tasksFile)
                End If
                ' Reloading changes both selections, so each tree is reselected by name.
                x.Save(catesFile) : LoadCategories(tv) : LoadCategories(Main.tv) : tv.SelectedNode = tv.Nodes.Find(sn.Name, True)(0)
                If res = True Then Main.tv.SelectedNode = Main.tv.Nodes.Find(sn.Name & "/" & title, True)(0) Else Main.tv.SelectedNode = Main.tv.Nodes.Find(sn.Name, True)(0)
            Else
                Dim tsn As TreeNode = Main.tv.SelectedNode
                ' The root, or a category whose parent is unchanged, is edited in place and keeps
                ' its element name and task paths.
                If tsn.Name = "C0" OrElse tsn.Parent.Name = sn.Name Then
                    With CType(x.SelectSingleNode("/EWTC_CATES/" & tsn.Name), Xml.XmlElement)
                        .SetAttribute("text", tbText.Text.Trim)
                        .SetAttribute("tooltip", tbTooltip.Text.Trim)
                        .SetAttribute("icon", tlv.SelectedItems(0).Index.ToString)
                    End With : x.Save(catesFile) : LoadCategories(tv) : LoadCategories(Main.tv) : tv.SelectedNode = tv.Nodes.Find(sn.Name, True)(0) : Main.tv.SelectedNode = Main.tv.Nodes.Find(tsn.Name, True)(0)
                Else
                    ' A changed parent detaches the old element and jumps back to the add path.
                    ' That path builds a freshly numbered element from the form fields, then moves
                    ' the children and tasks into it.
                    moved = x.SelectSingleNode("/EWTC_CATES/" & Main.tv.SelectedNode.Parent.Name).RemoveChild(x.SelectSingleNode("/EWTC_CATES/" & Main.tv.SelectedNode.Name))
                    res = True : GoTo Loop1
                End If
            End If
        Catch ex As Exception
            MsgBox(LangText("inter_err") & ex.Message & vbCrLf & LangText("check_data") & catesFile, 48) : Return False
        End Try
        Return True
    End Function

End Class
