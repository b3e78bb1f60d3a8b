Imports DataBaseClassLibrary

''' <summary>
''' Page 1 of Main: shut down, restart or log off this computer, once or every day. The task is
''' kept in the one row of systimingtask.
''' </summary>
Public Class UserControl_TimingTask

    ' The switches of Windows' shutdown command, in the order of ComboBox1.
    Private ReadOnly actions() As String = {"s", "r", "l"}
    ' The minute the task last ran, so that a daily task runs once in it.
    Private ranMinute As String = ""

    ''' <summary>
    ''' Reads the kept task into the page, starts its timer when it is on, and shows today's time
    ''' in use.
    ''' </summary>
    Public Sub Refalsh()
        Dim dt As DataTable = Oledbhelper.ExeAll("select action,timetype,tasktime,status from systimingtask where id=1")
        If dt.Rows.Count > 0 Then
            ComboBox1.SelectedIndex = Array.IndexOf(actions, dt.Rows(0)(0).ToString)
            RadioButton2.Checked = dt.Rows(0)(1).ToString = "1"
            RadioButton1.Checked = Not RadioButton2.Checked
            DateTimePicker1.Value = CDate(dt.Rows(0)(2))
            Timer1.Enabled = dt.Rows(0)(3).ToString = "1"
        End If
        ShowState()
        getTodayTimeLeng()
    End Sub

    ''' <summary>
    ''' The time in use today: over the starts made today, the last running time less the start.
    ''' </summary>
    Public Sub getTodayTimeLeng()
        Dim total As TimeSpan = TimeSpan.Zero
        For Each start As Date() In UserControl_SystemLog.GetStarts()
            If start(0).Date = Today Then total += start(1) - start(0)
        Next
        Label2.Text = "今日已使用：" & UserControl_SystemLog.HoursAndMinutes(total)
    End Sub

    Private Sub UserControl_TimingTask_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        If ComboBox1.SelectedIndex < 0 Then ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub UserControl_TimingTask_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then getTodayTimeLeng()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Timer1.Enabled = Not Timer1.Enabled
        Save()
    End Sub

    Private Sub Save()
        Oledbhelper.ExeCUD("insert or replace into systimingtask(id,action,timetype,tasktime,status) values (1,?,?,?,?)",
                           actions(ComboBox1.SelectedIndex), If(RadioButton1.Checked, "0", "1"), DateTimePicker1.Value.ToString, If(Timer1.Enabled, "1", "0"))
        ShowState()
    End Sub

    Private Sub ShowState()
        Dim running As Boolean = Timer1.Enabled
        Button1.Text = If(running, "停止", "启动")
        ComboBox1.Enabled = Not running
        RadioButton1.Enabled = Not running
        RadioButton2.Enabled = Not running
        DateTimePicker1.Enabled = Not running
        If running Then
            Label1.Text = "已设定：系统将于" & If(RadioButton1.Checked, DateTimePicker1.Value.ToString("yyyy-MM-dd HH:mm"), "每天" & DateTimePicker1.Value.ToString("HH:mm")) & ComboBox1.Text
        Else
            Label1.Text = "未设定定时任务"
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim t As Date = DateTimePicker1.Value
        If Now.Hour <> t.Hour Or Now.Minute <> t.Minute Or (RadioButton1.Checked And Now.Date <> t.Date) Then Exit Sub
        Dim minute As String = Now.ToString("yyyyMMddHHmm")
        If ranMinute = minute Then Exit Sub
        ranMinute = minute
        Dim action As String = actions(ComboBox1.SelectedIndex)
        Dim pass1 As New BasePass
        If action = "l" Then
            Shell("shutdown -l")
        ElseIf pass1.isShowShutdown() Then
            Shell("shutdown -" & action & " -t 60")
            ButtomDialog.WebBrowser1.DocumentText = "<p>系统将在60秒后" & ComboBox1.Text & "，请保存好您的文件。</p>"
            ButtomDialog.Show()
        Else
            Shell("shutdown -" & action & " -t 0")
        End If
        ' A once task is done; a daily one stays on.
        If RadioButton1.Checked Then
            Timer1.Enabled = False
            Save()
        End If
    End Sub
End Class
