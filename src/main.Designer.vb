<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。  
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Main))
        Me.Panel_main = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.UserControl_Pass1 = New 天傲多功能定时关机管理系统.UserControl_Pass()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.UserControl_tool1 = New 天傲多功能定时关机管理系统.UserControl_tool()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.UserControl_monitor1 = New 天傲多功能定时关机管理系统.UserControl_monitor()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.UserControl_SystemLog1 = New 天傲多功能定时关机管理系统.UserControl_SystemLog()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.UserControl_Process1 = New 天傲多功能定时关机管理系统.UserControl_Process()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.UserControl_myTimingTask1 = New 天傲多功能定时关机管理系统.UserControl_myTimingTask()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.UserControl_TimingTask1 = New 天傲多功能定时关机管理系统.UserControl_TimingTask()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.topPanel = New System.Windows.Forms.Panel()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.Min_L = New System.Windows.Forms.Label()
        Me.Close_L = New System.Windows.Forms.Label()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Panel_main.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.topPanel.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel_main
        '
        Me.Panel_main.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel_main.Controls.Add(Me.Panel7)
        Me.Panel_main.Controls.Add(Me.StatusStrip1)
        Me.Panel_main.Controls.Add(Me.Panel6)
        Me.Panel_main.Controls.Add(Me.Panel5)
        Me.Panel_main.Controls.Add(Me.Panel4)
        Me.Panel_main.Controls.Add(Me.Panel3)
        Me.Panel_main.Controls.Add(Me.Panel2)
        Me.Panel_main.Controls.Add(Me.Panel1)
        Me.Panel_main.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel_main.Location = New System.Drawing.Point(0, 100)
        Me.Panel_main.Name = "Panel_main"
        Me.Panel_main.Size = New System.Drawing.Size(900, 500)
        Me.Panel_main.TabIndex = 1
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.UserControl_Pass1)
        Me.Panel7.Location = New System.Drawing.Point(678, 8)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(94, 152)
        Me.Panel7.TabIndex = 8
        Me.Panel7.Visible = False
        '
        'UserControl_Pass1
        '
        Me.UserControl_Pass1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl_Pass1.Location = New System.Drawing.Point(0, 0)
        Me.UserControl_Pass1.Name = "UserControl_Pass1"
        Me.UserControl_Pass1.Size = New System.Drawing.Size(94, 152)
        Me.UserControl_Pass1.TabIndex = 0
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel5})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 474)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(896, 22)
        Me.StatusStrip1.TabIndex = 7
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.AutoSize = False
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(300, 17)
        Me.ToolStripStatusLabel1.Text = "   开发者：天傲小组设计  "
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.AutoSize = False
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(300, 17)
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.AutoSize = False
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(270, 17)
        Me.ToolStripStatusLabel5.Text = "当前时间："
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.UserControl_tool1)
        Me.Panel6.Location = New System.Drawing.Point(533, 5)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(92, 155)
        Me.Panel6.TabIndex = 5
        '
        'UserControl_tool1
        '
        Me.UserControl_tool1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl_tool1.Location = New System.Drawing.Point(0, 0)
        Me.UserControl_tool1.Name = "UserControl_tool1"
        Me.UserControl_tool1.Size = New System.Drawing.Size(92, 155)
        Me.UserControl_tool1.TabIndex = 0
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.UserControl_monitor1)
        Me.Panel5.Location = New System.Drawing.Point(425, 8)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(94, 152)
        Me.Panel5.TabIndex = 6
        '
        'UserControl_monitor1
        '
        Me.UserControl_monitor1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl_monitor1.Location = New System.Drawing.Point(0, 0)
        Me.UserControl_monitor1.Name = "UserControl_monitor1"
        Me.UserControl_monitor1.Size = New System.Drawing.Size(94, 152)
        Me.UserControl_monitor1.TabIndex = 0
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.UserControl_SystemLog1)
        Me.Panel4.Location = New System.Drawing.Point(318, 4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(97, 156)
        Me.Panel4.TabIndex = 3
        '
        'UserControl_SystemLog1
        '
        Me.UserControl_SystemLog1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl_SystemLog1.Location = New System.Drawing.Point(0, 0)
        Me.UserControl_SystemLog1.Name = "UserControl_SystemLog1"
        Me.UserControl_SystemLog1.Size = New System.Drawing.Size(97, 156)
        Me.UserControl_SystemLog1.TabIndex = 0
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.UserControl_Process1)
        Me.Panel3.Location = New System.Drawing.Point(216, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(89, 156)
        Me.Panel3.TabIndex = 2
        '
        'UserControl_Process1
        '
        Me.UserControl_Process1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl_Process1.Location = New System.Drawing.Point(0, 0)
        Me.UserControl_Process1.Name = "UserControl_Process1"
        Me.UserControl_Process1.Size = New System.Drawing.Size(89, 156)
        Me.UserControl_Process1.TabIndex = 0
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.UserControl_myTimingTask1)
        Me.Panel2.Location = New System.Drawing.Point(120, 6)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(90, 156)
        Me.Panel2.TabIndex = 1
        '
        'UserControl_myTimingTask1
        '
        Me.UserControl_myTimingTask1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl_myTimingTask1.Location = New System.Drawing.Point(0, 0)
        Me.UserControl_myTimingTask1.Name = "UserControl_myTimingTask1"
        Me.UserControl_myTimingTask1.Size = New System.Drawing.Size(90, 156)
        Me.UserControl_myTimingTask1.TabIndex = 0
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.UserControl_TimingTask1)
        Me.Panel1.Location = New System.Drawing.Point(25, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(89, 156)
        Me.Panel1.TabIndex = 0
        '
        'UserControl_TimingTask1
        '
        Me.UserControl_TimingTask1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UserControl_TimingTask1.Location = New System.Drawing.Point(0, 0)
        Me.UserControl_TimingTask1.Name = "UserControl_TimingTask1"
        Me.UserControl_TimingTask1.Size = New System.Drawing.Size(89, 156)
        Me.UserControl_TimingTask1.TabIndex = 0
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'topPanel
        '
        Me.topPanel.BackgroundImage = CType(resources.GetObject("topPanel.BackgroundImage"), System.Drawing.Image)
        Me.topPanel.Controls.Add(Me.PictureBox7)
        Me.topPanel.Controls.Add(Me.Min_L)
        Me.topPanel.Controls.Add(Me.Close_L)
        Me.topPanel.Controls.Add(Me.PictureBox6)
        Me.topPanel.Controls.Add(Me.PictureBox5)
        Me.topPanel.Controls.Add(Me.PictureBox4)
        Me.topPanel.Controls.Add(Me.PictureBox3)
        Me.topPanel.Controls.Add(Me.PictureBox2)
        Me.topPanel.Controls.Add(Me.PictureBox1)
        Me.topPanel.Controls.Add(Me.Button5)
        Me.topPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.topPanel.Location = New System.Drawing.Point(0, 0)
        Me.topPanel.Name = "topPanel"
        Me.topPanel.Size = New System.Drawing.Size(900, 100)
        Me.topPanel.TabIndex = 0
        '
        'PictureBox7
        '
        Me.PictureBox7.ErrorImage = CType(resources.GetObject("PictureBox7.ErrorImage"), System.Drawing.Image)
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.InitialImage = CType(resources.GetObject("PictureBox7.InitialImage"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(572, 27)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(92, 72)
        Me.PictureBox7.TabIndex = 14
        Me.PictureBox7.TabStop = False
        '
        'Min_L
        '
        Me.Min_L.AutoSize = True
        Me.Min_L.BackColor = System.Drawing.Color.Transparent
        Me.Min_L.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Min_L.ForeColor = System.Drawing.Color.White
        Me.Min_L.Location = New System.Drawing.Point(842, 6)
        Me.Min_L.Name = "Min_L"
        Me.Min_L.Size = New System.Drawing.Size(20, 19)
        Me.Min_L.TabIndex = 13
        Me.Min_L.Text = "-"
        '
        'Close_L
        '
        Me.Close_L.AutoSize = True
        Me.Close_L.BackColor = System.Drawing.Color.Transparent
        Me.Close_L.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Close_L.ForeColor = System.Drawing.Color.White
        Me.Close_L.Location = New System.Drawing.Point(868, 6)
        Me.Close_L.Name = "Close_L"
        Me.Close_L.Size = New System.Drawing.Size(29, 19)
        Me.Close_L.TabIndex = 12
        Me.Close_L.Text = "×"
        '
        'PictureBox6
        '
        Me.PictureBox6.ErrorImage = CType(resources.GetObject("PictureBox6.ErrorImage"), System.Drawing.Image)
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.InitialImage = CType(resources.GetObject("PictureBox6.InitialImage"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(480, 28)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(92, 72)
        Me.PictureBox6.TabIndex = 10
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.ErrorImage = CType(resources.GetObject("PictureBox5.ErrorImage"), System.Drawing.Image)
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.InitialImage = CType(resources.GetObject("PictureBox5.InitialImage"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(388, 28)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(92, 72)
        Me.PictureBox5.TabIndex = 9
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.ErrorImage = CType(resources.GetObject("PictureBox4.ErrorImage"), System.Drawing.Image)
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.InitialImage = CType(resources.GetObject("PictureBox4.InitialImage"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(296, 27)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(92, 72)
        Me.PictureBox4.TabIndex = 8
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.ErrorImage = CType(resources.GetObject("PictureBox3.ErrorImage"), System.Drawing.Image)
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.InitialImage = CType(resources.GetObject("PictureBox3.InitialImage"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(207, 27)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(89, 74)
        Me.PictureBox3.TabIndex = 7
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.ErrorImage = CType(resources.GetObject("PictureBox2.ErrorImage"), System.Drawing.Image)
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.InitialImage = CType(resources.GetObject("PictureBox2.InitialImage"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(115, 28)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(92, 72)
        Me.PictureBox2.TabIndex = 6
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.ErrorImage = CType(resources.GetObject("PictureBox1.ErrorImage"), System.Drawing.Image)
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.InitialImage = CType(resources.GetObject("PictureBox1.InitialImage"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(25, 28)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(90, 72)
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(948, 12)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(105, 67)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "分割转换"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Main
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(900, 600)
        Me.Controls.Add(Me.Panel_main)
        Me.Controls.Add(Me.topPanel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Main"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "天傲多功能定时关机管理系统"
        Me.Panel_main.ResumeLayout(False)
        Me.Panel_main.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.topPanel.ResumeLayout(False)
        Me.topPanel.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents topPanel As System.Windows.Forms.Panel
    Friend WithEvents Panel_main As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Min_L As System.Windows.Forms.Label
    Friend WithEvents Close_L As System.Windows.Forms.Label
    Friend WithEvents UserControl_TimingTask1 As 天傲多功能定时关机管理系统.UserControl_TimingTask
    Friend WithEvents UserControl_Process1 As 天傲多功能定时关机管理系统.UserControl_Process
    Friend WithEvents UserControl_monitor1 As 天傲多功能定时关机管理系统.UserControl_monitor
    Friend WithEvents UserControl_SystemLog1 As 天傲多功能定时关机管理系统.UserControl_SystemLog
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents UserControl_myTimingTask1 As 天傲多功能定时关机管理系统.UserControl_myTimingTask
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents UserControl_tool1 As 天傲多功能定时关机管理系统.UserControl_tool
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents UserControl_Pass1 As 天傲多功能定时关机管理系统.UserControl_Pass

End Class
