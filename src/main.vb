''' <summary>
''' Runs a borderless main window whose picture-box menu switches among six panels: clicking
''' PictureBox1 to PictureBox6 hides every panel, shows and fills the matching one, resets all six
''' pictures and then highlights the clicked one. Hover handlers apply the same highlight, and leave
''' handlers undo it only while the matching panel is hidden, so the selected item stays marked.
''' Dragging topPanel moves the window through a flag and grab point shared by its MouseDown,
''' MouseMove and MouseUp handlers. On load, panel 1 is selected and, when BasePass.isneedpass
''' returns True, Panel7 is also filled and shown. The title labels hide or minimise the form, and a
''' timer keeps the current time in the status bar.
''' </summary>
Public Class Main

    Public Sub New()
        InitializeComponent()
        ' MouseDown is attached here while MouseUp and MouseMove use Handles; all three must stay
        ' on topPanel, or the drag flag would be set without being cleared, or never set.
        AddHandler topPanel.MouseDown, AddressOf topPanel_MouseDown
    End Sub

#Region "主菜单切换效果"

    ''' <summary>
    ''' Throughout this form ErrorImage serves as the highlighted picture and InitialImage as the
    ''' plain one; they are swapped into Image rather than loaded from elsewhere.
    ''' </summary>
    Private Sub PictureBox1_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseHover

        Me.PictureBox1.Image = Me.PictureBox1.ErrorImage


    End Sub

    ''' <summary>
    ''' The plain picture comes back only while Panel1 is hidden, so the selected menu item keeps
    ''' its highlight after the pointer leaves it.
    ''' </summary>
    Private Sub PictureBox1_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.MouseLeave
        If Panel1.Visible = False Then
            Me.PictureBox1.Image = Me.PictureBox1.InitialImage
        End If

    End Sub

    Private Sub PictureBox2_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseHover

        Me.PictureBox2.Image = Me.PictureBox2.ErrorImage


    End Sub

    Private Sub PictureBox2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.MouseLeave
        If Panel2.Visible = False Then
            Me.PictureBox2.Image = Me.PictureBox2.InitialImage
        End If

    End Sub

    Private Sub PictureBox3_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseLeave
        If Panel3.Visible = False Then
            Me.PictureBox3.Image = Me.PictureBox3.InitialImage
        End If
    End Sub

    Private Sub PictureBox3_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.MouseHover

        Me.PictureBox3.Image = Me.PictureBox3.ErrorImage

    End Sub

    Private Sub PictureBox4_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseHover

        Me.PictureBox4.Image = Me.PictureBox4.ErrorImage
    End Sub

    Private Sub PictureBox4_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.MouseLeave
        If Panel4.Visible = False Then
            Me.PictureBox4.Image = Me.PictureBox4.InitialImage
        End If
    End Sub

    Private Sub PictureBox5_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseHover
        Me.PictureBox5.Image = Me.PictureBox5.ErrorImage
    End Sub

    Private Sub PictureBox5_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.MouseLeave
        If Panel5.Visible = False Then
            Me.PictureBox5.Image = Me.PictureBox5.InitialImage
        End If
    End Sub

    Private Sub PictureBox6_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.MouseLeave
        If Panel6.Visible = False Then
            Me.PictureBox6.Image = Me.PictureBox6.InitialImage
        End If
    End Sub

    ''' <summary>
    ''' PictureBox6 highlights on MouseMove instead of MouseHover, so the image is set on every
    ''' pointer move over it, with no hover delay.
    ''' </summary>
    Private Sub PictureBox6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox6.MouseMove
        Me.PictureBox6.Image = Me.PictureBox6.ErrorImage
    End Sub

    Private Sub PictureBox7_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.MouseHover
        Me.PictureBox7.Image = Me.PictureBox7.ErrorImage
    End Sub

    ''' <summary>
    ''' PictureBox7 has no panel to check, so leaving it restores the plain picture unconditionally.
    ''' </summary>
    Private Sub PictureBox7_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.MouseLeave
        Me.PictureBox7.Image = Me.PictureBox7.InitialImage
    End Sub
#End Region


#Region "主菜单点击处理"


    ''' <summary>
    ''' Order matters: reflshAllPic must run before the clicked box is highlighted, or it would
    ''' reset that highlight straight away.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        hideAllPanel()
        Me.Panel1.Show()
        reflshAllPic()
        Me.PictureBox1.Image = Me.PictureBox1.ErrorImage
        Me.Panel1.Dock = DockStyle.Fill
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        hideAllPanel()
        Me.Panel2.Show()
        reflshAllPic()
        Me.PictureBox2.Image = Me.PictureBox2.ErrorImage
        Me.Panel2.Dock = DockStyle.Fill
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        hideAllPanel()
        Me.Panel3.Show()
        reflshAllPic()
        Me.PictureBox3.Image = Me.PictureBox3.ErrorImage
        Me.Panel3.Dock = DockStyle.Fill
    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        hideAllPanel()
        Me.Panel4.Show()
        reflshAllPic()
        Me.PictureBox4.Image = Me.PictureBox4.ErrorImage
        Me.Panel4.Dock = DockStyle.Fill
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        hideAllPanel()
        Me.Panel5.Show()
        reflshAllPic()
        Me.PictureBox5.Image = Me.PictureBox5.ErrorImage
        Me.Panel5.Dock = DockStyle.Fill
    End Sub

    Private Sub PictureBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox6.Click
        hideAllPanel()
        Me.Panel6.Show()
        reflshAllPic()
        Me.PictureBox6.Image = Me.PictureBox6.ErrorImage
        Me.Panel6.Dock = DockStyle.Fill
    End Sub

    ''' <summary>
    ''' Covers Panel1 to Panel6 only; Panel7 is not hidden here, so a menu click leaves it as it is.
    ''' </summary>
    Private Sub hideAllPanel()
        Me.Panel1.Hide()
        Me.Panel2.Hide()
        Me.Panel3.Hide()
        Me.Panel4.Hide()
        Me.Panel5.Hide()
        Me.Panel6.Hide()
    End Sub

    ''' <summary>
    ''' Puts PictureBox1 to PictureBox6 back to their plain images; PictureBox7 is left to its own
    ''' hover handlers.
    ''' </summary>
    Private Sub reflshAllPic()
        Me.PictureBox1.Image = Me.PictureBox1.InitialImage
        Me.PictureBox2.Image = Me.PictureBox2.InitialImage
        Me.PictureBox3.Image = Me.PictureBox3.InitialImage
        Me.PictureBox4.Image = Me.PictureBox4.InitialImage
        Me.PictureBox5.Image = Me.PictureBox5.InitialImage
        Me.PictureBox6.Image = Me.PictureBox6.InitialImage
    End Sub

#End Region


    'Declares the form-level variables.  
    ''' <summary>
    ''' Only while this is True does MouseMove drag the window; MouseUp clears it.
    ''' </summary>
    Dim bFormDragging As Boolean = False
    ''' <summary>
    ''' Pointer position inside topPanel at the moment of MouseDown, in topPanel client coordinates.
    ''' </summary>
    Dim oPointClicked As Point

    ''' <summary>
    ''' Starts the drag that topPanel_MouseMove carries on from the point where the bar was grabbed.
    ''' </summary>
    Private Sub topPanel_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        bFormDragging = True
        oPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub topPanel_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles topPanel.MouseUp
        bFormDragging = False
    End Sub

    Private Sub topPanel_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles topPanel.MouseMove
        If bFormDragging Then
            ' Moves the form by how far the pointer has drifted from the grab point. Example:
            ' grabbed at X=40 with Left=100, pointer now at e.X=55, so Left becomes 100-40+55=115,
            ' a shift of 15; the pointer then sits at 40 again relative to the panel, so the drag
            ' keeps tracking.
            Me.Left = Me.Left - oPointClicked.X + e.X
            Me.Top = Me.Top - oPointClicked.Y + e.Y
        End If
    End Sub

    '窗体加载后判断是否需要密码，load不能保证渲染完成。
    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Any exception is swallowed; if isneedpass throws, no panel is selected, and the form
        ' appears without one.
        Try
            Dim bp As New BasePass
            ' Both branches select panel 1 first, and the password case adds Panel7 filled to the
            ' form on top of that.
            If bp.isneedpass() Then
                PictureBox1_Click(sender, e)
                Me.Panel7.Dock = DockStyle.Fill
                Me.Panel7.Show()
            Else
                PictureBox1_Click(sender, e)
            End If
        Catch ex As Exception
        End Try
    End Sub

