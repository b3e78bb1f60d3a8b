''' <summary>
''' The registration dialog that SplashScreen1.Timer1_Tick opens when no valid code is stored: it
''' shows the machine code and takes the registration code, or starts the one trial.
''' </summary>
Public Class Dialog1

    ' Set when the dialog closes by registering or by the trial; any other close ends the program.
    Private opened As Boolean = False

    Private Sub Dialog1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim reg1 As New zhucexinxi
        TextBox1.Text = reg1.jiqima()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim code As String = TextBox2.Text.Trim
        If code = "" Then
            MsgBox("请输入注册码！")
            Exit Sub
        End If
        Dim reg1 As New zhucexinxi
        If code = reg1.zhucema() Then
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\ComputerShutDownKey\Shells\pass", "passID", code)
            MsgBox("注册成功，感谢您的支持！")
            OpenMain()
        Else
            MsgBox("注册码错误！")
        End If
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' "1" makes the next start open this dialog with the trial turned off.
        My.Computer.Registry.SetValue("HKEY_CURRENT_USER\ComputerShutDownKey\Shells\pass", "passID", "1")
        OpenMain()
    End Sub

    Private Sub OpenMain()
        Dim pass1 As New BasePass
        If pass1.isShowMain() Then
            Main.Show()
        Else
            Main.Hide()
        End If
        opened = True
        Me.Close()
    End Sub

    Private Sub Dialog1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If Not opened Then
            SplashScreen1.Close()
        End If
    End Sub
End Class
