Imports VB学习助手

Public Class RuleTests
    Shared Function Search(ByVal main As VB学习助手.VB学习助手, ByVal field As Integer, ByVal fuzzy As Boolean, ByVal text As String) As String()
        main.ComboBox1.SelectedIndex = field
        main.WindowsXP_复选框1.状态 = fuzzy
        main.WindowsXP_文本框4.文本框内容 = text
        main.找.PerformClick()
        Assert.Equal("完成!", main.状态栏提示.Text)
        Return AppTests.Texts(main.Lv2.Items)
    End Function

    ' Each field of ComboBox1 is searched as a whole value, or anywhere in it with 模糊查找; a quote
    ' in the text is searched for, and a search that finds nothing leaves the list empty.
    <Fact>
    Public Sub SearchCriteria()
        Dim main = AppTests.Started()
        AppTests.Press(main, "API 函数")
        main.搜索.PerformClick()
        Assert.Equal({"Sleep 让当前线程暂停指定的毫秒数"}, Search(main, 0, False, "让当前线程暂停指定的毫秒数"))
        Assert.Empty(Search(main, 0, False, "毫秒"))
        Assert.Equal({"GetComputerName 取得这台计算机的名称", "GetTickCount 取得 Windows 启动以来经过的毫秒数"}, Search(main, 1, False, "get*"))
        ' Every row matches, each listed with its own 作用.
        Assert.Equal({"GetComputerName 取得这台计算机的名称", "GetTickCount 取得 Windows 启动以来经过的毫秒数",
                      "SendMessage 把一条消息发给指定的窗口，等它处理完才返回", "Sleep 让当前线程暂停指定的毫秒数"}, Search(main, 1, True, "e"))
        Assert.Equal({"SendMessage 把一条消息发给指定的窗口，等它处理完才返回"}, Search(main, 2, True, "窗口函数"))
        Assert.Equal({"Sleep 让当前线程暂停指定的毫秒数"}, Search(main, 3, False, "Sleep 1000"))
        Assert.Equal({"GetComputerName 取得这台计算机的名称"}, Search(main, 4, True, "16 个字符"))
        Assert.Empty(Search(main, 4, True, "it's"))
        main.Close()
    End Sub

    ' Projects and articles are numbered in the order first met, with three digits up to 999.
    <Fact>
    Public Sub EntriesAreNumberedWithThreeDigits()
        Dim main = AppTests.Started()
        AppTests.Press(main, "实例代码")
        Dim rows As New Text.StringBuilder("<mccj>")
        For project As Integer = 1 To 100
            rows.AppendFormat("<实例代码><类别>网络</类别><工程名>工程{0}</工程名><标题>Form1.frm</标题><内容>代码{0}</内容></实例代码>", project)
        Next
        Dim file As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(file, rows.Append("</mccj>").ToString())
        Dim connection As New ADODB.Connection With {.ConnectionString = "Data Source=" & file}
        connection.Open()
        WindowsXP.rs = New ADODB.Recordset
        WindowsXP.rs.Open("select * from 实例代码", connection, 2, 4)
        main.L1.SelectedItem = "网络"
        Dim entries As String() = AppTests.Texts(main.L2.Items)
        Assert.Equal({"实例001 工程1", "实例009 工程9", "实例010 工程10", "实例099 工程99", "实例100 工程100"},
                     {entries(0), entries(8), entries(9), entries(98), entries(99)})
        AppTests.Choose(main.L2, 9)
        Assert.Equal("代码10", main.l3.Text)
        IO.File.Delete(file)
        main.Close()
    End Sub

    ' The index box selects the first function at or after the typed text, whatever its case; an
    ' empty box selects the first; text past the last function, Up at the first and Down at the
    ' last keep the selection.
    <Fact>
    Public Sub IndexJumpAndMoves()
        Dim main = AppTests.Started()
        AppTests.Press(main, "API 函数")
        main.索引.PerformClick()
        Dim keys As TextBox = Part(main.WindowsXP_文本框2, "TextBox1")
        For Each typed In {"SENDMESSAGE", "h", "Getz", ""}
            main.WindowsXP_文本框2.文本框内容 = typed
        Next
        Assert.Equal("GetComputerName", main.lv.SelectedItems(0).Text)
        Raise(keys, "OnKeyDown", New KeyEventArgs(Windows.Forms.Keys.Up))
        Assert.Equal("GetComputerName", main.lv.SelectedItems(0).Text)
        main.WindowsXP_文本框2.文本框内容 = "h"
        Assert.Equal("SendMessage", main.lv.SelectedItems(0).Text)
        main.WindowsXP_文本框2.文本框内容 = "Getz"
        Assert.Equal("SendMessage", main.lv.SelectedItems(0).Text)
        ' Past the last function the selection stays.
        main.WindowsXP_文本框2.文本框内容 = "t"
        Assert.Equal("SendMessage", main.lv.SelectedItems(0).Text)
        main.WindowsXP_文本框2.文本框内容 = "sleep"
        Raise(keys, "OnKeyDown", New KeyEventArgs(Windows.Forms.Keys.Down))
        Assert.Equal("Sleep", main.lv.SelectedItems(0).Text)
        Assert.Equal(1, main.lv.SelectedItems.Count)
        main.Close()
    End Sub

    ' The machine code reads the serial's digits from the last: each digit d gives d + 3 and d - 2,
    ' each wrapped into 0 to 9 by 9.
    <Fact>
    Public Sub MachineCodeFromTheSerial()
        Dim serial As String = WindowsXP.S
        WindowsXP.S = "81"
        Dim dialog As New 注册
        dialog.Show()
        Assert.Equal("4826", dialog.TextBox3.Text)
        dialog.Dispose()
        WindowsXP.S = serial
    End Sub

    ' Dragging a top bar keeps the grabbed point under the cursor; releasing the button ends it.
    <Fact>
    Public Sub DraggingTheTopBars()
        Dim main = AppTests.Started()
        Dim border As Integer = SystemInformation.FrameBorderSize.Width
        Dim top As Integer = SystemInformation.CaptionHeight + SystemInformation.FrameBorderSize.Height
        Raise(main.上, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 40, 10, 0))
        Raise(main.上, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 41, 11, 0))
        Assert.Equal(New Point(Control.MousePosition.X - 40 - border, Control.MousePosition.Y - 10 - top), main.Location)
        Raise(main.上, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 41, 11, 0))
        main.Location = New Point(7, 7)
        Raise(main.上, "OnMouseMove", New MouseEventArgs(MouseButtons.None, 0, 50, 20, 0))
        Assert.Equal(New Point(7, 7), main.Location)
        main.Close()

        Dim about As New 关于
        about.Show()
        Raise(about.上右, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 5, 6, 0))
        Raise(about.上右, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 6, 7, 0))
        Assert.Equal(New Point(Control.MousePosition.X - 5 - border - about.上右.Left, Control.MousePosition.Y - 6 - top + 25), about.Location)
        about.Close()
    End Sub
End Class