#Region "标题栏操作"
    Private Sub Close_L_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_L.MouseHover
        ' The background is only tinted while hovered; MouseLeave puts it back to Transparent.
        Me.Close_L.BackColor = Color.FromArgb(217, 55, 16)
    End Sub

    Private Sub Close_L_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_L.MouseLeave
        Me.Close_L.BackColor = Color.Transparent
    End Sub

    Private Sub Close_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Close_L.Click
        ' Hide keeps the form instance and its state, so it can be shown again as it was; it does
        ' not close the window.
        Me.Hide()
    End Sub

    Private Sub Min_L_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Min_L.MouseHover
        Me.Min_L.BackColor = Color.FromArgb(208, 192, 11)
    End Sub

    Private Sub Min_L_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Min_L.MouseLeave
        Me.Min_L.BackColor = Color.Transparent
    End Sub

    Private Sub Min_L_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Min_L.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub
#End Region


    ''' <summary>
    ''' Runs on each Timer1 tick to rewrite the status label with the current local date and time;
    ''' any error is ignored so the tick never raises.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        Try
            ToolStripStatusLabel5.Text = "当前时间：" & Now.ToString()

        Catch ex As Exception
        End Try
    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        ' Opens HelpWeb through its My.Forms default instance, so repeated clicks show the same
        ' form instead of creating new ones.
        My.Forms.HelpWeb.Show()
    End Sub
End Class
