' Provides a dialog that adds a task or edits the selected one, and stores it in the XML tasks
' file. The form's Tag picks the mode: "A" means add, and any other value edits the item selected
' in Main.tlv. On load, the form localizes and lays out its controls and fills the category tree.
' A save button runs the checks, writes the XML, and reselects the category and task on the main
' form. Outside a path ending in "Debug", each routine turns on On Error Resume Next, so its
' errors are skipped silently.
Imports System.Xml

Public Class TaskEditor

    Private Sub Me_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Like "*Debug" matches only when startPath ends with "Debug", so only that build stops on
        ' errors.
        If startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If

        'We suppose that the language files are OK
        LoadLangText()

        LoadImageListForCategories(ilTLV)
        LoadCategories(tv)

        ' Defaults the planned time to five minutes ahead, so a plan is not refused as being in
        ' the past.
        dtpT.Value = Now.AddMinutes(5)

        If Me.Tag.ToString = "A" Then
            'Adding
            Me.Text = LangText("add_task")
            SetStartTimeEnabled(True)

            tbTask.Text = ""
            tbTooltip.Text = ""
            rbInstant.Checked = True
            'Set default category:
            tv.SelectedNode = (tv.Nodes.Find(Main.tv.SelectedNode.Name, True))(0)
            ' Called directly because setting Checked to its current value may raise no event;
            ' this turns off the date pickers that SetStartTimeEnabled(True) just turned on.
            rbInstant_CheckedChanged(rbInstant, New System.EventArgs)

        Else
            'Editing
            SetStartTimeEnabled(False)

            Dim lvi As ListViewItem = Main.tlv.SelectedItems.Item(0)
            Me.Text = LangText("edit_task") & lvi.Text
            tbTask.Text = lvi.Text
            tbTooltip.Text = lvi.ToolTipText
            ' The category key comes from the Tag of the second subitem, not from its text.
            tv.SelectedNode = (tv.Nodes.Find(lvi.SubItems.Item(1).Tag.ToString, True))(0)
        End If

        tbTask.Select()
    End Sub

    Private Sub SetStartTimeEnabled(ByVal enabled As Boolean)
        If startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If

        l3.Enabled = enabled
        rbInstant.Enabled = enabled
        rbManual.Enabled = enabled
        rbPlan.Enabled = enabled
        dtpD.Enabled = enabled
        dtpT.Enabled = enabled
    End Sub

    ''' <summary>
    ''' Only the form's direct Controls are translated; controls nested inside containers keep their
    ''' text.
    ''' </summary>
    Private Sub LoadLangText()
        If startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If

        'Load lang text on the controls:

        For Each ctrl As Control In Me.Controls
            If ctrl.AccessibleDescription IsNot Nothing Then
                If ctrl.AccessibleDescription.Length > 0 Then
                    ctrl.Text = LangText(ctrl.AccessibleDescription)
                End If
            End If
        Next

        'Control's distribution on the form:
        Dim t1 As Integer = l1.Width

        ' t1 becomes the widest label, so the three labels can share one right-aligned column.
        If l2.Width > t1 Then t1 = l2.Width
        If l3.Width > t1 Then t1 = l3.Width

        ' Each label is shifted right by its shortfall from t1. Example: tv.Left 10, tv.Width 200,
        ' BS 5, t1 80 and l1.Width 60 give 10+200+5+20 = 235, so its right edge is at 295.
        l1.Left = tv.Left + tv.Width + BS + (t1 - l1.Width)
        l2.Left = tv.Left + tv.Width + BS + (t1 - l2.Width)
        l3.Left = tv.Left + tv.Width + BS + (t1 - l3.Width)

        ' The inputs start one gap after the label column; with the example above, that is 295+5 =
        ' 300.
        tbTask.Left = l1.Left + l1.Width + BS
        tbTooltip.Left = tbTask.Left
        rbInstant.Left = tbTask.Left
        rbManual.Left = tbTask.Left
        rbPlan.Left = tbTask.Left
        dtpD.Left = tbTask.Left

        ' The date picker takes whatever width is left, so the date and time pickers together line
        ' up with the task box's right edge.
        dtpD.Width = tbTask.Width - BS - dtpT.Width
        dtpT.Left = dtpD.Left + dtpD.Width + BS

        ' Sizes the form to end one gap after the time picker, and the buttons are then placed
        ' right to left from that edge.
        ClientSize = New Size(dtpT.Left + dtpT.Width + BS, ClientSize.Height)

        bCancel.Left = ClientSize.Width - BS - bCancel.Width
        bSC.Left = bCancel.Left - BS - bSC.Width
        bSA.Left = bSC.Left - BS - bSA.Width
    End Sub

    Private Sub Editor_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles tbTask.GotFocus, tbTooltip.GotFocus
        If startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If
        'Select all the content of the control when it gets focus.
        DirectCast(sender, TextBox).SelectAll()
    End Sub

    Private Function CheckTask() As Boolean
        If startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If

        Dim bOK As Boolean = False

        ' A name made only of spaces counts as empty, since the name is saved trimmed.
        If tbTask.Text.Trim.Length < 1 Then
            MsgBox(LangText("fill_task"), vbInformation)
            tbTask.Select()
        ElseIf tbTask.Text.Contains(Chr(34)) OrElse tbTooltip.Text.Contains(Chr(34)) Then
            MsgBox(LangText("ewtc_quote1"), vbInformation)
            tbTask.Select()
        Else
            ' An edit cannot change the start time, so only an add checks the plan.
            If Me.Tag.ToString = "A" AndAlso rbPlan.Checked Then
                ' Joins the date part of dtpD with the time part of dtpT; SaveTask builds the same
                ' value again.
                Dim plannedStart As New DateTime(dtpD.Value.Year, dtpD.Value.Month, dtpD.Value.Day, dtpT.Value.Hour, dtpT.Value.Minute, dtpT.Value.Second)

                If plannedStart < Now Then
                    MsgBox(LangText("plan_less"), vbInformation)
                    dtpT.Select()
                    Return bOK
                End If
            End If

            bOK = True
        End If

        Return bOK
    End Function

    Private Sub Buttons_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles bSC.Click, bSA.Click
        If startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If
        Dim btn As Control = CType(sender, Control)

        ' After a successful save, bSA resets the form to add mode so the next save creates a new
        ' task, and bSC closes the form.
        If SaveTask() Then
            If btn.Name = "bSA" Then
                'No hemos clicado en bSC, sino en bSA
                'Limpiamos el editor:
                Me.Text = LangText("add_task")
                SetStartTimeEnabled(True)
                tbTask.Text = ""
                tbTooltip.Text = ""
                rbInstant.Checked = True
                rbInstant_CheckedChanged(rbInstant, New System.EventArgs)
                tbTask.Select()
                ' Setting Tag to "A" means the next save adds a task even if the form was opened
                ' to edit one.
                Me.Tag = "A"
            Else
                Me.Close()
            End If
        End If
    End Sub

    Private Function SaveTask() As Boolean
        Try

            If CheckTask() = False Then Return False
            Dim tNode As TreeNode = tv.SelectedNode
            Dim xmlD As New XmlDocument
            xmlD.Load(tasksFile)

            Dim xmlN As XmlNode = xmlD.Item("EWTC_TASKS")
            Dim xmlE As XmlElement
            Dim task_id As String = String.Empty
            Dim t() As ListViewItem

            If Me.Tag.ToString = "A" Then
                Dim s_began As String = String.Empty
                Dim s_tag As String = String.Empty

                If xmlN.HasChildNodes = True Then
                    ' The new id is one more than the number in the last child's name: T7 gives
                    ' T8. This assumes the last child is named T followed by an integer and holds
                    ' the highest number; an empty root gives T0.
                    s_tag = "T" & CInt(xmlN.LastChild.Name.Substring(1)) + 1
                Else
                    s_tag = "T0"
                End If

                xmlN.AppendChild(xmlD.CreateElement(s_tag))
                task_id = s_tag
                xmlE = xmlN.Item(s_tag)
                xmlE.SetAttribute("cate", "/" & tNode.Name & "/")
                xmlE.SetAttribute("name", tbTask.Text.Trim)
                xmlE.SetAttribute("tooltip", tbTooltip.Text.Trim)
                ' Only an instant task starts with status S; manual and planned tasks start with
                ' W.
                xmlE.SetAttribute("status", IIf(rbInstant.Checked, "S", "W").ToString)

                Select Case True
                    Case rbInstant.Checked
                        'If it's instant, we set the actual datetime
                        'in the attibute 'began':
                        s_began = Format(Now, "yyyy-MM-dd HH:mm:ss")
                    Case rbManual.Checked
                        s_began = "-"
                    Case rbPlan.Checked
                        Dim plannedStart As New DateTime(dtpD.Value.Year, dtpD.Value.Month, dtpD.Value.Day, dtpT.Value.Hour, dtpT.Value.Minute, dtpT.Value.Second)
                        s_began = Format(plannedStart, "yyyy-MM-dd HH:mm:ss")
                End Select

                xmlE.SetAttribute("began", s_began)
                xmlE.SetAttribute("ended", "-")
                xmlE.SetAttribute("paused", "0")
                xmlE.SetAttribute("last-paused", "-")
            Else
                'Edit the task:
                Dim lvi As ListViewItem = Main.tlv.SelectedItems.Item(0)

                ' An edit rewrites only the category, name and tooltip, so the timing attributes
                ' stay as they were.
                xmlN.Item(lvi.Name).SetAttribute("cate", "/" & tNode.Name & "/")
                xmlN.Item(lvi.Name).SetAttribute("name", tbTask.Text.Trim)
                xmlN.Item(lvi.Name).SetAttribute("tooltip", tbTooltip.Text.Trim)
                task_id = lvi.Name
            End If

            xmlD.Save(tasksFile)

            'Refresh the main form and select the task
            Main.tv.SelectedNode = Nothing
            Main.tv.SelectedNode = (Main.tv.Nodes.Find(tNode.Name, True))(0)
            ' The task is found by its element name as the item key; if no item matches, nothing
            ' is selected.
            t = Main.tlv.Items.Find(task_id, False)

            If t.Length > 0 Then
                t(0).Selected = True
            End If
        Catch ex As Exception
            ' Any failure, including a bad file or an unexpected element name, is reported with
            ' the file path, and the save counts as failed.
            MsgBox(LangText("inter_err") & ex.Message & vbCrLf & LangText("check_data") & tasksFile, MsgBoxStyle.Exclamation)
            Return False
        End Try

        Return True
    End Function

    ''' <summary>
    ''' Handles only rbInstant and rbManual, but checking rbPlan unchecks one of them, so the date
    ''' pickers still follow the choice.
    ''' </summary>
    Private Sub rbInstant_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbInstant.CheckedChanged, rbManual.CheckedChanged
        If startPath Like "*Debug" Then
        Else
            On Error Resume Next
        End If

        dtpD.Enabled = rbPlan.Checked
        dtpT.Enabled = rbPlan.Checked
    End Sub
End Class
