Imports DataBaseClassLibrary

''' <summary>
''' Page 2 of Main: the user's own timed tasks, one Part_MyTask row for each row of mytimingtask.
''' </summary>
Public Class UserControl_myTimingTask

    Public Sub New()
        InitializeComponent()
        ' Built when the control is made, so the tasks run while Main stays hidden.
        Reflash()
    End Sub

    ''' <summary>
    ''' Builds the list anew from the table; the old rows are disposed so that their timers stop.
    ''' </summary>
    Public Sub Reflash()
        Do While Panel1.Controls.Count > 0
            Panel1.Controls(0).Dispose()
        Loop
        Dim dt As DataTable = Oledbhelper.ExeAll("select id from mytimingtask order by id")
        For Each row As DataRow In dt.Rows
            Dim part As New Part_MyTask
            part.id = CInt(row(0))
            part.Location = New Point(0, Panel1.Controls.Count * part.Height + Panel1.AutoScrollPosition.Y)
            Panel1.Controls.Add(part)
            part.RunTask()
        Next
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        AddTimingTask.id = 0
        AddTimingTask.Show()
    End Sub
End Class
