''' <summary>
''' Drives three pages of the main window through their menu icons on the form thread and checks
''' what each one shows. The process page lists running processes and ends the one selected. The log
''' page pairs each start with its last running time. The monitor page shows the boot time and keeps
''' its timer running.
''' </summary>
Public Class PageTests

    <Fact>
    Sub ProcessPageListsAndEndsProcesses()
        ' The sleep child is started outside Run, so WaitForExit can block on the test thread
        ' after the page ends it; 5000 ms bounds that wait.
        Dim sleeper As Process = Process.Start("sleep", "60")
        Run(Sub()
                Dim main As Main = Forms().Main
                main.Show()
                Click(main.PictureBox3)
                Dim page As UserControl_Process = main.UserControl_Process1
                Click(page.Button1)
                Dim items As List(Of ListViewItem) = page.ListView1.Items.Cast(Of ListViewItem).ToList()
                ' Column 1 of each row holds the process id as text, so the test process itself
                ' must appear in the refreshed list.
                Assert.Contains(items, Function(i) i.SubItems(1).Text = Process.GetCurrentProcess().Id.ToString)
                page.ListView1.SelectedItems.Clear()
                ' With nothing selected, Button2 only shows its prompt and ends no process.
                Assert.Equal({"请先选择要结束的进程！"}, MessagesOf(Sub() Click(page.Button2)))
                items.First(Function(i) i.SubItems(1).Text = sleeper.Id.ToString).Selected = True
                Click(page.Button2)
            End Sub)
        Assert.True(sleeper.WaitForExit(5000))
    End Sub

    <Fact>
    Sub LogPageListsEachStartWithItsLastRunningTime()
        Dim start As New Date(2026, 12, 1, 8, 0, 0)
        Run(Sub()
                ' Timer2 is held first, so the SoftLog rows inserted next are not rewritten while
                ' the page reads them.
                HoldRunningTime()
                Sql("delete from SoftLog")
                ' A log_type 1 row marks a start and the following type 2 row its last running
                ' time; 90 minutes apart, they must give one row whose duration column reads
                ' 1小时30分钟.
                Sql("insert into SoftLog(log_type,log_time) values (1,?)", start.ToString)
                Sql("insert into SoftLog(log_type,log_time) values (2,?)", start.AddMinutes(90).ToString)
                Dim main As Main = Forms().Main
                main.Show()
                Click(main.PictureBox1)
                Click(main.PictureBox4)
                Dim row As ListViewItem = Assert.Single(main.UserControl_SystemLog1.ListView1.Items.Cast(Of ListViewItem))
                Assert.Equal({start.ToString, start.AddMinutes(90).ToString, "1小时30分钟"}, row.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
                ' Restarts the timer that HoldRunningTime stopped, so the splash screen runs on as
                ' the other tests expect.
                Forms().SplashScreen1.Timer2.Start()
            End Sub)
    End Sub

    <Fact>
    Sub MonitorPageShowsTheBootTime()
        Run(Sub()
                Dim main As Main = Forms().Main
                main.Show()
                Click(main.PictureBox1)
                Click(main.PictureBox5)
                Dim page As UserControl_monitor = main.UserControl_monitor1
                ' The label must carry exactly the time BaseTime reports for argument "2",
                ' converted to text.
                Assert.Equal("本次开机时间：" & New BaseTime().getCurrOpenTime("2"), page.Label2.Text)
                Assert.True(page.Timer1.Enabled)
                Assert.DoesNotContain("无法获取", page.Label3.Text)
            End Sub)
    End Sub
End Class
