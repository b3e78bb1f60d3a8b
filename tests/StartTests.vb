Imports System.Reflection

''' <summary>
''' Checks what SplashScreen1 does at load and while running, the tray hot key and tray exit, plus
''' the main menu icons and BasePass reads of the Admin row.
''' </summary>
Public Class StartTests

    <Fact>
    Sub LoadLogsTheStartAndTheWorkerKeepsItsRunningTime()
        Run(Sub()
                ' SoftLog is emptied so that Load's inserts are the only rows: a type 1 start
                ' followed by a type 2 running-time row.
                Sql("delete from SoftLog")
                Dim splash As SplashScreen1 = Forms().SplashScreen1
                Assert.Empty(MessagesOf(Sub() Raise(splash, "OnLoad")))
                ' Timer1 is stopped so its registration check cannot open the dialog during the
                ' test.
                splash.Timer1.Enabled = False
                Assert.Equal({1L, 2L}, Sql("select log_type from SoftLog order by ID").Rows.Cast(Of DataRow).Select(Function(r) CLng(r(0))))
                ' Backdating the type 2 row lets the test see a Timer2 tick rewrite it with the
                ' current time; WaitFor allows for the background worker finishing later.
                Sql("update SoftLog set log_time=? where log_type=2", New Date(2000, 1, 1).ToString)
                Raise(splash.Timer2, "OnTick")
                Assert.True(WaitFor(Function() CDate(Sql("select log_time from SoftLog where log_type=2").Rows(0)(0)).Year > 2000))
            End Sub)
    End Sub

    <Fact>
    Sub SecondStartShowsTheHiddenMainWindowOnce()
        Run(Sub()
                ResetAdmin()
                Forms().Main.Hide()
                ' One Timer2 tick with ReStart=1 must show the hidden Main and set the flag back
                ' to 0, so the window is shown once; the column reads back as a Long, hence 0L.
                Sql("update Admin set ReStart=1 where p_id='1'")
                Raise(Forms().SplashScreen1.Timer2, "OnTick")
                Assert.True(Forms().Main.Visible)
                Assert.Equal(0L, Sql("select ReStart from Admin where p_id='1'").Rows(0)(0))
            End Sub)
    End Sub

    <Fact>
    Sub HotKeyTogglesTheTrayIconAndShowsMainWhenItTurnsItOn()
        Run(Sub()
                Dim splash As SplashScreen1 = Forms().SplashScreen1
                ' WndProc is protected, so it is reached by reflection and given a WM_HOTKEY
                ' message for the splash handle with zero wParam and lParam.
                Dim wndProc As MethodInfo = GetType(SplashScreen1).GetMethod("WndProc", BindingFlags.Instance Or BindingFlags.NonPublic)
                Dim press As Action = Sub() wndProc.Invoke(splash, {Message.Create(splash.Handle, SplashScreen1.WM_HOTKEY, IntPtr.Zero, IntPtr.Zero)})
                Forms().Main.Hide()
                splash.NotifyIcon1.Visible = True
                ' From a visible icon, the first press hides it and leaves Main hidden; the second
                ' press shows both again.
                press()
                Assert.False(splash.NotifyIcon1.Visible)
                Assert.False(Forms().Main.Visible)
                press()
                Assert.True(splash.NotifyIcon1.Visible)
                Assert.True(Forms().Main.Visible)
            End Sub)
    End Sub

    <Fact>
    Sub TrayExitNeedsThePasswordAndDisposesTheTrayIconAsItCloses()
        Run(Sub()
                Sql("update Admin set status='1',pass='secret' where p_id='1'")
                ' A separate SplashScreen1 is closed here, so the shared instance from Forms()
                ' stays open for other tests.
                Dim splash As New SplashScreen1
                splash.Show()
                splash.Timer1.Enabled = False
                Dim iconDisposed As Boolean = False
                Dim disposedWhenClosed As Boolean = False
                ' At FormClosed, disposedWhenClosed records whether NotifyIcon1 had already been
                ' disposed.
                AddHandler splash.NotifyIcon1.Disposed, Sub() iconDisposed = True
                AddHandler splash.FormClosed, Sub() disposedWhenClosed = iconDisposed
                ' The exit item asks for the password through an input box, which MessagesOf
                ' answers with the given text; a wrong one keeps the form open.
                Assert.Equal({"输入的密码错误！"}, MessagesOf(Sub() Click(splash.退出ToolStripMenuItem), "wrong"))
                Assert.True(splash.Visible)
                Assert.Equal({"密码正确，成功退出！"}, MessagesOf(Sub() Click(splash.退出ToolStripMenuItem), "secret"))
                Assert.False(splash.Visible)
                ' Mono's NotifyIcon touches X from its finalizer once the message loop has ended.
                Assert.True(disposedWhenClosed)
                ResetAdmin()
            End Sub)
    End Sub

    <Fact>
    Sub MenuIconShowsItsPageAndHidesTheOthers()
        Run(Sub()
                Dim main As Main = Forms().Main
                main.Show()
                Click(main.PictureBox3)
                Assert.True(main.Panel3.Visible)
                Assert.All({main.Panel1, main.Panel2, main.Panel4, main.Panel5, main.Panel6}, Sub(p) Assert.False(p.Visible))
                ' The clicked icon takes its ErrorImage, while the others, such as PictureBox1,
                ' take their InitialImage.
                Assert.Same(main.PictureBox3.ErrorImage, main.PictureBox3.Image)
                Assert.Same(main.PictureBox1.InitialImage, main.PictureBox1.Image)
            End Sub)
    End Sub

    <Fact>
    Sub BasePassReadsTheAdminRow()
        ' The password goes in as a parameter containing a quote; ispassright must match it
        ' exactly and reject both a prefix and a quote-laden string.
        Sql("update Admin set status='1',showMain='1',showShutdown='0',pass=? where p_id='1'", "a'b")
        Dim bp As New BasePass
        Assert.True(bp.isneedpass())
        Assert.False(bp.isShowMain())
        Assert.False(bp.isShowShutdown())
        Assert.True(bp.ispassright("a'b"))
        Assert.False(bp.ispassright("a"))
        Assert.False(bp.ispassright("' or ''='"))
        ' The same BasePass reflects ResetAdmin without being recreated, so each call reads the
        ' row afresh.
        ResetAdmin()
        Assert.False(bp.isneedpass())
        Assert.True(bp.isShowMain())
        Assert.True(bp.isShowShutdown())
    End Sub
End Class
