Imports DataBaseClassLibrary

''' <summary>
''' Adds (id 0) or edits (the id of a row) one of the user's timed tasks in mytimingtask, with the
''' fields that Part_MyTask.RunTask reads.
''' </summary>
Public Class AddTimingTask

    Public id As Integer = 0
    ' The day strings that Part_MyTask compares, in the order of ComboBox1.
    Private ReadOnly weekCodes() As String = {"0123456", "012345", "123456", "12345"}
    Private Const Columns As String = "timetype,dayandtime,everytime,weekselect,tasktype,mymusic,myfilePath,myweburl,mytaskshell,dsctype,mysystaskdsc,myselftaskdsc"

    Private Sub AddTimingTask_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboBox1.SelectedIndex = 0
        ComboBox2.SelectedIndex = 0
        ComboBox3.SelectedIndex = 0
        ComboBox4.SelectedIndex = 0
        If id <> 0 Then
            Dim dt As DataTable = Oledbhelper.ExeAll("select " & Columns & " from mytimingtask where id=?", id)
            If dt.Rows.Count > 0 Then
                Dim r As DataRow = dt.Rows(0)
                RadioButton2.Checked = r(0).ToString = "1"
                DateTimePicker1.Value = CDate(r(1))
                DateTimePicker2.Value = CDate(r(2))
                ComboBox1.SelectedIndex = Math.Max(0, Array.IndexOf(weekCodes, r(3).ToString))
                ComboBox2.SelectedIndex = CInt(r(4)) - 1
                TextBox1.Text = r(4 + CInt(r(4))).ToString
                ComboBox3.SelectedIndex = CInt(r(9))
                ComboBox4.Text = r(10).ToString
                TextBox2.Text = r(11).ToString
            End If
        End If
        ShowChoices(sender, e)
    End Sub

    ''' <summary>Turns on the fields that the chosen kinds use.</summary>
    Private Sub ShowChoices(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton1.CheckedChanged, ComboBox2.SelectedIndexChanged, ComboBox3.SelectedIndexChanged
        DateTimePicker1.Enabled = RadioButton1.Checked
        DateTimePicker2.Enabled = Not RadioButton1.Checked
        ComboBox1.Enabled = Not RadioButton1.Checked
        Button3.Enabled = ComboBox2.SelectedIndex < 2
        ComboBox4.Enabled = ComboBox3.SelectedIndex = 1
        TextBox2.Enabled = ComboBox3.SelectedIndex = 2
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then
            TextBox1.Text = OpenFileDialog1.FileName
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim target As String = TextBox1.Text.Trim
        If target = "" Then
            MsgBox("请填写任务内容！")
            Exit Sub
        End If
        If ComboBox3.SelectedIndex = 2 And TextBox2.Text.Trim = "" Then
            MsgBox("请填写自定义提示！")
            Exit Sub
        End If
        Dim kind As Integer = ComboBox2.SelectedIndex + 1
        Dim values As New List(Of Object) From {If(RadioButton1.Checked, "0", "1"), DateTimePicker1.Value.ToString, DateTimePicker2.Value.ToString,
            weekCodes(ComboBox1.SelectedIndex), kind.ToString, If(kind = 1, target, ""), If(kind = 2, target, ""), If(kind = 3, target, ""),
            If(kind = 4, target, ""), ComboBox3.SelectedIndex.ToString, ComboBox4.Text, TextBox2.Text.Trim}
        If id = 0 Then
            Oledbhelper.ExeCUD("insert into mytimingtask(" & Columns & ",mystatus) values (?,?,?,?,?,?,?,?,?,?,?,?,'1')", values.ToArray())
        Else
            values.Add(id)
            Oledbhelper.ExeCUD("update mytimingtask set " & Columns.Replace(",", "=?,") & "=? where id=?", values.ToArray())
        End If
        Main.UserControl_myTimingTask1.Reflash()
        Me.Close()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub
End Class
