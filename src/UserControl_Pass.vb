''' <summary>
''' The content of Main.Panel7, which covers the page until the admin password is accepted.
''' </summary>
Public Class UserControl_Pass

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then
            MsgBox("请输入管理密码！")
            Exit Sub
        End If
        Dim pass1 As New BasePass
        If pass1.ispassright(TextBox1.Text) Then
            Main.Panel7.Hide()
            TextBox1.Text = ""
        Else
            MsgBox("输入的密码错误！")
        End If
    End Sub
End Class
