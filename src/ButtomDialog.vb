''' <summary>
''' The notice of a timed task: a small window at the bottom right of the working area, on top of
''' the others, until the user closes it. The callers fill WebBrowser1 before Show.
''' </summary>
Public Class ButtomDialog

    Private Sub ButtomDialog_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim area As Rectangle = Screen.PrimaryScreen.WorkingArea
        Me.Location = New Point(area.Right - Me.Width, area.Bottom - Me.Height)
    End Sub
End Class
