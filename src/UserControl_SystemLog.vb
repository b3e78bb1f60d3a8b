Imports DataBaseClassLibrary

''' <summary>
''' Page 4 of Main: each start of the program from SoftLog, newest first.
''' </summary>
Public Class UserControl_SystemLog

    ''' <summary>
    ''' Each start wrote a type-1 row and, right after it, the type-2 row whose time the running
    ''' program kept current: for each start, {start, last seen running}, newest first.
    ''' </summary>
    Public Shared Function GetStarts() As List(Of Date())
        Dim starts As New List(Of Date())
        Dim dt As DataTable = Oledbhelper.ExeAll("select log_type,log_time from SoftLog order by ID desc")
        For i As Integer = 1 To dt.Rows.Count - 1
            If dt.Rows(i)(0) = 1 And dt.Rows(i - 1)(0) = 2 Then
                starts.Add({CDate(dt.Rows(i)(1)), CDate(dt.Rows(i - 1)(1))})
            End If
        Next
        Return starts
    End Function

    ''' <summary>A length of time in hours and minutes, as the pages show it.</summary>
    Public Shared Function HoursAndMinutes(ByVal span As TimeSpan) As String
        Return Int(span.TotalHours) & "小时" & span.Minutes & "分钟"
    End Function

    Private Sub UserControl_SystemLog_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then Exit Sub
        ListView1.Items.Clear()
        For Each start As Date() In GetStarts()
            ListView1.Items.Add(New ListViewItem({start(0).ToString, start(1).ToString, HoursAndMinutes(start(1) - start(0))}))
        Next
    End Sub
End Class
