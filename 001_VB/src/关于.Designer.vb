<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 关于
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents 上 As System.Windows.Forms.Panel
    Friend WithEvents 上左 As System.Windows.Forms.PictureBox
    Friend WithEvents 上上 As System.Windows.Forms.PictureBox
    Friend WithEvents 上右 As System.Windows.Forms.PictureBox
    Friend WithEvents 左 As System.Windows.Forms.PictureBox
    Friend WithEvents 右 As System.Windows.Forms.PictureBox
    Friend WithEvents 下 As System.Windows.Forms.Panel
    Friend WithEvents 下左 As System.Windows.Forms.PictureBox
    Friend WithEvents 下右 As System.Windows.Forms.PictureBox
    Friend WithEvents 下下 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LinkLabel2 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(关于))
        Me.上 = New System.Windows.Forms.Panel
        Me.上上 = New System.Windows.Forms.PictureBox
        Me.上左 = New System.Windows.Forms.PictureBox
        Me.上右 = New System.Windows.Forms.PictureBox
        Me.左 = New System.Windows.Forms.PictureBox
        Me.右 = New System.Windows.Forms.PictureBox
        Me.下 = New System.Windows.Forms.Panel
        Me.下下 = New System.Windows.Forms.PictureBox
        Me.下右 = New System.Windows.Forms.PictureBox
        Me.下左 = New System.Windows.Forms.PictureBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.上.SuspendLayout()
        Me.下.SuspendLayout()
        Me.SuspendLayout()
        '
        '上
        '
        Me.上.Controls.Add(Me.上上)
        Me.上.Controls.Add(Me.上左)
        Me.上.Controls.Add(Me.上右)
        Me.上.Dock = System.Windows.Forms.DockStyle.Top
        Me.上.Location = New System.Drawing.Point(0, 0)
        Me.上.Name = "上"
        Me.上.Size = New System.Drawing.Size(424, 36)
        Me.上.TabIndex = 0
        '
        '上上
        '
        Me.上上.Dock = System.Windows.Forms.DockStyle.Fill
        Me.上上.Image = CType(resources.GetObject("上上.Image"), System.Drawing.Image)
        Me.上上.Location = New System.Drawing.Point(80, 0)
        Me.上上.Name = "上上"
        Me.上上.Size = New System.Drawing.Size(264, 36)
        Me.上上.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.上上.TabIndex = 2
        Me.上上.TabStop = False
        '
        '上左
        '
        Me.上左.Dock = System.Windows.Forms.DockStyle.Left
        Me.上左.Image = CType(resources.GetObject("上左.Image"), System.Drawing.Image)
        Me.上左.Location = New System.Drawing.Point(0, 0)
        Me.上左.Name = "上左"
        Me.上左.Size = New System.Drawing.Size(80, 36)
        Me.上左.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.上左.TabIndex = 1
        Me.上左.TabStop = False
        '
        '上右
        '
        Me.上右.Dock = System.Windows.Forms.DockStyle.Right
        Me.上右.Image = CType(resources.GetObject("上右.Image"), System.Drawing.Image)
        Me.上右.Location = New System.Drawing.Point(344, 0)
        Me.上右.Name = "上右"
        Me.上右.Size = New System.Drawing.Size(80, 36)
        Me.上右.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.上右.TabIndex = 3
        Me.上右.TabStop = False
        '
        '左
        '
        Me.左.Dock = System.Windows.Forms.DockStyle.Left
        Me.左.Image = CType(resources.GetObject("左.Image"), System.Drawing.Image)
        Me.左.Location = New System.Drawing.Point(0, 36)
        Me.左.Name = "左"
        Me.左.Size = New System.Drawing.Size(2, 286)
        Me.左.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.左.TabIndex = 1
        Me.左.TabStop = False
        '
        '右
        '
        Me.右.Dock = System.Windows.Forms.DockStyle.Right
        Me.右.Image = CType(resources.GetObject("右.Image"), System.Drawing.Image)
        Me.右.Location = New System.Drawing.Point(420, 36)
        Me.右.Name = "右"
        Me.右.Size = New System.Drawing.Size(4, 286)
        Me.右.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.右.TabIndex = 2
        Me.右.TabStop = False
        '
        '下
        '
        Me.下.Controls.Add(Me.下下)
        Me.下.Controls.Add(Me.下右)
        Me.下.Controls.Add(Me.下左)
        Me.下.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.下.Location = New System.Drawing.Point(0, 322)
        Me.下.Name = "下"
        Me.下.Size = New System.Drawing.Size(424, 6)
        Me.下.TabIndex = 3
        '
        '下下
        '
        Me.下下.Dock = System.Windows.Forms.DockStyle.Fill
        Me.下下.Image = CType(resources.GetObject("下下.Image"), System.Drawing.Image)
        Me.下下.Location = New System.Drawing.Point(4, 0)
        Me.下下.Name = "下下"
        Me.下下.Size = New System.Drawing.Size(414, 6)
        Me.下下.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.下下.TabIndex = 2
        Me.下下.TabStop = False
        '
        '下右
        '
        Me.下右.Dock = System.Windows.Forms.DockStyle.Right
        Me.下右.Image = CType(resources.GetObject("下右.Image"), System.Drawing.Image)
        Me.下右.Location = New System.Drawing.Point(418, 0)
        Me.下右.Name = "下右"
        Me.下右.Size = New System.Drawing.Size(6, 6)
        Me.下右.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.下右.TabIndex = 1
        Me.下右.TabStop = False
        '
        '下左
        '
        Me.下左.Dock = System.Windows.Forms.DockStyle.Left
        Me.下左.Image = CType(resources.GetObject("下左.Image"), System.Drawing.Image)
        Me.下左.Location = New System.Drawing.Point(0, 0)
        Me.下左.Name = "下左"
        Me.下左.Size = New System.Drawing.Size(4, 6)
        Me.下左.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.下左.TabIndex = 0
        Me.下左.TabStop = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button1.ForeColor = System.Drawing.Color.Lime
        Me.Button1.Location = New System.Drawing.Point(304, 264)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(72, 32)
        Me.Button1.TabIndex = 4
        Me.Button1.Text = "确定"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(16, 40)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(48, 64)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 5
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("楷体_GB2312", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(96, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(242, 40)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "星火软件工作室"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Magenta
        Me.Label2.Location = New System.Drawing.Point(96, 192)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(228, 22)
        Me.Label2.TabIndex = 7
        Me.Label2.Text = "VB学习助手  1.0    (共享版)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(96, 224)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(178, 17)
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "版权所有        王小明  制作"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.DisabledLinkColor = System.Drawing.Color.Lime
        Me.LinkLabel1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.Color.Red
        Me.LinkLabel1.LinkArea = New System.Windows.Forms.LinkArea(4, 20)
        Me.LinkLabel1.Location = New System.Drawing.Point(24, 264)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(193, 19)
        Me.LinkLabel1.TabIndex = 9
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "网址:  http://demo.example"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel2.ForeColor = System.Drawing.Color.Red
        Me.LinkLabel2.LinkArea = New System.Windows.Forms.LinkArea(8, 11)
        Me.LinkLabel2.Location = New System.Drawing.Point(32, 296)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(149, 19)
        Me.LinkLabel2.TabIndex = 10
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "E-MAILL：a@b.example"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("楷体_GB2312", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(136, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(203, 26)
        Me.Label4.TabIndex = 11
        Me.Label4.Text = "启明教育   在校学生"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("楷体_GB2312", 15.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(30, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(369, 26)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "班级：ABC00X00    学号：00000000000"
        '
        '关于
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(424, 328)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.右)
        Me.Controls.Add(Me.左)
        Me.Controls.Add(Me.上)
        Me.Controls.Add(Me.下)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "关于"
        Me.ShowInTaskbar = False
        Me.Text = "关于"
        Me.TopMost = True
        Me.上.ResumeLayout(False)
        Me.下.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
