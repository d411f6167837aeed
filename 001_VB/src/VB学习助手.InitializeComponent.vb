Partial Public Class VB学习助手
    Inherits System.Windows.Forms.Form

#Region " Windows 窗体设计器生成的代码 "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(VB学习助手))
        Me.top1 = New System.Windows.Forms.Panel
        Me.右上 = New System.Windows.Forms.PictureBox
        Me.左上 = New System.Windows.Forms.PictureBox
        Me.上左 = New System.Windows.Forms.PictureBox
        Me.ico1 = New System.Windows.Forms.PictureBox
        Me.上右 = New System.Windows.Forms.PictureBox
        Me.关闭 = New System.Windows.Forms.PictureBox
        Me.最大化 = New System.Windows.Forms.PictureBox
        Me.最小化 = New System.Windows.Forms.PictureBox
        Me.top2 = New System.Windows.Forms.PictureBox
        Me.上 = New System.Windows.Forms.PictureBox
        Me.topMenu = New System.Windows.Forms.ContextMenu
        Me.Menu还原 = New System.Windows.Forms.MenuItem
        Me.Menu最小化 = New System.Windows.Forms.MenuItem
        Me.Menu最大化 = New System.Windows.Forms.MenuItem
        Me.MenuItem6 = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.MenuItem2 = New System.Windows.Forms.MenuItem
        Me.Menu显示 = New System.Windows.Forms.MenuItem
        Me.Menu隐藏 = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.Menu退出 = New System.Windows.Forms.MenuItem
        Me.标题栏 = New System.Windows.Forms.Timer(Me.components)
        Me.下 = New System.Windows.Forms.PictureBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Img = New System.Windows.Forms.ImageList(Me.components)
        Me.左 = New System.Windows.Forms.PictureBox
        Me.右 = New System.Windows.Forms.PictureBox
        Me.Img2 = New System.Windows.Forms.ImageList(Me.components)
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.状态栏提示 = New System.Windows.Forms.Label
        Me.Pd2 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.WindowsXP_文本框3 = New Windows_XP_文本框.WindowsXP_文本框
        Me.Splitter2 = New System.Windows.Forms.Splitter
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.P1 = New System.Windows.Forms.Panel
        Me.lv = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.WindowsXP_文本框2 = New Windows_XP_文本框.WindowsXP_文本框
        Me.P2 = New System.Windows.Forms.Panel
        Me.Lv2 = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.WindowsXP_复选框1 = New Windows_XP_复选框_.WindowsXP_复选框
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.WindowsXP_文本框4 = New Windows_XP_文本框.WindowsXP_文本框
        Me.找 = New System.Windows.Forms.Button
        Me.p3 = New System.Windows.Forms.TreeView
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.搜索 = New System.Windows.Forms.Button
        Me.索引 = New System.Windows.Forms.Button
        Me.目录 = New System.Windows.Forms.Button
        Me.ToolBar1 = New System.Windows.Forms.ToolBar
        Me.ToolBarButton1 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton5 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton2 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton3 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton4 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton6 = New System.Windows.Forms.ToolBarButton
        Me.ToolBarButton7 = New System.Windows.Forms.ToolBarButton
        Me.Pd1 = New System.Windows.Forms.Panel
        Me.Te = New System.Windows.Forms.TextBox
        Me.Splitter1 = New System.Windows.Forms.Splitter
        Me.T1 = New System.Windows.Forms.TreeView
        Me.启动 = New System.Windows.Forms.Timer(Me.components)
        Me.Nt = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.Pd3 = New System.Windows.Forms.Panel
        Me.l3 = New System.Windows.Forms.TextBox
        Me.Splitter4 = New System.Windows.Forms.Splitter
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.L2 = New System.Windows.Forms.ListView
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ComboBox2 = New System.Windows.Forms.ComboBox
        Me.Splitter3 = New System.Windows.Forms.Splitter
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.L1 = New System.Windows.Forms.ListBox
        Me.Pd4 = New System.Windows.Forms.Panel
        Me.p4t1 = New System.Windows.Forms.TextBox
        Me.Splitter5 = New System.Windows.Forms.Splitter
        Me.LsB1 = New System.Windows.Forms.ListBox
        Me.zc = New System.Windows.Forms.Timer(Me.components)
        Me.top1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Pd2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.P1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.P2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Pd1.SuspendLayout()
        Me.Pd3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Pd4.SuspendLayout()
        Me.SuspendLayout()
        '
        'top1
        '
        Me.top1.BackgroundImage = CType(resources.GetObject("top1.BackgroundImage"), System.Drawing.Image)
        Me.top1.Controls.Add(Me.右上)
        Me.top1.Controls.Add(Me.左上)
        Me.top1.Controls.Add(Me.上左)
        Me.top1.Controls.Add(Me.ico1)
        Me.top1.Controls.Add(Me.上右)
        Me.top1.Controls.Add(Me.关闭)
        Me.top1.Controls.Add(Me.最大化)
        Me.top1.Controls.Add(Me.最小化)
        Me.top1.Controls.Add(Me.top2)
        Me.top1.Controls.Add(Me.上)
        Me.top1.Dock = System.Windows.Forms.DockStyle.Top
        Me.top1.Location = New System.Drawing.Point(0, 0)
        Me.top1.Name = "top1"
        Me.top1.Size = New System.Drawing.Size(552, 25)
        Me.top1.TabIndex = 9
        '
        '右上
        '
        Me.右上.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.右上.Image = CType(resources.GetObject("右上.Image"), System.Drawing.Image)
        Me.右上.Location = New System.Drawing.Point(552, 0)
        Me.右上.Name = "右上"
        Me.右上.Size = New System.Drawing.Size(8, 8)
        Me.右上.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.右上.TabIndex = 10
        Me.右上.TabStop = False
        '
        '左上
        '
        Me.左上.Image = CType(resources.GetObject("左上.Image"), System.Drawing.Image)
        Me.左上.Location = New System.Drawing.Point(0, 0)
        Me.左上.Name = "左上"
        Me.左上.Size = New System.Drawing.Size(4, 8)
        Me.左上.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.左上.TabIndex = 9
        Me.左上.TabStop = False
        '
        '上左
        '
        Me.上左.Dock = System.Windows.Forms.DockStyle.Left
        Me.上左.Image = CType(resources.GetObject("上左.Image"), System.Drawing.Image)
        Me.上左.Location = New System.Drawing.Point(0, 0)
        Me.上左.Name = "上左"
        Me.上左.Size = New System.Drawing.Size(4, 25)
        Me.上左.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.上左.TabIndex = 2
        Me.上左.TabStop = False
        '
        'ico1
        '
        Me.ico1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.ico1.BackColor = System.Drawing.Color.Transparent
        Me.ico1.Image = CType(resources.GetObject("ico1.Image"), System.Drawing.Image)
        Me.ico1.Location = New System.Drawing.Point(6, 3)
        Me.ico1.Name = "ico1"
        Me.ico1.Size = New System.Drawing.Size(16, 16)
        Me.ico1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ico1.TabIndex = 14
        Me.ico1.TabStop = False
        '
        '上右
        '
        Me.上右.Dock = System.Windows.Forms.DockStyle.Right
        Me.上右.Image = CType(resources.GetObject("上右.Image"), System.Drawing.Image)
        Me.上右.Location = New System.Drawing.Point(548, 0)
        Me.上右.Name = "上右"
        Me.上右.Size = New System.Drawing.Size(4, 25)
        Me.上右.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.上右.TabIndex = 1
        Me.上右.TabStop = False
        '
        '关闭
        '
        Me.关闭.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.关闭.Image = CType(resources.GetObject("关闭.Image"), System.Drawing.Image)
        Me.关闭.Location = New System.Drawing.Point(523, 0)
        Me.关闭.Name = "关闭"
        Me.关闭.Size = New System.Drawing.Size(16, 25)
        Me.关闭.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.关闭.TabIndex = 11
        Me.关闭.TabStop = False
        Me.ToolTip1.SetToolTip(Me.关闭, "关闭")
        '
        '最大化
        '
        Me.最大化.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.最大化.Image = CType(resources.GetObject("最大化.Image"), System.Drawing.Image)
        Me.最大化.Location = New System.Drawing.Point(506, 0)
        Me.最大化.Name = "最大化"
        Me.最大化.Size = New System.Drawing.Size(16, 25)
        Me.最大化.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.最大化.TabIndex = 12
        Me.最大化.TabStop = False
        '
        '最小化
        '
        Me.最小化.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.最小化.Image = CType(resources.GetObject("最小化.Image"), System.Drawing.Image)
        Me.最小化.Location = New System.Drawing.Point(490, 0)
        Me.最小化.Name = "最小化"
        Me.最小化.Size = New System.Drawing.Size(16, 25)
        Me.最小化.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.最小化.TabIndex = 13
        Me.最小化.TabStop = False
        Me.ToolTip1.SetToolTip(Me.最小化, "最小化")
        '
        'top2
        '
        Me.top2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.top2.Image = CType(resources.GetObject("top2.Image"), System.Drawing.Image)
        Me.top2.Location = New System.Drawing.Point(483, 0)
        Me.top2.Name = "top2"
        Me.top2.Size = New System.Drawing.Size(62, 25)
        Me.top2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.top2.TabIndex = 7
        Me.top2.TabStop = False
        '
        '上
        '
        Me.上.ContextMenu = Me.topMenu
        Me.上.Dock = System.Windows.Forms.DockStyle.Fill
        Me.上.Image = CType(resources.GetObject("上.Image"), System.Drawing.Image)
        Me.上.Location = New System.Drawing.Point(0, 0)
        Me.上.Name = "上"
        Me.上.Size = New System.Drawing.Size(552, 25)
        Me.上.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.上.TabIndex = 0
        Me.上.TabStop = False
        '
        'topMenu
        '
        Me.topMenu.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.Menu还原, Me.Menu最小化, Me.Menu最大化, Me.MenuItem6, Me.MenuItem3, Me.MenuItem2, Me.Menu显示, Me.Menu隐藏, Me.MenuItem1, Me.Menu退出})
        '
        'Menu还原
        '
        Me.Menu还原.Index = 0
        Me.Menu还原.Text = "还原(&R)"
        '
        'Menu最小化
        '
        Me.Menu最小化.Index = 1
        Me.Menu最小化.Text = "最小化(&N)"
        '
        'Menu最大化
        '
        Me.Menu最大化.Index = 2
        Me.Menu最大化.Text = "最大化(&X)"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 3
        Me.MenuItem6.Text = "-"
        '
        'MenuItem3
        '
        Me.MenuItem3.Checked = True
        Me.MenuItem3.Index = 4
        Me.MenuItem3.Text = "前置"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 5
        Me.MenuItem2.Text = "-"
        '
        'Menu显示
        '
        Me.Menu显示.Enabled = False
        Me.Menu显示.Index = 6
        Me.Menu显示.Text = "显示"
        '
        'Menu隐藏
        '
        Me.Menu隐藏.Index = 7
        Me.Menu隐藏.Text = "隐藏"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 8
        Me.MenuItem1.Text = "-"
        '
        'Menu退出
        '
        Me.Menu退出.Index = 9
        Me.Menu退出.Shortcut = System.Windows.Forms.Shortcut.AltF4
        Me.Menu退出.Text = "退出(&C)"
        '
        '标题栏
        '
        Me.标题栏.Enabled = True
        '
        '下
        '
        Me.下.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.下.Image = CType(resources.GetObject("下.Image"), System.Drawing.Image)
        Me.下.Location = New System.Drawing.Point(0, 368)
        Me.下.Name = "下"
        Me.下.Size = New System.Drawing.Size(552, 3)
        Me.下.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.下.TabIndex = 8
        Me.下.TabStop = False
        '
        'Img
        '
        Me.Img.ColorDepth = System.Windows.Forms.ColorDepth.Depth32Bit
        Me.Img.ImageSize = New System.Drawing.Size(50, 50)
        Me.Img.ImageStream = CType(resources.GetObject("Img.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Img.TransparentColor = System.Drawing.Color.Transparent
        '
        '左
        '
        Me.左.Dock = System.Windows.Forms.DockStyle.Left
        Me.左.Image = CType(resources.GetObject("左.Image"), System.Drawing.Image)
        Me.左.Location = New System.Drawing.Point(0, 25)
        Me.左.Name = "左"
        Me.左.Size = New System.Drawing.Size(3, 343)
        Me.左.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.左.TabIndex = 13
        Me.左.TabStop = False
        '
        '右
        '
        Me.右.Dock = System.Windows.Forms.DockStyle.Right
        Me.右.Image = CType(resources.GetObject("右.Image"), System.Drawing.Image)
        Me.右.Location = New System.Drawing.Point(549, 25)
        Me.右.Name = "右"
        Me.右.Size = New System.Drawing.Size(3, 343)
        Me.右.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.右.TabIndex = 14
        Me.右.TabStop = False
        '
        'Img2
        '
        Me.Img2.ImageSize = New System.Drawing.Size(25, 25)
        Me.Img2.ImageStream = CType(resources.GetObject("Img2.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.Img2.TransparentColor = System.Drawing.Color.Transparent
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.RichTextBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBox1.Location = New System.Drawing.Point(0, 27)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(277, 223)
        Me.RichTextBox1.TabIndex = 5
        Me.RichTextBox1.Text = ""
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.LinkLabel1)
        Me.Panel2.Controls.Add(Me.状态栏提示)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(3, 344)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(546, 24)
        Me.Panel2.TabIndex = 16
        '
        'LinkLabel1
        '
        Me.LinkLabel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LinkLabel1.Font = New System.Drawing.Font("宋体", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.LinkLabel1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.LinkLabel1.LinkArea = New System.Windows.Forms.LinkArea(12, 12)
        Me.LinkLabel1.LinkColor = System.Drawing.Color.MediumSpringGreen
        Me.LinkLabel1.Location = New System.Drawing.Point(184, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(362, 24)
        Me.LinkLabel1.TabIndex = 1
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "作者：王小明      site.example"
        Me.LinkLabel1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        '状态栏提示
        '
        Me.状态栏提示.Dock = System.Windows.Forms.DockStyle.Left
        Me.状态栏提示.ForeColor = System.Drawing.Color.White
        Me.状态栏提示.Location = New System.Drawing.Point(0, 0)
        Me.状态栏提示.Name = "状态栏提示"
        Me.状态栏提示.Size = New System.Drawing.Size(184, 24)
        Me.状态栏提示.TabIndex = 0
        Me.状态栏提示.Text = "系统正在启动....."
        Me.状态栏提示.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Pd2
        '
        Me.Pd2.Controls.Add(Me.Panel5)
        Me.Pd2.Controls.Add(Me.Splitter2)
        Me.Pd2.Controls.Add(Me.Panel4)
        Me.Pd2.Location = New System.Drawing.Point(22, 86)
        Me.Pd2.Name = "Pd2"
        Me.Pd2.Size = New System.Drawing.Size(448, 250)
        Me.Pd2.TabIndex = 17
        Me.Pd2.Visible = False
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.RichTextBox1)
        Me.Panel5.Controls.Add(Me.WindowsXP_文本框3)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel5.Location = New System.Drawing.Point(171, 0)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(277, 250)
        Me.Panel5.TabIndex = 4
        '
        'WindowsXP_文本框3
        '
        Me.WindowsXP_文本框3.BackColor = System.Drawing.Color.White
        Me.WindowsXP_文本框3.Dock = System.Windows.Forms.DockStyle.Top
        Me.WindowsXP_文本框3.ForeColor = System.Drawing.Color.Blue
        Me.WindowsXP_文本框3.Hideselection = True
        Me.WindowsXP_文本框3.Location = New System.Drawing.Point(0, 0)
        Me.WindowsXP_文本框3.Name = "WindowsXP_文本框3"
        Me.WindowsXP_文本框3.Size = New System.Drawing.Size(277, 27)
        Me.WindowsXP_文本框3.TabIndex = 4
        Me.WindowsXP_文本框3.Visible = False
        Me.WindowsXP_文本框3.光标 = System.Windows.Forms.Cursors.IBeam
        Me.WindowsXP_文本框3.制表符 = False
        Me.WindowsXP_文本框3.前景色1 = System.Drawing.Color.Blue
        Me.WindowsXP_文本框3.前景色2 = System.Drawing.Color.Red
        Me.WindowsXP_文本框3.前景色3 = System.Drawing.Color.Red
        Me.WindowsXP_文本框3.只读 = True
        Me.WindowsXP_文本框3.回车符 = False
        Me.WindowsXP_文本框3.多行编辑文本 = New String(-1) {}
        Me.WindowsXP_文本框3.大小写转换 = Windows_XP_文本框.WindowsXP_文本框.S大小写转换.没有
        Me.WindowsXP_文本框3.字体 = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.WindowsXP_文本框3.密码输入 = Global.Microsoft.VisualBasic.ChrW(0)
        Me.WindowsXP_文本框3.对齐方式 = Windows_XP_文本框.WindowsXP_文本框.S对齐方式.左对方式
        Me.WindowsXP_文本框3.拖放通知 = False
        Me.WindowsXP_文本框3.文本框内容 = ""
        Me.WindowsXP_文本框3.是否启用 = True
        Me.WindowsXP_文本框3.是否多行 = False
        Me.WindowsXP_文本框3.最多字符 = 32767
        Me.WindowsXP_文本框3.滚动条 = Windows_XP_文本框.WindowsXP_文本框.S滚动条.没有
        Me.WindowsXP_文本框3.背景色1 = System.Drawing.Color.LightYellow
        Me.WindowsXP_文本框3.背景色2 = System.Drawing.Color.LightYellow
        Me.WindowsXP_文本框3.背景色3 = System.Drawing.Color.LightGreen
        Me.WindowsXP_文本框3.自动换行 = True
        Me.WindowsXP_文本框3.边色1 = System.Drawing.Color.White
        Me.WindowsXP_文本框3.边色2 = System.Drawing.Color.Blue
        Me.WindowsXP_文本框3.边色3 = System.Drawing.Color.Blue
        '
        'Splitter2
        '
        Me.Splitter2.BackColor = System.Drawing.Color.Lime
        Me.Splitter2.Location = New System.Drawing.Point(168, 0)
        Me.Splitter2.Name = "Splitter2"
        Me.Splitter2.Size = New System.Drawing.Size(3, 250)
        Me.Splitter2.TabIndex = 3
        Me.Splitter2.TabStop = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Panel4.Controls.Add(Me.P1)
        Me.Panel4.Controls.Add(Me.P2)
        Me.Panel4.Controls.Add(Me.p3)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(168, 250)
        Me.Panel4.TabIndex = 1
        Me.Panel4.Visible = False
        '
        'P1
        '
        Me.P1.Controls.Add(Me.lv)
        Me.P1.Controls.Add(Me.Panel8)
        Me.P1.Location = New System.Drawing.Point(104, 16)
        Me.P1.Name = "P1"
        Me.P1.Size = New System.Drawing.Size(136, 264)
        Me.P1.TabIndex = 2
        Me.P1.Visible = False
        '
        'lv
        '
        Me.lv.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.lv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lv.ForeColor = System.Drawing.Color.Red
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.HideSelection = False
        Me.lv.LabelWrap = False
        Me.lv.Location = New System.Drawing.Point(0, 27)
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(136, 237)
        Me.lv.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lv.TabIndex = 7
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "函数"
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "作用"
        Me.ColumnHeader2.Width = 10000
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.WindowsXP_文本框2)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel8.Location = New System.Drawing.Point(0, 0)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(136, 27)
        Me.Panel8.TabIndex = 6
        '
        'WindowsXP_文本框2
        '
        Me.WindowsXP_文本框2.BackColor = System.Drawing.Color.White
        Me.WindowsXP_文本框2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowsXP_文本框2.ForeColor = System.Drawing.Color.Blue
        Me.WindowsXP_文本框2.Hideselection = True
        Me.WindowsXP_文本框2.Location = New System.Drawing.Point(0, 0)
        Me.WindowsXP_文本框2.Name = "WindowsXP_文本框2"
        Me.WindowsXP_文本框2.Size = New System.Drawing.Size(136, 27)
        Me.WindowsXP_文本框2.TabIndex = 10
        Me.WindowsXP_文本框2.光标 = System.Windows.Forms.Cursors.IBeam
        Me.WindowsXP_文本框2.制表符 = False
        Me.WindowsXP_文本框2.前景色1 = System.Drawing.Color.Lime
        Me.WindowsXP_文本框2.前景色2 = System.Drawing.Color.Red
        Me.WindowsXP_文本框2.前景色3 = System.Drawing.Color.Red
        Me.WindowsXP_文本框2.只读 = False
        Me.WindowsXP_文本框2.回车符 = False
        Me.WindowsXP_文本框2.多行编辑文本 = New String(-1) {}
        Me.WindowsXP_文本框2.大小写转换 = Windows_XP_文本框.WindowsXP_文本框.S大小写转换.没有
        Me.WindowsXP_文本框2.字体 = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.WindowsXP_文本框2.密码输入 = Global.Microsoft.VisualBasic.ChrW(0)
        Me.WindowsXP_文本框2.对齐方式 = Windows_XP_文本框.WindowsXP_文本框.S对齐方式.左对方式
        Me.WindowsXP_文本框2.拖放通知 = False
        Me.WindowsXP_文本框2.文本框内容 = ""
        Me.WindowsXP_文本框2.是否启用 = True
        Me.WindowsXP_文本框2.是否多行 = False
        Me.WindowsXP_文本框2.最多字符 = 32767
        Me.WindowsXP_文本框2.滚动条 = Windows_XP_文本框.WindowsXP_文本框.S滚动条.没有
        Me.WindowsXP_文本框2.背景色1 = System.Drawing.Color.LightYellow
        Me.WindowsXP_文本框2.背景色2 = System.Drawing.Color.LightYellow
        Me.WindowsXP_文本框2.背景色3 = System.Drawing.Color.LightGreen
        Me.WindowsXP_文本框2.自动换行 = True
        Me.WindowsXP_文本框2.边色1 = System.Drawing.Color.White
        Me.WindowsXP_文本框2.边色2 = System.Drawing.Color.Blue
        Me.WindowsXP_文本框2.边色3 = System.Drawing.Color.Blue
        '
        'P2
        '
        Me.P2.Controls.Add(Me.Lv2)
        Me.P2.Controls.Add(Me.GroupBox1)
        Me.P2.Controls.Add(Me.Panel9)
        Me.P2.Location = New System.Drawing.Point(0, 64)
        Me.P2.Name = "P2"
        Me.P2.Size = New System.Drawing.Size(136, 288)
        Me.P2.TabIndex = 4
        Me.P2.Visible = False
        '
        'Lv2
        '
        Me.Lv2.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Lv2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Lv2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4})
        Me.Lv2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Lv2.ForeColor = System.Drawing.Color.Red
        Me.Lv2.FullRowSelect = True
        Me.Lv2.GridLines = True
        Me.Lv2.HideSelection = False
        Me.Lv2.LabelWrap = False
        Me.Lv2.Location = New System.Drawing.Point(0, 72)
        Me.Lv2.MultiSelect = False
        Me.Lv2.Name = "Lv2"
        Me.Lv2.Size = New System.Drawing.Size(136, 216)
        Me.Lv2.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.Lv2.TabIndex = 7
        Me.Lv2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "函数"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "作用"
        Me.ColumnHeader4.Width = 10000
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.ComboBox1)
        Me.GroupBox1.Controls.Add(Me.WindowsXP_复选框1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 27)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(136, 45)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        '
        'ComboBox1
        '
        Me.ComboBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.ComboBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.Font = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.ComboBox1.ForeColor = System.Drawing.Color.Blue
        Me.ComboBox1.Items.AddRange(New Object() {"作用", "函数", "说明", "例程", "其它"})
        Me.ComboBox1.Location = New System.Drawing.Point(3, 17)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(58, 28)
        Me.ComboBox1.TabIndex = 8
        '
        'WindowsXP_复选框1
        '
        Me.WindowsXP_复选框1.Dock = System.Windows.Forms.DockStyle.Right
        Me.WindowsXP_复选框1.Location = New System.Drawing.Point(61, 17)
        Me.WindowsXP_复选框1.Name = "WindowsXP_复选框1"
        Me.WindowsXP_复选框1.Size = New System.Drawing.Size(72, 25)
        Me.WindowsXP_复选框1.TabIndex = 7
        Me.WindowsXP_复选框1.大小 = CType(16, Short)
        Me.WindowsXP_复选框1.字体 = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.WindowsXP_复选框1.对齐方式 = Windows_XP_复选框_.WindowsXP_复选框.S对齐方式.左对齐
        Me.WindowsXP_复选框1.文本 = "模糊查找"
        Me.WindowsXP_复选框1.是否可用 = True
        Me.WindowsXP_复选框1.状态 = False
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.WindowsXP_文本框4)
        Me.Panel9.Controls.Add(Me.找)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(136, 27)
        Me.Panel9.TabIndex = 6
        '
        'WindowsXP_文本框4
        '
        Me.WindowsXP_文本框4.BackColor = System.Drawing.Color.White
        Me.WindowsXP_文本框4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WindowsXP_文本框4.ForeColor = System.Drawing.Color.Blue
        Me.WindowsXP_文本框4.Hideselection = True
        Me.WindowsXP_文本框4.Location = New System.Drawing.Point(0, 0)
        Me.WindowsXP_文本框4.Name = "WindowsXP_文本框4"
        Me.WindowsXP_文本框4.Size = New System.Drawing.Size(112, 27)
        Me.WindowsXP_文本框4.TabIndex = 10
        Me.WindowsXP_文本框4.光标 = System.Windows.Forms.Cursors.IBeam
        Me.WindowsXP_文本框4.制表符 = False
        Me.WindowsXP_文本框4.前景色1 = System.Drawing.Color.Lime
        Me.WindowsXP_文本框4.前景色2 = System.Drawing.Color.Red
        Me.WindowsXP_文本框4.前景色3 = System.Drawing.Color.Red
        Me.WindowsXP_文本框4.只读 = False
        Me.WindowsXP_文本框4.回车符 = False
        Me.WindowsXP_文本框4.多行编辑文本 = New String(-1) {}
        Me.WindowsXP_文本框4.大小写转换 = Windows_XP_文本框.WindowsXP_文本框.S大小写转换.没有
        Me.WindowsXP_文本框4.字体 = New System.Drawing.Font("宋体", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.WindowsXP_文本框4.密码输入 = Global.Microsoft.VisualBasic.ChrW(0)
        Me.WindowsXP_文本框4.对齐方式 = Windows_XP_文本框.WindowsXP_文本框.S对齐方式.左对方式
        Me.WindowsXP_文本框4.拖放通知 = False
        Me.WindowsXP_文本框4.文本框内容 = ""
        Me.WindowsXP_文本框4.是否启用 = True
        Me.WindowsXP_文本框4.是否多行 = False
        Me.WindowsXP_文本框4.最多字符 = 32767
        Me.WindowsXP_文本框4.滚动条 = Windows_XP_文本框.WindowsXP_文本框.S滚动条.没有
        Me.WindowsXP_文本框4.背景色1 = System.Drawing.Color.LightYellow
        Me.WindowsXP_文本框4.背景色2 = System.Drawing.Color.LightYellow
        Me.WindowsXP_文本框4.背景色3 = System.Drawing.Color.LightGreen
        Me.WindowsXP_文本框4.自动换行 = True
        Me.WindowsXP_文本框4.边色1 = System.Drawing.Color.White
        Me.WindowsXP_文本框4.边色2 = System.Drawing.Color.Blue
        Me.WindowsXP_文本框4.边色3 = System.Drawing.Color.Blue
        '
        '找
        '
        Me.找.Dock = System.Windows.Forms.DockStyle.Right
        Me.找.Location = New System.Drawing.Point(112, 0)
        Me.找.Name = "找"
        Me.找.Size = New System.Drawing.Size(24, 27)
        Me.找.TabIndex = 6
        Me.找.Text = "查"
        '
        'p3
        '
        Me.p3.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.p3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p3.ForeColor = System.Drawing.Color.Red
        Me.p3.ImageIndex = -1
        Me.p3.Location = New System.Drawing.Point(16, 160)
        Me.p3.Name = "p3"
        Me.p3.SelectedImageIndex = -1
        Me.p3.Size = New System.Drawing.Size(136, 208)
        Me.p3.TabIndex = 5
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.搜索)
        Me.Panel6.Controls.Add(Me.索引)
        Me.Panel6.Controls.Add(Me.目录)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel6.Location = New System.Drawing.Point(0, 226)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(168, 24)
        Me.Panel6.TabIndex = 3
        '
        '搜索
        '
        Me.搜索.Dock = System.Windows.Forms.DockStyle.Left
        Me.搜索.ForeColor = System.Drawing.Color.White
        Me.搜索.Location = New System.Drawing.Point(112, 0)
        Me.搜索.Name = "搜索"
        Me.搜索.Size = New System.Drawing.Size(56, 24)
        Me.搜索.TabIndex = 1
        Me.搜索.Text = "搜索(&S)"
        '
        '索引
        '
        Me.索引.Dock = System.Windows.Forms.DockStyle.Left
        Me.索引.ForeColor = System.Drawing.Color.White
        Me.索引.Location = New System.Drawing.Point(56, 0)
        Me.索引.Name = "索引"
        Me.索引.Size = New System.Drawing.Size(56, 24)
        Me.索引.TabIndex = 0
        Me.索引.Text = "索引(&N)"
        '
        '目录
        '
        Me.目录.Dock = System.Windows.Forms.DockStyle.Left
        Me.目录.ForeColor = System.Drawing.Color.White
        Me.目录.Location = New System.Drawing.Point(0, 0)
        Me.目录.Name = "目录"
        Me.目录.Size = New System.Drawing.Size(56, 24)
        Me.目录.TabIndex = 2
        Me.目录.Text = "目录(&C)"
        '
        'ToolBar1
        '
        Me.ToolBar1.Appearance = System.Windows.Forms.ToolBarAppearance.Flat
        Me.ToolBar1.Buttons.AddRange(New System.Windows.Forms.ToolBarButton() {Me.ToolBarButton1, Me.ToolBarButton5, Me.ToolBarButton2, Me.ToolBarButton3, Me.ToolBarButton4, Me.ToolBarButton6, Me.ToolBarButton7})
        Me.ToolBar1.DropDownArrows = True
        Me.ToolBar1.ImageList = Me.Img2
        Me.ToolBar1.Location = New System.Drawing.Point(3, 25)
        Me.ToolBar1.Name = "ToolBar1"
        Me.ToolBar1.ShowToolTips = True
        Me.ToolBar1.Size = New System.Drawing.Size(546, 50)
        Me.ToolBar1.TabIndex = 18
        '
        'ToolBarButton1
        '
        Me.ToolBarButton1.ImageIndex = 0
        Me.ToolBarButton1.Text = "基础知识"
        Me.ToolBarButton1.ToolTipText = "基础知识"
        '
        'ToolBarButton5
        '
        Me.ToolBarButton5.ImageIndex = 4
        Me.ToolBarButton5.Text = "函数大全"
        Me.ToolBarButton5.ToolTipText = "函数大全"
        '
        'ToolBarButton2
        '
        Me.ToolBarButton2.ImageIndex = 1
        Me.ToolBarButton2.Text = "API 函数"
        Me.ToolBarButton2.ToolTipText = "API 函数"
        '
        'ToolBarButton3
        '
        Me.ToolBarButton3.ImageIndex = 2
        Me.ToolBarButton3.Text = "实例代码"
        Me.ToolBarButton3.ToolTipText = "实例代码"
        '
        'ToolBarButton4
        '
        Me.ToolBarButton4.ImageIndex = 3
        Me.ToolBarButton4.Text = "文章阅读"
        Me.ToolBarButton4.ToolTipText = "文章阅读"
        '
        'ToolBarButton6
        '
        Me.ToolBarButton6.ImageIndex = 5
        Me.ToolBarButton6.Text = "关于本人"
        Me.ToolBarButton6.ToolTipText = "关于本人"
        '
        'ToolBarButton7
        '
        Me.ToolBarButton7.ImageIndex = 6
        Me.ToolBarButton7.Text = "帮助"
        Me.ToolBarButton7.ToolTipText = "帮助"
        '
        'Pd1
        '
        Me.Pd1.Controls.Add(Me.Te)
        Me.Pd1.Controls.Add(Me.Splitter1)
        Me.Pd1.Controls.Add(Me.T1)
        Me.Pd1.Location = New System.Drawing.Point(470, 144)
        Me.Pd1.Name = "Pd1"
        Me.Pd1.Size = New System.Drawing.Size(448, 42)
        Me.Pd1.TabIndex = 19
        Me.Pd1.Visible = False
        '
        'Te
        '
        Me.Te.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.Te.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Te.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Te.ForeColor = System.Drawing.Color.White
        Me.Te.Location = New System.Drawing.Point(129, 0)
        Me.Te.Multiline = True
        Me.Te.Name = "Te"
        Me.Te.ReadOnly = True
        Me.Te.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.Te.Size = New System.Drawing.Size(319, 42)
        Me.Te.TabIndex = 2
        Me.Te.Text = ""
        Me.Te.WordWrap = False
        '
        'Splitter1
        '
        Me.Splitter1.BackColor = System.Drawing.Color.Lime
        Me.Splitter1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Splitter1.Location = New System.Drawing.Point(126, 0)
        Me.Splitter1.Name = "Splitter1"
        Me.Splitter1.Size = New System.Drawing.Size(3, 42)
        Me.Splitter1.TabIndex = 1
        Me.Splitter1.TabStop = False
        '
        'T1
        '
        Me.T1.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.T1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.T1.Dock = System.Windows.Forms.DockStyle.Left
        Me.T1.ForeColor = System.Drawing.SystemColors.HighlightText
        Me.T1.ImageIndex = -1
        Me.T1.Location = New System.Drawing.Point(0, 0)
        Me.T1.Name = "T1"
        Me.T1.Nodes.AddRange(New System.Windows.Forms.TreeNode() {New System.Windows.Forms.TreeNode("VB编程基础"), New System.Windows.Forms.TreeNode("用户界面设计"), New System.Windows.Forms.TreeNode("错误处理"), New System.Windows.Forms.TreeNode("数据库编程"), New System.Windows.Forms.TreeNode("多媒体编程"), New System.Windows.Forms.TreeNode("TCP/IP编程"), New System.Windows.Forms.TreeNode("索引列表")})
        Me.T1.SelectedImageIndex = -1
        Me.T1.Size = New System.Drawing.Size(126, 42)
        Me.T1.TabIndex = 0
        '
        '启动
        '
        Me.启动.Interval = 10
        '
        'Nt
        '
        Me.Nt.ContextMenu = Me.topMenu
        Me.Nt.Icon = CType(resources.GetObject("Nt.Icon"), System.Drawing.Icon)
        Me.Nt.Text = "VB学习系统"
        Me.Nt.Visible = True
        '
        'Pd3
        '
        Me.Pd3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Pd3.Controls.Add(Me.l3)
        Me.Pd3.Controls.Add(Me.Splitter4)
        Me.Pd3.Controls.Add(Me.Panel3)
        Me.Pd3.Controls.Add(Me.Splitter3)
        Me.Pd3.Controls.Add(Me.Panel1)
        Me.Pd3.Location = New System.Drawing.Point(474, 90)
        Me.Pd3.Name = "Pd3"
        Me.Pd3.Size = New System.Drawing.Size(440, 44)
        Me.Pd3.TabIndex = 20
        Me.Pd3.Visible = False
        '
        'l3
        '
        Me.l3.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.l3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.l3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.l3.ForeColor = System.Drawing.Color.White
        Me.l3.Location = New System.Drawing.Point(101, 103)
        Me.l3.Multiline = True
        Me.l3.Name = "l3"
        Me.l3.ReadOnly = True
        Me.l3.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.l3.Size = New System.Drawing.Size(337, 0)
        Me.l3.TabIndex = 4
        Me.l3.Text = ""
        '
        'Splitter4
        '
        Me.Splitter4.BackColor = System.Drawing.Color.Lime
        Me.Splitter4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Splitter4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Splitter4.Location = New System.Drawing.Point(101, 100)
        Me.Splitter4.Name = "Splitter4"
        Me.Splitter4.Size = New System.Drawing.Size(337, 3)
        Me.Splitter4.TabIndex = 15
        Me.Splitter4.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.L2)
        Me.Panel3.Controls.Add(Me.ComboBox2)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(101, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(337, 100)
        Me.Panel3.TabIndex = 14
        '
        'L2
        '
        Me.L2.AutoArrange = False
        Me.L2.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.L2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.L2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader5, Me.ColumnHeader6})
        Me.L2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L2.ForeColor = System.Drawing.Color.White
        Me.L2.FullRowSelect = True
        Me.L2.GridLines = True
        Me.L2.HideSelection = False
        Me.L2.LabelWrap = False
        Me.L2.Location = New System.Drawing.Point(0, 0)
        Me.L2.MultiSelect = False
        Me.L2.Name = "L2"
        Me.L2.Size = New System.Drawing.Size(337, 80)
        Me.L2.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.L2.TabIndex = 8
        Me.L2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "标题"
        Me.ColumnHeader5.Width = 80
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "注释"
        Me.ColumnHeader6.Width = 10000
        '
        'ComboBox2
        '
        Me.ComboBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ComboBox2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.ComboBox2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox2.Location = New System.Drawing.Point(0, 80)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(337, 20)
        Me.ComboBox2.TabIndex = 13
        '
        'Splitter3
        '
        Me.Splitter3.BackColor = System.Drawing.Color.Lime
        Me.Splitter3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Splitter3.Location = New System.Drawing.Point(98, 0)
        Me.Splitter3.Name = "Splitter3"
        Me.Splitter3.Size = New System.Drawing.Size(3, 42)
        Me.Splitter3.TabIndex = 11
        Me.Splitter3.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.L1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(98, 42)
        Me.Panel1.TabIndex = 10
        '
        'L1
        '
        Me.L1.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.L1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.L1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.L1.ForeColor = System.Drawing.Color.White
        Me.L1.ItemHeight = 12
        Me.L1.Location = New System.Drawing.Point(0, 0)
        Me.L1.Name = "L1"
        Me.L1.Size = New System.Drawing.Size(98, 36)
        Me.L1.TabIndex = 0
        '
        'Pd4
        '
        Me.Pd4.Controls.Add(Me.p4t1)
        Me.Pd4.Controls.Add(Me.Splitter5)
        Me.Pd4.Controls.Add(Me.LsB1)
        Me.Pd4.Location = New System.Drawing.Point(468, 300)
        Me.Pd4.Name = "Pd4"
        Me.Pd4.Size = New System.Drawing.Size(506, 30)
        Me.Pd4.TabIndex = 21
        Me.Pd4.Visible = False
        '
        'p4t1
        '
        Me.p4t1.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.p4t1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.p4t1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.p4t1.ForeColor = System.Drawing.Color.White
        Me.p4t1.Location = New System.Drawing.Point(119, 0)
        Me.p4t1.Multiline = True
        Me.p4t1.Name = "p4t1"
        Me.p4t1.ReadOnly = True
        Me.p4t1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.p4t1.Size = New System.Drawing.Size(387, 30)
        Me.p4t1.TabIndex = 2
        Me.p4t1.Text = ""
        '
        'Splitter5
        '
        Me.Splitter5.BackColor = System.Drawing.Color.Lime
        Me.Splitter5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Splitter5.Location = New System.Drawing.Point(116, 0)
        Me.Splitter5.Name = "Splitter5"
        Me.Splitter5.Size = New System.Drawing.Size(3, 30)
        Me.Splitter5.TabIndex = 1
        Me.Splitter5.TabStop = False
        '
        'LsB1
        '
        Me.LsB1.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.LsB1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LsB1.Dock = System.Windows.Forms.DockStyle.Left
        Me.LsB1.ForeColor = System.Drawing.Color.White
        Me.LsB1.ItemHeight = 12
        Me.LsB1.Location = New System.Drawing.Point(0, 0)
        Me.LsB1.Name = "LsB1"
        Me.LsB1.Size = New System.Drawing.Size(116, 26)
        Me.LsB1.Sorted = True
        Me.LsB1.TabIndex = 0
        '
        'zc
        '
        Me.zc.Interval = 120000
        '
        'VB学习助手
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(113, Byte), Integer), CType(CType(154, Byte), Integer), CType(CType(236, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(552, 371)
        Me.Controls.Add(Me.Pd4)
        Me.Controls.Add(Me.Pd3)
        Me.Controls.Add(Me.Pd2)
        Me.Controls.Add(Me.Pd1)
        Me.Controls.Add(Me.ToolBar1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.右)
        Me.Controls.Add(Me.左)
        Me.Controls.Add(Me.top1)
        Me.Controls.Add(Me.下)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(560, 398)
        Me.Name = "VB学习助手"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "VB学习助手"
        Me.TopMost = True
        Me.top1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Pd2.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.P1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.P2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Pd1.ResumeLayout(False)
        Me.Pd3.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Pd4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region
End Class
