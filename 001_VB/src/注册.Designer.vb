<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 注册
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    Friend WithEvents 下下 As System.Windows.Forms.PictureBox
    Friend WithEvents 下右 As System.Windows.Forms.PictureBox
    Friend WithEvents 下左 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(注册))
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.Button3 = New System.Windows.Forms.Button
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox3 = New System.Windows.Forms.TextBox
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
        Me.上.Size = New System.Drawing.Size(352, 36)
        Me.上.TabIndex = 0
        '
        '上上
        '
        Me.上上.Dock = System.Windows.Forms.DockStyle.Fill
        Me.上上.Image = CType(resources.GetObject("上上.Image"), System.Drawing.Image)
        Me.上上.Location = New System.Drawing.Point(80, 0)
        Me.上上.Name = "上上"
        Me.上上.Size = New System.Drawing.Size(192, 36)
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
        Me.上右.Location = New System.Drawing.Point(272, 0)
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
        Me.左.Size = New System.Drawing.Size(2, 164)
        Me.左.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.左.TabIndex = 1
        Me.左.TabStop = False
        '
        '右
        '
        Me.右.Dock = System.Windows.Forms.DockStyle.Right
        Me.右.Image = CType(resources.GetObject("右.Image"), System.Drawing.Image)
        Me.右.Location = New System.Drawing.Point(348, 36)
        Me.右.Name = "右"
        Me.右.Size = New System.Drawing.Size(4, 164)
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
        Me.下.Location = New System.Drawing.Point(0, 200)
        Me.下.Name = "下"
        Me.下.Size = New System.Drawing.Size(352, 6)
        Me.下.TabIndex = 3
        '
        '下下
        '
        Me.下下.Dock = System.Windows.Forms.DockStyle.Fill
        Me.下下.Image = CType(resources.GetObject("下下.Image"), System.Drawing.Image)
        Me.下下.Location = New System.Drawing.Point(4, 0)
        Me.下下.Name = "下下"
        Me.下下.Size = New System.Drawing.Size(342, 6)
        Me.下下.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.下下.TabIndex = 2
        Me.下下.TabStop = False
        '
        '下右
        '
        Me.下右.Dock = System.Windows.Forms.DockStyle.Right
        Me.下右.Image = CType(resources.GetObject("下右.Image"), System.Drawing.Image)
        Me.下右.Location = New System.Drawing.Point(346, 0)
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
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.Blue
        Me.Label1.Location = New System.Drawing.Point(22, 112)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 17)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "产品序号(&S):"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(22, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(66, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "用户名(&N):"
        '
        'TextBox1
        '
        Me.TextBox1.ForeColor = System.Drawing.Color.Blue
        Me.TextBox1.Location = New System.Drawing.Point(150, 78)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(176, 21)
        Me.TextBox1.TabIndex = 13
        Me.TextBox1.Text = ""
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.ForeColor = System.Drawing.Color.Blue
        Me.TextBox2.Location = New System.Drawing.Point(150, 106)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(176, 21)
        Me.TextBox2.TabIndex = 14
        Me.TextBox2.Text = ""
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(242, 160)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 22)
        Me.Button1.TabIndex = 16
        Me.Button1.Text = "6"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(136, 160)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(80, 22)
        Me.Button2.TabIndex = 17
        Me.Button2.Text = "注册说明"
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(30, 160)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(80, 22)
        Me.Button3.TabIndex = 18
        Me.Button3.Text = "注册"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(22, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 17)
        Me.Label4.TabIndex = 20
        Me.Label4.Text = "注册码(&N):"
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.TextBox3.ForeColor = System.Drawing.Color.Blue
        Me.TextBox3.Location = New System.Drawing.Point(150, 50)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(176, 21)
        Me.TextBox3.TabIndex = 21
        Me.TextBox3.Text = ""
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        '注册
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(352, 206)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.右)
        Me.Controls.Add(Me.左)
        Me.Controls.Add(Me.上)
        Me.Controls.Add(Me.下)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "注册"
        Me.Text = "注册"
        Me.TopMost = True
        Me.上.ResumeLayout(False)
        Me.下.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
