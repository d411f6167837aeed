Imports VB学习助手

Public Class AppTests
    ''' <summary>Starts the program as Main does, from the folder that holds mccj.mcj, and closes
    ''' the 注册 dialog that startup opens while unregistered.</summary>
    Shared Function Started() As VB学习助手.VB学习助手
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim main As New VB学习助手.VB学习助手
        Dim closer As New Timer With {.Interval = 50}
        Dim dialogs As Integer = 0
        AddHandler closer.Tick, Sub()
                                    For Each open As Form In Application.OpenForms
                                        If TypeOf open Is 注册 AndAlso open.Visible Then open.Close() : dialogs += 1 : Exit For
                                    Next
                                End Sub
        closer.Start()
        main.Show()
        Dim until As Date = Now.AddSeconds(20)
        Do Until dialogs > 0 Or Now > until
            Application.DoEvents()
        Loop
        closer.Dispose()
        Assert.Equal(1, dialogs)
        Return main
    End Function

    ' J1: the main window opens with every section loaded from mccj.mcj, status 完成, and the 注册
    ' dialog opens while unregistered.
    <Fact>
    Public Sub StartLoadsEverySectionAndAsksForRegistration()
        Dim main = Started()
        Assert.Equal("完成", main.状态栏提示.Text)
        Assert.True(main.Pd1.Visible)
        Assert.True(main.zc.Enabled)
        Assert.Equal(7, main.ToolBar1.Buttons.Count)
        Assert.Equal({"变量的声明", "If 语句"}, From node As TreeNode In main.T1.Nodes(0).Nodes Select node.Text)
        Assert.Equal(3, main.LsB1.Items.Count)
        Assert.Equal(4, main.lv.Items.Count)
        Assert.Equal(13, main.p3.Nodes.Count)
        Assert.Equal(5, main.L1.Items.Count)
        main.Close()
    End Sub
End Class
