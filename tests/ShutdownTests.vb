''' <summary>
''' Exercises the timed-shutdown page. A once or daily task is set for the current minute, and one
''' timer tick must run the shutdown command, seen as new text in shutdown.log in the working
''' directory. The test then checks whether the page's timer is left off or on, including after
''' Refalsh reloads the task. Each test takes the log length beforehand, so only its own entries are
''' searched. A last test checks the today's-use total built from SoftLog start and end pairs.
''' </summary>
Public Class ShutdownTests

    Private Function ShutdownLog() As String
        Dim log As String = IO.Path.Combine(Environment.CurrentDirectory, "shutdown.log")
        ' A missing log reads as empty, so the length taken beforehand is 0 on a first run.
        Return If(IO.File.Exists(log), IO.File.ReadAllText(log), "")
    End Function

    ''' <summary>Sets the page to shut down at this minute, starts it and lets its timer tick.</summary>
    Private Sub ShutDownThisMinute(ByVal page As UserControl_TimingTask, ByVal daily As Boolean)
        page.ComboBox1.SelectedIndex = 0
        page.RadioButton2.Checked = daily
        page.RadioButton1.Checked = Not daily
        ' The picker is set to Now so the raised tick matches; callers run AwayFromMinuteEnd first
        ' so the minute cannot change in between.
        page.DateTimePicker1.Value = Now
        Click(page.Button1)
        Assert.True(page.Timer1.Enabled)
        Raise(page.Timer1, "OnTick")
    End Sub

    <Fact>
    Sub OnceShutdownRunsTheCommandThenStaysOff()
        AwayFromMinuteEnd()
        Run(Sub()
                ' With showShutdown '0', the once task runs "-s -t 0" with no warning; the daily
                ' test keeps the shipped '1' and expects "-s -t 60" plus the ButtomDialog.
                Sql("update Admin set showShutdown='0' where p_id='1'")
                Dim before As Integer = ShutdownLog().Length
                Dim page As UserControl_TimingTask = Forms().Main.UserControl_TimingTask1
                ShutDownThisMinute(page, False)
                ' Substring(before) skips earlier entries; WaitFor keeps pumping messages, since
                ' the command may finish after the tick returns.
                Assert.True(WaitFor(Function() ShutdownLog().Substring(before).Contains("-s -t 0")))
                Assert.False(page.Timer1.Enabled)
                ' A once task is spent after firing, so even a reload leaves the timer off and the
                ' label showing no task.
                page.Refalsh()
                Assert.False(page.Timer1.Enabled)
                Assert.Equal("未设定定时任务", page.Label1.Text)
                ResetAdmin()
            End Sub)
    End Sub

    <Fact>
    Sub DailyShutdownWarnsFirstAndIsOnAgainAfterRefalsh()
        AwayFromMinuteEnd()
        Run(Sub()
                ResetAdmin()
                Dim before As Integer = ShutdownLog().Length
                ' A separate page is used here, and another new one after Dispose, to show that
                ' the daily task is stored and Refalsh restores it.
                Dim page As New UserControl_TimingTask
                ShutDownThisMinute(page, True)
                Assert.True(WaitFor(Function() ShutdownLog().Substring(before).Contains("-s -t 60")))
                Assert.True(Forms().ButtomDialog.Visible)
                ' Setting the form to Nothing disposes the warning dialog, so a later access gets
                ' a new one.
                Forms().ButtomDialog = Nothing
                Assert.True(page.Timer1.Enabled)
                page.Dispose()
                Dim restarted As New UserControl_TimingTask
                restarted.Refalsh()
                Assert.True(restarted.Timer1.Enabled)
                Assert.True(restarted.RadioButton2.Checked)
                Assert.StartsWith("已设定：系统将于每天", restarted.Label1.Text)
                restarted.Dispose()
                ' Removes the daily task so later pages do not reload it.
                Sql("delete from systimingtask")
            End Sub)
    End Sub

    <Fact>
    Sub TodaysTimeInUseCountsOnlyTodaysStarts()
        Run(Sub()
                HoldRunningTime()
                Sql("delete from SoftLog")
                ' Types alternate 1, 2 by the row count so far. The yesterday pair at -14 h and
                ' -12 h adds nothing, 0:10 to 1:40 adds 90 minutes and 2:00 to 2:30 adds 30, for 2
                ' hours in all.
                For Each t As Date In {Today.AddHours(-14), Today.AddHours(-12), Today.AddMinutes(10), Today.AddMinutes(100), Today.AddMinutes(120), Today.AddMinutes(150)}
                    Sql("insert into SoftLog(log_type,log_time) values (?,?)", If(Sql("select count(*) from SoftLog").Rows(0)(0) Mod 2 = 0, 1, 2), t.ToString)
                Next
                Dim page As UserControl_TimingTask = Forms().Main.UserControl_TimingTask1
                page.getTodayTimeLeng()
                Assert.Equal("今日已使用：2小时0分钟", page.Label2.Text)
                ' Restarts the timer that HoldRunningTime stopped.
                Forms().SplashScreen1.Timer2.Start()
            End Sub)
    End Sub
End Class
