' Turns the state checkboxes, date-range choice and name box into one FilterTasks call, and opens
' a language-dependent resource for the donate button.
Imports Microsoft.Win32

Partial Public Class Main
    Inherits System.Windows.Forms.Form

    Private Sub Filter()

        ' Errors are skipped unless the start path ends in Debug.
        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        Dim state As String = ""
        ' With no state ticked nothing is filtered; Started is ticked for the next try.
        If Not cbWait.Checked AndAlso Not cbFinished.Checked AndAlso Not cbStarted.Checked AndAlso Not cbPaused.Checked Then
            MsgBox(LangText("task_filter"), MsgBoxStyle.Information)
            cbStarted.Checked = True
            Exit Sub
        End If

        ' E.g. Wait and Paused give "W|P|"; F comes last with no bar.
        If cbWait.Checked Then state = state & "W|"
        If cbStarted.Checked Then state = state & "S|"
        If cbPaused.Checked Then state = state & "P|"
        If cbFinished.Checked Then state = state & "F"

        If rbWeek.Checked Then
            ' Seven calendar days: midnight six days ago through today at 23:59:59.
            Dim dTime As DateTime = Now.AddDays(-6)
            FilterTasks(New DateTime(dTime.Year, dTime.Month, dTime.Day, 0, 0, 0), New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59), state, tbName.Text.Trim())
        ElseIf rbYesAndToday.Checked Then
            Dim dTime As DateTime = Now.AddDays(-1)
            FilterTasks(New DateTime(dTime.Year, dTime.Month, dTime.Day, 0, 0, 0), New DateTime(Now.Year, Now.Month, Now.Day, 23, 59, 59), state, tbName.Text.Trim())
        Else
            ' Picker dates are widened to whole days, from midnight to 23:59:59.
            FilterTasks(New DateTime(dtpFrom.Value.Year, dtpFrom.Value.Month, dtpFrom.Value.Day, 0, 0, 0), New DateTime(dtpTo.Value.Year, dtpTo.Value.Month, dtpTo.Value.Day, 23, 59, 59), state, tbName.Text.Trim())
        End If

    End Sub

    Private Sub tsbDonate_Click(sender As Object, e As EventArgs) Handles tsbDonate.Click

        If Not Declarer.startPath Like "*Debug" Then On Error Resume Next

        ' Only "sc" picks the alternate setting.
        Select Case My.Settings.lang
            Case "sc"
                OpenRes(My.Settings.u_pp_sc)
            Case Else
                OpenRes(My.Settings.u_pp)
        End Select

    End Sub

End Class
