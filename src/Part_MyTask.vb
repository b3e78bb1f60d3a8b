' Shows one scheduled task row from the mytimingtask table, chosen by id, and runs it when its
' time arrives. RunTask must be called after id is set. It fills the fields that the tick handlers
' read, sets the labels and icon, and starts the matching timer. Timer1 serves one-off tasks and
' compares the full date down to the minute. Timer2 serves daily tasks, skipping weekdays
' according to the week selection. Clicking the status picture switches the task on or off, both
' in memory and in the mystatus column.
Imports DataBaseClassLibrary
Public Class Part_MyTask
    ''' <summary>
    ''' Mirrors the mystatus column: True while one of the two timers is armed for this task.
    ''' </summary>
    Public status As Boolean
    ''' <summary>
    ''' "0" marks a one-off task handled by Timer1; any other value selects the daily Timer2.
    ''' </summary>
    Public mytimetype As String = ""
    Public mytime As Date
    Public mytaskshell As String = ""
    Public mytaskstart As String = ""
    ''' <summary>
    ''' Only the exact strings "012345", "123456" and "12345" skip any days; every other value, this
    ''' default included, runs on all days.
    ''' </summary>
    Public myweeksel As String = "0123456"
    Public mydsctype As String = ""
    Public mydsc As String = ""
    ''' <summary>
    ''' Zero means no row is bound, and RunTask returns without doing anything.
    ''' </summary>
    Public id As Integer = 0
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Try

            ' Before RunTask has run, mytimetype is "" rather than "0", so enabling starts Timer2.
            If status = False Then
                status = True
                If mytimetype = "0" Then Timer1.Start() Else Timer2.Start()
                PictureBox1.Image = PictureBox1.InitialImage
                Oledbhelper.ExeCUD("update mytimingtask set mystatus='1' where id=" & id)

            Else
                ' Both timers are stopped because either one may be the running one.
                Timer1.Stop()
                Timer2.Stop()
                status = False
                Oledbhelper.ExeCUD("update mytimingtask set mystatus='0' where id=" & id)
                PictureBox1.Image = PictureBox1.ErrorImage
            End If
        Catch ex As Exception

        End Try
    End Sub

    Public Sub RunTask()
        Try
            If id = 0 Then
                Exit Sub
            End If
            ' The columns are read below by position, so this column order must stay in step with
            ' the Item indexes.
            Dim dt As DataTable = Oledbhelper.ExeAll("select timetype,dayandtime,everytime,weekselect,tasktype,mymusic,myfilePath,myweburl,mytaskshell,dsctype,mysystaskdsc,myselftaskdsc,mystatus from mytimingtask where id=" & id)

            If dt.Rows.Count = 0 Then
                Exit Sub
            End If
            Dim timetype As String = dt.Rows(0).Item(0).ToString

            ' Both time columns are converted whatever the task type. If either fails to convert,
            ' the Catch ends RunTask and leaves the labels and timers unchanged.
            Dim dayandtime As Date = CDate(dt.Rows(0).Item(1).ToString)
            Dim everytime As Date = CDate(dt.Rows(0).Item(2).ToString)
            Dim weekselect As String = dt.Rows(0).Item(3).ToString
            Dim tasktype As String = dt.Rows(0).Item(4).ToString
            Dim mymusic As String = dt.Rows(0).Item(5).ToString
            Dim myfilePath As String = dt.Rows(0).Item(6).ToString
            Dim myweburl As String = dt.Rows(0).Item(7).ToString
            Dim mytaskshell As String = dt.Rows(0).Item(8).ToString
            Dim dsctype As String = dt.Rows(0).Item(9).ToString
            Dim systaskdsc As String = dt.Rows(0).Item(10).ToString
            Dim selftaskdsc As String = dt.Rows(0).Item(11).ToString
            Dim mystatus As String = dt.Rows(0).Item(12).ToString
            mytimetype = timetype
            mydsctype = dsctype
            myweeksel = weekselect
            Dim mytip = ""
            If timetype = "0" Then
                mytip = "系统将于" & dayandtime
                mytime = dayandtime
            Else
                mytip = "系统将于每天" & everytime
                ' The digits follow DayOfWeek numbering, Sunday 0 to Saturday 6. For example,
                ' "012345" omits 6, which is Saturday, matching the check in Timer2_Tick.
                If weekselect = "012345" Then
                    mytip = "系统将于每天(不包括周六）" & everytime
                End If
                If weekselect = "123456" Then
                    mytip = "系统将于每天(不包括周日）" & everytime
                End If
                If weekselect = "12345" Then
                    mytip = "系统将于每天(不包括周六日）" & everytime
                End If
                mytime = everytime
            End If
            Dim mytasktype As String = ""
            ' Both targets are cleared first so that a task whose type changed does not keep its
            ' old file, URL or command.
            mytaskstart = ""
            Me.mytaskshell = ""
            If tasktype = "1" Then
                Me.PictureBox7.Image = Me.PictureBox2.Image
                mytasktype = "启动闹铃"
                mytaskstart = mymusic
            End If
            If tasktype = "2" Then
                Me.PictureBox7.Image = Me.PictureBox3.Image
                mytasktype = "打开文件或（软件）"
                mytaskstart = myfilePath
            End If
            If tasktype = "3" Then
                Me.PictureBox7.Image = Me.PictureBox2.InitialImage
                mytasktype = "打开网页"
                mytaskstart = myweburl
            End If
            If tasktype = "4" Then
                Me.PictureBox7.Image = Me.PictureBox3.InitialImage
                mytasktype = "执行命令"
                ' The local variable of the same name hides the field, so Me is needed to assign
                ' the field.
                Me.mytaskshell = mytaskshell
            End If
            If dsctype = "0" Then
                Label1.Text = "(无提示)"
            End If
            If dsctype = "1" Then
                Label1.Text = "(系统提示)" & systaskdsc
            End If
            If dsctype = "2" Then
                Label1.Text = "(自定义提示)" & selftaskdsc
            End If
            Label2.Text = mytip & mytasktype
            ToolTip1.SetToolTip(Label2, Label2.Text)
            ' Exactly one timer is left running for an enabled task, and both are stopped for a
            ' disabled one.
            If mystatus = "1" Then
                If mytimetype = "0" Then
                    status = True
                    PictureBox1.Image = PictureBox1.InitialImage
                    Timer2.Stop()
                    Timer1.Start()
                    Exit Sub
                Else

                    status = True
                    PictureBox1.Image = PictureBox1.InitialImage
                    Timer1.Stop()
                    Timer2.Start()

                End If
            Else
                Timer1.Stop()
                Timer2.Stop()
                PictureBox1.Image = PictureBox1.ErrorImage
                status = False
                Exit Sub
            End If

        Catch ex As Exception

        End Try
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Try
            ' A one-off task fires only when the year, month, day, hour and minute all match
            ' mytime; seconds are ignored.
            If Now.Year = mytime.Year And Now.Month = mytime.Month And Now.Day = mytime.Day And Now.Hour = mytime.Hour And Now.Minute = mytime.Minute Then
                If mytaskshell.Trim.Length > 0 Then
                    ' The command line is run through Shell, while a file, program or URL goes
                    ' through explorer.exe. Wrapping it in quotes keeps a path with spaces as a
                    ' single argument.
                    Shell(mytaskshell, AppWinStyle.NormalFocus)
                End If
                If mytaskstart.Trim.Length > 0 Then
                    Process.Start("explorer.exe", """" & mytaskstart & """")
                End If
                ' After firing, the next tick comes one minute later, so the task does not repeat
                ' within the minute that matched.
                Timer1.Interval = 60000
                If mydsctype <> "0" Then
                    ' The two label texts become the HTML shown in the pop-up dialog. The dialog
                    ' is skipped for prompt type "0".
                    ButtomDialog.WebBrowser1.DocumentText = "<p>" & Me.Label1.Text & "</p><p>" & Me.Label2.Text & "</p>"
                    ButtomDialog.Show()

                End If
            End If
            Exit Sub
        Catch ex As Exception

            Exit Sub
        End Try
    End Sub


    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try

            ' If today is excluded by the week selection, the tick returns before the time is
            ' checked.
            If myweeksel = "012345" Then
                If Now.DayOfWeek = DayOfWeek.Saturday Then
                    Exit Sub
                End If
            End If
            If myweeksel = "123456" Then
                If Now.DayOfWeek = DayOfWeek.Sunday Then
                    Exit Sub
                End If
            End If

            If myweeksel = "12345" Then
                If Now.DayOfWeek = DayOfWeek.Saturday Or Now.DayOfWeek = DayOfWeek.Sunday Then
                    Exit Sub
                End If
            End If

            ' Only the hour and minute are compared, so a daily task fires once per allowed day.
            ' For example, with mytime at 08:30, a tick at 08:30 on a Tuesday fires it.
            If Now.Hour = mytime.Hour And Now.Minute = mytime.Minute Then
                If mytaskshell.Trim.Length > 0 Then
                    Shell(mytaskshell, AppWinStyle.NormalFocus)
                End If
                If mytaskstart.Trim.Length > 0 Then
                    Process.Start("explorer.exe", """" & mytaskstart & """")
                End If
                Timer2.Interval = 60000
                If mydsctype <> "0" Then
                    ButtomDialog.WebBrowser1.DocumentText = "<p>" & Me.Label1.Text & "</p><p>" & Me.Label2.Text & "</p>"
                    ButtomDialog.Show()
                End If
            End If
            Exit Sub
        Catch ex As Exception

            Exit Sub
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub 删除ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 删除ToolStripMenuItem.Click
        Try
            ' After the row is deleted, the task list is refreshed so this control is rebuilt from
            ' the table.
            Oledbhelper.ExeCUD("delete from mytimingtask where id=" & id)
            Main.UserControl_myTimingTask1.Reflash()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 修改ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 修改ToolStripMenuItem.Click
        Try

            ' The id is set before Show so that the edit form can work on this task.
            AddTimingTask.id = id
            AddTimingTask.Show()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub PictureBox_tool_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox_tool.Click
        Try

            ' The context menu opens at the top-left corner of the tool picture.
            ContextMenuStrip1.Show(Me.PictureBox_tool, 0, 0)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking the icon or either label opens the same editor as the modify menu item.
    ''' </summary>
    Private Sub Label2_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles PictureBox7.DoubleClick, Label1.DoubleClick, Label2.DoubleClick
        Try
            AddTimingTask.id = id
            AddTimingTask.Show()
        Catch ex As Exception

        End Try
    End Sub
End Class
