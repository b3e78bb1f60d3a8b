Public Class MyTaskTests
    Const Insert As String = "insert into mytimingtask(timetype,dayandtime,everytime,weekselect,tasktype,mymusic,myfilePath,myweburl,mytaskshell,dsctype,mysystaskdsc,myselftaskdsc,mystatus) values (?,?,?,'0123456',?,'','',?,?,?,'',?,'1')"

    Private Function Rows() As List(Of Part_MyTask)
        Return Forms().Main.UserControl_myTimingTask1.Panel1.Controls.Cast(Of Part_MyTask).ToList()
    End Function

    <Fact>
    Sub DailyCommandTaskIsSavedListedSwitchedAndDeleted()
        Run(Sub()
                Sql("delete from mytimingtask")
                Click(Forms().Main.UserControl_myTimingTask1.Button1)
                Dim form As AddTimingTask = Forms().AddTimingTask
                form.RadioButton2.Checked = True
                form.DateTimePicker2.Value = New Date(2026, 1, 1, 7, 30, 0)
                form.ComboBox1.SelectedIndex = 3
                form.ComboBox2.SelectedIndex = 3
                form.TextBox1.Text = "echo 你好"
                form.ComboBox3.SelectedIndex = 1
                Click(form.Button1)
                Assert.True(form.IsDisposed)
                Dim row As DataRow = Sql("select timetype,weekselect,tasktype,mytaskshell,dsctype,mysystaskdsc,mystatus,everytime from mytimingtask").Rows(0)
                Assert.Equal({"1", "12345", "4", "echo 你好", "1", "该休息一下了！", "1"}, row.ItemArray.Take(7).Select(Function(v) v.ToString))
                Assert.Equal(New Date(2026, 1, 1, 7, 30, 0), CDate(row(7)))

                Dim part As Part_MyTask = Assert.Single(Rows())
                Assert.Equal("系统将于每天(不包括周六日）" & CDate(row(7)) & "执行命令", part.Label2.Text)
                Assert.Equal("(系统提示)该休息一下了！", part.Label1.Text)
                Click(part.PictureBox1)
                Assert.Equal("0", Sql("select mystatus from mytimingtask").Rows(0)(0))
                Assert.False(part.Timer2.Enabled)
                Click(part.PictureBox1)
                Assert.Equal("1", Sql("select mystatus from mytimingtask").Rows(0)(0))
                Assert.True(part.Timer2.Enabled)
                Click(part.删除ToolStripMenuItem)
                Assert.Equal(0, Sql("select * from mytimingtask").Rows.Count)
                Assert.Empty(Rows())
                Assert.True(part.IsDisposed)
            End Sub)
    End Sub

    <Fact>
    Sub OnceTaskRunsItsCommandAndShowsItsNotice()
        Dim marker As String = IO.Path.Combine(Environment.CurrentDirectory, "task-ran")
        IO.File.Delete(marker)
        AwayFromMinuteEnd()
        Run(Sub()
                Sql("delete from mytimingtask")
                Sql(Insert, "0", Now.ToString, Now.ToString, "4", "", "touch " & marker, "2", "到点了")
                Forms().Main.UserControl_myTimingTask1.Reflash()
                Dim part As Part_MyTask = Assert.Single(Rows())
                Assert.True(part.Timer1.Enabled)
                Raise(part.Timer1, "OnTick")
                Assert.True(WaitFor(Function() IO.File.Exists(marker)))
                Assert.True(Forms().ButtomDialog.Visible)
                Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
                Assert.Equal(New Point(area.Right, area.Bottom), Forms().ButtomDialog.Bounds.Location + Forms().ButtomDialog.Size)
                Forms().ButtomDialog = Nothing
                Sql("delete from mytimingtask")
                Forms().Main.UserControl_myTimingTask1.Reflash()
            End Sub)
    End Sub

    <Fact>
    Sub DailyWebPageTaskOpensItsPageThroughExplorerAndShowsItsNotice()
        ' xdg-open hands a URL to $BROWSER; no browser is to be left running.
        Environment.SetEnvironmentVariable("BROWSER", "true")
        AwayFromMinuteEnd()
        Run(Sub()
                Dim log As String = IO.Path.Combine(Environment.CurrentDirectory, "explorer.log")
                IO.File.Delete(log)
                Sql("delete from mytimingtask")
                Sql(Insert, "1", Now.ToString, Now.ToString, "3", "http://localhost:9/page?a=1&b=2", "", "1", "")
                Forms().Main.UserControl_myTimingTask1.Reflash()
                Dim part As Part_MyTask = Assert.Single(Rows())
                Raise(part.Timer2, "OnTick")
                Assert.True(WaitFor(Function() IO.File.Exists(log) AndAlso IO.File.ReadAllText(log).Contains(" http://localhost:9/page?a=1&b=2" & vbLf)))
                Assert.Equal(60000, part.Timer2.Interval)
                Assert.True(Forms().ButtomDialog.Visible)
                Forms().ButtomDialog = Nothing
                Sql("delete from mytimingtask")
                Forms().Main.UserControl_myTimingTask1.Reflash()
            End Sub)
    End Sub

    <Fact>
    Sub EmptyCommandIsRefusedAndNothingSaved()
        Run(Sub()
                Sql("delete from mytimingtask")
                Dim form As AddTimingTask = Forms().AddTimingTask
                form.id = 0
                form.Show()
                form.ComboBox2.SelectedIndex = 3
                form.TextBox1.Text = " "
                Assert.Equal({"请填写任务内容！"}, MessagesOf(Sub() Click(form.Button1)))
                Assert.Equal(0, Sql("select * from mytimingtask").Rows.Count)
                Forms().AddTimingTask = Nothing
            End Sub)
    End Sub

    <Fact>
    Sub EditedTaskShowsItsNewValues()
        Run(Sub()
                Sql("delete from mytimingtask")
                Sql(Insert, "1", Now.ToString, Now.ToString, "3", "http://localhost/a", "", "2", "看网页")
                Forms().Main.UserControl_myTimingTask1.Reflash()
                Click(Assert.Single(Rows()).修改ToolStripMenuItem)
                Dim form As AddTimingTask = Forms().AddTimingTask
                Assert.Equal("http://localhost/a", form.TextBox1.Text)
                Assert.Equal("看网页", form.TextBox2.Text)
                form.TextBox1.Text = "http://localhost/b"
                form.ComboBox3.SelectedIndex = 0
                Click(form.Button1)
                Dim part As Part_MyTask = Assert.Single(Rows())
                Assert.Equal("(无提示)", part.Label1.Text)
                Assert.Equal("http://localhost/b", part.mytaskstart)
                Assert.Equal("0", Sql("select dsctype from mytimingtask").Rows(0)(0))
                Sql("delete from mytimingtask")
                Forms().Main.UserControl_myTimingTask1.Reflash()
            End Sub)
    End Sub
End Class
