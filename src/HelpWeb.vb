''' <summary>
''' The help window: one paragraph for each page of Main.
''' </summary>
Public Class HelpWeb

    Private Sub HelpWeb_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        WebBrowser1.DocumentText = "<html><body><h3>天傲多功能定时关机管理系统 帮助</h3>" &
            "<p><b>定时关机：</b>选择关机、重启或注销，设定一次的日期时间或每天的时间，点击「启动」；再次点击「停止」取消。页面下方显示今日电脑已使用的时间。</p>" &
            "<p><b>我的任务：</b>点击「添加任务」，设定闹铃、打开文件或软件、打开网页、执行命令，以及到时的提示；点击任务右侧的开关可停用或启用任务，右侧菜单可修改或删除任务。</p>" &
            "<p><b>进程管理：</b>列出正在运行的进程，选中后点击「结束进程」可将其结束；「刷新」重新读取列表。</p>" &
            "<p><b>使用日志：</b>列出本软件每次启动的时间、最后运行的时间和其间的时长。</p>" &
            "<p><b>系统监控：</b>显示系统安装时间、本次开机时间和本次已运行的时间。</p>" &
            "<p><b>系统设置：</b>设置管理密码、启动时是否显示主窗体和欢迎窗口、是否隐藏托盘图标（Alt+D 可切换）以及定时关机前是否提示。</p>" &
            "</body></html>"
    End Sub
End Class
