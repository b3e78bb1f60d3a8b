Imports DataBaseClassLibrary

''' <summary>
''' Page 6 of Main: the settings kept in Admin row '1', each stored as the code that reads it
''' expects (showMain "0" and showwelcome other than "1" mean shown).
''' </summary>
Public Class UserControl_tool

    Private Sub UserControl_tool_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        Dim dt As DataTable = Oledbhelper.ExeAll("select status,pass,showMain,showwelcome,showIcon,showShutdown from Admin where p_id='1'")
        CheckBox1.Checked = dt.Rows(0)(0).ToString = "1"
        TextBox1.Text = dt.Rows(0)(1).ToString
        CheckBox2.Checked = dt.Rows(0)(2).ToString = "0"
        CheckBox3.Checked = dt.Rows(0)(3).ToString <> "1"
        CheckBox4.Checked = dt.Rows(0)(4).ToString = "1"
        CheckBox5.Checked = dt.Rows(0)(5).ToString = "1"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If CheckBox1.Checked And TextBox1.Text = "" Then
            MsgBox("请设置管理密码！")
            Exit Sub
        End If
        Oledbhelper.ExeCUD("update Admin set status=?,pass=?,showMain=?,showwelcome=?,showIcon=?,showShutdown=? where p_id='1'",
                           If(CheckBox1.Checked, "1", "0"), TextBox1.Text, If(CheckBox2.Checked, "0", "1"),
                           If(CheckBox3.Checked, "0", "1"), If(CheckBox4.Checked, "1", "0"), If(CheckBox5.Checked, "1", "0"))
        MsgBox("设置已保存！")
    End Sub
End Class
