Imports Microsoft.Win32
Imports VB学习助手

Public Class AppTests
    ''' <summary>Starts the program as Main does, from the folder that holds mccj.mcj, and closes
    ''' the 注册 dialog that startup opens while unregistered.</summary>
    Shared Function Started() As VB学习助手.VB学习助手
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim main As New VB学习助手.VB学习助手
        Dim until As Date = Now.AddSeconds(20)
        Dim said As List(Of String) = Dismissing(Sub()
                                                     main.Show()
                                                     Do Until main.状态栏提示.Text = "完成" Or Now > until
                                                         Application.DoEvents()
                                                     Loop
                                                 End Sub)
        Assert.Equal({"注册"}, said)
        Return main
    End Function

    Shared Sub Press(ByVal main As VB学习助手.VB学习助手, ByVal section As String)
        For Each button As ToolBarButton In main.ToolBar1.Buttons
            If button.Text = section Then Raise(main.ToolBar1, "OnButtonClick", New ToolBarButtonClickEventArgs(button))
        Next
    End Sub

    Shared Sub Choose(ByVal list As ListView, ByVal index As Integer)
        list.Items(index).Selected = True
        Raise(list, "OnClick", EventArgs.Empty)
    End Sub

    Shared Function Texts(ByVal items As IEnumerable) As String()
        Dim all As New List(Of String)
        For Each item As Object In items
            If TypeOf item Is ListViewItem Then
                all.Add(item.Text & " " & item.SubItems(1).Text)
            ElseIf TypeOf item Is TreeNode Then
                all.Add(item.Text)
            Else
                all.Add(CStr(item))
            End If
        Next
        Return all.ToArray()
    End Function

    ' The main window opens with every section loaded from mccj.mcj, status 完成, and the 注册
    ' dialog opens while unregistered.
    <Fact>
    Public Sub StartLoadsEverySectionAndAsksForRegistration()
        Dim main = Started()
        Assert.Equal("完成", main.状态栏提示.Text)
        Assert.True(main.Pd1.Visible)
        Assert.True(main.zc.Enabled)
        Assert.Equal(7, main.ToolBar1.Buttons.Count)
        Assert.Equal({"变量的声明", "If 语句"}, Texts(main.T1.Nodes(0).Nodes))
        Assert.Equal({"InStr", "Len", "Mid"}, Texts(main.LsB1.Items))
        Dim functions As String() = Texts(main.lv.Items)
        Array.Sort(functions)
        Assert.Equal({"GetComputerName 取得这台计算机的名称", "GetTickCount 取得 Windows 启动以来经过的毫秒数",
                      "SendMessage 把一条消息发给指定的窗口，等它处理完才返回", "Sleep 让当前线程暂停指定的毫秒数"}, functions)
        Assert.Equal(13, main.p3.Nodes.Count)
        Assert.Equal(5, main.L1.Items.Count)
        ' The title is drawn on each tick without holding on to an X picture each time.
        Dim pictures As Integer = XPictures()
        For tick As Integer = 1 To 100
            Raise(main, "标题栏_Tick", main.标题栏, EventArgs.Empty)
        Next
        Application.DoEvents()
        Assert.InRange(XPictures() - pictures, -100, 10)
        main.Close()
    End Sub

    ' Selecting a title shows its 内容.
    <Fact>
    Public Sub BasicsShowTheSelectedTitle()
        Dim main = Started()
        Press(main, "函数大全")
        Press(main, "基础知识")
        Assert.True(main.Pd1.Visible And Not main.Pd4.Visible)
        main.T1.SelectedNode = main.T1.Nodes(2).Nodes(0)
        Assert.StartsWith("On Error GoTo 标号", main.Te.Text)
        main.Close()
    End Sub

    ' Clicking a function shows its 说明.
    <Fact>
    Public Sub FunctionListShowsTheClickedFunction()
        Dim main = Started()
        Press(main, "函数大全")
        Assert.True(main.Pd4.Visible)
        main.LsB1.SelectedItem = "Mid"
        Raise(main.LsB1, "OnClick", EventArgs.Empty)
        Assert.StartsWith("Mid(字符串, 起点, 长度)", main.p4t1.Text)
        main.Close()
    End Sub

    ' Typing jumps to the first function at or after the text and shows it; Up/Down move the
    ' selection; a click shows a function.
    <Fact>
    Public Sub IndexJumpsMovesAndShows()
        Dim main = Started()
        Press(main, "API 函数")
        main.索引.PerformClick()
        Assert.True(main.P1.Visible)
        main.WindowsXP_文本框2.文本框内容 = "gett"
        Assert.Equal("GetTickCount", main.lv.SelectedItems(0).Text)
        Assert.Contains("取得 Windows 启动以来经过的毫秒数", main.RichTextBox1.Text)
        Assert.Equal("Private Declare Function GetTickCount Lib ""kernel32"" () As Long", main.WindowsXP_文本框3.文本框内容)
        Dim keys As TextBox = Part(main.WindowsXP_文本框2, "TextBox1")
        Raise(keys, "OnKeyDown", New KeyEventArgs(Windows.Forms.Keys.Down))
        Assert.Equal("SendMessage", main.lv.SelectedItems(0).Text)
        Raise(keys, "OnKeyDown", New KeyEventArgs(Windows.Forms.Keys.Up))
        Raise(keys, "OnKeyDown", New KeyEventArgs(Windows.Forms.Keys.Up))
        Assert.Equal("GetComputerName", main.lv.SelectedItems(0).Text)
        Choose(main.lv, 3)
        Assert.Contains("Private Declare Sub Sleep", main.WindowsXP_文本框3.文本框内容)
        Assert.Contains("[ 作用 ]", main.RichTextBox1.Text)
        Assert.Contains("让当前线程暂停指定的毫秒数", main.RichTextBox1.Text)
        main.Close()
    End Sub

    ' 查 lists the functions that match the field, 模糊查找 and text; a click shows one.
    <Fact>
    Public Sub SearchListsMatchesAndShowsOne()
        Dim main = Started()
        Press(main, "API 函数")
        main.搜索.PerformClick()
        Assert.True(main.P2.Visible)
        main.ComboBox1.SelectedIndex = 0
        main.WindowsXP_复选框1.状态 = True
        main.WindowsXP_文本框4.文本框内容 = "毫秒"
        main.找.PerformClick()
        Assert.Equal({"GetTickCount 取得 Windows 启动以来经过的毫秒数", "Sleep 让当前线程暂停指定的毫秒数"}, Texts(main.Lv2.Items))
        Assert.Equal("完成!", main.状态栏提示.Text)
        Choose(main.Lv2, 1)
        Assert.Contains("Private Declare Sub Sleep", main.WindowsXP_文本框3.文本框内容)
        main.Close()
    End Sub

    ' The thirteen categories, each function under its own; selecting one shows it.
    <Fact>
    Public Sub CatalogueListsCategoriesAndShowsAFunction()
        Dim main = Started()
        Press(main, "API 函数")
        main.目录.PerformClick()
        Assert.True(main.p3.Visible)
        Assert.Equal({"GetTickCount", "GetComputerName"}, Texts(main.p3.Nodes(8).Nodes))
        Assert.Equal({"Sleep"}, Texts(main.p3.Nodes(10).Nodes))
        Assert.Equal({"SendMessage"}, Texts(main.p3.Nodes(11).Nodes))
        main.p3.SelectedNode = main.p3.Nodes(11).Nodes(0)
        Assert.Contains("Alias ""SendMessageA""", main.WindowsXP_文本框3.文本框内容)
        ' A category matches no function: the box keeps its first heading, and nothing is thrown.
        main.p3.SelectedNode = main.p3.Nodes(8)
        Assert.Equal("[ 函数 ]", main.RichTextBox1.Text.Trim())
        main.Close()
    End Sub

    ' Categories, numbered projects, the project's files, the chosen file's code.
    <Fact>
    Public Sub ExamplesShowAProjectsFiles()
        Dim main = Started()
        Press(main, "实例代码")
        Assert.Equal({"窗体", "控制", "网络", "数据库", "Api函数"}, Texts(main.L1.Items))
        main.L1.SelectedIndex = 0
        Assert.Equal({"实例001 窗体居中", "实例002 关闭前询问"}, Texts(main.L2.Items))
        Choose(main.L2, 0)
        Assert.Equal({"Form1.frm", "Module1.bas"}, Texts(main.ComboBox2.Items))
        Assert.Contains("Me.Move", main.l3.Text)
        main.ComboBox2.SelectedIndex = 1
        Assert.Contains("Form1.Show", main.l3.Text)
        ' Both projects hold a Form1.frm; each shows its own.
        Choose(main.L2, 1)
        Assert.Equal({"Form1.frm"}, Texts(main.ComboBox2.Items))
        Assert.Contains("Form_QueryUnload", main.l3.Text)
        main.Close()
    End Sub

    ' Categories, numbered articles, the article's text.
    <Fact>
    Public Sub ArticlesShowTheChosenArticle()
        Dim main = Started()
        Press(main, "文章阅读")
        Assert.False(main.ComboBox2.Visible)
        main.L1.SelectedItem = "文件"
        Assert.Equal({"文章001 顺序文件的读写", "文章002 二进制文件的读写"}, Texts(main.L2.Items))
        Choose(main.L2, 1)
        Assert.StartsWith("用 Open 文件名 For Binary", main.l3.Text)
        main.Close()
    End Sub

    ' The About dialog opens from the toolbar and 确定 closes it.
    <Fact>
    Public Sub AboutOpensAndOkCloses()
        Dim main = Started()
        Dim about As 关于 = Nothing
        Dim said = Dismissing(Sub() Press(main, "关于本人"),
                              Sub(dialog)
                                  about = dialog
                                  about.Button1.PerformClick()
                              End Sub)
        Assert.Equal({"关于"}, said)
        Assert.False(about.Visible)
        main.Close()
    End Sub

    ' 帮助 hands .\帮助.chm to the shell, which cannot open it here: the file is where the code
    ' looks, and holds the start page and 注册.htm, the page 注册说明 opens.
    <Fact>
    Public Sub HelpFileIsWhereTheToolbarLooks()
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim help As String = Text.Encoding.UTF8.GetString(IO.File.ReadAllBytes(".\帮助.chm"))
        Assert.StartsWith("ITSF", help)
        Assert.Contains("/index.htm", help)
        Assert.Contains("/注册.htm", help)
    End Sub

    ' The 注册 dialog shows the machine code, refuses an empty user name and a wrong product
    ' serial and stores nothing; 关闭 closes only after the countdown.
    <Fact>
    Public Sub RegistrationRefusesAndCountsDown()
        Dim main = Started()
        Dim file As Byte() = IO.File.ReadAllBytes("mccj.mcj")
        Dim dialog As New 注册
        dialog.Show()
        Assert.Equal(2 * Len(WindowsXP.S), dialog.TextBox3.Text.Length)
        Assert.Equal({"请输入用户名!!"}, Dismissing(Sub() dialog.Button3.PerformClick()))
        dialog.TextBox1.Text = "用户"
        dialog.TextBox2.Text = "123"
        Assert.Equal({"注册码错误"}, Dismissing(Sub() dialog.Button3.PerformClick()))
        Assert.Null(Registry.LocalMachine.OpenSubKey("SOFTWARE\\syrora\\VB学习助手\\1.0").GetValue("ZC"))
        Assert.Equal(file, IO.File.ReadAllBytes("mccj.mcj"))

        For tick As Integer = 1 To 6
            Raise(dialog, "Timer1_Tick", Nothing, EventArgs.Empty)
        Next
        dialog.Button1.PerformClick()
        Assert.Equal("1", dialog.Button1.Text)
        Assert.True(dialog.Visible)
        Raise(dialog, "Timer1_Tick", Nothing, EventArgs.Empty)
        Assert.Equal("关闭", dialog.Button1.Text)
        dialog.Button1.PerformClick()
        Assert.False(dialog.Visible)
        main.Close()
    End Sub

    ' Maximize and restore, hide to the tray, hover images, close.
    <Fact>
    Public Sub WindowChromeMaximizesRestoresHidesAndCloses()
        Dim main = Started()
        Mark(main.Img)
        Dim normal As Rectangle = main.Bounds
        Raise(main.最大化, "OnClick", EventArgs.Empty)
        Assert.Equal(New Rectangle(-5, -20, Screen.PrimaryScreen.Bounds.Width + 10, Screen.PrimaryScreen.Bounds.Height), main.Bounds)
        Assert.Equal(6, IndexOf(main.最大化.Image))
        Raise(main.上, "OnDoubleClick", EventArgs.Empty)
        Assert.Equal(normal, main.Bounds)
        Assert.Equal(3, IndexOf(main.最大化.Image))
        Raise(main.关闭, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 1, 1, 0))
        Assert.Equal(1, IndexOf(main.关闭.Image))
        Raise(main.最小化, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
        Assert.Equal(11, IndexOf(main.最小化.Image))
        Raise(main.最小化, "OnClick", EventArgs.Empty)
        Assert.False(main.Visible)
        Assert.True(main.Menu显示.Enabled And main.Nt.Visible)
        main.Menu显示.PerformClick()
        Assert.True(main.Visible)
        Raise(main.关闭, "OnClick", EventArgs.Empty)
        Assert.False(main.Visible Or main.Nt.Visible)
    End Sub

    ' The window menu: 最大化, 还原, 前置 on and off, 隐藏, 显示, 退出.
    <Fact>
    Public Sub WindowMenuCommands()
        Dim main = Started()
        main.Menu最大化.PerformClick()
        Assert.True(WindowsXP.max1 And main.Menu还原.Enabled And Not main.Menu最大化.Enabled)
        main.Menu还原.PerformClick()
        Assert.False(WindowsXP.max1 Or main.Menu还原.Enabled)
        main.MenuItem3.PerformClick()
        Assert.False(main.TopMost Or main.MenuItem3.Checked)
        main.MenuItem3.PerformClick()
        Assert.True(main.TopMost And main.MenuItem3.Checked)
        main.Menu隐藏.PerformClick()
        Assert.False(main.Visible Or main.Menu隐藏.Enabled)
        main.Menu显示.PerformClick()
        Assert.True(main.Visible And main.Menu隐藏.Enabled)
        main.Menu退出.PerformClick()
        Assert.False(main.Visible)
    End Sub
End Class
