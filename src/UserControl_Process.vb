''' <summary>
''' Page 3 of Main: the running processes, and ending the one selected.
''' </summary>
Public Class UserControl_Process

    Private Sub UserControl_Process_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Visible Then Reflash()
    End Sub

    Private Sub Reflash()
        ListView1.Items.Clear()
        For Each p As Process In Process.GetProcesses()
            Try
                ListView1.Items.Add(New ListViewItem({p.ProcessName, p.Id.ToString, (p.WorkingSet64 \ 1024).ToString}))
            Catch ex As Exception
                ' The process ended while the list was read.
            End Try
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Reflash()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If ListView1.SelectedItems.Count = 0 Then
            MsgBox("请先选择要结束的进程！")
            Exit Sub
        End If
        Try
            Process.GetProcessById(CInt(ListView1.SelectedItems(0).SubItems(1).Text)).Kill()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        Reflash()
    End Sub
End Class
