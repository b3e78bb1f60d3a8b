' Runs the program's tray host behind a splash form. On load it checks for a second running copy
' and signals the first one through the Admin table's ReStart flag. It then applies the
' showwelcome and showIcon settings, registers Alt+D as a hotkey and writes start rows to SoftLog.
' Timer1 runs a single check that compares a stored value with zhucexinxi.zhucema, reading first a
' file in My Documents and then the registry, and either shows Main or opens Dialog1. Each Timer2
' tick updates the newest log_type 2 time through the background worker and shows a hidden Main
' when ReStart is set. FormClosed releases hotkey id 9.
Imports System.Runtime.InteropServices
Imports System.Management

Public NotInheritable Class SplashScreen1

    Public Declare Auto Function RegisterHotKey Lib "user32.dll" Alias "RegisterHotKey" _
            (ByVal hwnd As System.IntPtr, ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As Integer) As Boolean

    Public Declare Auto Function UnRegisterHotKey Lib "user32.dll" Alias "UnregisterHotKey" _
            (ByVal hwnd As System.IntPtr, ByVal id As Integer) As Boolean

    Public Const WM_HOTKEY As Integer = &H312

    Public Const MOD_ALT As Integer = &H1
    Public Const MOD_CONTROL As Integer = &H2
    Public Const MOD_SHIFT As Integer = &H4

    Public Const GWL_WNDPROC As Integer = (-4)

    Private Sub SplashScreen1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try


            Dim i As Integer = 0

            Dim proc As Process
            Dim processes As Process() = Process.GetProcesses
            For Each proc In processes
                ' The current process is counted too when its name matches, which is why the test
                ' below needs more than one.
                If proc.ProcessName = "veldeVex" Then
                    i += 1
                End If
            Next
            ' More than one process named veldeVex means a copy is already running. This copy sets
            ' ReStart=1 so the running copy's Timer2 shows its main window, then exits.
            If i > 1 Then
                DataBaseClassLibrary.Oledbhelper.ExeCUD("update Admin set ReStart=1 where p_id='1'")
                Me.Close()
                Application.ExitThread()
                Exit Sub
            End If

            Try


                Dim dt As DataTable = DataBaseClassLibrary.Oledbhelper.ExeAll("select showwelcome,showIcon from Admin where p_id='1'")
                ' If Admin has no p_id '1' row, Rows(0) throws and the message box appears, but
                ' loading still goes on to the log inserts and Timer1.
                If dt.Rows(0)(0) <> "1" Then
                    Me.Opacity = 1
                End If
                ' When showIcon is "1", the tray icon starts hidden and the Alt+D hotkey becomes
                ' the way to bring it back.
                If dt.Rows(0)(1) = "1" Then
                    NotifyIcon1.Visible = False
                    Main.UserControl_TimingTask1.getTodayTimeLeng()
                End If


                ' The hotkey uses id 9 on this form's handle, so it reaches this form's WndProc.
                ' If registration fails, the tray icon is forced visible so the program can still
                ' be reached.
                Dim b As Boolean = RegisterHotKey(Me.Handle, 9, MOD_ALT, Keys.D)
                If Not b Then
                    NotifyIcon1.Visible = True
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try

            ' Both rows get the same time. The type 2 row is the one the background worker later
            ' keeps moving forward, while the type 1 row keeps the start time. Now.ToString
            ' follows the current culture's format.
            DataBaseClassLibrary.Oledbhelper.ExeCUD("insert into SoftLog(log_type,log_time) values (1,'" & Now.ToString & "')")
            DataBaseClassLibrary.Oledbhelper.ExeCUD("insert into SoftLog(log_type,log_time) values (2,'" & Now.ToString & "')")
            Timer1.Enabled = True
            Main.UserControl_TimingTask1.Refalsh()
        Catch ex As Exception

        End Try
    End Sub

    ' Override the default window procedure to handle the messages
    ' for the registered hotkeys.
    Protected Overrides Sub WndProc(ByRef m As Message)

        Try


            ' The hotkey id is not checked. Each WM_HOTKEY toggles the tray icon, and Main is
            ' shown only when the icon goes from hidden to visible.
            If (m.Msg = WM_HOTKEY) Then

                If NotifyIcon1.Visible Then
                    NotifyIcon1.Visible = False
                Else
                    NotifyIcon1.Visible = True
                    Main.Show()
                End If

            End If

            ' Every message, the hotkey included, still reaches the base procedure so normal form
            ' behaviour is kept.
            MyBase.WndProc(m)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim pass1 As New BasePass
        Dim passstring As String
        Dim reg1 As New zhucexinxi
        Dim passno As String = reg1.zhucema
        Try


            ' A file whose whole text equals zhucema takes priority. On a match Timer1 stops and
            ' the sub exits, so the registry branch never runs.
            If System.IO.File.Exists(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\\tianaoshutdownreg.ini") Then
                Dim ssss As String


                ssss = System.IO.File.ReadAllText(My.Computer.FileSystem.SpecialDirectories.MyDocuments & "\\tianaoshutdownreg.ini")
                If passno = ssss Then
                    If pass1.isShowMain() Then
                        Main.Show()
                    Else
                        Main.Hide()
                    End If
                    Me.Hide()
                    Timer1.Stop()
                    Exit Sub
                End If
            End If
        Catch ex As Exception

        End Try


        Try

            ' Registry outcomes for passID: missing opens Dialog1. Equal to zhucema shows or hides
            ' Main per isShowMain. "1" opens Dialog1 with Button2 disabled. Any other value
            ' deletes the whole Shells subtree first, so the next check finds passID missing.
            If My.Computer.Registry.GetValue("HKEY_CURRENT_USER\ComputerShutDownKey\Shells\pass", "passID", Nothing) Is Nothing Then
                Dialog1.Show()
                Me.Hide()
            Else

                passstring = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\ComputerShutDownKey\Shells\pass", "passID", Nothing)


                If passno = passstring Then
                    If pass1.isShowMain() Then
                        Main.Show()
                    Else
                        Main.Hide()
                    End If

                    Me.Hide()
                Else
                    If passstring = "1" Then
                        Dialog1.Show()
                        Dialog1.Button2.Enabled = False
                        Me.Hide()
                    Else
                        My.Computer.Registry.CurrentUser.DeleteSubKeyTree("ComputerShutDownKey\Shells")
                        Dialog1.Show()
                        Me.Hide()
                    End If
                End If
            End If
        Catch ex As Exception

        End Try
        ' This runs even after a caught exception, so the check happens only once per load.
        Timer1.Enabled = False
    End Sub


    Private Sub 退出ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 退出ToolStripMenuItem.Click
        Try


            Dim pass1 As New BasePass

            ' Closing this form raises FormClosed, which releases the hotkey and disposes the tray
            ' icon.
            If pass1.isneedpass Then
                Dim ss As String = InputBox("退出需要输入管理密码")
                If pass1.ispassright(ss) Then
                    MsgBox("密码正确，成功退出！")
                    Me.Close()
                Else
                    MsgBox("输入的密码错误！")
                End If
            Else
                Me.Close()
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub 显示主窗体ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 显示主窗体ToolStripMenuItem.Click
        Try


            Dim pass1 As New BasePass
            ' When a password is required, Panel7 is made to fill Main before it is shown.
            If pass1.isneedpass Then
                Main.Panel7.Show()
                Main.Panel7.Dock = DockStyle.Fill
                Main.Show()
            Else
                Main.Show()
            End If
        Catch ex As Exception

        End Try

    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try


            ' The IsBusy test keeps RunWorkerAsync from being called while a previous update is
            ' still running, which would throw.
            If Not BackgroundWorker_SystemLog.IsBusy Then
                BackgroundWorker_SystemLog.RunWorkerAsync()
            End If

            ' Only a hidden Main polls for ReStart=1. Resetting the flag right after showing Main
            ' makes each signal act once.
            If Main.Visible = False Then
                Dim dt As DataTable = DataBaseClassLibrary.Oledbhelper.ExeAll("select * from Admin where ReStart=1")
                If dt.Rows.Count > 0 Then
                    Main.Show()
                    DataBaseClassLibrary.Oledbhelper.ExeCUD("update Admin set ReStart=0 where p_id='1'")
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub NotifyIcon1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick
        显示主窗体ToolStripMenuItem_Click(sender, e)

    End Sub

    Private Sub SplashScreen1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Try


            ' This releases the id 9 hotkey that Load registered on this same handle.
            UnRegisterHotKey(Me.Handle, 9)
            NotifyIcon1.Dispose()
        Catch ex As Exception

        End Try
    End Sub

    Private Sub BackgroundWorker_SystemLog_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker_SystemLog.DoWork
        Try


            ' Sorting by ID descending makes the returned ID that of the newest type 2 row,
            ' normally the one inserted at load, so its log_time tracks the latest Timer2 tick.
            Dim num As Integer = DataBaseClassLibrary.Oledbhelper.ExeOnlyOne("select ID from SoftLog where log_type=2 order by ID desc")
            DataBaseClassLibrary.Oledbhelper.ExeCUD("update SoftLog set log_time='" & Now.ToString & "' where id=" & num)
        Catch ex As Exception

        End Try
    End Sub
End Class
